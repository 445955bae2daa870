Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form39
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(736, 23)
        Me.Label1.Text = ""
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(12, 36)
        Me.Label3.Size = New System.Drawing.Size(300, 16)
        Me.Label3.Text = "Що фіксуємо:"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 54)
        Me.RichTextBox1.Size = New System.Drawing.Size(736, 60)
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(12, 123)
        Me.Label2.Size = New System.Drawing.Size(400, 18)
        Me.Label2.Text = "Потрібно вибрати оператора HACCP"
        '
        'Button8
        '
        Me.Button8.Name = "Button8"
        Me.Button8.Location = New System.Drawing.Point(420, 118)
        Me.Button8.Size = New System.Drawing.Size(220, 25)
        Me.Button8.Text = "Вибрати оператора HACCP"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(12, 152)
        Me.Label4.Size = New System.Drawing.Size(115, 16)
        Me.Label4.Text = "Пароль оператора:"
        '
        'TextBox1
        '
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(130, 149)
        Me.TextBox1.Size = New System.Drawing.Size(150, 20)
        Me.TextBox1.Text = ""
        Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Button6
        '
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(290, 147)
        Me.Button6.Size = New System.Drawing.Size(60, 23)
        Me.Button6.Text = "OK"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(12, 178)
        Me.Panel1.Size = New System.Drawing.Size(736, 292)
        Me.Panel1.Enabled = False
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Size = New System.Drawing.Size(300, 16)
        Me.Label5.Text = "Що зроблено:"
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(0, 18)
        Me.TextBox2.Size = New System.Drawing.Size(736, 80)
        Me.TextBox2.Text = ""
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(0, 104)
        Me.Label6.Size = New System.Drawing.Size(300, 16)
        Me.Label6.Text = "Подробиці:"
        '
        'TextBox7
        '
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Location = New System.Drawing.Point(0, 122)
        Me.TextBox7.Size = New System.Drawing.Size(736, 20)
        Me.TextBox7.Text = ""
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(0, 149)
        Me.Label7.Size = New System.Drawing.Size(376, 16)
        Me.Label7.Text = "Номер (код) файлу (папки) документів на паперових носіях:"
        '
        'TextBox3
        '
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Location = New System.Drawing.Point(380, 146)
        Me.TextBox3.Size = New System.Drawing.Size(356, 20)
        Me.TextBox3.Text = ""
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(0, 172)
        Me.Label8.Size = New System.Drawing.Size(300, 16)
        Me.Label8.Text = "Виявлена невідповідність:"
        '
        'TextBox5
        '
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Location = New System.Drawing.Point(0, 190)
        Me.TextBox5.Size = New System.Drawing.Size(360, 60)
        Me.TextBox5.Text = ""
        Me.TextBox5.Multiline = True
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(376, 172)
        Me.Label9.Size = New System.Drawing.Size(300, 16)
        Me.Label9.Text = "Вжиті заходи:"
        '
        'TextBox6
        '
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Location = New System.Drawing.Point(376, 190)
        Me.TextBox6.Size = New System.Drawing.Size(360, 60)
        Me.TextBox6.Text = ""
        Me.TextBox6.Multiline = True
        '
        'Button4
        '
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(0, 260)
        Me.Button4.Size = New System.Drawing.Size(200, 27)
        Me.Button4.Text = "Записати"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(12, 476)
        Me.GroupBox1.Size = New System.Drawing.Size(620, 70)
        Me.GroupBox1.Text = "Відкласти протоколювання"
        '
        'RadioButton1
        '
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton1.Text = "1 год"
        Me.RadioButton1.Checked = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Location = New System.Drawing.Point(85, 20)
        Me.RadioButton2.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton2.Text = "3 год"
        '
        'RadioButton3
        '
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Location = New System.Drawing.Point(160, 20)
        Me.RadioButton3.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton3.Text = "12 год"
        '
        'RadioButton4
        '
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Location = New System.Drawing.Point(235, 20)
        Me.RadioButton4.Size = New System.Drawing.Size(70, 20)
        Me.RadioButton4.Text = "23 год"
        '
        'Button2
        '
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(10, 42)
        Me.Button2.Size = New System.Drawing.Size(180, 23)
        Me.Button2.Text = "Відкласти"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Name = "Button7"
        Me.Button7.Location = New System.Drawing.Point(320, 18)
        Me.Button7.Size = New System.Drawing.Size(290, 25)
        Me.Button7.Text = "Відкласти на 10 хвилин"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(648, 515)
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.Text = "Закрити"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Form39
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 552)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form39"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Протоколювання заходу"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
End Namespace
