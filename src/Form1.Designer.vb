<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label_Foldername = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_previous = New System.Windows.Forms.Button()
        Me.Button_next = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Shaders_P3D = New System.Windows.Forms.CheckBox()
        Me.Label_Separateinstall = New System.Windows.Forms.Label()
        Me.GroupBox_FSX_или_P3D = New System.Windows.Forms.GroupBox()
        Me.RadioButton_P3D = New System.Windows.Forms.RadioButton()
        Me.RadioButton_FSX = New System.Windows.Forms.RadioButton()
        Me.Button_Installset = New System.Windows.Forms.Button()
        Me.Button_Восстановить_оригиналы = New System.Windows.Forms.Button()
        Me.Button_Настройка = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button_help = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox_FSX_или_P3D.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(10, 60)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(220, 532)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "№"
        Me.ColumnHeader1.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Название"
        Me.ColumnHeader2.Width = 184
        '
        'Label_Foldername
        '
        Me.Label_Foldername.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label_Foldername.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label_Foldername.Location = New System.Drawing.Point(47, 20)
        Me.Label_Foldername.Name = "Label_Foldername"
        Me.Label_Foldername.Size = New System.Drawing.Size(700, 30)
        Me.Label_Foldername.TabIndex = 1
        Me.Label_Foldername.Text = "Label1"
        Me.Label_Foldername.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(47, 60)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(700, 400)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Button_previous
        '
        Me.Button_previous.Enabled = False
        Me.Button_previous.Location = New System.Drawing.Point(7, 224)
        Me.Button_previous.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_previous.Name = "Button_previous"
        Me.Button_previous.Size = New System.Drawing.Size(30, 60)
        Me.Button_previous.TabIndex = 3
        Me.Button_previous.Text = "<"
        Me.Button_previous.UseVisualStyleBackColor = True
        '
        'Button_next
        '
        Me.Button_next.Enabled = False
        Me.Button_next.Location = New System.Drawing.Point(755, 224)
        Me.Button_next.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_next.Name = "Button_next"
        Me.Button_next.Size = New System.Drawing.Size(30, 60)
        Me.Button_next.TabIndex = 3
        Me.Button_next.Text = ">"
        Me.Button_next.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(48, 484)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(721, 252)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button_next)
        Me.GroupBox1.Controls.Add(Me.Button_previous)
        Me.GroupBox1.Controls.Add(Me.Label_Foldername)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(260, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(798, 769)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox_Shaders_P3D)
        Me.GroupBox2.Controls.Add(Me.Label_Separateinstall)
        Me.GroupBox2.Controls.Add(Me.GroupBox_FSX_или_P3D)
        Me.GroupBox2.Controls.Add(Me.Button_Installset)
        Me.GroupBox2.Location = New System.Drawing.Point(1066, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(233, 769)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'CheckBox_Shaders_P3D
        '
        Me.CheckBox_Shaders_P3D.AutoSize = True
        Me.CheckBox_Shaders_P3D.Checked = True
        Me.CheckBox_Shaders_P3D.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Shaders_P3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.CheckBox_Shaders_P3D.Location = New System.Drawing.Point(20, 697)
        Me.CheckBox_Shaders_P3D.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox_Shaders_P3D.Name = "CheckBox_Shaders_P3D"
        Me.CheckBox_Shaders_P3D.Size = New System.Drawing.Size(193, 64)
        Me.CheckBox_Shaders_P3D.TabIndex = 5
        Me.CheckBox_Shaders_P3D.Text = "Очистить папку Shaders для " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P3D после установки сета  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(рекомендуется. Симулятор " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "не д" & _
            "олжен быть запущен)"
        Me.CheckBox_Shaders_P3D.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox_Shaders_P3D.UseVisualStyleBackColor = True
        Me.CheckBox_Shaders_P3D.Visible = False
        '
        'Label_Separateinstall
        '
        Me.Label_Separateinstall.AutoSize = True
        Me.Label_Separateinstall.Location = New System.Drawing.Point(40, 146)
        Me.Label_Separateinstall.Name = "Label_Separateinstall"
        Me.Label_Separateinstall.Size = New System.Drawing.Size(156, 34)
        Me.Label_Separateinstall.TabIndex = 1
        Me.Label_Separateinstall.Text = "Установить " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "отдельные части сета"
        Me.Label_Separateinstall.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox_FSX_или_P3D
        '
        Me.GroupBox_FSX_или_P3D.Controls.Add(Me.RadioButton_P3D)
        Me.GroupBox_FSX_или_P3D.Controls.Add(Me.RadioButton_FSX)
        Me.GroupBox_FSX_или_P3D.Location = New System.Drawing.Point(14, 622)
        Me.GroupBox_FSX_или_P3D.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox_FSX_или_P3D.Name = "GroupBox_FSX_или_P3D"
        Me.GroupBox_FSX_или_P3D.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox_FSX_или_P3D.Size = New System.Drawing.Size(205, 67)
        Me.GroupBox_FSX_или_P3D.TabIndex = 4
        Me.GroupBox_FSX_или_P3D.TabStop = False
        Me.GroupBox_FSX_или_P3D.Visible = False
        '
        'RadioButton_P3D
        '
        Me.RadioButton_P3D.AutoSize = True
        Me.RadioButton_P3D.Location = New System.Drawing.Point(128, 28)
        Me.RadioButton_P3D.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.RadioButton_P3D.Name = "RadioButton_P3D"
        Me.RadioButton_P3D.Size = New System.Drawing.Size(53, 21)
        Me.RadioButton_P3D.TabIndex = 2
        Me.RadioButton_P3D.Text = "P3D"
        Me.RadioButton_P3D.UseVisualStyleBackColor = True
        '
        'RadioButton_FSX
        '
        Me.RadioButton_FSX.AutoSize = True
        Me.RadioButton_FSX.Checked = True
        Me.RadioButton_FSX.Location = New System.Drawing.Point(43, 28)
        Me.RadioButton_FSX.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.RadioButton_FSX.Name = "RadioButton_FSX"
        Me.RadioButton_FSX.Size = New System.Drawing.Size(52, 21)
        Me.RadioButton_FSX.TabIndex = 3
        Me.RadioButton_FSX.TabStop = True
        Me.RadioButton_FSX.Text = "FSX"
        Me.RadioButton_FSX.UseVisualStyleBackColor = True
        '
        'Button_Installset
        '
        Me.Button_Installset.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Button_Installset.Location = New System.Drawing.Point(17, 20)
        Me.Button_Installset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Installset.Name = "Button_Installset"
        Me.Button_Installset.Size = New System.Drawing.Size(200, 68)
        Me.Button_Installset.TabIndex = 0
        Me.Button_Installset.Text = "Установить сет"
        Me.Button_Installset.UseVisualStyleBackColor = True
        '
        'Button_Восстановить_оригиналы
        '
        Me.Button_Восстановить_оригиналы.Location = New System.Drawing.Point(13, 630)
        Me.Button_Восстановить_оригиналы.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Восстановить_оригиналы.Name = "Button_Восстановить_оригиналы"
        Me.Button_Восстановить_оригиналы.Size = New System.Drawing.Size(238, 68)
        Me.Button_Восстановить_оригиналы.TabIndex = 8
        Me.Button_Восстановить_оригиналы.Text = "Восстановить оригинальные текстуры симулятора из резервной копии"
        Me.Button_Восстановить_оригиналы.UseVisualStyleBackColor = True
        '
        'Button_Настройка
        '
        Me.Button_Настройка.Location = New System.Drawing.Point(12, 705)
        Me.Button_Настройка.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Настройка.Name = "Button_Настройка"
        Me.Button_Настройка.Size = New System.Drawing.Size(240, 39)
        Me.Button_Настройка.TabIndex = 9
        Me.Button_Настройка.Text = "Настройка"
        Me.Button_Настройка.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(218, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Список сетов"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.ListView1)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(238, 608)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'Button_help
        '
        Me.Button_help.Location = New System.Drawing.Point(13, 750)
        Me.Button_help.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_help.Name = "Button_help"
        Me.Button_help.Size = New System.Drawing.Size(240, 34)
        Me.Button_help.TabIndex = 9
        Me.Button_help.Text = "Справка (папка с программой)"
        Me.Button_help.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1314, 801)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button_help)
        Me.Controls.Add(Me.Button_Настройка)
        Me.Controls.Add(Me.Button_Восстановить_оригиналы)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Установщик сетов текстур окружения для FSX и P3D"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox_FSX_или_P3D.ResumeLayout(False)
        Me.GroupBox_FSX_или_P3D.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label_Foldername As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_previous As System.Windows.Forms.Button
    Friend WithEvents Button_next As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Installset As System.Windows.Forms.Button
    Friend WithEvents Label_Separateinstall As System.Windows.Forms.Label
    Friend WithEvents GroupBox_FSX_или_P3D As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_P3D As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_FSX As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Восстановить_оригиналы As System.Windows.Forms.Button
    Friend WithEvents Button_Настройка As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Shaders_P3D As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_help As System.Windows.Forms.Button

End Class
