Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form35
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form35))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelB13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelB12 = New System.Windows.Forms.Label()
        Me.LabelB5 = New System.Windows.Forms.Label()
        Me.LabelB11 = New System.Windows.Forms.Label()
        Me.LabelB1 = New System.Windows.Forms.Label()
        Me.LabelB10 = New System.Windows.Forms.Label()
        Me.LabelB2 = New System.Windows.Forms.Label()
        Me.LabelB9 = New System.Windows.Forms.Label()
        Me.LabelB3 = New System.Windows.Forms.Label()
        Me.LabelB8 = New System.Windows.Forms.Label()
        Me.LabelB4 = New System.Windows.Forms.Label()
        Me.LabelB7 = New System.Windows.Forms.Label()
        Me.LabelB6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelA13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelA12 = New System.Windows.Forms.Label()
        Me.LabelA5 = New System.Windows.Forms.Label()
        Me.LabelA11 = New System.Windows.Forms.Label()
        Me.LabelA1 = New System.Windows.Forms.Label()
        Me.LabelA10 = New System.Windows.Forms.Label()
        Me.LabelA2 = New System.Windows.Forms.Label()
        Me.LabelA9 = New System.Windows.Forms.Label()
        Me.LabelA3 = New System.Windows.Forms.Label()
        Me.LabelA8 = New System.Windows.Forms.Label()
        Me.LabelA4 = New System.Windows.Forms.Label()
        Me.LabelA7 = New System.Windows.Forms.Label()
        Me.LabelA6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(70, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(816, 31)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(264, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 17)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Результати протоколювання подій"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(714, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox3.TabIndex = 40
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Надрукувати протокол")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(676, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox2.TabIndex = 39
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "відкрити протокол " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в редакторі Microsoft Word")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(636, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "зберегти протокол " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "як документ Microsoft Word")
        '
        'LabelB13
        '
        Me.LabelB13.BackColor = System.Drawing.Color.White
        Me.LabelB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB13.Location = New System.Drawing.Point(775, 1)
        Me.LabelB13.Name = "LabelB13"
        Me.LabelB13.Size = New System.Drawing.Size(61, 17)
        Me.LabelB13.TabIndex = 45
        Me.LabelB13.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(102, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(899, 761)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.WebBrowser1)
        Me.Panel7.Location = New System.Drawing.Point(70, 343)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(710, 62)
        Me.Panel7.TabIndex = 70
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.PictureBox8)
        Me.GroupBox5.Controls.Add(Me.PictureBox7)
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.Controls.Add(Me.Button19)
        Me.GroupBox5.Location = New System.Drawing.Point(24, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(624, 38)
        Me.GroupBox5.TabIndex = 68
        Me.GroupBox5.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(186, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox8.TabIndex = 79
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "зберегти протокол " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "як документ Microsoft Word")
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(219, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox7.TabIndex = 78
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Відкрити протокол в редакторі Microsoft Word")
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(252, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox5.TabIndex = 77
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "надрукувати протокол")
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(35, 5)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(131, 23)
        Me.Button19.TabIndex = 67
        Me.Button19.Text = "Закрити таблицю"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(24, 45)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(855, 540)
        Me.WebBrowser1.TabIndex = 65
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.ComboBox1)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(35, 74)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(159, 109)
        Me.Panel6.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 15)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Рік перевірки"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036"})
        Me.ComboBox1.Location = New System.Drawing.Point(20, 32)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 23)
        Me.ComboBox1.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 15)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Всього протоколів:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(125, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 15)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "L"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.LabelB13)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.LabelB12)
        Me.Panel2.Controls.Add(Me.LabelB5)
        Me.Panel2.Controls.Add(Me.LabelB11)
        Me.Panel2.Controls.Add(Me.LabelB1)
        Me.Panel2.Controls.Add(Me.LabelB10)
        Me.Panel2.Controls.Add(Me.LabelB2)
        Me.Panel2.Controls.Add(Me.LabelB9)
        Me.Panel2.Controls.Add(Me.LabelB3)
        Me.Panel2.Controls.Add(Me.LabelB8)
        Me.Panel2.Controls.Add(Me.LabelB4)
        Me.Panel2.Controls.Add(Me.LabelB7)
        Me.Panel2.Controls.Add(Me.LabelB6)
        Me.Panel2.Location = New System.Drawing.Point(35, 216)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(841, 20)
        Me.Panel2.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(3, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(235, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Кількість протоколів"
        '
        'LabelB12
        '
        Me.LabelB12.BackColor = System.Drawing.Color.White
        Me.LabelB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB12.Location = New System.Drawing.Point(731, 1)
        Me.LabelB12.Name = "LabelB12"
        Me.LabelB12.Size = New System.Drawing.Size(38, 17)
        Me.LabelB12.TabIndex = 44
        Me.LabelB12.Text = "0"
        '
        'LabelB5
        '
        Me.LabelB5.BackColor = System.Drawing.Color.White
        Me.LabelB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB5.Location = New System.Drawing.Point(423, 1)
        Me.LabelB5.Name = "LabelB5"
        Me.LabelB5.Size = New System.Drawing.Size(38, 17)
        Me.LabelB5.TabIndex = 37
        Me.LabelB5.Text = "0"
        '
        'LabelB11
        '
        Me.LabelB11.BackColor = System.Drawing.Color.White
        Me.LabelB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB11.Location = New System.Drawing.Point(687, 1)
        Me.LabelB11.Name = "LabelB11"
        Me.LabelB11.Size = New System.Drawing.Size(38, 17)
        Me.LabelB11.TabIndex = 43
        Me.LabelB11.Text = "0"
        '
        'LabelB1
        '
        Me.LabelB1.BackColor = System.Drawing.Color.White
        Me.LabelB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB1.Location = New System.Drawing.Point(247, 1)
        Me.LabelB1.Name = "LabelB1"
        Me.LabelB1.Size = New System.Drawing.Size(38, 17)
        Me.LabelB1.TabIndex = 33
        Me.LabelB1.Text = "0"
        '
        'LabelB10
        '
        Me.LabelB10.BackColor = System.Drawing.Color.White
        Me.LabelB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB10.Location = New System.Drawing.Point(643, 1)
        Me.LabelB10.Name = "LabelB10"
        Me.LabelB10.Size = New System.Drawing.Size(38, 17)
        Me.LabelB10.TabIndex = 42
        Me.LabelB10.Text = "0"
        '
        'LabelB2
        '
        Me.LabelB2.BackColor = System.Drawing.Color.White
        Me.LabelB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB2.Location = New System.Drawing.Point(291, 1)
        Me.LabelB2.Name = "LabelB2"
        Me.LabelB2.Size = New System.Drawing.Size(38, 17)
        Me.LabelB2.TabIndex = 34
        Me.LabelB2.Text = "0"
        '
        'LabelB9
        '
        Me.LabelB9.BackColor = System.Drawing.Color.White
        Me.LabelB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB9.Location = New System.Drawing.Point(599, 1)
        Me.LabelB9.Name = "LabelB9"
        Me.LabelB9.Size = New System.Drawing.Size(38, 17)
        Me.LabelB9.TabIndex = 41
        Me.LabelB9.Text = "0"
        '
        'LabelB3
        '
        Me.LabelB3.BackColor = System.Drawing.Color.White
        Me.LabelB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB3.Location = New System.Drawing.Point(335, 1)
        Me.LabelB3.Name = "LabelB3"
        Me.LabelB3.Size = New System.Drawing.Size(38, 17)
        Me.LabelB3.TabIndex = 35
        Me.LabelB3.Text = "0"
        '
        'LabelB8
        '
        Me.LabelB8.BackColor = System.Drawing.Color.White
        Me.LabelB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB8.Location = New System.Drawing.Point(555, 1)
        Me.LabelB8.Name = "LabelB8"
        Me.LabelB8.Size = New System.Drawing.Size(38, 17)
        Me.LabelB8.TabIndex = 40
        Me.LabelB8.Text = "0"
        '
        'LabelB4
        '
        Me.LabelB4.BackColor = System.Drawing.Color.White
        Me.LabelB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB4.Location = New System.Drawing.Point(379, 1)
        Me.LabelB4.Name = "LabelB4"
        Me.LabelB4.Size = New System.Drawing.Size(38, 17)
        Me.LabelB4.TabIndex = 36
        Me.LabelB4.Text = "0"
        '
        'LabelB7
        '
        Me.LabelB7.BackColor = System.Drawing.Color.White
        Me.LabelB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB7.Location = New System.Drawing.Point(511, 1)
        Me.LabelB7.Name = "LabelB7"
        Me.LabelB7.Size = New System.Drawing.Size(38, 17)
        Me.LabelB7.TabIndex = 39
        Me.LabelB7.Text = "0"
        '
        'LabelB6
        '
        Me.LabelB6.BackColor = System.Drawing.Color.White
        Me.LabelB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB6.Location = New System.Drawing.Point(467, 1)
        Me.LabelB6.Name = "LabelB6"
        Me.LabelB6.Size = New System.Drawing.Size(38, 17)
        Me.LabelB6.TabIndex = 38
        Me.LabelB6.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.LabelA13)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelA12)
        Me.Panel1.Controls.Add(Me.LabelA5)
        Me.Panel1.Controls.Add(Me.LabelA11)
        Me.Panel1.Controls.Add(Me.LabelA1)
        Me.Panel1.Controls.Add(Me.LabelA10)
        Me.Panel1.Controls.Add(Me.LabelA2)
        Me.Panel1.Controls.Add(Me.LabelA9)
        Me.Panel1.Controls.Add(Me.LabelA3)
        Me.Panel1.Controls.Add(Me.LabelA8)
        Me.Panel1.Controls.Add(Me.LabelA4)
        Me.Panel1.Controls.Add(Me.LabelA7)
        Me.Panel1.Controls.Add(Me.LabelA6)
        Me.Panel1.Location = New System.Drawing.Point(35, 196)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(841, 20)
        Me.Panel1.TabIndex = 32
        '
        'LabelA13
        '
        Me.LabelA13.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA13.Location = New System.Drawing.Point(775, 1)
        Me.LabelA13.Name = "LabelA13"
        Me.LabelA13.Size = New System.Drawing.Size(61, 17)
        Me.LabelA13.TabIndex = 45
        Me.LabelA13.Text = "Всього"
        Me.ToolTip1.SetToolTip(Me.LabelA13, "Вивести за рік")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(235, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Місяць проведення запису"
        '
        'LabelA12
        '
        Me.LabelA12.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA12.Location = New System.Drawing.Point(731, 1)
        Me.LabelA12.Name = "LabelA12"
        Me.LabelA12.Size = New System.Drawing.Size(38, 17)
        Me.LabelA12.TabIndex = 44
        Me.LabelA12.Text = "12"
        Me.ToolTip1.SetToolTip(Me.LabelA12, "Вивести за рік")
        '
        'LabelA5
        '
        Me.LabelA5.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA5.Location = New System.Drawing.Point(423, 1)
        Me.LabelA5.Name = "LabelA5"
        Me.LabelA5.Size = New System.Drawing.Size(38, 17)
        Me.LabelA5.TabIndex = 37
        Me.LabelA5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.LabelA5, "Вивести за рік")
        '
        'LabelA11
        '
        Me.LabelA11.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA11.Location = New System.Drawing.Point(687, 1)
        Me.LabelA11.Name = "LabelA11"
        Me.LabelA11.Size = New System.Drawing.Size(38, 17)
        Me.LabelA11.TabIndex = 43
        Me.LabelA11.Text = "11"
        Me.ToolTip1.SetToolTip(Me.LabelA11, "Вивести за рік")
        '
        'LabelA1
        '
        Me.LabelA1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA1.Location = New System.Drawing.Point(247, 1)
        Me.LabelA1.Name = "LabelA1"
        Me.LabelA1.Size = New System.Drawing.Size(38, 17)
        Me.LabelA1.TabIndex = 33
        Me.LabelA1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.LabelA1, "Вивести за рік")
        '
        'LabelA10
        '
        Me.LabelA10.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA10.Location = New System.Drawing.Point(643, 1)
        Me.LabelA10.Name = "LabelA10"
        Me.LabelA10.Size = New System.Drawing.Size(38, 17)
        Me.LabelA10.TabIndex = 42
        Me.LabelA10.Text = "10"
        Me.ToolTip1.SetToolTip(Me.LabelA10, "Вивести за рік")
        '
        'LabelA2
        '
        Me.LabelA2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA2.Location = New System.Drawing.Point(291, 1)
        Me.LabelA2.Name = "LabelA2"
        Me.LabelA2.Size = New System.Drawing.Size(38, 17)
        Me.LabelA2.TabIndex = 34
        Me.LabelA2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.LabelA2, "Вивести за рік")
        '
        'LabelA9
        '
        Me.LabelA9.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA9.Location = New System.Drawing.Point(599, 1)
        Me.LabelA9.Name = "LabelA9"
        Me.LabelA9.Size = New System.Drawing.Size(38, 17)
        Me.LabelA9.TabIndex = 41
        Me.LabelA9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.LabelA9, "Вивести за рік")
        '
        'LabelA3
        '
        Me.LabelA3.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA3.Location = New System.Drawing.Point(335, 1)
        Me.LabelA3.Name = "LabelA3"
        Me.LabelA3.Size = New System.Drawing.Size(38, 17)
        Me.LabelA3.TabIndex = 35
        Me.LabelA3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.LabelA3, "Вивести за рік")
        '
        'LabelA8
        '
        Me.LabelA8.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA8.Location = New System.Drawing.Point(555, 1)
        Me.LabelA8.Name = "LabelA8"
        Me.LabelA8.Size = New System.Drawing.Size(38, 17)
        Me.LabelA8.TabIndex = 40
        Me.LabelA8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.LabelA8, "Вивести за рік")
        '
        'LabelA4
        '
        Me.LabelA4.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA4.Location = New System.Drawing.Point(379, 1)
        Me.LabelA4.Name = "LabelA4"
        Me.LabelA4.Size = New System.Drawing.Size(38, 17)
        Me.LabelA4.TabIndex = 36
        Me.LabelA4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.LabelA4, "Вивести за рік")
        '
        'LabelA7
        '
        Me.LabelA7.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA7.Location = New System.Drawing.Point(511, 1)
        Me.LabelA7.Name = "LabelA7"
        Me.LabelA7.Size = New System.Drawing.Size(38, 17)
        Me.LabelA7.TabIndex = 39
        Me.LabelA7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.LabelA7, "Вивести за рік")
        '
        'LabelA6
        '
        Me.LabelA6.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA6.Location = New System.Drawing.Point(467, 1)
        Me.LabelA6.Name = "LabelA6"
        Me.LabelA6.Size = New System.Drawing.Size(38, 17)
        Me.LabelA6.TabIndex = 38
        Me.LabelA6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.LabelA6, "Вивести за рік")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 246)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(852, 27)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(0, 0)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Описати рішення по невідповідності"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(320, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(0, 0)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Таблиця цифрових вимірювань"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Location = New System.Drawing.Point(35, 271)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(851, 469)
        Me.DataGridView1.TabIndex = 19
        '
        'Column1
        '
        Me.Column1.HeaderText = "Найменування виведеної інформації"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 200
        '
        'Column2
        '
        Me.Column2.HeaderText = "Зміст (значення) виведеної інформації"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 600
        '
        'ListBox2
        '
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 15
        Me.ListBox2.Location = New System.Drawing.Point(678, 74)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(193, 107)
        Me.ListBox2.TabIndex = 16
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(214, 74)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(436, 109)
        Me.ListBox1.TabIndex = 13
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(23, 125)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(54, 51)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Введіть рішення по невідповідністі"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(406, 143)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Отмена"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(149, 143)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Ok"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(26, 31)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(816, 97)
        Me.TextBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "protokol"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(856, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(73, 29)
        Me.PictureBox6.TabIndex = 50
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Перегляд протоколу")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(930, 12)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(73, 29)
        Me.PictureBox4.TabIndex = 70
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Перегляд таблиці")
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "protokol"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(671, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(149, 23)
        Me.Button6.TabIndex = 71
        Me.Button6.Text = "Назад до питань"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form35
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1095, 746)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "Form35"
        Me.Text = "Результати протоколювання подій"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelB13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelB12 As System.Windows.Forms.Label
    Friend WithEvents LabelB5 As System.Windows.Forms.Label
    Friend WithEvents LabelB11 As System.Windows.Forms.Label
    Friend WithEvents LabelB1 As System.Windows.Forms.Label
    Friend WithEvents LabelB10 As System.Windows.Forms.Label
    Friend WithEvents LabelB2 As System.Windows.Forms.Label
    Friend WithEvents LabelB9 As System.Windows.Forms.Label
    Friend WithEvents LabelB3 As System.Windows.Forms.Label
    Friend WithEvents LabelB8 As System.Windows.Forms.Label
    Friend WithEvents LabelB4 As System.Windows.Forms.Label
    Friend WithEvents LabelB7 As System.Windows.Forms.Label
    Friend WithEvents LabelB6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelA13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelA12 As System.Windows.Forms.Label
    Friend WithEvents LabelA5 As System.Windows.Forms.Label
    Friend WithEvents LabelA11 As System.Windows.Forms.Label
    Friend WithEvents LabelA1 As System.Windows.Forms.Label
    Friend WithEvents LabelA10 As System.Windows.Forms.Label
    Friend WithEvents LabelA2 As System.Windows.Forms.Label
    Friend WithEvents LabelA9 As System.Windows.Forms.Label
    Friend WithEvents LabelA3 As System.Windows.Forms.Label
    Friend WithEvents LabelA8 As System.Windows.Forms.Label
    Friend WithEvents LabelA4 As System.Windows.Forms.Label
    Friend WithEvents LabelA7 As System.Windows.Forms.Label
    Friend WithEvents LabelA6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
