Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Shared by the tests: a program folder of each test's own, simulators registered where Module1
''' looks, and answers for the modal windows that a path opens.
''' </summary>
Module Helpers
    Public Const FSX_HKCU As String = "HKEY_CURRENT_USER\Software\Microsoft\Microsoft Games\Flight Simulator\10.0"
    Public Const FSX_HKLM As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\microsoft games\flight simulator\10.0"
    Public Const P3Dv2_HKCU As String = "HKEY_CURRENT_USER\Software\Lockheed Martin\Prepar3D v2"
    Public Const P3Dv3_HKLM As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Lockheed Martin\Prepar3D v3"

    ''' <summary>
    ''' Module1's paths as it made them at start from the program folder, appdata and LOCALAPPDATA;
    ''' each test moves them into a folder of its own, keeping what Module1 put after those roots.
    ''' </summary>
    Private ReadOnly Program_folder As String = setrootpath
    Private ReadOnly Made_at_start As String() = {Оригинальные_текстуры_FSX, Оригинальные_текстуры_P3D, Appfolder, Файл_настроек, P3D_v2_user, P3D_v3_user}

    ''' <summary>The texts of the modal windows that the last Answering met, in order.</summary>
    Public Messages As New List(Of String)

    ''' <summary>
    ''' Points Module1 at a new program folder holding the given set folders, with no settings file
    ''' and no simulator registered, as on a first start. Returns the program folder.
    ''' </summary>
    Function New_program_folder(ParamArray sets() As String) As String
        Dim root = Path.Combine(Path.GetTempPath(), "SetInstaller.Tests", Path.GetRandomFileName())
        setrootpath = Path.Combine(root, "program")
        Directory.CreateDirectory(setrootpath)
        For Each s In sets
            Directory.CreateDirectory(Path.Combine(setrootpath, s))
        Next
        ' Path i as Module1 made it, with the root it was made under (from) replaced by under.
        Dim moved = Function(i As Integer, from As String, under As String) under & Made_at_start(i).Substring(Len(from))
        Dim appdata = Environment.GetEnvironmentVariable("appdata"), localappdata = Environment.GetEnvironmentVariable("LOCALAPPDATA")
        Оригинальные_текстуры_FSX = moved(0, Program_folder, setrootpath)
        Оригинальные_текстуры_P3D = moved(1, Program_folder, setrootpath)
        Appfolder = moved(2, appdata, Path.Combine(root, "appdata"))
        Файл_настроек = moved(3, appdata, Path.Combine(root, "appdata"))
        P3D_v2_user = moved(4, localappdata, Path.Combine(root, "localappdata"))
        P3D_v3_user = moved(5, localappdata, Path.Combine(root, "localappdata"))
        simroot_FSX = "" : simroot_P3D = "" : simroot = "" : выбран_FSX = 0 : выбран_P3D = 0
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Microsoft Games", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Lockheed Martin", False)
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Wow6432Node", False)
        Return setrootpath
    End Function

    ''' <summary>Makes a simulator folder holding Texture and registers it under key; returns it with its separator.</summary>
    Function Register(key As String, Optional valueName As String = "AppPath") As String
        Dim folder = Path.Combine(Path.GetDirectoryName(setrootpath), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder & "Texture")
        Registry.SetValue(key, valueName, folder)
        Return folder
    End Function

    ''' <summary>Makes folder (under the program folder unless rooted) holding the named files, each holding its name.</summary>
    Function Files(folder As String, ParamArray names() As String) As String
        folder = Path.Combine(setrootpath, folder)
        Directory.CreateDirectory(folder)
        For Each name In names
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

    ''' <summary>Makes folder holding count preview images, the i-th of them 10 + i pixels wide.</summary>
    Sub Images(folder As String, count As Integer)
        folder = Files(folder)
        For i = 1 To count
            Using image As New System.Drawing.Bitmap(10 + i, 10)
                image.Save(Path.Combine(folder, i & ".png"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
        Next
    End Sub

    Function Names(folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Runs action and answers, in turn, each modal window that it opens, as a user would; a window
    ''' beyond the answers given is cancelled. Messages then holds the windows' texts.
    ''' </summary>
    Sub Answering(action As Action, ParamArray answers() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Messages = New List(Of String)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    ' Only the topmost window takes an answer: one below it is still loading.
                    Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
                    If f Is Nothing OrElse TypeOf f Is CopyFiles OrElse Not seen.Add(f) Then Return
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    Try
                        If queue.Count = 0 Then f.DialogResult = DialogResult.Cancel Else queue.Dequeue()(f)
                    Catch ex As Exception
                        failure = If(failure, ex)
                        f.DialogResult = DialogResult.Cancel
                    End Try
                End Sub
            timer.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw failure
        Assert.Empty(queue)
    End Sub

    ''' <summary>Answers a message box with the given button.</summary>
    Function Press(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Answers folder setup with "Применить".</summary>
    Public ReadOnly Apply As Action(Of Form) = Sub(f) CType(f, Simfolders).Button_Apply.PerformClick()

    ''' <summary>Starts the main window as the program does, answering what its start opens.</summary>
    Function Start(ParamArray answers() As Action(Of Form)) As Form1
        Dim form As New Form1
        Answering(Sub() form.Show(), answers)
        Return form
    End Function

    ''' <summary>Clicks the set's row in the list, as a user would: only that row stays selected.</summary>
    Sub Choose(form As Form1, name As String)
        For Each item As ListViewItem In form.ListView1.Items
            item.Selected = False
        Next
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = name).Selected = True
    End Sub

    Function Chosen(form As Form1) As String
        Return form.ListView1.SelectedItems(0).SubItems(1).Text
    End Function

    ''' <summary>Reads a set number (record 3 FSX, 4 P3D) from the settings file.</summary>
    Function Record(number As Integer) As Integer
        Dim value As Integer
        FileOpen(1, Файл_настроек, OpenMode.Random, , , 154)
        FileGet(1, value, number)
        FileClose(1)
        Return value
    End Function
End Module
