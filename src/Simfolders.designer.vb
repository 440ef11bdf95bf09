<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Simfolders
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Simfolders))
        Me.GroupBox_P3D = New System.Windows.Forms.GroupBox()
        Me.TextBox_P3Dfolder = New System.Windows.Forms.TextBox()
        Me.Button_P3D_изменить = New System.Windows.Forms.Button()
        Me.GroupBox_FolderFSX = New System.Windows.Forms.GroupBox()
        Me.TextBox_FSXfolder = New System.Windows.Forms.TextBox()
        Me.Button_FSX_изменить = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.GroupBox_P3D.SuspendLayout()
        Me.GroupBox_FolderFSX.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_P3D
        '
        Me.GroupBox_P3D.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox_P3D.Controls.Add(Me.TextBox_P3Dfolder)
        Me.GroupBox_P3D.Controls.Add(Me.Button_P3D_изменить)
        Me.GroupBox_P3D.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox_P3D.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox_P3D.Location = New System.Drawing.Point(22, 96)
        Me.GroupBox_P3D.Name = "GroupBox_P3D"
        Me.GroupBox_P3D.Size = New System.Drawing.Size(503, 65)
        Me.GroupBox_P3D.TabIndex = 2
        Me.GroupBox_P3D.TabStop = False
        Me.GroupBox_P3D.Text = "Папка P3D"
        '
        'TextBox_P3Dfolder
        '
        Me.TextBox_P3Dfolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_P3Dfolder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_P3Dfolder.Location = New System.Drawing.Point(25, 27)
        Me.TextBox_P3Dfolder.Name = "TextBox_P3Dfolder"
        Me.TextBox_P3Dfolder.ReadOnly = True
        Me.TextBox_P3Dfolder.Size = New System.Drawing.Size(371, 21)
        Me.TextBox_P3Dfolder.TabIndex = 2
        '
        'Button_P3D_изменить
        '
        Me.Button_P3D_изменить.BackColor = System.Drawing.SystemColors.Control
        Me.Button_P3D_изменить.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_P3D_изменить.Location = New System.Drawing.Point(402, 23)
        Me.Button_P3D_изменить.Name = "Button_P3D_изменить"
        Me.Button_P3D_изменить.Size = New System.Drawing.Size(87, 27)
        Me.Button_P3D_изменить.TabIndex = 1
        Me.Button_P3D_изменить.Text = "Изменить"
        Me.Button_P3D_изменить.UseVisualStyleBackColor = False
        '
        'GroupBox_FolderFSX
        '
        Me.GroupBox_FolderFSX.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox_FolderFSX.Controls.Add(Me.TextBox_FSXfolder)
        Me.GroupBox_FolderFSX.Controls.Add(Me.Button_FSX_изменить)
        Me.GroupBox_FolderFSX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox_FolderFSX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox_FolderFSX.Location = New System.Drawing.Point(22, 21)
        Me.GroupBox_FolderFSX.Name = "GroupBox_FolderFSX"
        Me.GroupBox_FolderFSX.Size = New System.Drawing.Size(503, 65)
        Me.GroupBox_FolderFSX.TabIndex = 3
        Me.GroupBox_FolderFSX.TabStop = False
        Me.GroupBox_FolderFSX.Text = "Папка FSX"
        '
        'TextBox_FSXfolder
        '
        Me.TextBox_FSXfolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_FSXfolder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_FSXfolder.Location = New System.Drawing.Point(25, 27)
        Me.TextBox_FSXfolder.Name = "TextBox_FSXfolder"
        Me.TextBox_FSXfolder.ReadOnly = True
        Me.TextBox_FSXfolder.Size = New System.Drawing.Size(371, 21)
        Me.TextBox_FSXfolder.TabIndex = 2
        '
        'Button_FSX_изменить
        '
        Me.Button_FSX_изменить.BackColor = System.Drawing.SystemColors.Control
        Me.Button_FSX_изменить.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_FSX_изменить.Location = New System.Drawing.Point(402, 23)
        Me.Button_FSX_изменить.Name = "Button_FSX_изменить"
        Me.Button_FSX_изменить.Size = New System.Drawing.Size(87, 27)
        Me.Button_FSX_изменить.TabIndex = 1
        Me.Button_FSX_изменить.Text = "Изменить"
        Me.Button_FSX_изменить.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.Location = New System.Drawing.Point(207, 180)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(130, 28)
        Me.Button_Apply.TabIndex = 4
        Me.Button_Apply.Text = "Применить"
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'Simfolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 230)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.GroupBox_P3D)
        Me.Controls.Add(Me.GroupBox_FolderFSX)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Simfolders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройка папок"
        Me.GroupBox_P3D.ResumeLayout(False)
        Me.GroupBox_P3D.PerformLayout()
        Me.GroupBox_FolderFSX.ResumeLayout(False)
        Me.GroupBox_FolderFSX.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_P3D As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_P3Dfolder As System.Windows.Forms.TextBox
    Friend WithEvents Button_P3D_изменить As System.Windows.Forms.Button
    Friend WithEvents GroupBox_FolderFSX As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_FSXfolder As System.Windows.Forms.TextBox
    Friend WithEvents Button_FSX_изменить As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
End Class
