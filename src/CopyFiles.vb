Imports System.IO
Public Class CopyFiles

    Private Sub CopyFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        F3 = Me
        Me.Show()
        Копирование_папки(Копируемая_папка, Папка_назначения_для_копирования)

        Me.Close()

    End Sub

    Sub Копирование_папки(ByVal Откуда As String, ByVal Куда As String)
        Dim Files As String
        Dim FilesArray() As String = IO.Directory.GetFiles(Откуда)
        Dim I As Integer
        Dim Expansion As String

        I = 0

        ProgressBar1.Maximum = FilesArray.Count

        I = 0

        For Each Files In FilesArray

            Expansion = Path.GetExtension(Files)

            ' Only a ".bmp" extension, in any letter case, is copied, but every file still advances
            ' the bar.
            If LCase(Expansion) = ".bmp" Then
                File.Copy(Files, Куда & "\" & FileIO.FileSystem.GetName(Files), True)
            End If
            ProgressBar1.PerformStep()
            I = CInt(I + 1)
            Label_Filename.Text = FileIO.FileSystem.GetName(Files)
            ' The copy loop blocks the message loop, so labels repaint only through Refresh.
            Label_Filename.Refresh()
            ' For example, 3 of 8 files gives CInt(37.5) = 38%.
            Label_percent.Text = CInt(I / FilesArray.Count * 100) & "%"
            Label_percent.Refresh()
        Next

    End Sub


End Class
