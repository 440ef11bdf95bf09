''' <summary>
''' Tests what choosing a set in the main window shows and what its install buttons copy. Each test
''' makes set folders with FULLSET, part, Preview and description content and registers simulators.
''' It starts Form1 with answers for what its first start opens, then selects rows with Choose. It
''' checks the Texture folders, the saved set number and the shader folders.
''' </summary>
Public Class SetTests
    <Fact>
    Public Sub Choosing_a_set_shows_its_name_first_preview_description_and_part_buttons()
        New_program_folder("Autumn", "Winter")
        Files("Autumn", "Description.txt")
        Files("Autumn/FULLSET", "a.bmp")
        Files("Autumn/Airports") : Files("Autumn/Roads")
        Images("Autumn/Preview", 2)
        ' With no simulator registered, start shows the not-found message, answered OK, and then
        ' folder setup, answered Apply.
        Using form = Start(Press(DialogResult.OK), Apply)
            Choose(form, "Autumn")
            Assert.Equal("Autumn", form.Label_Foldername.Text)
            Assert.NotNull(form.PictureBox1.BackgroundImage)
            ' Files writes each file's own name as its content, so this text shows the description
            ' file was read.
            Assert.Equal("Description.txt", form.RichTextBox1.Text.Trim())
            ' FULLSET and Preview are also subfolders of Autumn, but they are expected to give no
            ' part button.
            Assert.Equal({"Airports", "Roads"}, Parts(form))
            Assert.Equal("Установить сет полностью", form.Button_Installset.Text)
            Choose(form, "Winter")
            ' Winter has no preview, description or parts, so everything Autumn showed must be
            ' cleared when the choice changes.
            Assert.Null(form.PictureBox1.BackgroundImage)
            Assert.Equal("Файл описания не найден.", form.RichTextBox1.Text)
            Assert.Empty(Parts(form))
        End Using
    End Sub

    <Fact>
    Public Sub Preview_steps_through_the_images_and_turns_each_button_off_at_its_end()
        New_program_folder("Autumn", "Single")
        Images("Autumn/Preview", 3)
        Images("Single/Preview", 1)
        ' A non-image file beside the single image must not count as a second preview, so both
        ' buttons stay off.
        Files("Single/Preview", "Thumbs.db")
        Using form = Start(Press(DialogResult.OK), Apply)
            Choose(form, "Autumn")
            Dim widths As New List(Of Integer) From {form.PictureBox1.BackgroundImage.Width}
            Assert.Equal({True, False}, {form.Button_next.Enabled, form.Button_previous.Enabled})
            form.Button_next.PerformClick() : widths.Add(form.PictureBox1.BackgroundImage.Width)
            form.Button_next.PerformClick() : widths.Add(form.PictureBox1.BackgroundImage.Width)
            ' Images made the previews 11, 12 and 13 pixels wide; sorting lets the test ignore the
            ' order they are shown in.
            Assert.Equal({11, 12, 13}, widths.OrderBy(Function(w) w))
            Assert.Equal({False, True}, {form.Button_next.Enabled, form.Button_previous.Enabled})
            form.Button_previous.PerformClick() : form.Button_previous.PerformClick()
            Assert.Equal(widths(0), form.PictureBox1.BackgroundImage.Width)
            Assert.Equal({True, False}, {form.Button_next.Enabled, form.Button_previous.Enabled})
            Choose(form, "Single")
            Assert.Equal({False, False}, {form.Button_next.Enabled, form.Button_previous.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub Installing_the_whole_set_copies_its_bmp_files_saves_its_number_and_clears_the_shaders()
        New_program_folder("Autumn", "Winter")
        ' Only the two bmp files, whatever the case of their extension, are expected in the
        ' target; c.txt stays behind.
        Files("Winter/FULLSET", "a.bmp", "b.BMP", "c.txt")
        Dim p3d = Register(P3Dv3_HKLM, "SetupPath")
        ' Shader folders exist for both P3D versions although only v3 is registered, and both are
        ' expected gone after the install.
        Directory.CreateDirectory(P3D_v2_user & "/Shaders") : Directory.CreateDirectory(P3D_v3_user & "/Shaders")
        ' A simulator is registered, so start opens folder setup at once and then asks a question,
        ' answered No, which leaves no backup.
        Using form = Start(Apply, Press(DialogResult.No))
            Assert.True(form.CheckBox_Shaders_P3D.Visible)
            Choose(form, "Winter")
            Answering(Sub() form.Button_Installset.PerformClick(), Press(DialogResult.OK))
            Assert.Equal("Установка сета ""Winter""  выполнена успешно!", Messages.Single())
            Assert.Equal({"a.bmp", "b.BMP"}, Names(p3d & "Texture"))
            ' Record 4 holds the P3D set number, which is expected to equal the zero-based index
            ' of the chosen row.
            Assert.Equal(form.ListView1.SelectedIndices(0), Record(4))
            Assert.False(Directory.Exists(P3D_v2_user & "/Shaders") Or Directory.Exists(P3D_v3_user & "/Shaders"))
        End Using
    End Sub

    <Fact>
    Public Sub A_part_button_copies_only_that_folders_bmp_files()
        New_program_folder("Autumn")
        Files("Autumn/FULLSET", "a.bmp")
        Files("Autumn/Airports", "p.bmp", "p.txt")
        Dim fsx = Register(FSX_HKCU)
        Directory.CreateDirectory(P3D_v3_user & "/Shaders")
        Using form = Start(Apply, Press(DialogResult.No))
            Choose(form, "Autumn")
            Dim part = form.GroupBox2.Controls.OfType(Of Button).Single(Function(b) b.Text = "Airports")
            Answering(Sub() part.PerformClick(), Press(DialogResult.OK))
            Assert.Equal("Установка ""Airports"" выполнена успешно!", Messages.Single())
            Assert.Equal({"p.bmp"}, Names(fsx & "Texture"))
            ' The part install is expected to leave the P3D shader folder in place.
            Assert.True(Directory.Exists(P3D_v3_user & "/Shaders"))
        End Using
    End Sub

    <Fact>
    Public Sub With_both_simulators_the_choice_switches_the_target_folder_and_the_selected_set()
        New_program_folder("Autumn", "Winter")
        Files("Autumn/FULLSET", "a.bmp")
        Files("Winter/FULLSET", "w.bmp")
        Dim fsx = Register(FSX_HKCU)
        Dim p3d = Register(P3Dv2_HKCU)
        ' With two simulators registered, start asks its question once for each, and both are
        ' answered No.
        Using form = Start(Apply, Press(DialogResult.No), Press(DialogResult.No))
            Assert.True(form.GroupBox_FSX_или_P3D.Visible)
            Choose(form, "Autumn")
            Answering(Sub() form.Button_Installset.PerformClick(), Press(DialogResult.OK))
            form.RadioButton_P3D.PerformClick()
            Choose(form, "Winter")
            Answering(Sub() form.Button_Installset.PerformClick(), Press(DialogResult.OK))
            Assert.Equal({"a.bmp"}, Names(fsx & "Texture"))
            Assert.Equal({"w.bmp"}, Names(p3d & "Texture"))
            ' Switching back to a simulator reselects the set last installed for it.
            form.RadioButton_FSX.PerformClick()
            Assert.Equal("Autumn", Chosen(form))
            form.RadioButton_P3D.PerformClick()
            Assert.Equal("Winter", Chosen(form))
        End Using
    End Sub

    Private Function Parts(form As Form1) As String()
        ' The whole-set install button sits in the same group box, so it is left out.
        Return form.GroupBox2.Controls.OfType(Of Button).Where(Function(b) b IsNot form.Button_Installset).Select(Function(b) b.Text).OrderBy(Function(t) t).ToArray()
    End Function
End Class
