Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form52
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form52))
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1a = New System.Windows.Forms.TextBox()
        Me.TextBox3a = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2a = New System.Windows.Forms.TextBox()
        Me.TextBox5a = New System.Windows.Forms.TextBox()
        Me.Label11a = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox11a = New System.Windows.Forms.TextBox()
        Me.TextBox6a = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox7a = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox9a = New System.Windows.Forms.TextBox()
        Me.TextBox8a = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(44, 259)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(111, 17)
        Me.RadioButton4.TabIndex = 14
        Me.RadioButton4.Text = "на наступну добу"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(44, 236)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton5.TabIndex = 13
        Me.RadioButton5.Text = "на 12 годин"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(45, 213)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(78, 17)
        Me.RadioButton6.TabIndex = 12
        Me.RadioButton6.Text = "на 6 годин"
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(44, 190)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton3.TabIndex = 11
        Me.RadioButton3.Text = "на 3 години"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(17, 109)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(119, 17)
        Me.CheckBox1.TabIndex = 106
        Me.CheckBox1.Text = "Приховати пароль"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(44, 167)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.Text = "на 2 години"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button10.Location = New System.Drawing.Point(1, -1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(0, 0)
        Me.Button10.TabIndex = 103
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Location = New System.Drawing.Point(56, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(97, 59)
        Me.GroupBox2.TabIndex = 102
        Me.GroupBox2.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(45, 144)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 17)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "на 1 годину"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Відкласти моніторинг "
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(230, 259)
        Me.Button2.MaximumSize = New System.Drawing.Size(191, 23)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Ok"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(149, 3)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(191, 23)
        Me.Button9.TabIndex = 101
        Me.Button9.Text = "Відкласти моніторинг"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Location = New System.Drawing.Point(346, 3)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(223, 23)
        Me.Button8.TabIndex = 100
        Me.Button8.Text = "Відкрити список операторів ХАССП"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Location = New System.Drawing.Point(9, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(134, 23)
        Me.Button7.TabIndex = 97
        Me.Button7.Text = "Відкласти на 10 хвилин "
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.Button7, "Припинити проведення" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " моніторингу, закрити" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "всплива" & _
                "ючі вікна")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(670, 3)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(229, 40)
        Me.TextBox3.TabIndex = 92
        Me.TextBox3.Text = " Заходи вжиті з метою усунення виявлених порушень:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(905, 3)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(229, 40)
        Me.TextBox2.TabIndex = 91
        Me.TextBox2.Text = " Характер виявленого порушення:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 16.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(329, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(360, 25)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Потрібно вибрати оператора HACCP"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(142, 129)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 23)
        Me.Button6.TabIndex = 89
        Me.Button6.Text = "Ok"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(17, 129)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 88
        Me.TextBox1.Text = "123"
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Location = New System.Drawing.Point(12, 187)
        Me.Button5.MaximumSize = New System.Drawing.Size(191, 23)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(191, 23)
        Me.Button5.TabIndex = 86
        Me.Button5.Text = "Скасувати"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = ""
        Me.Button4.Location = New System.Drawing.Point(12, 158)
        Me.Button4.MaximumSize = New System.Drawing.Size(191, 23)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(191, 23)
        Me.Button4.TabIndex = 85
        Me.Button4.Text = "Зберегти"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 129)
        Me.Button3.MaximumSize = New System.Drawing.Size(191, 23)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(191, 23)
        Me.Button3.TabIndex = 84
        Me.Button3.Text = "Виявлено відхилення"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(209, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(900, 71)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "!"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = ""
        Me.Button1.Location = New System.Drawing.Point(12, 99)
        Me.Button1.MaximumSize = New System.Drawing.Size(191, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(191, 23)
        Me.Button1.TabIndex = 80
        Me.Button1.Text = "Порушень не виявлено"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 19)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Label1"
        '
        'Timer1
        '
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 13)
        Me.Label3.TabIndex = 109
        Me.Label3.Text = "Етап або найменування процесу"
        '
        'TextBox1a
        '
        Me.TextBox1a.BackColor = System.Drawing.Color.White
        Me.TextBox1a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox1a.ForeColor = System.Drawing.Color.Black
        Me.TextBox1a.Location = New System.Drawing.Point(28, 19)
        Me.TextBox1a.Multiline = True
        Me.TextBox1a.Name = "TextBox1a"
        Me.TextBox1a.ReadOnly = True
        Me.TextBox1a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1a.Size = New System.Drawing.Size(483, 119)
        Me.TextBox1a.TabIndex = 108
        '
        'TextBox3a
        '
        Me.TextBox3a.BackColor = System.Drawing.Color.White
        Me.TextBox3a.ForeColor = System.Drawing.Color.Black
        Me.TextBox3a.Location = New System.Drawing.Point(23, 162)
        Me.TextBox3a.Multiline = True
        Me.TextBox3a.Name = "TextBox3a"
        Me.TextBox3a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3a.Size = New System.Drawing.Size(367, 68)
        Me.TextBox3a.TabIndex = 112
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(555, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Опис небезпечного фактора"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 13)
        Me.Label13.TabIndex = 113
        Me.Label13.Text = "Критичні межі"
        '
        'TextBox2a
        '
        Me.TextBox2a.BackColor = System.Drawing.Color.White
        Me.TextBox2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox2a.ForeColor = System.Drawing.Color.Black
        Me.TextBox2a.Location = New System.Drawing.Point(547, 19)
        Me.TextBox2a.Multiline = True
        Me.TextBox2a.Name = "TextBox2a"
        Me.TextBox2a.ReadOnly = True
        Me.TextBox2a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2a.Size = New System.Drawing.Size(516, 119)
        Me.TextBox2a.TabIndex = 110
        '
        'TextBox5a
        '
        Me.TextBox5a.BackColor = System.Drawing.Color.White
        Me.TextBox5a.ForeColor = System.Drawing.Color.Black
        Me.TextBox5a.Location = New System.Drawing.Point(408, 165)
        Me.TextBox5a.Multiline = True
        Me.TextBox5a.Name = "TextBox5a"
        Me.TextBox5a.ReadOnly = True
        Me.TextBox5a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5a.Size = New System.Drawing.Size(291, 158)
        Me.TextBox5a.TabIndex = 114
        '
        'Label11a
        '
        Me.Label11a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11a.Location = New System.Drawing.Point(706, 330)
        Me.Label11a.Name = "Label11a"
        Me.Label11a.Size = New System.Drawing.Size(186, 13)
        Me.Label11a.TabIndex = 127
        Me.Label11a.Text = "Хто"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(405, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 13)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "Коригувальна дія"
        '
        'TextBox11a
        '
        Me.TextBox11a.BackColor = System.Drawing.Color.White
        Me.TextBox11a.ForeColor = System.Drawing.Color.Black
        Me.TextBox11a.Location = New System.Drawing.Point(709, 345)
        Me.TextBox11a.Multiline = True
        Me.TextBox11a.Name = "TextBox11a"
        Me.TextBox11a.ReadOnly = True
        Me.TextBox11a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox11a.Size = New System.Drawing.Size(354, 77)
        Me.TextBox11a.TabIndex = 126
        '
        'TextBox6a
        '
        Me.TextBox6a.BackColor = System.Drawing.Color.White
        Me.TextBox6a.ForeColor = System.Drawing.Color.Black
        Me.TextBox6a.Location = New System.Drawing.Point(23, 250)
        Me.TextBox6a.Multiline = True
        Me.TextBox6a.Name = "TextBox6a"
        Me.TextBox6a.ReadOnly = True
        Me.TextBox6a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6a.Size = New System.Drawing.Size(367, 66)
        Me.TextBox6a.TabIndex = 116
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(23, 234)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(186, 13)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Протокол НАССР"
        '
        'TextBox7a
        '
        Me.TextBox7a.BackColor = System.Drawing.Color.White
        Me.TextBox7a.ForeColor = System.Drawing.Color.Black
        Me.TextBox7a.Location = New System.Drawing.Point(709, 166)
        Me.TextBox7a.Multiline = True
        Me.TextBox7a.Name = "TextBox7a"
        Me.TextBox7a.ReadOnly = True
        Me.TextBox7a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7a.Size = New System.Drawing.Size(354, 158)
        Me.TextBox7a.TabIndex = 118
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(405, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(186, 13)
        Me.Label11.TabIndex = 123
        Me.Label11.Text = "Як"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(706, 150)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(186, 13)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "Процедура перевірки"
        '
        'TextBox9a
        '
        Me.TextBox9a.BackColor = System.Drawing.Color.White
        Me.TextBox9a.ForeColor = System.Drawing.Color.Black
        Me.TextBox9a.Location = New System.Drawing.Point(408, 345)
        Me.TextBox9a.Multiline = True
        Me.TextBox9a.Name = "TextBox9a"
        Me.TextBox9a.ReadOnly = True
        Me.TextBox9a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9a.Size = New System.Drawing.Size(291, 77)
        Me.TextBox9a.TabIndex = 122
        '
        'TextBox8a
        '
        Me.TextBox8a.BackColor = System.Drawing.Color.White
        Me.TextBox8a.ForeColor = System.Drawing.Color.Black
        Me.TextBox8a.Location = New System.Drawing.Point(26, 345)
        Me.TextBox8a.Multiline = True
        Me.TextBox8a.Name = "TextBox8a"
        Me.TextBox8a.ReadOnly = True
        Me.TextBox8a.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox8a.Size = New System.Drawing.Size(364, 77)
        Me.TextBox8a.TabIndex = 120
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 328)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(186, 13)
        Me.Label14.TabIndex = 121
        Me.Label14.Text = "Що"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TextBox1a)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TextBox8a)
        Me.Panel1.Controls.Add(Me.TextBox3a)
        Me.Panel1.Controls.Add(Me.TextBox9a)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TextBox2a)
        Me.Panel1.Controls.Add(Me.TextBox7a)
        Me.Panel1.Controls.Add(Me.TextBox5a)
        Me.Panel1.Controls.Add(Me.Label11a)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox11a)
        Me.Panel1.Controls.Add(Me.TextBox6a)
        Me.Panel1.Location = New System.Drawing.Point(12, 216)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1106, 444)
        Me.Panel1.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label7.Location = New System.Drawing.Point(13, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 17)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Label7"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1600, 32)
        Me.Panel2.TabIndex = 130
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Location = New System.Drawing.Point(3, 179)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1106, 480)
        Me.Panel3.TabIndex = 131
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(345, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 337)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 46.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Crimson
        Me.Label8.Location = New System.Drawing.Point(807, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 37)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Зберігаю"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer7
        '
        Me.Timer7.Interval = 300
        '
        'Timer6
        '
        Me.Timer6.Interval = 300
        '
        'Form52
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button10
        Me.ClientSize = New System.Drawing.Size(1121, 664)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form52"
        Me.Text = "Контроль КТК"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3a As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5a As System.Windows.Forms.TextBox
    Friend WithEvents Label11a As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox11a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6a As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox7a As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox9a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8a As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
End Class
End Namespace
