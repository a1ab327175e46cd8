<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Namag
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Namag))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxKappa = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxBx = New System.Windows.Forms.TextBox()
        Me.TextBoxBz = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxJx = New System.Windows.Forms.TextBox()
        Me.TextBoxJz = New System.Windows.Forms.TextBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.ButtonCE = New System.Windows.Forms.Button()
        Me.TextBoxCmd = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxJnx = New System.Windows.Forms.TextBox()
        Me.TextBoxJnz = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxJsx = New System.Windows.Forms.TextBox()
        Me.TextBoxJsz = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxKappa)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 47)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Магнитная восприимчивость"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "*10^-5 ед.СИ."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "æ"
        '
        'TextBoxKappa
        '
        Me.TextBoxKappa.AcceptsReturn = True
        Me.TextBoxKappa.Location = New System.Drawing.Point(32, 19)
        Me.TextBoxKappa.Name = "TextBoxKappa"
        Me.TextBoxKappa.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxKappa.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBoxBx)
        Me.GroupBox2.Controls.Add(Me.TextBoxBz)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 74)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Нормальное поле"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "нТл"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "нТл"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "X0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Z0"
        '
        'TextBoxBx
        '
        Me.TextBoxBx.Location = New System.Drawing.Point(32, 45)
        Me.TextBoxBx.Name = "TextBoxBx"
        Me.TextBoxBx.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxBx.TabIndex = 3
        '
        'TextBoxBz
        '
        Me.TextBoxBz.Location = New System.Drawing.Point(32, 19)
        Me.TextBoxBz.Name = "TextBoxBz"
        Me.TextBoxBz.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxBz.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBoxJx)
        Me.GroupBox3.Controls.Add(Me.TextBoxJz)
        Me.GroupBox3.Location = New System.Drawing.Point(196, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 80)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Индуктивная намагниченность"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(113, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "А/м"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(113, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "А/м"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Jx"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Jz"
        '
        'TextBoxJx
        '
        Me.TextBoxJx.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxJx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBoxJx.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBoxJx.Location = New System.Drawing.Point(41, 53)
        Me.TextBoxJx.Name = "TextBoxJx"
        Me.TextBoxJx.ReadOnly = True
        Me.TextBoxJx.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJx.TabIndex = 6
        '
        'TextBoxJz
        '
        Me.TextBoxJz.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxJz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBoxJz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBoxJz.Location = New System.Drawing.Point(41, 22)
        Me.TextBoxJz.Name = "TextBoxJz"
        Me.TextBoxJz.ReadOnly = True
        Me.TextBoxJz.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJz.TabIndex = 5
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonCalc.Location = New System.Drawing.Point(201, 187)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(53, 28)
        Me.ButtonCalc.TabIndex = 3
        Me.ButtonCalc.Text = "Счет"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'ButtonCE
        '
        Me.ButtonCE.Location = New System.Drawing.Point(260, 187)
        Me.ButtonCE.Name = "ButtonCE"
        Me.ButtonCE.Size = New System.Drawing.Size(53, 28)
        Me.ButtonCE.TabIndex = 4
        Me.ButtonCE.Text = "Сброс"
        Me.ButtonCE.UseVisualStyleBackColor = True
        '
        'TextBoxCmd
        '
        Me.TextBoxCmd.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBoxCmd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxCmd.Location = New System.Drawing.Point(10, 221)
        Me.TextBoxCmd.Multiline = True
        Me.TextBoxCmd.Name = "TextBoxCmd"
        Me.TextBoxCmd.ReadOnly = True
        Me.TextBoxCmd.Size = New System.Drawing.Size(370, 39)
        Me.TextBoxCmd.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBoxJnx)
        Me.GroupBox4.Controls.Add(Me.TextBoxJnz)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 142)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 74)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Остаточная намагниченность"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(104, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "А/м"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(104, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "А/м"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Jnx"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Jnz"
        '
        'TextBoxJnx
        '
        Me.TextBoxJnx.Location = New System.Drawing.Point(32, 45)
        Me.TextBoxJnx.Name = "TextBoxJnx"
        Me.TextBoxJnx.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJnx.TabIndex = 3
        '
        'TextBoxJnz
        '
        Me.TextBoxJnz.Location = New System.Drawing.Point(32, 19)
        Me.TextBoxJnz.Name = "TextBoxJnz"
        Me.TextBoxJnz.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJnz.TabIndex = 2
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.TextBoxJsx)
        Me.GroupBox5.Controls.Add(Me.TextBoxJsz)
        Me.GroupBox5.Location = New System.Drawing.Point(196, 97)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 80)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Суммарная намагниченность"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(113, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "А/м"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(113, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "А/м"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Jx"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Jz"
        '
        'TextBoxJsx
        '
        Me.TextBoxJsx.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxJsx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBoxJsx.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBoxJsx.Location = New System.Drawing.Point(41, 53)
        Me.TextBoxJsx.Name = "TextBoxJsx"
        Me.TextBoxJsx.ReadOnly = True
        Me.TextBoxJsx.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJsx.TabIndex = 6
        '
        'TextBoxJsz
        '
        Me.TextBoxJsz.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxJsz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBoxJsz.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBoxJsz.Location = New System.Drawing.Point(41, 22)
        Me.TextBoxJsz.Name = "TextBoxJsz"
        Me.TextBoxJsz.ReadOnly = True
        Me.TextBoxJsz.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxJsz.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(319, 187)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 28)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Выход"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Namag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(391, 268)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TextBoxCmd)
        Me.Controls.Add(Me.ButtonCE)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Namag"
        Me.Text = "Namag"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxKappa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBz As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxJx As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents ButtonCE As System.Windows.Forms.Button
    Friend WithEvents TextBoxCmd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJz As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxJnx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJnz As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxJsx As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxJsz As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
