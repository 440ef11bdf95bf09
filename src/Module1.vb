''' <summary>
''' Holds the program's shared state as public module fields: the settings file under the user's
''' roaming application data folder, form references, detected simulator folders, texture folders
''' beside the executable and two selection flags. получение_корневой_папки_сима fills simroot_FSX
''' and simroot_P3D from the registry. Forms read these fields directly and may overwrite them
''' before they are saved, so whichever code writes last wins.
''' </summary>
Module Module1
    Public Appfolder As String = Environment.GetEnvironmentVariable("appdata") + "\ZalsaVia"
    Public Файл_настроек As String = Appfolder + "\Simfoldersconfig.bin"

    Public F1 As Form1


    Public F2 As Simfolders
    Public F3 As CopyFiles

    Public simroot_FSX As String = ""
    Public simroot_P3D As String = ""
    Public simroot As String = ""

    Public setrootpath As String = Application.StartupPath
    Public Оригинальные_текстуры_FSX As String = IO.Path.Combine(setrootpath, "ORIGINAL_FSX") 'путь хранения текстур с оригинального сета
    Public Оригинальные_текстуры_P3D As String = IO.Path.Combine(setrootpath, "ORIGINAL_P3D") 'путь хранения текстур с оригинального сета

    Public путь_к_сету As String = "" 'название папки сета на диске (которая открывается при начале установки)
    Public Копируемая_папка As String = ""
    Public Папка_назначения_для_копирования As String = ""

    Public P3D_v2_user As String = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Lockheed Martin\Prepar3D v2" 'путь к профилю симулятора
    Public P3D_v3_user As String = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Lockheed Martin\Prepar3D v3" 'путь к профилю симулятора

    Public выбран_FSX As Integer = 0
    Public выбран_P3D As Integer = 0


    ''' <summary>
    ''' Reads registry values in a fixed order, and each value found overwrites the one before it.
    ''' For FSX, the machine-wide SetupPath beats the per-user AppPath. For Prepar3D, v3 beats v2,
    ''' and machine-wide beats per-user within each version. A missing value leaves the field as it
    ''' was, so nothing is cleared here: a folder picked earlier survives when the registry has
    ''' nothing, but is replaced when it has an entry.
    ''' </summary>
    Public Sub получение_корневой_папки_сима()

        ' GetValue returns Nothing when the key or value is missing, and each empty Then branch
        ' skips that case.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Microsoft Games\Flight Simulator\10.0", "AppPath", Nothing) Is Nothing Then
        Else
            simroot_FSX = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Microsoft Games\Flight Simulator\10.0", "AppPath", Nothing)
        End If


        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\microsoft games\flight simulator\10.0", "SetupPath", Nothing) Is Nothing Then
        Else
            simroot_FSX = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\microsoft games\flight simulator\10.0", "SetupPath", Nothing)
        End If


        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Lockheed Martin\Prepar3D v2", "AppPath", Nothing) Is Nothing Then
        Else
            simroot_P3D = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Lockheed Martin\Prepar3D v2", "AppPath", Nothing)
        End If

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Lockheed Martin\Prepar3D v2", "SetupPath", Nothing) Is Nothing Then
        Else
            simroot_P3D = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Lockheed Martin\Prepar3D v2", "SetupPath", Nothing)
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Lockheed Martin\Prepar3D v3", "AppPath", Nothing) Is Nothing Then
        Else
            simroot_P3D = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Lockheed Martin\Prepar3D v3", "AppPath", Nothing)
        End If

        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Lockheed Martin\Prepar3D v3", "SetupPath", Nothing) Is Nothing Then
        Else
            simroot_P3D = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Lockheed Martin\Prepar3D v3", "SetupPath", Nothing)
        End If


        ' Warns only when both lookups came up empty; finding either FSX or P3D alone is enough to
        ' stay silent.
        If simroot_FSX = "" And simroot_P3D = "" Then
            MsgBox("Симулятор в системе не найден")
        End If
    End Sub

End Module
