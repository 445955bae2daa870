Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form206
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
    End Sub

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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label74
        '
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label74.Location = New System.Drawing.Point(8, 8)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(380, 30)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "1.1 Програма-передумова системи НАССР щодо належного планування виробничих, допоміжних та побутових приміщень"
        '
        'Label73
        '
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label73.Location = New System.Drawing.Point(8, 44)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(380, 56)
        Me.Label73.TabIndex = 1
        Me.Label73.Text = "1.2 Програма-передумова системи НАССР щодо території, стану приміщень, обладнання, проведення ремонтних робіт, технічного обслуговування обладнання, калібрування, а також заходів щодо захисту харчових продуктів від забруднення"
        '
        'Label75
        '
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label75.Location = New System.Drawing.Point(8, 106)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(380, 56)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "1.3 Програма-передумова системи НАССР щодо планування та стану комунікацій (вентиляції, водопроводів водопостачання та водовідведення, електро- та газопостачання, освітлення тощо)"
        '
        'Label76
        '
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label76.Location = New System.Drawing.Point(8, 168)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(380, 56)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "1.4 Програма-передумова системи НАССР щодо безпечності води, льоду, пари, допоміжних матеріалів для переробки (обробки) харчових продуктів, предметів та матеріалів, що контактують з харчовими продуктами"
        '
        'Label77
        '
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label77.Location = New System.Drawing.Point(8, 230)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(380, 43)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "1.5 Програма-передумова системи НАССР щодо чистоти поверхонь, процедур прибирання виробничих, допоміжних, побутових приміщень та інших поверхонь"
        '
        'Label78
        '
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label78.Location = New System.Drawing.Point(8, 279)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(380, 30)
        Me.Label78.TabIndex = 5
        Me.Label78.Text = "1.6 Програма-передумова системи НАССР щодо здоров’я та гігієни персоналу"
        '
        'Label79
        '
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label79.Location = New System.Drawing.Point(8, 315)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(380, 43)
        Me.Label79.TabIndex = 6
        Me.Label79.Text = "1.7 Програма-передумова системи НАССР щодо поводження з відходами виробництва та сміттям, їх збір та видалення з потужності"
        '
        'Label80
        '
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label80.Location = New System.Drawing.Point(8, 364)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(380, 43)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "1.8 Програма-передумова системи НАССР щодо контролю шкідників, визначення виду, запобігання їх появі і засоби профілактики та боротьби"
        '
        'Label81
        '
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label81.Location = New System.Drawing.Point(8, 413)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(380, 30)
        Me.Label81.TabIndex = 8
        Me.Label81.Text = "1.9 Програма-передумова системи НАССР щодо безпечного зберігання та використання токсичних сполук та речовин"
        '
        'Label82
        '
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label82.Location = New System.Drawing.Point(8, 449)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(380, 30)
        Me.Label82.TabIndex = 9
        Me.Label82.Text = "1.10 Програма-передумова системи НАССР щодо специфікації і контролю постачальників"
        '
        'Label83
        '
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label83.Location = New System.Drawing.Point(8, 485)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(380, 30)
        Me.Label83.TabIndex = 10
        Me.Label83.Text = "1.11 Програма-передумова системи НАССР щодо зберігання та транспортування"
        '
        'Label84
        '
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label84.Location = New System.Drawing.Point(8, 521)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(380, 30)
        Me.Label84.TabIndex = 11
        Me.Label84.Text = "1.12 Програма-передумова системи НАССР щодо контролю технологічних процесів"
        '
        'Label85
        '
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label85.Location = New System.Drawing.Point(8, 557)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(380, 30)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "1.13 Програма-передумова системи НАССР щодо маркування харчових продуктів та інформування споживачів"
        '
        'Label86
        '
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label86.Location = New System.Drawing.Point(8, 593)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(380, 30)
        Me.Label86.TabIndex = 13
        Me.Label86.Text = "ІІ. Постійно діючі процедури, засновані на принципах системи НАССР"
        '
        'Label87
        '
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label87.Location = New System.Drawing.Point(8, 629)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(380, 30)
        Me.Label87.TabIndex = 14
        Me.Label87.Text = "ІІІ. Процедури, які забезпечують ефективне функціонування системи НАССР"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(396, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(112, 332)
        Me.Panel1.TabIndex = 15
        Me.Panel1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "1.1.1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(8, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "1.1.2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "1.1.3"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label88.Location = New System.Drawing.Point(8, 68)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(38, 13)
        Me.Label88.TabIndex = 19
        Me.Label88.Text = "1.1.4"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label89.Location = New System.Drawing.Point(8, 88)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 13)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "1.1.5"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label92)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(396, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(112, 332)
        Me.Panel2.TabIndex = 21
        Me.Panel2.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "1.2.1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(8, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "1.2.2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "1.2.3"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label50.Location = New System.Drawing.Point(8, 68)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(38, 13)
        Me.Label50.TabIndex = 25
        Me.Label50.Text = "1.2.4"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label51.Location = New System.Drawing.Point(8, 88)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 13)
        Me.Label51.TabIndex = 26
        Me.Label51.Text = "1.2.5"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label52.Location = New System.Drawing.Point(8, 108)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(38, 13)
        Me.Label52.TabIndex = 27
        Me.Label52.Text = "1.2.6"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label53.Location = New System.Drawing.Point(8, 128)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(38, 13)
        Me.Label53.TabIndex = 28
        Me.Label53.Text = "1.2.7"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label54.Location = New System.Drawing.Point(8, 148)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(38, 13)
        Me.Label54.TabIndex = 29
        Me.Label54.Text = "1.2.8"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label92.Location = New System.Drawing.Point(8, 168)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 13)
        Me.Label92.TabIndex = 30
        Me.Label92.Text = "1.2.9"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label95)
        Me.Panel3.Controls.Add(Me.Label94)
        Me.Panel3.Controls.Add(Me.Label55)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(396, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 332)
        Me.Panel3.TabIndex = 31
        Me.Panel3.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "1.3.1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(8, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "1.3.2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(8, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "1.3.3"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label55.Location = New System.Drawing.Point(8, 68)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(38, 13)
        Me.Label55.TabIndex = 35
        Me.Label55.Text = "1.3.4"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label94.Location = New System.Drawing.Point(8, 88)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(38, 13)
        Me.Label94.TabIndex = 36
        Me.Label94.Text = "1.3.5"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label95.Location = New System.Drawing.Point(8, 108)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(38, 13)
        Me.Label95.TabIndex = 37
        Me.Label95.Text = "1.3.6"
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label100)
        Me.Panel4.Controls.Add(Me.Label99)
        Me.Panel4.Controls.Add(Me.Label98)
        Me.Panel4.Controls.Add(Me.Label97)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(396, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(112, 332)
        Me.Panel4.TabIndex = 38
        Me.Panel4.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(8, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "1.4.1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(8, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "1.4.2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(8, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "1.4.3"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label97.Location = New System.Drawing.Point(8, 68)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(38, 13)
        Me.Label97.TabIndex = 42
        Me.Label97.Text = "1.4.4"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label98.Location = New System.Drawing.Point(8, 88)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(38, 13)
        Me.Label98.TabIndex = 43
        Me.Label98.Text = "1.4.5"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label99.Location = New System.Drawing.Point(8, 108)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(38, 13)
        Me.Label99.TabIndex = 44
        Me.Label99.Text = "1.4.6"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label100.Location = New System.Drawing.Point(8, 128)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(38, 13)
        Me.Label100.TabIndex = 45
        Me.Label100.Text = "1.4.7"
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label103)
        Me.Panel5.Controls.Add(Me.Label102)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Location = New System.Drawing.Point(396, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(112, 332)
        Me.Panel5.TabIndex = 46
        Me.Panel5.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label22.Location = New System.Drawing.Point(8, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "1.5.1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(8, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "1.5.2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(8, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "1.5.3"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label56.Location = New System.Drawing.Point(8, 68)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 50
        Me.Label56.Text = "1.5.4"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label57.Location = New System.Drawing.Point(8, 88)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 13)
        Me.Label57.TabIndex = 51
        Me.Label57.Text = "1.5.5"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label102.Location = New System.Drawing.Point(8, 108)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(38, 13)
        Me.Label102.TabIndex = 52
        Me.Label102.Text = "1.5.6"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label103.Location = New System.Drawing.Point(8, 128)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(38, 13)
        Me.Label103.TabIndex = 53
        Me.Label103.Text = "1.5.7"
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label105)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Location = New System.Drawing.Point(396, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(112, 332)
        Me.Panel6.TabIndex = 54
        Me.Panel6.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "1.6.1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "1.6.2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "1.6.3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "1.6.4"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label105.Location = New System.Drawing.Point(8, 88)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(38, 13)
        Me.Label105.TabIndex = 59
        Me.Label105.Text = "1.6.5"
        '
        'Panel7
        '
        Me.Panel7.AutoScroll = True
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label108)
        Me.Panel7.Controls.Add(Me.Label107)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Location = New System.Drawing.Point(396, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(112, 332)
        Me.Panel7.TabIndex = 60
        Me.Panel7.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "1.7.1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label24.Location = New System.Drawing.Point(8, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "1.7.2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label23.Location = New System.Drawing.Point(8, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "1.7.3"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label58.Location = New System.Drawing.Point(8, 68)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 13)
        Me.Label58.TabIndex = 64
        Me.Label58.Text = "1.7.4"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label107.Location = New System.Drawing.Point(8, 88)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(38, 13)
        Me.Label107.TabIndex = 65
        Me.Label107.Text = "1.7.5"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label108.Location = New System.Drawing.Point(8, 108)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(38, 13)
        Me.Label108.TabIndex = 66
        Me.Label108.Text = "1.7.6"
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label60)
        Me.Panel8.Controls.Add(Me.Label59)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Location = New System.Drawing.Point(396, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(112, 332)
        Me.Panel8.TabIndex = 67
        Me.Panel8.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label28.Location = New System.Drawing.Point(8, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 68
        Me.Label28.Text = "1.8.1"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label27.Location = New System.Drawing.Point(8, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 13)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "1.8.2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label26.Location = New System.Drawing.Point(8, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 13)
        Me.Label26.TabIndex = 70
        Me.Label26.Text = "1.8.3"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label59.Location = New System.Drawing.Point(8, 68)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(38, 13)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "1.8.4"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label60.Location = New System.Drawing.Point(8, 88)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(38, 13)
        Me.Label60.TabIndex = 72
        Me.Label60.Text = "1.8.5"
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label29)
        Me.Panel9.Controls.Add(Me.Label30)
        Me.Panel9.Controls.Add(Me.Label31)
        Me.Panel9.Location = New System.Drawing.Point(396, 8)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(112, 332)
        Me.Panel9.TabIndex = 73
        Me.Panel9.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 74
        Me.Label31.Text = "1.9.1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label30.Location = New System.Drawing.Point(8, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 13)
        Me.Label30.TabIndex = 75
        Me.Label30.Text = "1.9.2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label29.Location = New System.Drawing.Point(8, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 76
        Me.Label29.Text = "1.9.3"
        '
        'Panel10
        '
        Me.Panel10.AutoScroll = True
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label112)
        Me.Panel10.Controls.Add(Me.Label32)
        Me.Panel10.Controls.Add(Me.Label33)
        Me.Panel10.Controls.Add(Me.Label34)
        Me.Panel10.Location = New System.Drawing.Point(396, 8)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(112, 332)
        Me.Panel10.TabIndex = 77
        Me.Panel10.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label34.Location = New System.Drawing.Point(8, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 13)
        Me.Label34.TabIndex = 78
        Me.Label34.Text = "1.10.1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label33.Location = New System.Drawing.Point(8, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 13)
        Me.Label33.TabIndex = 79
        Me.Label33.Text = "1.10.2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label32.Location = New System.Drawing.Point(8, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 80
        Me.Label32.Text = "1.10.3"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label112.Location = New System.Drawing.Point(8, 68)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(44, 13)
        Me.Label112.TabIndex = 81
        Me.Label112.Text = "1.10.4"
        '
        'Panel11
        '
        Me.Panel11.AutoScroll = True
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label118)
        Me.Panel11.Controls.Add(Me.Label117)
        Me.Panel11.Controls.Add(Me.Label116)
        Me.Panel11.Controls.Add(Me.Label115)
        Me.Panel11.Controls.Add(Me.Label114)
        Me.Panel11.Controls.Add(Me.Label62)
        Me.Panel11.Controls.Add(Me.Label61)
        Me.Panel11.Controls.Add(Me.Label35)
        Me.Panel11.Controls.Add(Me.Label36)
        Me.Panel11.Controls.Add(Me.Label37)
        Me.Panel11.Location = New System.Drawing.Point(396, 8)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(112, 332)
        Me.Panel11.TabIndex = 82
        Me.Panel11.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label37.Location = New System.Drawing.Point(8, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 13)
        Me.Label37.TabIndex = 83
        Me.Label37.Text = "1.11.1"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label36.Location = New System.Drawing.Point(8, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 13)
        Me.Label36.TabIndex = 84
        Me.Label36.Text = "1.11.2"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label35.Location = New System.Drawing.Point(8, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 13)
        Me.Label35.TabIndex = 85
        Me.Label35.Text = "1.11.3"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label61.Location = New System.Drawing.Point(8, 68)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(44, 13)
        Me.Label61.TabIndex = 86
        Me.Label61.Text = "1.11.4"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label62.Location = New System.Drawing.Point(8, 88)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(44, 13)
        Me.Label62.TabIndex = 87
        Me.Label62.Text = "1.11.5"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label114.Location = New System.Drawing.Point(8, 108)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(44, 13)
        Me.Label114.TabIndex = 88
        Me.Label114.Text = "1.11.6"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label115.Location = New System.Drawing.Point(8, 128)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(44, 13)
        Me.Label115.TabIndex = 89
        Me.Label115.Text = "1.11.7"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label116.Location = New System.Drawing.Point(8, 148)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(44, 13)
        Me.Label116.TabIndex = 90
        Me.Label116.Text = "1.11.8"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label117.Location = New System.Drawing.Point(8, 168)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(44, 13)
        Me.Label117.TabIndex = 91
        Me.Label117.Text = "1.11.9"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label118.Location = New System.Drawing.Point(8, 188)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(50, 13)
        Me.Label118.TabIndex = 92
        Me.Label118.Text = "1.11.10"
        '
        'Panel12
        '
        Me.Panel12.AutoScroll = True
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label120)
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Controls.Add(Me.Label40)
        Me.Panel12.Location = New System.Drawing.Point(396, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(112, 332)
        Me.Panel12.TabIndex = 93
        Me.Panel12.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label40.Location = New System.Drawing.Point(8, 8)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 13)
        Me.Label40.TabIndex = 94
        Me.Label40.Text = "1.12.1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label39.Location = New System.Drawing.Point(8, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 13)
        Me.Label39.TabIndex = 95
        Me.Label39.Text = "1.12.2"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label120.Location = New System.Drawing.Point(8, 48)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(44, 13)
        Me.Label120.TabIndex = 96
        Me.Label120.Text = "1.12.3"
        '
        'Panel13
        '
        Me.Panel13.AutoScroll = True
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label123)
        Me.Panel13.Controls.Add(Me.Label122)
        Me.Panel13.Controls.Add(Me.Label42)
        Me.Panel13.Controls.Add(Me.Label43)
        Me.Panel13.Location = New System.Drawing.Point(396, 8)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(112, 332)
        Me.Panel13.TabIndex = 97
        Me.Panel13.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label43.Location = New System.Drawing.Point(8, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 13)
        Me.Label43.TabIndex = 98
        Me.Label43.Text = "1.13.1"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label42.Location = New System.Drawing.Point(8, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 13)
        Me.Label42.TabIndex = 99
        Me.Label42.Text = "1.13.2"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label122.Location = New System.Drawing.Point(8, 48)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(44, 13)
        Me.Label122.TabIndex = 100
        Me.Label122.Text = "1.13.3"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label123.Location = New System.Drawing.Point(8, 68)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(44, 13)
        Me.Label123.TabIndex = 101
        Me.Label123.Text = "1.13.4"
        '
        'Panel14
        '
        Me.Panel14.AutoScroll = True
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label127)
        Me.Panel14.Controls.Add(Me.Label126)
        Me.Panel14.Controls.Add(Me.Label125)
        Me.Panel14.Controls.Add(Me.Label70)
        Me.Panel14.Controls.Add(Me.Label69)
        Me.Panel14.Controls.Add(Me.Label68)
        Me.Panel14.Controls.Add(Me.Label67)
        Me.Panel14.Controls.Add(Me.Label66)
        Me.Panel14.Controls.Add(Me.Label65)
        Me.Panel14.Controls.Add(Me.Label64)
        Me.Panel14.Controls.Add(Me.Label63)
        Me.Panel14.Controls.Add(Me.Label41)
        Me.Panel14.Controls.Add(Me.Label38)
        Me.Panel14.Controls.Add(Me.Label44)
        Me.Panel14.Controls.Add(Me.Label45)
        Me.Panel14.Controls.Add(Me.Label46)
        Me.Panel14.Location = New System.Drawing.Point(396, 8)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(112, 332)
        Me.Panel14.TabIndex = 102
        Me.Panel14.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label46.Location = New System.Drawing.Point(8, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 13)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "2.1"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label45.Location = New System.Drawing.Point(8, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 13)
        Me.Label45.TabIndex = 104
        Me.Label45.Text = "2.2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label44.Location = New System.Drawing.Point(8, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(26, 13)
        Me.Label44.TabIndex = 105
        Me.Label44.Text = "2.3"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label38.Location = New System.Drawing.Point(8, 68)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 13)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "2.4"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label41.Location = New System.Drawing.Point(8, 88)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 13)
        Me.Label41.TabIndex = 107
        Me.Label41.Text = "2.5"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label63.Location = New System.Drawing.Point(8, 108)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(26, 13)
        Me.Label63.TabIndex = 108
        Me.Label63.Text = "2.6"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label64.Location = New System.Drawing.Point(8, 128)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(26, 13)
        Me.Label64.TabIndex = 109
        Me.Label64.Text = "2.7"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label65.Location = New System.Drawing.Point(8, 148)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(26, 13)
        Me.Label65.TabIndex = 110
        Me.Label65.Text = "2.8"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label66.Location = New System.Drawing.Point(8, 168)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(26, 13)
        Me.Label66.TabIndex = 111
        Me.Label66.Text = "2.9"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label67.Location = New System.Drawing.Point(8, 188)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(32, 13)
        Me.Label67.TabIndex = 112
        Me.Label67.Text = "2.10"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label68.Location = New System.Drawing.Point(8, 208)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 13)
        Me.Label68.TabIndex = 113
        Me.Label68.Text = "2.11"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label69.Location = New System.Drawing.Point(8, 228)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(32, 13)
        Me.Label69.TabIndex = 114
        Me.Label69.Text = "2.12"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label70.Location = New System.Drawing.Point(8, 248)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 13)
        Me.Label70.TabIndex = 115
        Me.Label70.Text = "2.13"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label125.Location = New System.Drawing.Point(8, 268)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(32, 13)
        Me.Label125.TabIndex = 116
        Me.Label125.Text = "2.14"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label126.Location = New System.Drawing.Point(8, 288)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(32, 13)
        Me.Label126.TabIndex = 117
        Me.Label126.Text = "2.15"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label127.Location = New System.Drawing.Point(8, 308)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(32, 13)
        Me.Label127.TabIndex = 118
        Me.Label127.Text = "2.16"
        '
        'Panel15
        '
        Me.Panel15.AutoScroll = True
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label71)
        Me.Panel15.Controls.Add(Me.Label47)
        Me.Panel15.Controls.Add(Me.Label48)
        Me.Panel15.Controls.Add(Me.Label49)
        Me.Panel15.Location = New System.Drawing.Point(396, 8)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(112, 332)
        Me.Panel15.TabIndex = 119
        Me.Panel15.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label49.Location = New System.Drawing.Point(8, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(26, 13)
        Me.Label49.TabIndex = 120
        Me.Label49.Text = "3.1"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label48.Location = New System.Drawing.Point(8, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 13)
        Me.Label48.TabIndex = 121
        Me.Label48.Text = "3.2"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label47.Location = New System.Drawing.Point(8, 48)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(26, 13)
        Me.Label47.TabIndex = 122
        Me.Label47.Text = "3.3"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label71.Location = New System.Drawing.Point(8, 68)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(26, 13)
        Me.Label71.TabIndex = 123
        Me.Label71.Text = "3.4"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label72.Location = New System.Drawing.Point(516, 10)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(0, 16)
        Me.Label72.TabIndex = 124
        Me.Label72.Text = ""
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(616, 8)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton1.TabIndex = 125
        Me.RadioButton1.Text = "стр.1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(686, 8)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton2.TabIndex = 126
        Me.RadioButton2.Text = "стр.2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton3.Location = New System.Drawing.Point(756, 8)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton3.TabIndex = 127
        Me.RadioButton3.Text = "стр.3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(516, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(652, 60)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = ""
        Me.Label5.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(516, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(652, 100)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = ""
        Me.Label7.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(516, 34)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(652, 560)
        Me.RichTextBox1.TabIndex = 130
        Me.RichTextBox1.Text = ""
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(516, 602)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(154, 36)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "Перейти до протоколів"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(678, 602)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(154, 36)
        Me.Button2.TabIndex = 132
        Me.Button2.Text = "Редагувати текст на початку"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(840, 602)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(154, 36)
        Me.Button3.TabIndex = 133
        Me.Button3.Text = "Редагувати текст у кінці"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(1002, 602)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(154, 36)
        Me.Button4.TabIndex = 134
        Me.Button4.Text = "Налаштувати пункт"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(516, 644)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(154, 36)
        Me.Button5.TabIndex = 135
        Me.Button5.Text = "План HACCP"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.Location = New System.Drawing.Point(678, 644)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(154, 36)
        Me.Button6.TabIndex = 136
        Me.Button6.Text = "Основні характеристики системи"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button7.Location = New System.Drawing.Point(840, 644)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(154, 36)
        Me.Button7.TabIndex = 137
        Me.Button7.Text = "Технологічні схеми"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Form206
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1176, 688)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Name = "Form206"
        Me.Text = "Держпродспоживслужба"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
End Namespace
