''' <summary>
''' Tests the folder-setup window and the main window's setup and help buttons. Each test starts
''' from a fresh program folder and registers simulator folders under chosen keys. It then runs the
''' windows through Answering, which answers each modal window in turn and records its text in
''' Messages.
''' </summary>
Public Class FolderTests
    <Fact>
    Public Sub Folder_setup_shows_the_registered_folders_HKLM_over_HKCU_and_v3_over_v2()
        New_program_folder()
        ' Each simulator is registered under two keys, one under HKCU with AppPath and one under
        ' HKLM with SetupPath. Setup is expected to show the HKLM folder for FSX and the v3 folder
        ' for P3D.
        Register(FSX_HKCU)
        Dim fsx = Register(FSX_HKLM, "SetupPath")
        Register(P3Dv2_HKCU)
        Dim p3d = Register(P3Dv3_HKLM, "SetupPath")
        Using setup As New Simfolders
            ' No answers are passed, so any modal window would be cancelled and recorded; the
            ' empty Messages shows that none opened.
            Answering(Sub() setup.Show())
            Assert.Empty(Messages)
            Assert.Equal({fsx, p3d}, {setup.TextBox_FSXfolder.Text, setup.TextBox_P3Dfolder.Text})
            ' A folder too long for its 154-byte record is not saved, and the next Apply still saves.
            simroot_FSX = fsx & New String("a"c, 160)
            Assert.Throws(Of IOException)(Sub() setup.Button_Apply.PerformClick())
            simroot_FSX = fsx
            setup.Button_Apply.PerformClick()
            Assert.True(New FileInfo(Файл_настроек).Length >= 208)
        End Using
    End Sub

    <Fact>
    Public Sub Folder_setup_with_no_simulator_shows_not_found_and_warns()
        New_program_folder()
        Using setup As New Simfolders
            Answering(Sub() setup.Show(), Press(DialogResult.OK))
            Assert.Equal({"Симулятор в системе не найден"}, Messages)
            Assert.Equal({"Не найдена", "Не найдена"}, {setup.TextBox_FSXfolder.Text, setup.TextBox_P3Dfolder.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Настройка_deletes_the_settings_opens_folder_setup_and_uses_what_is_chosen()
        New_program_folder("Autumn")
        Files("Autumn/FULLSET", "a.bmp")
        Register(FSX_HKCU)
        Using form = Start(Apply, Press(DialogResult.No))
            ' Registering again after start points the key at a new folder, so the install can
            ' only land there if setup runs again after the click.
            Dim moved = Register(FSX_HKCU)
            Dim deleted As Boolean
            Answering(Sub() form.Button_Настройка.PerformClick(),
                      Sub(setup)
                          ' This is checked while the setup window is open, so it shows the
                          ' settings file was gone before setup appeared.
                          deleted = Not File.Exists(Файл_настроек)
                          Apply(setup)
                      End Sub)
            Assert.True(deleted)
            Answering(Sub() form.Button_Installset.PerformClick(), Press(DialogResult.OK))
            Assert.Equal({"a.bmp"}, Names(moved & "Texture"))
        End Using
    End Sub

    <Fact>
    Public Sub Справка_hands_the_program_folder_to_explorer()
        Dim bin = New_program_folder("Autumn") & "-bin"
        Directory.CreateDirectory(bin)
        ' A shell script named explorer.exe is put first on PATH; it writes the arguments it
        ' receives to the file handed.
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" > """ & bin & "/handed""" & vbLf)
        Process.Start("chmod", "+x """ & bin & "/explorer.exe""").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Using form = Start(Press(DialogResult.OK), Apply)
                form.Button_help.PerformClick()
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        ' The launched process runs apart from the test, so this waits up to 50 × 100 ms for the
        ' file to appear.
        For i = 1 To 50
            If File.Exists(bin & "/handed") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(Application.StartupPath, File.ReadAllText(bin & "/handed").Trim())
    End Sub
End Class
