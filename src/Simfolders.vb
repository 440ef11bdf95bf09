' Shows the simulator folders found in the registry and lets the user replace either one through a
' folder dialog. On Apply it writes both paths and the two selection flags to the settings file,
' then closes. All values live in Module1's shared fields, so the text boxes only mirror them.
Imports System.IO

Public Class Simfolders


    Private Sub Simfolders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        F2 = Me
        получение_корневой_папки_сима()


        If simroot_FSX = "" Then
            ' Only the text box gets the placeholder; simroot_FSX stays empty, so Apply saves an
            ' empty path and not this text.
            TextBox_FSXfolder.Text = "Не найдена"
        Else
            TextBox_FSXfolder.Text = simroot_FSX
        End If


        If simroot_P3D = "" Then
            TextBox_P3Dfolder.Text = "Не найдена"
        Else
            TextBox_P3Dfolder.Text = simroot_P3D
        End If

        Me.Show()

    End Sub

    Private Sub Кнопка_изменить_simroot_FSX(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_FSX_изменить.Click
        FolderBrowserDialog1.SelectedPath = simroot_FSX

        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim s As String = FolderBrowserDialog1.SelectedPath
            ' One trailing separator is kept: C:\FSX is stored as C:\FSX\, and a drive root C:\
            ' stays C:\.
            simroot_FSX = s.TrimEnd("\"c) & "\"
            TextBox_FSXfolder.Text = simroot_FSX
            Button_Apply.Focus()
        End If
    End Sub

    Private Sub Кнопка_изменить_simroot_P3D(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_P3D_изменить.Click
        FolderBrowserDialog1.SelectedPath = simroot_P3D

        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim s As String = FolderBrowserDialog1.SelectedPath
            simroot_P3D = s.TrimEnd("\"c) & "\"
            TextBox_P3Dfolder.Text = simroot_P3D
            Button_Apply.Focus()
        End If
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        If Directory.Exists(Appfolder) = False Then
            Directory.CreateDirectory(Appfolder)
        End If

        ' Random mode with 154-byte records puts each value in its own numbered record, 1 to 4, so
        ' whatever reads the file must use the same record length and numbers.
        FileOpen(1, Файл_настроек, OpenMode.Random, , , 154)

        ' A folder path too long for its record throws; the file number is given back all the same.
        Try
            FilePut(1, simroot_FSX, 1)
            FilePut(1, simroot_P3D, 2)
            FilePut(1, выбран_FSX, 3)
            FilePut(1, выбран_P3D, 4)
        Finally
            FileClose(1)
        End Try

        ' Load set F2 to this form, so this closes the form itself.
        F2.Close()
    End Sub
End Class
