Public Class Form1
    ''' <summary>
    ''' Index z holds the folder of ListView1 row z. There are 501 slots, indices 0 to 500.
    ''' </summary>
    Dim Путь(500) As String
    Dim Изображения(500) As String
    Dim номер_изображения_preview As Integer
    Dim количество_изображений As Integer = 0
    ''' <summary>
    ''' Holds up to 21 buttons, indices 0 to 20, one per part folder of the current set.
    ''' </summary>
    Dim Кнопка(20) As Button             'массив для созданных кнопок в GroupBox2 (выбор папок с частями сета)
    Dim количество_созданных_кнопок As Integer = 0
    ''' <summary>
    ''' Index of the selected row, used both for ListView1 and for Путь.
    ''' </summary>
    Dim выбран As Integer = 0 'инициализация выбранного сета из списка (первого)
    Dim форма_загрузилась As Boolean
    Dim Сеты_найдены As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        F1 = Me         'позволяет из модулей обращаться к свойствам и процедурам формы
        Label_Separateinstall.Visible = False
        ' The form is shown before the list loads and the dialogs open, so the message boxes and
        ' modal forms appear over it.
        Me.Show()
        список_сетов()
        If System.IO.File.Exists(Файл_настроек) Then                    'проверка на файл настроек на наличие + проверка на размер файла
            Dim fl As New System.IO.FileInfo(Файл_настроек)
            ' A settings file shorter than 208 bytes is deleted, so the branch below treats it as
            ' missing and opens folder setup again.
            If fl.Length < 208 Then System.IO.File.Delete(Файл_настроек)
        End If
        If System.IO.File.Exists(Файл_настроек) = False Then            'если файл настроек не обнаружен, то открываем форму-запрос "Выбор папок" + ставим первый сет в качестве выбранного
            If ListView1.Items.Count > 0 Then ListView1.Items(0).Selected = True
            Настройка_папок()
        Else
            'Если файл настроек обнаружен, то прочитать его
            FileOpen(1, Файл_настроек, OpenMode.Random, , , 154)
            FileGet(1, simroot_FSX, 1)
            FileGet(1, simroot_P3D, 2)
            FileGet(1, выбран_FSX, 3)
            FileGet(1, выбран_P3D, 4)
            FileClose(1)
            ' A saved number past the last row (a set folder removed since) falls back to the first set.
            If выбран_FSX >= ListView1.Items.Count Then выбран_FSX = 0
            If выбран_P3D >= ListView1.Items.Count Then выбран_P3D = 0
        End If
        If Сеты_найдены Then
            ' The stored numbers are positions in ListView1, so they point to the same set only
            ' while the set folders and their order stay the same. When both simulators are known,
            ' the FSX number is used, which matches RadioButton_FSX being checked by default.
            If simroot_P3D <> "" And simroot_FSX <> "" Then ListView1.Items(выбран_FSX).Selected = True        'устанавливаем предыдущий выбранный сет в ListView1
            If simroot_FSX = "" And simroot_P3D <> "" Then ListView1.Items(выбран_P3D).Selected = True        'устанавливаем предыдущий выбранный сет в ListView1
            If simroot_FSX <> "" And simroot_P3D = "" Then ListView1.Items(выбран_FSX).Selected = True        'устанавливаем предыдущий выбранный сет в ListView1
        End If
        Dim ответ As MsgBoxResult

        If simroot_FSX <> "" Then
            If System.IO.Directory.Exists(Оригинальные_текстуры_FSX) = False Then
                ответ = MsgBox("Будет создана резервная копия папки TEXTURE симулятора FSX." + _
                               vbNewLine + "В дальнейшем из этой папки можно будет восстановить оригинальные текстуры в любое время.", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information, "Внимание!")
                Select Case ответ  'Присваиваем результаты MsgBox переменной и проверяем значение:
                    Case MsgBoxResult.Yes          'Если нажата кнопка "Да", создаём резервную копию
                        'Создаём папку архива оригинальных файлов
                        IO.Directory.CreateDirectory(Оригинальные_текстуры_FSX)
                        Копируемая_папка = simroot_FSX + "\Texture"
                        Папка_назначения_для_копирования = Оригинальные_текстуры_FSX
                        F3 = New CopyFiles
                        ' ShowDialog blocks until the copy form closes, so the restore button is
                        ' enabled only after the copy is done.
                        F3.ShowDialog()          'Открываем форму копирования файлов
                        F3.Focus()
                        Button_Восстановить_оригиналы.Enabled = True
                    Case MsgBoxResult.No          'Если нажата кнопка "Нет", резервная копия не создаётся
                        Button_Восстановить_оригиналы.Enabled = False
                    Case MsgBoxResult.Cancel          'При отмене резервная копия не создаётся
                        Button_Восстановить_оригиналы.Enabled = False
                End Select
            End If
        End If
        If simroot_P3D <> "" Then
            If System.IO.Directory.Exists(Оригинальные_текстуры_P3D) = False Then
                ответ = MsgBox("Будет создана резервная копия папки TEXTURE симулятора P3D." + _
                               vbNewLine + "В дальнейшем из этой папки можно будет восстановить оригинальные текстуры в любое время.", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information, "Внимание!")
                Select Case ответ  'Присваиваем результаты MsgBox переменной и проверяем значение:
                    Case MsgBoxResult.Yes          'Если нажата кнопка "Да", создаём резервную копию
                        'Создаём папку архива оригинальных файлов
                        IO.Directory.CreateDirectory(Оригинальные_текстуры_P3D)
                        Копируемая_папка = simroot_P3D + "\Texture"
                        Папка_назначения_для_копирования = Оригинальные_текстуры_P3D
                        F3 = New CopyFiles
                        F3.ShowDialog()          'Открываем форму копирования файлов
                        F3.Focus()
                        Button_Восстановить_оригиналы.Enabled = True
                    Case MsgBoxResult.No          'Если нажата кнопка "Нет", резервная копия не создаётся
                        Button_Восстановить_оригиналы.Enabled = False
                    Case MsgBoxResult.Cancel          'При отмене резервная копия не создаётся
                        Button_Восстановить_оригиналы.Enabled = False

                End Select
            End If
        End If
        Папка_симулятора()
        ListView1.Focus()
        форма_загрузилась = True
    End Sub

    ''' <summary>
    ''' Derives the folder in use (simroot), the FSX/P3D choice, the Shaders box and the restore
    ''' button from simroot_FSX / simroot_P3D: at start, after the backup prompts, and after folder setup.
    ''' </summary>
    Private Sub Папка_симулятора()
        'Проверяем на наличие симулятора FSX или P3D, а также  наличие обоих симуляторов
        If simroot_FSX <> "" And RadioButton_FSX.Checked Then                   'если путь к симулятору прочитан и есть, то устанавливаем рабочей папкой FSX
            simroot = simroot_FSX
        Else                                                                    'если путь к симулятору не найден, то устанавливаем рабочей папкой P3D
            simroot = simroot_P3D
            ' This branch also runs when neither path is known, and the shaders checkbox becomes
            ' visible then too.
            CheckBox_Shaders_P3D.Visible = True                                 'делаем видимой возможность очистить Shaders после установки сета (только актуально для P3D)
        End If
        If simroot_P3D <> "" And simroot_FSX <> "" Then
            GroupBox_FSX_или_P3D.Visible = True                                 'если найдены 2 симулятора разных версий, то делаем видимым возможность выбрать симулятор для установки сета
            CheckBox_Shaders_P3D.Visible = True                                 'делаем видимой возможность очистить Shaders после установки сета (только актуально для P3D)
        End If
        ' The restore button follows the backup folder of the simulator in use.
        If System.IO.Directory.Exists(If(simroot = simroot_FSX, Оригинальные_текстуры_FSX, Оригинальные_текстуры_P3D)) Then
            Button_Восстановить_оригиналы.Enabled = True
        Else : Button_Восстановить_оригиналы.Enabled = False
        End If
    End Sub

    Private Sub Настройка_папок()
        'Вызов формы Simfolders
        F2 = New Simfolders
        F2.ShowDialog()
        F2.Focus()
    End Sub

    Sub список_сетов()
        Dim z As Integer = 0                       'счётчик добавленных в список сетов
        ' GetDirectories returns only the top-level folders, one per set.
        Dim R() As String = IO.Directory.GetDirectories(setrootpath)       ' в массив r() записывается список папок с именами сетов (без подпапок)
        While ListView1.Items.Count <> 0                                        ' пока количество строк в ListView1 <> 0 .... уничтожаем запись в ListView1 для каждого сета.
            ListView1.Items(0).Remove()
        End While
        Dim x As String                           'переменная для работы цикла

        For Each x In R                            'для каждого элемента в массиве
            ' This is a substring match on the full path. z grows only for added folders, so
            ' Путь(z) and ListView1 row z always refer to the same set.
            If InStr(x, Оригинальные_текстуры_FSX) <> 0 Or InStr(x, Оригинальные_текстуры_P3D) <> 0 Then Continue For 'пропускаем папки с резервными копиями оригинальных текстур
            ListView1.Items.Add(z + 1)               'в таблицу добавляем номер (z+1) каждого сета
            Путь(z) = x                              'в массив путей добавляем путь номер Z
            ' Strips setrootpath and the following "\". With setrootpath "C:\Sets" (7 chars) and x
            ' "C:\Sets\Autumn", Mid starts at 9 and gives "Autumn".
            ListView1.Items(z).SubItems.Add(Mid(x, Len(setrootpath) + 2))     'во вторую колонку записываем имя папки сета (путь без setrootpath и "\")
            z += 1
        Next
        If z = 0 Then
            MsgBox("Не найдено ни одной папки сетов. Программа Установщик должна запускаться из той же папки, в которой находятся папки с сетами.", , "Внимание!")
        Else
            Сеты_найдены = True
        End If
        ListView1.Focus()
    End Sub

    Private Sub Выбор_Сета(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        'Выбор сета в таблице
        If ListView1.SelectedIndices.Count > 0 Then
            выбран = ListView1.SelectedIndices(0)                               'устанавливаем выбранный сет
            Label_Foldername.Text = ListView1.Items(выбран).SubItems(1).Text    'надпись с названием сета = поле с названием из списка (SubItem(...)(1) = 2 кол.)
            путь_к_сету = Путь(выбран)                                          'записываем в переменную путь_к_сету путь выбранного сета из массива
            номер_изображения_preview = 0                                       'обнуляем показ изображений превью
            ' The counter was reset above, so Preview shows the first image of the new set.
            Preview(путь_к_сету)                                                ' запускаем показ превью сета
            If System.IO.File.Exists(путь_к_сету + "\Description.txt") Then
                RichTextBox1.LoadFile(путь_к_сету + "\Description.txt", RichTextBoxStreamType.PlainText)     ' загружаем в Textbox "Description.txt" путь_к_сету\Description.txt" если файл найден
            Else
                RichTextBox1.Text = "Файл описания не найден."     ' если файл не найден, выводим сообщение
            End If
            Создание_кнопок(путь_к_сету)
        End If
    End Sub

    Private Sub Preview(ByVal Путь_к_сету As String)
        Путь_к_сету = IO.Path.Combine(Путь_к_сету, "Preview")
        количество_изображений = 0
        If System.IO.Directory.Exists(Путь_к_сету) Then
            Dim x As String
            ' Only image files are taken, so a thumbnail cache or text file beside them is skipped.
            For Each x In System.IO.Directory.GetFiles(Путь_к_сету)
                If Not {".bmp", ".gif", ".jpg", ".jpeg", ".png", ".tif", ".tiff"}.Contains(LCase(IO.Path.GetExtension(x))) Then Continue For
                Изображения(количество_изображений) = x
                количество_изображений += 1
            Next
            If количество_изображений > 0 Then
                ' Image.FromFile keeps the file open until the image is disposed.
                PictureBox1.BackgroundImage = Image.FromFile(Изображения(номер_изображения_preview))
            Else : PictureBox1.BackgroundImage = Nothing
            End If
        Else : PictureBox1.BackgroundImage = Nothing
        End If
        If количество_изображений > 1 Then
            Button_next.Enabled = True
        Else : Button_next.Enabled = False
        End If
        Button_previous.Enabled = False
    End Sub

    Private Sub Button_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_next.Click
        Button_previous.Enabled = True
        номер_изображения_preview = номер_изображения_preview + 1
        PictureBox1.BackgroundImage = Image.FromFile(Изображения(номер_изображения_preview))
        ' The last image has index count-1. With 3 images, Next turns off at index 2.
        If номер_изображения_preview = количество_изображений - 1 Then
            Button_next.Enabled = False
        End If
        ListView1.Focus()
    End Sub

    Private Sub Button_previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_previous.Click
        Button_next.Enabled = True
        номер_изображения_preview = номер_изображения_preview - 1
        PictureBox1.BackgroundImage = Image.FromFile(Изображения(номер_изображения_preview))
        ' Index 0 is the first image, so there is nothing earlier to show.
        If номер_изображения_preview = 0 Then
            Button_previous.Enabled = False
        End If
        ListView1.Focus()
    End Sub

    Private Sub Создание_кнопок(ByVal Сет As String)
        Dim x As String
        Dim r() As String = IO.Directory.GetDirectories(Сет)          'записываем в массив r() список папок сета

        If количество_созданных_кнопок > 0 Then                         'если ранее были созданы кнопки, то удаляем их
            ' The loop goes one slot past the last created button. Contains skips any slot that is
            ' not currently in GroupBox2.
            For i = 0 To количество_созданных_кнопок
                If GroupBox2.Controls.Contains(Кнопка(i)) Then          'если кнопка с номером i есть в GroupBox2, то удаляем её
                    GroupBox2.Controls.Remove(Кнопка(i))
                    Кнопка(i).Dispose()
                End If
            Next
        End If
        количество_созданных_кнопок = 0                                 'очищаем количество имеющихся кнопок
        For Each x In r                                                 'для каждой папки сета
            ' Part buttons are made for every subfolder except the full set and the preview
            ' images. The match is a substring test on the whole path.
            If InStr(x, "FULLSET") <> 0 Or InStr(x, "Preview") <> 0 Then Continue For      'исключаем из показа папку полного сета + папку превью
            Кнопка(количество_созданных_кнопок) = New Button                  'записываем кнопку [с номером]
            Кнопка(количество_созданных_кнопок).Width = 200                 'задаём ширину кнопок в ряду
            Кнопка(количество_созданных_кнопок).Height = 30                 'задаём высоту кнопок в ряду
            Кнопка(количество_созданных_кнопок).Text = Mid(x, Len(Сет) + 2)   'в тексте кнопки записываем только название папки (путь без пути сета и "\")
            GroupBox2.Controls.Add(Кнопка(количество_созданных_кнопок))           'добавляем кнопку в GroupBox2
            Кнопка(количество_созданных_кнопок).Location = New Point(17, 50 * количество_созданных_кнопок + 200)
            AddHandler Кнопка(количество_созданных_кнопок).Click, AddressOf Обработчик 'присоединяем обработчик нажатия к кнопке
            количество_созданных_кнопок += 1                                 'увеличиваем на 1 счёт. с каждым проходом цикла (кол-во папок с файлами)
        Next                                                            'переход к следующей папке сета
        If количество_созданных_кнопок > 0 Then
            ' The button text tells the user that installing from here copies FULLSET and not a
            ' single part.
            Button_Installset.Text = "Установить сет полностью"
            Label_Separateinstall.Visible = True
        Else : Button_Installset.Text = "Установить сет"
            Label_Separateinstall.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' На_кого_нажали is the part button. Its Text is the part folder name set in Создание_кнопок,
    ''' so it is joined to путь_к_сету to form the source folder.
    ''' </summary>
    Private Sub Обработчик(ByVal На_кого_нажали As Object, ByVal e As System.EventArgs) 'Обработчик для нажатия кнопок в Groupbox2

        Копируемая_папка = путь_к_сету + "\" & На_кого_нажали.Text    'путь к копируемой папке = путь к папке сета + текст кнопки (название папки части сета)
        Папка_назначения_для_копирования = simroot + "Texture"      'получаем путь к папке Textures в папке с симулятором
        F3 = New CopyFiles
        F3.ShowDialog()
        F3.Focus()
        ' Only a visible checkbox counts. It starts Checked but hidden, so with only FSX known no
        ' Shaders folder is deleted.
        If CheckBox_Shaders_P3D.Visible And CheckBox_Shaders_P3D.Checked Then  'если чек-бокс очистки шейдеров видим и отмечен, то...
            If System.IO.Directory.Exists(P3D_v2_user + "\Shaders") Then  'проверяем наличие папок шейдеров v2
                System.IO.Directory.Delete(P3D_v2_user + "\Shaders", True) 'если папка есть, то удаляем её со всеми файлами
            End If
            If System.IO.Directory.Exists(P3D_v3_user + "\Shaders") Then  'проверяем наличие папок шейдеров v3, а затем всё то же самое
                System.IO.Directory.Delete(P3D_v3_user + "\Shaders", True) 'если папка есть, то удаляем её со всеми файлами
            End If
        End If
        ' With both simulators known, the radio button decides which simulator's number takes the
        ' current set.
        If simroot_P3D <> "" And simroot_FSX <> "" Then     'если найден симулятор FSX и P3D 
            If RadioButton_FSX.Checked Then
                выбран_FSX = выбран                         'записываем выбранный сет на FSX, если в GroupBox2 стоит выбор на FSX
            Else : выбран_P3D = выбран    'записываем выбранный сет на P3D, если в GroupBox2 стоит выбор на P3D
            End If
        Else
            If simroot_FSX = "" And simroot_P3D <> "" Then
                выбран_P3D = выбран                         'запоминаем номер выбранного сета на P3D, если найден только P3D
            End If
            If simroot_FSX <> "" And simroot_P3D = "" Then
                выбран_FSX = выбран                         'запоминаем номер выбранного сета на FSX, если найден только FSX
            End If
        End If
        'Записываем номера выбранных сетов в файл настроек
        FileOpen(1, Файл_настроек, OpenMode.Random, , , 154)
        ' Only the set numbers are rewritten. The simulator paths in records 1 and 2 are left as
        ' they are.
        FilePut(1, выбран_FSX, 3)               'записываем номер выбранного сета для FSX в 3-ю запись
        FilePut(1, выбран_P3D, 4)               'записываем номер выбранного сета для P3D в 4-ю запись
        FileClose(1)
        ListView1.Focus()
        MsgBox("Установка """ & На_кого_нажали.Text & """ выполнена успешно!", MsgBoxStyle.OkOnly, "Установщик сетов")
    End Sub

    Private Sub Button_Настройка_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Настройка.Click
        ' Removes the saved paths and set numbers before the folder dialog opens.
        IO.File.Delete(Файл_настроек)
        Настройка_папок()
        Папка_симулятора()
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_help.Click
        Shell("explorer.exe " & Application.StartupPath, AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button_Installset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Installset.Click
        Копируемая_папка = путь_к_сету + "\FULLSET"                 'копируемая папка - папка полного сета FULLSET выбранного сета
        Папка_назначения_для_копирования = simroot + "Texture"      'получаем путь к папке Textures в папке с симулятором
        F3 = New CopyFiles
        F3.ShowDialog()
        F3.Focus()
        If CheckBox_Shaders_P3D.Visible And CheckBox_Shaders_P3D.Checked Then  'если чек-бокс очистки шейдеров видим и отмечен, то...
            If System.IO.Directory.Exists(P3D_v2_user + "\Shaders") Then  'проверяем наличие папок шейдеров v2
                System.IO.Directory.Delete(P3D_v2_user + "\Shaders", True) 'если папка есть, то удаляем её со всеми файлами
            End If
            If System.IO.Directory.Exists(P3D_v3_user + "\Shaders") Then  'проверяем наличие папок шейдеров v3, а затем всё то же самое
                System.IO.Directory.Delete(P3D_v3_user + "\Shaders", True) 'если папка есть, то удаляем её со всеми файлами
            End If
        End If
        If simroot_P3D <> "" And simroot_FSX <> "" Then     'если найден симулятор FSX и P3D 
            If RadioButton_FSX.Checked Then
                выбран_FSX = выбран                         'записываем выбранный сет на FSX, если в GroupBox2 стоит выбор на FSX
            Else : выбран_P3D = выбран    'записываем выбранный сет на P3D, если в GroupBox2 стоит выбор на P3D
            End If
        Else
            If simroot_FSX = "" And simroot_P3D <> "" Then
                выбран_P3D = выбран                         'запоминаем номер выбранного сета на P3D, если найден только P3D
            End If
            If simroot_FSX <> "" And simroot_P3D = "" Then
                выбран_FSX = выбран                         'запоминаем номер выбранного сета на FSX, если найден только FSX
            End If
        End If
        'Записываем номера выбранных сетов в файл настроек
        FileOpen(1, Файл_настроек, OpenMode.Random, , , 154)
        FilePut(1, выбран_FSX, 3)               'записываем номер выбранного сета для FSX в 3-ю запись
        FilePut(1, выбран_P3D, 4)               'записываем номер выбранного сета для P3D в 4-ю запись
        FileClose(1)
        ListView1.Focus()
        ' Mid uses the same cut as the list, so the message shows the set folder name.
        MsgBox("Установка сета """ + Mid(путь_к_сету, Len(setrootpath) + 2) + """  выполнена успешно!", MsgBoxStyle.OkOnly, "Установщик сетов") ' путь_к_сету - урезанная строка с показом начиная после setrootpath
    End Sub
    
    ''' <summary>
    ''' RadioButton_FSX also raises CheckedChanged when it gets unchecked because P3D was picked, so
    ''' this one handler covers both directions.
    ''' </summary>
    Private Sub RadioButtonFSX_или_P3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_FSX.CheckedChanged
        ' The guard stops this handler from acting while the form loads, since
        ' RadioButton_FSX.Checked is set before the list and saved numbers exist.
        If форма_загрузилась Then
            If RadioButton_FSX.Checked Then
                If System.IO.Directory.Exists(Оригинальные_текстуры_FSX) Then
                    Button_Восстановить_оригиналы.Enabled = True
                Else : Button_Восстановить_оригиналы.Enabled = False
                End If
                simroot = simroot_FSX
                ' The other simulator's row is deselected first so that SelectedIndices(0) in
                ' Выбор_Сета is the row for this simulator.
                ListView1.Items(выбран_P3D).Selected = False
                ListView1.Items(выбран_FSX).Selected = True
            Else
                If System.IO.Directory.Exists(Оригинальные_текстуры_P3D) Then
                    Button_Восстановить_оригиналы.Enabled = True
                Else : Button_Восстановить_оригиналы.Enabled = False
                End If
                simroot = simroot_P3D
                ListView1.Items(выбран_FSX).Selected = False
                ListView1.Items(выбран_P3D).Selected = True
            End If
        End If
        ListView1.Focus()
    End Sub

    Private Sub Button_Восстановить_оригиналы_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Восстановить_оригиналы.Click
        ' The simulator group is visible only when both paths are known, so only then does the
        ' radio button pick the backup.
        If GroupBox_FSX_или_P3D.Visible Then
            If RadioButton_FSX.Checked Then
                Копируемая_папка = Оригинальные_текстуры_FSX
            Else
                Копируемая_папка = Оригинальные_текстуры_P3D
            End If
        Else
            If simroot_FSX <> "" Then
                Копируемая_папка = Оригинальные_текстуры_FSX
            Else
                Копируемая_папка = Оригинальные_текстуры_P3D
            End If
        End If

        Папка_назначения_для_копирования = simroot + "Texture"      'задаём папку - получателя оригинальной информации - это папка "Texture"
        'Вызываем процедуру копирования файлов
        F3 = New CopyFiles
        F3.ShowDialog()
        F3.Focus()
        ' simroot is joined to "Texture" directly, in the same way as the destination above.
        MsgBox("Восстановление оригинальных файлов папки" + vbNewLine + """" + simroot + "Texture"" выполнено успешно!", MsgBoxStyle.OkOnly, "Установщик сетов")
    End Sub


End Class
