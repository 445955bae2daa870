Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(740, 22)
        Me.Label1.Text = "Моніторинг"
        '
        'TextBox4
        '
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Location = New System.Drawing.Point(12, 34)
        Me.TextBox4.Multiline = True
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(740, 110)
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(12, 154)
        Me.Label2.Size = New System.Drawing.Size(420, 18)
        Me.Label2.Text = "Оператор HACCP не вибраний"
        '
        'Button4
        '
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(12, 175)
        Me.Button4.Size = New System.Drawing.Size(250, 25)
        Me.Button4.Text = "Відкрити список операторів HACCP"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(275, 180)
        Me.Label6.Size = New System.Drawing.Size(110, 18)
        Me.Label6.Text = "Пароль оператора:"
        '
        'TextBox1
        '
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(390, 177)
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        '
        'Button5
        '
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(516, 175)
        Me.Button5.Size = New System.Drawing.Size(50, 25)
        Me.Button5.Text = "OK"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(12, 208)
        Me.Panel1.Size = New System.Drawing.Size(740, 420)
        '
        'DataGridView1
        '
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(740, 110)
        '
        'Column1
        '
        Me.Column1.HeaderText = "Місце вимірювання"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 340
        '
        'Column2
        '
        Me.Column2.HeaderText = "Нижня межа"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Верхня межа"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Показання приладу"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 180
        '
        'RadioButton1
        '
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(0, 115)
        Me.RadioButton1.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Відповідає встановленим вимогам"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Location = New System.Drawing.Point(320, 115)
        Me.RadioButton2.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton2.Text = "Виявлено невідповідність"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(0, 140)
        Me.Label3.Size = New System.Drawing.Size(740, 16)
        Me.Label3.Text = "Характер виявлених порушень:"
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(0, 158)
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(740, 60)
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(0, 223)
        Me.Label4.Size = New System.Drawing.Size(740, 16)
        Me.Label4.Text = "Заходи вжиті з метою усунення виявлених порушень:"
        '
        'TextBox3
        '
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Location = New System.Drawing.Point(0, 241)
        Me.TextBox3.Multiline = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(740, 60)
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(0, 308)
        Me.Label5.Size = New System.Drawing.Size(740, 16)
        Me.Label5.Text = "Номер (код) файлу (папки), де зберігається пакет документів на паперових носіях:"
        '
        'TextBox5
        '
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Location = New System.Drawing.Point(0, 326)
        Me.TextBox5.Size = New System.Drawing.Size(740, 20)
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(0, 351)
        Me.Label7.Size = New System.Drawing.Size(740, 16)
        Me.Label7.Text = "Примітка:"
        '
        'TextBox6
        '
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Location = New System.Drawing.Point(0, 369)
        Me.TextBox6.Size = New System.Drawing.Size(740, 20)
        '
        'Button2
        '
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(590, 394)
        Me.Button2.Size = New System.Drawing.Size(150, 25)
        Me.Button2.Text = "Зберегти"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(12, 643)
        Me.Label8.Size = New System.Drawing.Size(150, 18)
        Me.Label8.Text = "Відкласти на (годин):"
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "6", "12", "23"})
        Me.ComboBox1.Location = New System.Drawing.Point(165, 640)
        Me.ComboBox1.Size = New System.Drawing.Size(60, 21)
        '
        'Button3
        '
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(235, 638)
        Me.Button3.Size = New System.Drawing.Size(120, 25)
        Me.Button3.Text = "Відкласти"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(652, 638)
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.Text = "Закрити"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 673)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Моніторинг"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
