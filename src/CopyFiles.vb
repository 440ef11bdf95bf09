' On load the form copies every .bmp file from the folder in Копируемая_папка into
' Папка_назначения_для_копирования, showing progress, then closes.
Imports System.IO
Public Class CopyFiles

    Private Sub CopyFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        F3 = Me
        ' Shown first so the bar and labels are visible while the copy loop blocks the load
        ' handler.
        Me.Show()
        Копирование_папки(Копируемая_папка, Папка_назначения_для_копирования)

        Me.Close()

    End Sub

    Sub Копирование_папки(ByVal Откуда As String, ByVal Куда As String)
        Dim FilePath As String
        Dim FilesArray() As String = IO.Directory.GetFiles(Откуда)
        Dim I As Integer
        Dim Extension As String

        I = 0

        ProgressBar1.Maximum = FilesArray.Count

        For Each FilePath In FilesArray

            Extension = Path.GetExtension(FilePath)

            ' Only a ".bmp" extension, in any letter case, is copied, but every file still advances
            ' the bar.
            If LCase(Extension) = ".bmp" Then
                ' Overwrites any same-named file already at the destination.
                File.Copy(FilePath, Куда & "\" & FileIO.FileSystem.GetName(FilePath), True)
            End If
            ProgressBar1.PerformStep()
            I += 1
            Label_Filename.Text = FileIO.FileSystem.GetName(FilePath)
            Label_Filename.Refresh()
            ' The percent counts every file seen; with 3 files, the first gives CInt(33.3) = 33%.
            Label_percent.Text = CInt(I / FilesArray.Count * 100) & "%"
            Label_percent.Refresh()
        Next

    End Sub


End Class
