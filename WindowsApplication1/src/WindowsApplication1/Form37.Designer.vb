Namespace WindowsApplication1
Partial Class Form37
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form37))
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.LabelA4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelA2 = New System.Windows.Forms.Label()
        Me.LabelA3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabelA1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.LabelA5 = New System.Windows.Forms.Label()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.LabelA6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.LabelA7 = New System.Windows.Forms.Label()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.LabelA8 = New System.Windows.Forms.Label()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.LabelA9 = New System.Windows.Forms.Label()
        Me.RichTextBox10 = New System.Windows.Forms.RichTextBox()
        Me.LabelA10 = New System.Windows.Forms.Label()
        Me.RichTextBox11 = New System.Windows.Forms.RichTextBox()
        Me.LabelA11 = New System.Windows.Forms.Label()
        Me.RichTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.LabelA12 = New System.Windows.Forms.Label()
        Me.RichTextBox13 = New System.Windows.Forms.RichTextBox()
        Me.LabelA13 = New System.Windows.Forms.Label()
        Me.RichTextBox14 = New System.Windows.Forms.RichTextBox()
        Me.LabelA14 = New System.Windows.Forms.Label()
        Me.RichTextBox15 = New System.Windows.Forms.RichTextBox()
        Me.LabelA15 = New System.Windows.Forms.Label()
        Me.RichTextBox16 = New System.Windows.Forms.RichTextBox()
        Me.LabelA16 = New System.Windows.Forms.Label()
        Me.RichTextBox17 = New System.Windows.Forms.RichTextBox()
        Me.LabelA17 = New System.Windows.Forms.Label()
        Me.RichTextBox18 = New System.Windows.Forms.RichTextBox()
        Me.LabelA18 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox3.Location = New System.Drawing.Point(150, 475)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox3.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox3.TabIndex = 106
        Me.RichTextBox3.Text = ""
        '
        'LabelA4
        '
        Me.LabelA4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA4.Location = New System.Drawing.Point(147, 526)
        Me.LabelA4.Name = "LabelA4"
        Me.LabelA4.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA4.TabIndex = 105
        Me.LabelA4.Text = "Введіть назву"
        Me.LabelA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(745, 116)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(35, 39)
        Me.PictureBox9.TabIndex = 168
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Відключити обраний моніторинг")
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(745, 207)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(35, 39)
        Me.PictureBox10.TabIndex = 169
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "Включити відключений моніторинг")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(260, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox4.TabIndex = 69
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Надрукувати протокол")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(223, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox3.TabIndex = 68
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Відкрити протокол в редакторі Microsoft Word")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(185, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox2.TabIndex = 67
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Зберегти протокол " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "як документ  Microso" &
        "ft Word")
        '
        'Button76
        '
        Me.Button76.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Button76.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button76.Location = New System.Drawing.Point(1173, 73)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(37, 35)
        Me.Button76.TabIndex = 160
        Me.Button76.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button76, "Додати")
        Me.Button76.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.Color.Gold
        Me.Button77.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button77.Location = New System.Drawing.Point(1171, 114)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(37, 40)
        Me.Button77.TabIndex = 163
        Me.Button77.Text = "R"
        Me.ToolTip1.SetToolTip(Me.Button77, "Перейменувати")
        Me.Button77.UseVisualStyleBackColor = False
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.Color.HotPink
        Me.Button78.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button78.Location = New System.Drawing.Point(1171, 160)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(37, 35)
        Me.Button78.TabIndex = 165
        Me.Button78.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Button78, "Вилучити")
        Me.Button78.UseVisualStyleBackColor = False
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.Gold
        Me.Button79.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button79.Location = New System.Drawing.Point(745, 161)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(37, 40)
        Me.Button79.TabIndex = 166
        Me.Button79.Text = "R"
        Me.ToolTip1.SetToolTip(Me.Button79, "Перейменувати")
        Me.Button79.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button73.Location = New System.Drawing.Point(745, 75)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(37, 35)
        Me.Button73.TabIndex = 171
        Me.Button73.Text = "+"
        Me.ToolTip1.SetToolTip(Me.Button73, "Додати")
        Me.Button73.UseVisualStyleBackColor = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(12, 370)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 46)
        Me.PictureBox13.TabIndex = 232
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "Технологічні схеми")
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(152, 22)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(563, 31)
        Me.GroupBox5.TabIndex = 137
        Me.GroupBox5.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(213, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(245, 17)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Основні характеристики системи"
        '
        'LabelA2
        '
        Me.LabelA2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA2.Location = New System.Drawing.Point(150, 393)
        Me.LabelA2.Name = "LabelA2"
        Me.LabelA2.Size = New System.Drawing.Size(1018, 13)
        Me.LabelA2.TabIndex = 119
        Me.LabelA2.Text = "Введіть назву"
        Me.LabelA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelA3
        '
        Me.LabelA3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA3.Location = New System.Drawing.Point(147, 459)
        Me.LabelA3.Name = "LabelA3"
        Me.LabelA3.Size = New System.Drawing.Size(1021, 13)
        Me.LabelA3.TabIndex = 141
        Me.LabelA3.Text = "Введіть назву"
        Me.LabelA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'LabelA1
        '
        Me.LabelA1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA1.Location = New System.Drawing.Point(147, 329)
        Me.LabelA1.Name = "LabelA1"
        Me.LabelA1.Size = New System.Drawing.Size(1021, 13)
        Me.LabelA1.TabIndex = 117
        Me.LabelA1.Text = "Введіть назву"
        Me.LabelA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(150, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(582, 32)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = " "
        '
        'LabelA
        '
        Me.LabelA.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA.Location = New System.Drawing.Point(150, 279)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(582, 13)
        Me.LabelA.TabIndex = 114
        Me.LabelA.Text = "Вимога стандарту"
        Me.LabelA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label1.Location = New System.Drawing.Point(153, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(579, 15)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Найменування розділу"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(153, 89)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(579, 173)
        Me.ListBox1.TabIndex = 112
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(792, 89)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(373, 225)
        Me.ListBox2.TabIndex = 142
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox1.Location = New System.Drawing.Point(150, 345)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox1.TabIndex = 143
        Me.RichTextBox1.Text = ""
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox2.Location = New System.Drawing.Point(150, 409)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox2.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox2.TabIndex = 144
        Me.RichTextBox2.Text = ""
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox4.Location = New System.Drawing.Point(150, 549)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox4.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox4.TabIndex = 145
        Me.RichTextBox4.Text = ""
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox5.Location = New System.Drawing.Point(150, 621)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox5.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox5.TabIndex = 147
        Me.RichTextBox5.Text = ""
        '
        'LabelA5
        '
        Me.LabelA5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA5.Location = New System.Drawing.Point(147, 598)
        Me.LabelA5.Name = "LabelA5"
        Me.LabelA5.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA5.TabIndex = 146
        Me.LabelA5.Text = "Введіть назву"
        Me.LabelA5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox6.Location = New System.Drawing.Point(150, 693)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox6.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox6.TabIndex = 149
        Me.RichTextBox6.Text = ""
        '
        'LabelA6
        '
        Me.LabelA6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA6.Location = New System.Drawing.Point(147, 670)
        Me.LabelA6.Name = "LabelA6"
        Me.LabelA6.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA6.TabIndex = 148
        Me.LabelA6.Text = "Введіть назву"
        Me.LabelA6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PaleGreen
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button1.Location = New System.Drawing.Point(1174, 356)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(37, 35)
        Me.Button1.TabIndex = 150
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.PaleGreen
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button2.Location = New System.Drawing.Point(1174, 420)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(37, 35)
        Me.Button2.TabIndex = 151
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.PaleGreen
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button3.Location = New System.Drawing.Point(1174, 486)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(37, 35)
        Me.Button3.TabIndex = 152
        Me.Button3.Text = "+"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.PaleGreen
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button4.Location = New System.Drawing.Point(1174, 560)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(37, 35)
        Me.Button4.TabIndex = 153
        Me.Button4.Text = "+"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.PaleGreen
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button5.Location = New System.Drawing.Point(1174, 632)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(37, 35)
        Me.Button5.TabIndex = 154
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.PaleGreen
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button6.Location = New System.Drawing.Point(1174, 693)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(37, 35)
        Me.Button6.TabIndex = 155
        Me.Button6.Text = "+"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Pink
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button32.Location = New System.Drawing.Point(105, 420)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(37, 35)
        Me.Button32.TabIndex = 156
        Me.Button32.Text = "-"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.Pink
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button33.Location = New System.Drawing.Point(105, 486)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(37, 35)
        Me.Button33.TabIndex = 157
        Me.Button33.Text = "-"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Pink
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button34.Location = New System.Drawing.Point(105, 560)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(37, 35)
        Me.Button34.TabIndex = 158
        Me.Button34.Text = "-"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.Pink
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button35.Location = New System.Drawing.Point(104, 632)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(37, 35)
        Me.Button35.TabIndex = 159
        Me.Button35.Text = "-"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GroupBox3.Controls.Add(Me.Button92)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Button81)
        Me.GroupBox3.Controls.Add(Me.Button91)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(56, 117)
        Me.GroupBox3.TabIndex = 170
        Me.GroupBox3.TabStop = False
        '
        'Button92
        '
        Me.Button92.BackColor = System.Drawing.Color.Crimson
        Me.Button92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button92.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button92.Location = New System.Drawing.Point(509, 3)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(30, 26)
        Me.Button92.TabIndex = 43
        Me.Button92.Text = "x"
        Me.Button92.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(28, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(473, 24)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Не визначений"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(32, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(163, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Включити обраний моніторинг:"
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(314, 77)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(75, 23)
        Me.Button81.TabIndex = 1
        Me.Button81.Text = "Закрити"
        Me.Button81.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(113, 77)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(102, 23)
        Me.Button91.TabIndex = 0
        Me.Button91.Text = "Включити"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'RichTextBox7
        '
        Me.RichTextBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox7.Location = New System.Drawing.Point(150, 765)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox7.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox7.TabIndex = 174
        Me.RichTextBox7.Text = ""
        '
        'LabelA7
        '
        Me.LabelA7.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA7.Location = New System.Drawing.Point(147, 742)
        Me.LabelA7.Name = "LabelA7"
        Me.LabelA7.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA7.TabIndex = 173
        Me.LabelA7.Text = "Введіть назву"
        Me.LabelA7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox8
        '
        Me.RichTextBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox8.Location = New System.Drawing.Point(150, 837)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox8.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox8.TabIndex = 176
        Me.RichTextBox8.Text = ""
        '
        'LabelA8
        '
        Me.LabelA8.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA8.Location = New System.Drawing.Point(147, 814)
        Me.LabelA8.Name = "LabelA8"
        Me.LabelA8.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA8.TabIndex = 175
        Me.LabelA8.Text = "Введіть назву"
        Me.LabelA8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox9
        '
        Me.RichTextBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox9.Location = New System.Drawing.Point(150, 909)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox9.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox9.TabIndex = 178
        Me.RichTextBox9.Text = ""
        '
        'LabelA9
        '
        Me.LabelA9.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA9.Location = New System.Drawing.Point(147, 886)
        Me.LabelA9.Name = "LabelA9"
        Me.LabelA9.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA9.TabIndex = 177
        Me.LabelA9.Text = "Введіть назву"
        Me.LabelA9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox10
        '
        Me.RichTextBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox10.Location = New System.Drawing.Point(150, 981)
        Me.RichTextBox10.Name = "RichTextBox10"
        Me.RichTextBox10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox10.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox10.TabIndex = 180
        Me.RichTextBox10.Text = ""
        '
        'LabelA10
        '
        Me.LabelA10.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA10.Location = New System.Drawing.Point(147, 958)
        Me.LabelA10.Name = "LabelA10"
        Me.LabelA10.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA10.TabIndex = 179
        Me.LabelA10.Text = "Введіть назву"
        Me.LabelA10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox11
        '
        Me.RichTextBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox11.Location = New System.Drawing.Point(150, 1053)
        Me.RichTextBox11.Name = "RichTextBox11"
        Me.RichTextBox11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox11.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox11.TabIndex = 182
        Me.RichTextBox11.Text = ""
        '
        'LabelA11
        '
        Me.LabelA11.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA11.Location = New System.Drawing.Point(147, 1030)
        Me.LabelA11.Name = "LabelA11"
        Me.LabelA11.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA11.TabIndex = 181
        Me.LabelA11.Text = "Введіть назву"
        Me.LabelA11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox12
        '
        Me.RichTextBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox12.Location = New System.Drawing.Point(150, 1125)
        Me.RichTextBox12.Name = "RichTextBox12"
        Me.RichTextBox12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox12.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox12.TabIndex = 184
        Me.RichTextBox12.Text = ""
        '
        'LabelA12
        '
        Me.LabelA12.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA12.Location = New System.Drawing.Point(147, 1102)
        Me.LabelA12.Name = "LabelA12"
        Me.LabelA12.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA12.TabIndex = 183
        Me.LabelA12.Text = "Введіть назву"
        Me.LabelA12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox13
        '
        Me.RichTextBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox13.Location = New System.Drawing.Point(150, 1197)
        Me.RichTextBox13.Name = "RichTextBox13"
        Me.RichTextBox13.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox13.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox13.TabIndex = 186
        Me.RichTextBox13.Text = ""
        '
        'LabelA13
        '
        Me.LabelA13.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA13.Location = New System.Drawing.Point(147, 1174)
        Me.LabelA13.Name = "LabelA13"
        Me.LabelA13.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA13.TabIndex = 185
        Me.LabelA13.Text = "Введіть назву"
        Me.LabelA13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox14
        '
        Me.RichTextBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox14.Location = New System.Drawing.Point(150, 1269)
        Me.RichTextBox14.Name = "RichTextBox14"
        Me.RichTextBox14.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox14.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox14.TabIndex = 188
        Me.RichTextBox14.Text = ""
        '
        'LabelA14
        '
        Me.LabelA14.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA14.Location = New System.Drawing.Point(147, 1246)
        Me.LabelA14.Name = "LabelA14"
        Me.LabelA14.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA14.TabIndex = 187
        Me.LabelA14.Text = "Введіть назву"
        Me.LabelA14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox15
        '
        Me.RichTextBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox15.Location = New System.Drawing.Point(150, 1341)
        Me.RichTextBox15.Name = "RichTextBox15"
        Me.RichTextBox15.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox15.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox15.TabIndex = 190
        Me.RichTextBox15.Text = ""
        '
        'LabelA15
        '
        Me.LabelA15.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA15.Location = New System.Drawing.Point(147, 1318)
        Me.LabelA15.Name = "LabelA15"
        Me.LabelA15.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA15.TabIndex = 189
        Me.LabelA15.Text = "Введіть назву"
        Me.LabelA15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox16
        '
        Me.RichTextBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox16.Location = New System.Drawing.Point(150, 1413)
        Me.RichTextBox16.Name = "RichTextBox16"
        Me.RichTextBox16.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox16.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox16.TabIndex = 192
        Me.RichTextBox16.Text = ""
        '
        'LabelA16
        '
        Me.LabelA16.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA16.Location = New System.Drawing.Point(147, 1390)
        Me.LabelA16.Name = "LabelA16"
        Me.LabelA16.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA16.TabIndex = 191
        Me.LabelA16.Text = "Введіть назву"
        Me.LabelA16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox17
        '
        Me.RichTextBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox17.Location = New System.Drawing.Point(150, 1485)
        Me.RichTextBox17.Name = "RichTextBox17"
        Me.RichTextBox17.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox17.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox17.TabIndex = 194
        Me.RichTextBox17.Text = ""
        '
        'LabelA17
        '
        Me.LabelA17.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA17.Location = New System.Drawing.Point(147, 1462)
        Me.LabelA17.Name = "LabelA17"
        Me.LabelA17.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA17.TabIndex = 193
        Me.LabelA17.Text = "Введіть назву"
        Me.LabelA17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox18
        '
        Me.RichTextBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RichTextBox18.Location = New System.Drawing.Point(150, 1557)
        Me.RichTextBox18.Name = "RichTextBox18"
        Me.RichTextBox18.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox18.Size = New System.Drawing.Size(1018, 46)
        Me.RichTextBox18.TabIndex = 196
        Me.RichTextBox18.Text = ""
        '
        'LabelA18
        '
        Me.LabelA18.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.LabelA18.Location = New System.Drawing.Point(147, 1534)
        Me.LabelA18.Name = "LabelA18"
        Me.LabelA18.Size = New System.Drawing.Size(1021, 20)
        Me.LabelA18.TabIndex = 195
        Me.LabelA18.Text = "Введіть назву"
        Me.LabelA18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PaleGreen
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button7.Location = New System.Drawing.Point(1174, 765)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(37, 35)
        Me.Button7.TabIndex = 197
        Me.Button7.Text = "+"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.PaleGreen
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button8.Location = New System.Drawing.Point(1174, 837)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(37, 35)
        Me.Button8.TabIndex = 198
        Me.Button8.Text = "+"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.PaleGreen
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button9.Location = New System.Drawing.Point(1174, 909)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(37, 35)
        Me.Button9.TabIndex = 199
        Me.Button9.Text = "+"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PaleGreen
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button10.Location = New System.Drawing.Point(1174, 981)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(37, 35)
        Me.Button10.TabIndex = 200
        Me.Button10.Text = "+"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PaleGreen
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button11.Location = New System.Drawing.Point(1174, 1053)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(37, 35)
        Me.Button11.TabIndex = 201
        Me.Button11.Text = "+"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.PaleGreen
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button12.Location = New System.Drawing.Point(1174, 1125)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(37, 35)
        Me.Button12.TabIndex = 202
        Me.Button12.Text = "+"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.PaleGreen
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button13.Location = New System.Drawing.Point(1174, 1197)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(37, 35)
        Me.Button13.TabIndex = 203
        Me.Button13.Text = "+"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.PaleGreen
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button14.Location = New System.Drawing.Point(1174, 1269)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(37, 35)
        Me.Button14.TabIndex = 204
        Me.Button14.Text = "+"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.PaleGreen
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button15.Location = New System.Drawing.Point(1174, 1341)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(37, 35)
        Me.Button15.TabIndex = 205
        Me.Button15.Text = "+"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.PaleGreen
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button16.Location = New System.Drawing.Point(1174, 1413)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(37, 35)
        Me.Button16.TabIndex = 206
        Me.Button16.Text = "+"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.PaleGreen
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button17.Location = New System.Drawing.Point(1174, 1485)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(37, 35)
        Me.Button17.TabIndex = 207
        Me.Button17.Text = "+"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.Pink
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button36.Location = New System.Drawing.Point(104, 693)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(37, 35)
        Me.Button36.TabIndex = 209
        Me.Button36.Text = "-"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Pink
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button37.Location = New System.Drawing.Point(104, 765)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(37, 35)
        Me.Button37.TabIndex = 210
        Me.Button37.Text = "-"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.Pink
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button38.Location = New System.Drawing.Point(104, 837)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(37, 35)
        Me.Button38.TabIndex = 211
        Me.Button38.Text = "-"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.Pink
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button39.Location = New System.Drawing.Point(104, 909)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(37, 35)
        Me.Button39.TabIndex = 212
        Me.Button39.Text = "-"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.Pink
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button40.Location = New System.Drawing.Point(104, 981)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(37, 35)
        Me.Button40.TabIndex = 213
        Me.Button40.Text = "-"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Pink
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button41.Location = New System.Drawing.Point(104, 1053)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(37, 35)
        Me.Button41.TabIndex = 214
        Me.Button41.Text = "-"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.Pink
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button42.Location = New System.Drawing.Point(104, 1125)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(37, 35)
        Me.Button42.TabIndex = 215
        Me.Button42.Text = "-"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.Pink
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button43.Location = New System.Drawing.Point(104, 1197)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(37, 35)
        Me.Button43.TabIndex = 216
        Me.Button43.Text = "-"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.Pink
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button44.Location = New System.Drawing.Point(104, 1269)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(37, 35)
        Me.Button44.TabIndex = 217
        Me.Button44.Text = "-"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.Pink
        Me.Button45.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button45.Location = New System.Drawing.Point(104, 1341)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(37, 35)
        Me.Button45.TabIndex = 218
        Me.Button45.Text = "-"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.Color.Pink
        Me.Button46.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button46.Location = New System.Drawing.Point(104, 1413)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(37, 35)
        Me.Button46.TabIndex = 219
        Me.Button46.Text = "-"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.Pink
        Me.Button47.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button47.Location = New System.Drawing.Point(104, 1485)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(37, 35)
        Me.Button47.TabIndex = 220
        Me.Button47.Text = "-"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.Pink
        Me.Button48.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Button48.Location = New System.Drawing.Point(104, 1557)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(37, 35)
        Me.Button48.TabIndex = 221
        Me.Button48.Text = "-"
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.WebBrowser1)
        Me.Panel3.Location = New System.Drawing.Point(28, 280)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(63, 62)
        Me.Panel3.TabIndex = 222
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.Button19)
        Me.Panel4.Location = New System.Drawing.Point(24, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1080, 38)
        Me.Panel4.TabIndex = 67
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(43, 8)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(131, 23)
        Me.Button19.TabIndex = 66
        Me.Button19.Text = "Закрити таблицю"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(24, 45)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1160, 540)
        Me.WebBrowser1.TabIndex = 65
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(717, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 30)
        Me.PictureBox1.TabIndex = 223
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label2.Location = New System.Drawing.Point(789, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(378, 15)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "Подраздел"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Location = New System.Drawing.Point(789, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 31)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(114, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(149, 23)
        Me.Button18.TabIndex = 73
        Me.Button18.Text = "Назад до питань"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 22.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(12, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 39)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "Потрібно створити або вибрати ""Підрозділ"""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(1211, 83)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox1.TabIndex = 234
        Me.CheckBox1.Text = "Копія"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(51, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 235
        Me.Label5.Text = "Label5"
        '
        'Form37
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1300, 750)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.RichTextBox18)
        Me.Controls.Add(Me.LabelA18)
        Me.Controls.Add(Me.RichTextBox17)
        Me.Controls.Add(Me.LabelA17)
        Me.Controls.Add(Me.RichTextBox16)
        Me.Controls.Add(Me.LabelA16)
        Me.Controls.Add(Me.RichTextBox15)
        Me.Controls.Add(Me.LabelA15)
        Me.Controls.Add(Me.RichTextBox14)
        Me.Controls.Add(Me.LabelA14)
        Me.Controls.Add(Me.RichTextBox13)
        Me.Controls.Add(Me.LabelA13)
        Me.Controls.Add(Me.RichTextBox12)
        Me.Controls.Add(Me.LabelA12)
        Me.Controls.Add(Me.RichTextBox11)
        Me.Controls.Add(Me.LabelA11)
        Me.Controls.Add(Me.RichTextBox10)
        Me.Controls.Add(Me.LabelA10)
        Me.Controls.Add(Me.RichTextBox9)
        Me.Controls.Add(Me.LabelA9)
        Me.Controls.Add(Me.RichTextBox8)
        Me.Controls.Add(Me.LabelA8)
        Me.Controls.Add(Me.RichTextBox7)
        Me.Controls.Add(Me.LabelA7)
        Me.Controls.Add(Me.Button73)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Button79)
        Me.Controls.Add(Me.Button78)
        Me.Controls.Add(Me.Button77)
        Me.Controls.Add(Me.Button76)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RichTextBox6)
        Me.Controls.Add(Me.LabelA6)
        Me.Controls.Add(Me.RichTextBox5)
        Me.Controls.Add(Me.LabelA5)
        Me.Controls.Add(Me.RichTextBox4)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.LabelA4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.LabelA2)
        Me.Controls.Add(Me.LabelA3)
        Me.Controls.Add(Me.LabelA1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form37"
        Me.Text = "Основні характеристики системи"
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
