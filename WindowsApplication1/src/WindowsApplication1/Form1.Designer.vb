Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(152, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Програми передумов ч.1 (хронологічні моніторинги)"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(152, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(340, 394)
        Me.ListBox1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(152, 440)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(165, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Провести моніторинг"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(327, 440)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(165, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Періодичність"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(152, 476)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(165, 30)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Створити з шаблону"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(327, 476)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(165, 30)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Копіювати"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(152, 512)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(165, 30)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Перейменувати"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(327, 512)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(165, 30)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "Відключити"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(152, 548)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(165, 30)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "Відключені програми"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(327, 548)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(165, 30)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Закрити"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(510, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(700, 18)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Що і як перевіряється (клікніть, щоб змінити):"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(510, 60)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(700, 150)
        Me.RichTextBox1.TabIndex = 11
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(510, 218)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(700, 18)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Відповідальний за проведення:"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(510, 238)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(700, 60)
        Me.RichTextBox2.TabIndex = 13
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(510, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(700, 18)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Можливі невідповідності та коригувальні заходи:"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(510, 326)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(700, 130)
        Me.RichTextBox3.TabIndex = 15
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(510, 466)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Періодичність:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(660, 466)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(550, 20)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = ""
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(510, 492)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 20)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Останній моніторинг:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(660, 492)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(550, 20)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = ""
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(510, 518)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(700, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = ""
        Me.Label10.ForeColor = System.Drawing.Color.Red
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Location = New System.Drawing.Point(510, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 120)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.Text = "Назва програми"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(470, 22)
        Me.TextBox1.TabIndex = 22
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(15, 70)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(150, 30)
        Me.Button10.TabIndex = 23
        Me.Button10.Text = "Зберегти"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(180, 70)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(150, 30)
        Me.Button11.TabIndex = 24
        Me.Button11.Text = "Скасувати"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Location = New System.Drawing.Point(510, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 320)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.Text = "Відключені програми"
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(15, 25)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(470, 240)
        Me.ListBox2.TabIndex = 26
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(15, 275)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(150, 30)
        Me.Button12.TabIndex = 27
        Me.Button12.Text = "Увімкнути"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(180, 275)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(150, 30)
        Me.Button13.TabIndex = 28
        Me.Button13.Text = "Закрити"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Button14)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Controls.Add(Me.Button15)
        Me.GroupBox3.Controls.Add(Me.Button16)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Button17)
        Me.GroupBox3.Location = New System.Drawing.Point(500, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(730, 570)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.Text = "Проведення моніторингу"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(15, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(700, 20)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = ""
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(15, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(700, 18)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Що і як перевірялося, результат:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(15, 66)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(700, 90)
        Me.TextBox2.TabIndex = 32
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(15, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(350, 18)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Номер (код) файлу (папки) паперових документів:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(15, 180)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(340, 22)
        Me.TextBox3.TabIndex = 34
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(370, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(340, 18)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Хто проводив перевірку:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(370, 180)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(240, 22)
        Me.TextBox4.TabIndex = 36
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(615, 178)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 26)
        Me.Button14.TabIndex = 37
        Me.Button14.Text = "Оператор..."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(15, 212)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(200, 22)
        Me.RadioButton1.TabIndex = 38
        Me.RadioButton1.Text = "Відповідає вимогам"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(230, 212)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(250, 22)
        Me.RadioButton2.TabIndex = 39
        Me.RadioButton2.Text = "Виявлено невідповідність"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(15, 238)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(700, 18)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Опис невідповідності:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(15, 256)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(700, 50)
        Me.TextBox5.TabIndex = 41
        Me.TextBox5.Multiline = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(15, 312)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(700, 18)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Цифрові вимірювання (місце, нижня межа норми, верхня межа норми, показання приладу):"
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(15, 330)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(700, 180)
        Me.DataGridView1.TabIndex = 43
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(15, 520)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(180, 32)
        Me.Button15.TabIndex = 44
        Me.Button15.Text = "Зберегти протокол"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(210, 520)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(130, 32)
        Me.Button16.TabIndex = 45
        Me.Button16.Text = "Відкласти на"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(345, 526)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 22)
        Me.ComboBox1.TabIndex = 46
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8", "12", "24"})
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(410, 529)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 18)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "год."
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(535, 520)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(180, 32)
        Me.Button17.TabIndex = 48
        Me.Button17.Text = "Скасувати"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Місце вимірювання"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 250
        '
        'Column2
        '
        Me.Column2.HeaderText = "Нижня межа норми"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 130
        '
        'Column3
        '
        Me.Column3.HeaderText = "Верхня межа норми"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "Показання приладу"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 130
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 610)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Управління програмами передумов ч.1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
End Namespace
