''' <summary>
''' Tests what the main window does at start. This covers listing set folders, warning when none or
''' no simulator is found, reading back or discarding the settings file, and making or skipping the
''' texture backup. Each test builds a fresh program folder and starts Form1 through Start, whose
''' answers must match the windows start opens, in order.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_lists_the_set_folders_beside_the_program_numbered_without_the_backups()
        ' ORIGINAL_FSX and ORIGINAL_P3D hold texture backups and must not be listed as sets.
        New_program_folder("Autumn", "Winter", "ORIGINAL_FSX", "ORIGINAL_P3D")
        Using form = Start(Press(DialogResult.OK), Apply)
            Dim rows = form.ListView1.Items.Cast(Of ListViewItem)
            ' Rows are numbered from 1 in their first column; names are sorted because the listing
            ' order is not asserted.
            Assert.Equal({"1", "2"}, rows.Select(Function(r) r.Text))
            Assert.Equal({"Autumn", "Winter"}, rows.Select(Function(r) r.SubItems(1).Text).OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Public Sub Start_with_only_a_backup_folder_warns_of_no_set_folder()
        New_program_folder("ORIGINAL_FSX")
        Register(FSX_HKCU)
        Using form = Start(Press(DialogResult.OK), Apply)
            Assert.StartsWith("Не найдено ни одной папки сетов.", Messages(0))
            Assert.Empty(form.ListView1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub Next_start_reads_the_settings_back_and_selects_the_saved_set()
        New_program_folder("Autumn", "Winter")
        Dim fsx = Register(FSX_HKCU)
        Dim p3d = Register(P3Dv3_HKLM, "SetupPath")
        Files("Winter/FULLSET", "w.bmp")
        ' Both simulators are registered, so start asks its question twice, and Yes answers both.
        Using form = Start(Apply, Press(DialogResult.Yes), Press(DialogResult.Yes))
            Choose(form, "Winter")
            Answering(Sub() form.Button_Installset.PerformClick(), Press(DialogResult.OK))
        End Using
        ' Clearing the values kept in memory makes the next start take the folders and chosen set
        ' from the settings file alone.
        simroot_FSX = "" : simroot_P3D = "" : выбран_FSX = 0
        ' No answers are given, so any window would be cancelled and recorded; the empty Messages
        ' shows start asked nothing.
        Using form = Start()
            Assert.Empty(Messages)
            Assert.Equal({fsx, p3d}, {simroot_FSX, simroot_P3D})
            Assert.Equal("Winter", Chosen(form))
        End Using
        ' A saved number past the last row, as after a set folder is removed, selects the first row.
        FileOpen(1, Файл_настроек, OpenMode.Random, , , 154) : FilePut(1, 2, 3) : FileClose(1)
        ' The FSX record now holds 2, while the rows have indices 0 and 1.
        Using form = Start()
            Assert.Equal(0, form.ListView1.SelectedIndices(0))
        End Using
    End Sub

    <Fact>
    Public Sub A_settings_file_under_208_bytes_is_discarded_and_folder_setup_opens()
        New_program_folder("Autumn")
        Directory.CreateDirectory(Appfolder)
        ' An upper bound of 206 makes a 207-byte file, one byte under the limit.
        File.WriteAllBytes(Файл_настроек, New Byte(206) {})
        Using form = Start(Press(DialogResult.OK), Apply)
            ' The warning comes first, then folder setup opens and is recorded by its title.
            Assert.Equal({"Симулятор в системе не найден", "Настройка папок"}, Messages)
            Assert.True(New FileInfo(Файл_настроек).Length >= 208)
        End Using
    End Sub

    <Fact>
    Public Sub Backup_yes_copies_the_textures_and_restore_brings_them_back_with_only_P3D()
        New_program_folder("Autumn")
        Dim p3d = Register(P3Dv2_HKCU)
        ' notes.txt is made beside the bmp file to check that only bmp files are backed up.
        Files(p3d & "Texture", "orig.bmp", "notes.txt")
        Using form = Start(Apply, Press(DialogResult.Yes))
            Assert.Equal({"orig.bmp"}, Names(Оригинальные_текстуры_P3D))
            Assert.True(form.Button_Восстановить_оригиналы.Enabled)
            File.WriteAllText(p3d & "Texture/orig.bmp", "a set's texture")
            Answering(Sub() form.Button_Восстановить_оригиналы.PerformClick(), Press(DialogResult.OK))
            ' Files wrote each file's name as its content, so the restore must bring back the text
            ' orig.bmp.
            Assert.Equal("orig.bmp", File.ReadAllText(p3d & "Texture/orig.bmp"))
            Assert.StartsWith("Восстановление оригинальных файлов папки", Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Backup_no_leaves_no_backup_and_restore_off()
        New_program_folder("Autumn")
        Files(Register(FSX_HKLM, "SetupPath") & "Texture", "orig.bmp")
        Using form = Start(Apply, Press(DialogResult.No))
            Assert.False(Directory.Exists(Оригинальные_текстуры_FSX))
            Assert.False(form.Button_Восстановить_оригиналы.Enabled)
        End Using
    End Sub
End Class
