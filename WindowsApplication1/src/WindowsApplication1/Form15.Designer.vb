Namespace WindowsApplication1
Partial Class Form15
    Inherits System.Windows.Forms.Form

    'ПРИМЕЧАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form15))
        Me.LabelB13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelB12 = New System.Windows.Forms.Label()
        Me.LabelB5 = New System.Windows.Forms.Label()
        Me.LabelB11 = New System.Windows.Forms.Label()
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
        Me.LabelB10 = New System.Windows.Forms.Label()
        Me.LabelB2 = New System.Windows.Forms.Label()
        Me.LabelB1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelB9 = New System.Windows.Forms.Label()
        Me.LabelB3 = New System.Windows.Forms.Label()
        Me.LabelB8 = New System.Windows.Forms.Label()
        Me.LabelB4 = New System.Windows.Forms.Label()
        Me.LabelB7 = New System.Windows.Forms.Label()
        Me.LabelB6 = New System.Windows.Forms.Label()
        Me.LabelC5 = New System.Windows.Forms.Label()
        Me.LabelC11 = New System.Windows.Forms.Label()
        Me.LabelC12 = New System.Windows.Forms.Label()
        Me.LabelC13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LabelC1 = New System.Windows.Forms.Label()
        Me.LabelC10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelC2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LabelD13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelD12 = New System.Windows.Forms.Label()
        Me.LabelD5 = New System.Windows.Forms.Label()
        Me.LabelD11 = New System.Windows.Forms.Label()
        Me.LabelD1 = New System.Windows.Forms.Label()
        Me.LabelD10 = New System.Windows.Forms.Label()
        Me.LabelD2 = New System.Windows.Forms.Label()
        Me.LabelD9 = New System.Windows.Forms.Label()
        Me.LabelD3 = New System.Windows.Forms.Label()
        Me.LabelD8 = New System.Windows.Forms.Label()
        Me.LabelD4 = New System.Windows.Forms.Label()
        Me.LabelD7 = New System.Windows.Forms.Label()
        Me.LabelD6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelC9 = New System.Windows.Forms.Label()
        Me.LabelC3 = New System.Windows.Forms.Label()
        Me.LabelC8 = New System.Windows.Forms.Label()
        Me.LabelC4 = New System.Windows.Forms.Label()
        Me.LabelC7 = New System.Windows.Forms.Label()
        Me.LabelC6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelB13
        '
        Me.LabelB13.BackColor = System.Drawing.Color.White
        Me.LabelB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB13.Location = New System.Drawing.Point(1033, 1)
        Me.LabelB13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB13.Name = "LabelB13"
        Me.LabelB13.Size = New System.Drawing.Size(81, 20)
        Me.LabelB13.TabIndex = 45
        Me.LabelB13.Text = "0"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(4, 1)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(313, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Кількість "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(167, 82)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 19)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "L"
        '
        'LabelB12
        '
        Me.LabelB12.BackColor = System.Drawing.Color.White
        Me.LabelB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB12.Location = New System.Drawing.Point(975, 1)
        Me.LabelB12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB12.Name = "LabelB12"
        Me.LabelB12.Size = New System.Drawing.Size(50, 20)
        Me.LabelB12.TabIndex = 44
        Me.LabelB12.Text = "0"
        '
        'LabelB5
        '
        Me.LabelB5.BackColor = System.Drawing.Color.White
        Me.LabelB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB5.Location = New System.Drawing.Point(564, 1)
        Me.LabelB5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB5.Name = "LabelB5"
        Me.LabelB5.Size = New System.Drawing.Size(50, 20)
        Me.LabelB5.TabIndex = 37
        Me.LabelB5.Text = "0"
        '
        'LabelB11
        '
        Me.LabelB11.BackColor = System.Drawing.Color.White
        Me.LabelB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB11.Location = New System.Drawing.Point(916, 1)
        Me.LabelB11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB11.Name = "LabelB11"
        Me.LabelB11.Size = New System.Drawing.Size(50, 20)
        Me.LabelB11.TabIndex = 43
        Me.LabelB11.Text = "0"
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
        Me.Panel1.Location = New System.Drawing.Point(47, 241)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1121, 25)
        Me.Panel1.TabIndex = 32
        '
        'LabelA13
        '
        Me.LabelA13.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA13.Location = New System.Drawing.Point(1033, 1)
        Me.LabelA13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA13.Name = "LabelA13"
        Me.LabelA13.Size = New System.Drawing.Size(81, 20)
        Me.LabelA13.TabIndex = 45
        Me.LabelA13.Text = "Всього"
        Me.ToolTip1.SetToolTip(Me.LabelA13, "Ввести за рік")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(4, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(313, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Місяць проведення "
        '
        'LabelA12
        '
        Me.LabelA12.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA12.Location = New System.Drawing.Point(975, 1)
        Me.LabelA12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA12.Name = "LabelA12"
        Me.LabelA12.Size = New System.Drawing.Size(50, 20)
        Me.LabelA12.TabIndex = 44
        Me.LabelA12.Text = "12"
        Me.ToolTip1.SetToolTip(Me.LabelA12, "Ввести за місяць")
        '
        'LabelA5
        '
        Me.LabelA5.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA5.Location = New System.Drawing.Point(564, 1)
        Me.LabelA5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA5.Name = "LabelA5"
        Me.LabelA5.Size = New System.Drawing.Size(50, 20)
        Me.LabelA5.TabIndex = 37
        Me.LabelA5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.LabelA5, "Ввести за місяць")
        '
        'LabelA11
        '
        Me.LabelA11.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA11.Location = New System.Drawing.Point(916, 1)
        Me.LabelA11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA11.Name = "LabelA11"
        Me.LabelA11.Size = New System.Drawing.Size(50, 20)
        Me.LabelA11.TabIndex = 43
        Me.LabelA11.Text = "11"
        Me.ToolTip1.SetToolTip(Me.LabelA11, "Ввести за місяць")
        '
        'LabelA1
        '
        Me.LabelA1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA1.Location = New System.Drawing.Point(329, 1)
        Me.LabelA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA1.Name = "LabelA1"
        Me.LabelA1.Size = New System.Drawing.Size(50, 20)
        Me.LabelA1.TabIndex = 33
        Me.LabelA1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.LabelA1, "Ввести за місяць")
        '
        'LabelA10
        '
        Me.LabelA10.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA10.Location = New System.Drawing.Point(857, 1)
        Me.LabelA10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA10.Name = "LabelA10"
        Me.LabelA10.Size = New System.Drawing.Size(50, 20)
        Me.LabelA10.TabIndex = 42
        Me.LabelA10.Text = "10"
        Me.ToolTip1.SetToolTip(Me.LabelA10, "Ввести за місяць")
        '
        'LabelA2
        '
        Me.LabelA2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA2.Location = New System.Drawing.Point(388, 1)
        Me.LabelA2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA2.Name = "LabelA2"
        Me.LabelA2.Size = New System.Drawing.Size(50, 20)
        Me.LabelA2.TabIndex = 34
        Me.LabelA2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.LabelA2, "Ввести за місяць")
        '
        'LabelA9
        '
        Me.LabelA9.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA9.Location = New System.Drawing.Point(799, 1)
        Me.LabelA9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA9.Name = "LabelA9"
        Me.LabelA9.Size = New System.Drawing.Size(50, 20)
        Me.LabelA9.TabIndex = 41
        Me.LabelA9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.LabelA9, "Ввести за місяць")
        '
        'LabelA3
        '
        Me.LabelA3.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA3.Location = New System.Drawing.Point(447, 1)
        Me.LabelA3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA3.Name = "LabelA3"
        Me.LabelA3.Size = New System.Drawing.Size(50, 20)
        Me.LabelA3.TabIndex = 35
        Me.LabelA3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.LabelA3, "Ввести за місяць")
        '
        'LabelA8
        '
        Me.LabelA8.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA8.Location = New System.Drawing.Point(740, 1)
        Me.LabelA8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA8.Name = "LabelA8"
        Me.LabelA8.Size = New System.Drawing.Size(50, 20)
        Me.LabelA8.TabIndex = 40
        Me.LabelA8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.LabelA8, "Ввести за місяць")
        '
        'LabelA4
        '
        Me.LabelA4.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA4.Location = New System.Drawing.Point(505, 1)
        Me.LabelA4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA4.Name = "LabelA4"
        Me.LabelA4.Size = New System.Drawing.Size(50, 20)
        Me.LabelA4.TabIndex = 36
        Me.LabelA4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.LabelA4, "Ввести за місяць")
        '
        'LabelA7
        '
        Me.LabelA7.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA7.Location = New System.Drawing.Point(681, 1)
        Me.LabelA7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA7.Name = "LabelA7"
        Me.LabelA7.Size = New System.Drawing.Size(50, 20)
        Me.LabelA7.TabIndex = 39
        Me.LabelA7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.LabelA7, "Ввести за місяць")
        '
        'LabelA6
        '
        Me.LabelA6.BackColor = System.Drawing.SystemColors.Control
        Me.LabelA6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelA6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelA6.Location = New System.Drawing.Point(623, 1)
        Me.LabelA6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelA6.Name = "LabelA6"
        Me.LabelA6.Size = New System.Drawing.Size(50, 20)
        Me.LabelA6.TabIndex = 38
        Me.LabelA6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.LabelA6, "Ввести за місяць")
        '
        'LabelB10
        '
        Me.LabelB10.BackColor = System.Drawing.Color.White
        Me.LabelB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB10.Location = New System.Drawing.Point(857, 1)
        Me.LabelB10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB10.Name = "LabelB10"
        Me.LabelB10.Size = New System.Drawing.Size(50, 20)
        Me.LabelB10.TabIndex = 42
        Me.LabelB10.Text = "0"
        '
        'LabelB2
        '
        Me.LabelB2.BackColor = System.Drawing.Color.White
        Me.LabelB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB2.Location = New System.Drawing.Point(388, 1)
        Me.LabelB2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB2.Name = "LabelB2"
        Me.LabelB2.Size = New System.Drawing.Size(50, 20)
        Me.LabelB2.TabIndex = 34
        Me.LabelB2.Text = "0"
        '
        'LabelB1
        '
        Me.LabelB1.BackColor = System.Drawing.Color.White
        Me.LabelB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB1.Location = New System.Drawing.Point(329, 1)
        Me.LabelB1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB1.Name = "LabelB1"
        Me.LabelB1.Size = New System.Drawing.Size(50, 20)
        Me.LabelB1.TabIndex = 33
        Me.LabelB1.Text = "0"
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
        Me.Panel2.Location = New System.Drawing.Point(47, 266)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1121, 25)
        Me.Panel2.TabIndex = 33
        '
        'LabelB9
        '
        Me.LabelB9.BackColor = System.Drawing.Color.White
        Me.LabelB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB9.Location = New System.Drawing.Point(799, 1)
        Me.LabelB9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB9.Name = "LabelB9"
        Me.LabelB9.Size = New System.Drawing.Size(50, 20)
        Me.LabelB9.TabIndex = 41
        Me.LabelB9.Text = "0"
        '
        'LabelB3
        '
        Me.LabelB3.BackColor = System.Drawing.Color.White
        Me.LabelB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB3.Location = New System.Drawing.Point(447, 1)
        Me.LabelB3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB3.Name = "LabelB3"
        Me.LabelB3.Size = New System.Drawing.Size(50, 20)
        Me.LabelB3.TabIndex = 35
        Me.LabelB3.Text = "0"
        '
        'LabelB8
        '
        Me.LabelB8.BackColor = System.Drawing.Color.White
        Me.LabelB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB8.Location = New System.Drawing.Point(740, 1)
        Me.LabelB8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB8.Name = "LabelB8"
        Me.LabelB8.Size = New System.Drawing.Size(50, 20)
        Me.LabelB8.TabIndex = 40
        Me.LabelB8.Text = "0"
        '
        'LabelB4
        '
        Me.LabelB4.BackColor = System.Drawing.Color.White
        Me.LabelB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB4.Location = New System.Drawing.Point(505, 1)
        Me.LabelB4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB4.Name = "LabelB4"
        Me.LabelB4.Size = New System.Drawing.Size(50, 20)
        Me.LabelB4.TabIndex = 36
        Me.LabelB4.Text = "0"
        '
        'LabelB7
        '
        Me.LabelB7.BackColor = System.Drawing.Color.White
        Me.LabelB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB7.Location = New System.Drawing.Point(681, 1)
        Me.LabelB7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB7.Name = "LabelB7"
        Me.LabelB7.Size = New System.Drawing.Size(50, 20)
        Me.LabelB7.TabIndex = 39
        Me.LabelB7.Text = "0"
        '
        'LabelB6
        '
        Me.LabelB6.BackColor = System.Drawing.Color.White
        Me.LabelB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelB6.Location = New System.Drawing.Point(623, 1)
        Me.LabelB6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelB6.Name = "LabelB6"
        Me.LabelB6.Size = New System.Drawing.Size(50, 20)
        Me.LabelB6.TabIndex = 38
        Me.LabelB6.Text = "0"
        '
        'LabelC5
        '
        Me.LabelC5.BackColor = System.Drawing.Color.White
        Me.LabelC5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC5.Location = New System.Drawing.Point(564, 1)
        Me.LabelC5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC5.Name = "LabelC5"
        Me.LabelC5.Size = New System.Drawing.Size(50, 20)
        Me.LabelC5.TabIndex = 37
        Me.LabelC5.Text = "0"
        '
        'LabelC11
        '
        Me.LabelC11.BackColor = System.Drawing.Color.White
        Me.LabelC11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC11.Location = New System.Drawing.Point(916, 1)
        Me.LabelC11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC11.Name = "LabelC11"
        Me.LabelC11.Size = New System.Drawing.Size(50, 20)
        Me.LabelC11.TabIndex = 43
        Me.LabelC11.Text = "0"
        '
        'LabelC12
        '
        Me.LabelC12.BackColor = System.Drawing.Color.White
        Me.LabelC12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC12.Location = New System.Drawing.Point(975, 1)
        Me.LabelC12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC12.Name = "LabelC12"
        Me.LabelC12.Size = New System.Drawing.Size(50, 20)
        Me.LabelC12.TabIndex = 44
        Me.LabelC12.Text = "0"
        '
        'LabelC13
        '
        Me.LabelC13.BackColor = System.Drawing.Color.White
        Me.LabelC13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC13.Location = New System.Drawing.Point(1033, 1)
        Me.LabelC13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC13.Name = "LabelC13"
        Me.LabelC13.Size = New System.Drawing.Size(81, 20)
        Me.LabelC13.TabIndex = 45
        Me.LabelC13.Text = "0"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(4, 1)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(313, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Невідповідності"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "protokol"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.Location = New System.Drawing.Point(236, 1)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(217, 27)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Таблиця цифрових вимірювань"
        Me.ToolTip1.SetToolTip(Me.Button1, "Дивитися докладний протокол")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Location = New System.Drawing.Point(47, 409)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1135, 491)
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
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 19)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Label13"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(47, 378)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(1136, 33)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        '
        'ListBox2
        '
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 19
        Me.ListBox2.Location = New System.Drawing.Point(904, 91)
        Me.ListBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(257, 116)
        Me.ListBox2.TabIndex = 16
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(952, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox3.TabIndex = 40
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "надрукувати протокол")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(901, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox2.TabIndex = 39
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "відкрити протокол" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в редакторе " & _
                " Microsoft Word")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(848, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "зберегти протокол " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "как документ " & _
                " Microsoft Word")
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(1116, 27)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(97, 36)
        Me.PictureBox6.TabIndex = 48
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Перегляд протоколу")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(1216, 27)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(97, 36)
        Me.PictureBox4.TabIndex = 49
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Перегляд таблиці")
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(321, 5)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox5.TabIndex = 73
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "надрукувати протокол")
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(277, 5)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox7.TabIndex = 72
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Відкрити протокол в редакторі Microsoft Word")
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(233, 5)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(41, 38)
        Me.PictureBox8.TabIndex = 71
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "зберегти протокол" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "як документ " & _
                " Microsoft Word")
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 19
        Me.ListBox1.Location = New System.Drawing.Point(285, 91)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(580, 118)
        Me.ListBox1.TabIndex = 13
        '
        'LabelC1
        '
        Me.LabelC1.BackColor = System.Drawing.Color.White
        Me.LabelC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC1.Location = New System.Drawing.Point(329, 1)
        Me.LabelC1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC1.Name = "LabelC1"
        Me.LabelC1.Size = New System.Drawing.Size(50, 20)
        Me.LabelC1.TabIndex = 33
        Me.LabelC1.Text = "0"
        '
        'LabelC10
        '
        Me.LabelC10.BackColor = System.Drawing.Color.White
        Me.LabelC10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC10.Location = New System.Drawing.Point(857, 1)
        Me.LabelC10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC10.Name = "LabelC10"
        Me.LabelC10.Size = New System.Drawing.Size(50, 20)
        Me.LabelC10.TabIndex = 42
        Me.LabelC10.Text = "0"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(564, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 20)
        Me.Label12.TabIndex = 37
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(329, 1)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 20)
        Me.Label15.TabIndex = 33
        '
        'LabelC2
        '
        Me.LabelC2.BackColor = System.Drawing.Color.White
        Me.LabelC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC2.Location = New System.Drawing.Point(388, 1)
        Me.LabelC2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC2.Name = "LabelC2"
        Me.LabelC2.Size = New System.Drawing.Size(50, 20)
        Me.LabelC2.TabIndex = 34
        Me.LabelC2.Text = "0"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(975, 1)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 20)
        Me.Label9.TabIndex = 44
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(916, 1)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 20)
        Me.Label14.TabIndex = 43
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.ComboBox1)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(47, 91)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(211, 134)
        Me.Panel6.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 14)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 19)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Рік перевірки"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036"})
        Me.ComboBox1.Location = New System.Drawing.Point(27, 39)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 27)
        Me.ComboBox1.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 82)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(148, 19)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Всього протоколів:"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(857, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 20)
        Me.Label16.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(4, 1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(313, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Якість проведення"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(388, 1)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 20)
        Me.Label17.TabIndex = 34
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(79, 26)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(1103, 38)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(64, 1)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(297, 28)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = "Описати рішення по невідповідності"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(389, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 22)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Протоколи програмами передумов ч.2"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(799, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 20)
        Me.Label18.TabIndex = 41
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(447, 1)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 20)
        Me.Label19.TabIndex = 35
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(740, 1)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 20)
        Me.Label20.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(1033, 1)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 20)
        Me.Label3.TabIndex = 45
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(115, 66)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1199, 927)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.WebBrowser1)
        Me.Panel7.Location = New System.Drawing.Point(79, 516)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(993, 76)
        Me.Panel7.TabIndex = 69
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.Controls.Add(Me.PictureBox7)
        Me.GroupBox5.Controls.Add(Me.PictureBox8)
        Me.GroupBox5.Controls.Add(Me.Button19)
        Me.GroupBox5.Location = New System.Drawing.Point(32, 14)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(832, 47)
        Me.GroupBox5.TabIndex = 68
        Me.GroupBox5.TabStop = False
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(47, 6)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(175, 28)
        Me.Button19.TabIndex = 67
        Me.Button19.Text = "Закрити таблицю"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(32, 55)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(27, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1140, 665)
        Me.WebBrowser1.TabIndex = 65
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Location = New System.Drawing.Point(47, 340)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1121, 25)
        Me.Panel5.TabIndex = 36
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(505, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 20)
        Me.Label21.TabIndex = 36
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(681, 1)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 20)
        Me.Label22.TabIndex = 39
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(623, 1)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 20)
        Me.Label23.TabIndex = 38
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.Controls.Add(Me.LabelD13)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.LabelD12)
        Me.Panel4.Controls.Add(Me.LabelD5)
        Me.Panel4.Controls.Add(Me.LabelD11)
        Me.Panel4.Controls.Add(Me.LabelD1)
        Me.Panel4.Controls.Add(Me.LabelD10)
        Me.Panel4.Controls.Add(Me.LabelD2)
        Me.Panel4.Controls.Add(Me.LabelD9)
        Me.Panel4.Controls.Add(Me.LabelD3)
        Me.Panel4.Controls.Add(Me.LabelD8)
        Me.Panel4.Controls.Add(Me.LabelD4)
        Me.Panel4.Controls.Add(Me.LabelD7)
        Me.Panel4.Controls.Add(Me.LabelD6)
        Me.Panel4.Location = New System.Drawing.Point(47, 315)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1121, 25)
        Me.Panel4.TabIndex = 35
        '
        'LabelD13
        '
        Me.LabelD13.BackColor = System.Drawing.Color.White
        Me.LabelD13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD13.Location = New System.Drawing.Point(1033, 1)
        Me.LabelD13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD13.Name = "LabelD13"
        Me.LabelD13.Size = New System.Drawing.Size(81, 20)
        Me.LabelD13.TabIndex = 45
        Me.LabelD13.Text = "0"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(4, 1)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(313, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Рішення"
        '
        'LabelD12
        '
        Me.LabelD12.BackColor = System.Drawing.Color.White
        Me.LabelD12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD12.Location = New System.Drawing.Point(975, 1)
        Me.LabelD12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD12.Name = "LabelD12"
        Me.LabelD12.Size = New System.Drawing.Size(50, 20)
        Me.LabelD12.TabIndex = 44
        Me.LabelD12.Text = "0"
        '
        'LabelD5
        '
        Me.LabelD5.BackColor = System.Drawing.Color.White
        Me.LabelD5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD5.Location = New System.Drawing.Point(564, 1)
        Me.LabelD5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD5.Name = "LabelD5"
        Me.LabelD5.Size = New System.Drawing.Size(50, 20)
        Me.LabelD5.TabIndex = 37
        Me.LabelD5.Text = "0"
        '
        'LabelD11
        '
        Me.LabelD11.BackColor = System.Drawing.Color.White
        Me.LabelD11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD11.Location = New System.Drawing.Point(916, 1)
        Me.LabelD11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD11.Name = "LabelD11"
        Me.LabelD11.Size = New System.Drawing.Size(50, 20)
        Me.LabelD11.TabIndex = 43
        Me.LabelD11.Text = "0"
        '
        'LabelD1
        '
        Me.LabelD1.BackColor = System.Drawing.Color.White
        Me.LabelD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD1.Location = New System.Drawing.Point(329, 1)
        Me.LabelD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD1.Name = "LabelD1"
        Me.LabelD1.Size = New System.Drawing.Size(50, 20)
        Me.LabelD1.TabIndex = 33
        Me.LabelD1.Text = "0"
        '
        'LabelD10
        '
        Me.LabelD10.BackColor = System.Drawing.Color.White
        Me.LabelD10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD10.Location = New System.Drawing.Point(857, 1)
        Me.LabelD10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD10.Name = "LabelD10"
        Me.LabelD10.Size = New System.Drawing.Size(50, 20)
        Me.LabelD10.TabIndex = 42
        Me.LabelD10.Text = "0"
        '
        'LabelD2
        '
        Me.LabelD2.BackColor = System.Drawing.Color.White
        Me.LabelD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD2.Location = New System.Drawing.Point(388, 1)
        Me.LabelD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD2.Name = "LabelD2"
        Me.LabelD2.Size = New System.Drawing.Size(50, 20)
        Me.LabelD2.TabIndex = 34
        Me.LabelD2.Text = "0"
        '
        'LabelD9
        '
        Me.LabelD9.BackColor = System.Drawing.Color.White
        Me.LabelD9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD9.Location = New System.Drawing.Point(799, 1)
        Me.LabelD9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD9.Name = "LabelD9"
        Me.LabelD9.Size = New System.Drawing.Size(50, 20)
        Me.LabelD9.TabIndex = 41
        Me.LabelD9.Text = "0"
        '
        'LabelD3
        '
        Me.LabelD3.BackColor = System.Drawing.Color.White
        Me.LabelD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD3.Location = New System.Drawing.Point(447, 1)
        Me.LabelD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD3.Name = "LabelD3"
        Me.LabelD3.Size = New System.Drawing.Size(50, 20)
        Me.LabelD3.TabIndex = 35
        Me.LabelD3.Text = "0"
        '
        'LabelD8
        '
        Me.LabelD8.BackColor = System.Drawing.Color.White
        Me.LabelD8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD8.Location = New System.Drawing.Point(740, 1)
        Me.LabelD8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD8.Name = "LabelD8"
        Me.LabelD8.Size = New System.Drawing.Size(50, 20)
        Me.LabelD8.TabIndex = 40
        Me.LabelD8.Text = "0"
        '
        'LabelD4
        '
        Me.LabelD4.BackColor = System.Drawing.Color.White
        Me.LabelD4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD4.Location = New System.Drawing.Point(505, 1)
        Me.LabelD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD4.Name = "LabelD4"
        Me.LabelD4.Size = New System.Drawing.Size(50, 20)
        Me.LabelD4.TabIndex = 36
        Me.LabelD4.Text = "0"
        '
        'LabelD7
        '
        Me.LabelD7.BackColor = System.Drawing.Color.White
        Me.LabelD7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD7.Location = New System.Drawing.Point(681, 1)
        Me.LabelD7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD7.Name = "LabelD7"
        Me.LabelD7.Size = New System.Drawing.Size(50, 20)
        Me.LabelD7.TabIndex = 39
        Me.LabelD7.Text = "0"
        '
        'LabelD6
        '
        Me.LabelD6.BackColor = System.Drawing.Color.White
        Me.LabelD6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelD6.Location = New System.Drawing.Point(623, 1)
        Me.LabelD6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelD6.Name = "LabelD6"
        Me.LabelD6.Size = New System.Drawing.Size(50, 20)
        Me.LabelD6.TabIndex = 38
        Me.LabelD6.Text = "0"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.LabelC13)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.LabelC12)
        Me.Panel3.Controls.Add(Me.LabelC5)
        Me.Panel3.Controls.Add(Me.LabelC11)
        Me.Panel3.Controls.Add(Me.LabelC1)
        Me.Panel3.Controls.Add(Me.LabelC10)
        Me.Panel3.Controls.Add(Me.LabelC2)
        Me.Panel3.Controls.Add(Me.LabelC9)
        Me.Panel3.Controls.Add(Me.LabelC3)
        Me.Panel3.Controls.Add(Me.LabelC8)
        Me.Panel3.Controls.Add(Me.LabelC4)
        Me.Panel3.Controls.Add(Me.LabelC7)
        Me.Panel3.Controls.Add(Me.LabelC6)
        Me.Panel3.Location = New System.Drawing.Point(47, 290)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1121, 25)
        Me.Panel3.TabIndex = 34
        '
        'LabelC9
        '
        Me.LabelC9.BackColor = System.Drawing.Color.White
        Me.LabelC9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC9.Location = New System.Drawing.Point(799, 1)
        Me.LabelC9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC9.Name = "LabelC9"
        Me.LabelC9.Size = New System.Drawing.Size(50, 20)
        Me.LabelC9.TabIndex = 41
        Me.LabelC9.Text = "0"
        '
        'LabelC3
        '
        Me.LabelC3.BackColor = System.Drawing.Color.White
        Me.LabelC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC3.Location = New System.Drawing.Point(447, 1)
        Me.LabelC3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC3.Name = "LabelC3"
        Me.LabelC3.Size = New System.Drawing.Size(50, 20)
        Me.LabelC3.TabIndex = 35
        Me.LabelC3.Text = "0"
        '
        'LabelC8
        '
        Me.LabelC8.BackColor = System.Drawing.Color.White
        Me.LabelC8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC8.Location = New System.Drawing.Point(740, 1)
        Me.LabelC8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC8.Name = "LabelC8"
        Me.LabelC8.Size = New System.Drawing.Size(50, 20)
        Me.LabelC8.TabIndex = 40
        Me.LabelC8.Text = "0"
        '
        'LabelC4
        '
        Me.LabelC4.BackColor = System.Drawing.Color.White
        Me.LabelC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC4.Location = New System.Drawing.Point(505, 1)
        Me.LabelC4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC4.Name = "LabelC4"
        Me.LabelC4.Size = New System.Drawing.Size(50, 20)
        Me.LabelC4.TabIndex = 36
        Me.LabelC4.Text = "0"
        '
        'LabelC7
        '
        Me.LabelC7.BackColor = System.Drawing.Color.White
        Me.LabelC7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC7.Location = New System.Drawing.Point(681, 1)
        Me.LabelC7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC7.Name = "LabelC7"
        Me.LabelC7.Size = New System.Drawing.Size(50, 20)
        Me.LabelC7.TabIndex = 39
        Me.LabelC7.Text = "0"
        '
        'LabelC6
        '
        Me.LabelC6.BackColor = System.Drawing.Color.White
        Me.LabelC6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelC6.Location = New System.Drawing.Point(623, 1)
        Me.LabelC6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelC6.Name = "LabelC6"
        Me.LabelC6.Size = New System.Drawing.Size(50, 20)
        Me.LabelC6.TabIndex = 38
        Me.LabelC6.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Location = New System.Drawing.Point(5, 224)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(73, 68)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Введіть рішення по невідповідності"
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(541, 176)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 28)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Скасувати"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(199, 176)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 28)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Ok"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(35, 38)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(1087, 118)
        Me.TextBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "protokol"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(901, 31)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(199, 28)
        Me.Button6.TabIndex = 51
        Me.Button6.Text = "Назад до питань"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1415, 918)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form15"
        Me.Text = "Протоколи програмами передумов ч.2"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
