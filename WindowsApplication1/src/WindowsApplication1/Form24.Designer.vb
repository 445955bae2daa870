Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form24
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(330, 16)
        Me.Label1.Text = "Види подій"
        '
        'ListBox1
        '
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Location = New System.Drawing.Point(12, 28)
        Me.ListBox1.Size = New System.Drawing.Size(330, 420)
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(12, 455)
        Me.Label7.Size = New System.Drawing.Size(330, 16)
        Me.Label7.Text = "Відключені види подій"
        '
        'ListBox2
        '
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Location = New System.Drawing.Point(12, 473)
        Me.ListBox2.Size = New System.Drawing.Size(330, 80)
        '
        'Button6
        '
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(12, 558)
        Me.Button6.Size = New System.Drawing.Size(150, 25)
        Me.Button6.Text = "Увімкнути"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(360, 9)
        Me.Label2.Size = New System.Drawing.Size(400, 16)
        Me.Label2.Text = "Що фіксується"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Location = New System.Drawing.Point(360, 28)
        Me.RichTextBox1.Size = New System.Drawing.Size(620, 90)
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(360, 124)
        Me.Label3.Size = New System.Drawing.Size(400, 16)
        Me.Label3.Text = "Початок шаблону протоколу"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Location = New System.Drawing.Point(360, 142)
        Me.RichTextBox2.Size = New System.Drawing.Size(620, 70)
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(360, 218)
        Me.Label4.Size = New System.Drawing.Size(400, 16)
        Me.Label4.Text = "Кінець шаблону протоколу"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Location = New System.Drawing.Point(360, 236)
        Me.RichTextBox3.Size = New System.Drawing.Size(620, 70)
        Me.RichTextBox3.Text = ""
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(360, 316)
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.Text = "Дата останнього протоколювання:"
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(560, 316)
        Me.Label6.Size = New System.Drawing.Size(400, 16)
        Me.Label6.Text = ""
        '
        'Button2
        '
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(360, 340)
        Me.Button2.Size = New System.Drawing.Size(200, 30)
        Me.Button2.Text = "Зафіксувати подію"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(360, 385)
        Me.GroupBox1.Size = New System.Drawing.Size(620, 130)
        Me.GroupBox1.Text = "Вид події"
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(10, 22)
        Me.Label8.Size = New System.Drawing.Size(50, 16)
        Me.Label8.Text = "Назва:"
        '
        'TextBox1
        '
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(60, 19)
        Me.TextBox1.Size = New System.Drawing.Size(400, 20)
        Me.TextBox1.Text = ""
        '
        'Button4
        '
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(470, 17)
        Me.Button4.Size = New System.Drawing.Size(140, 25)
        Me.Button4.Text = "Перейменувати"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(10, 55)
        Me.Label9.Size = New System.Drawing.Size(50, 16)
        Me.Label9.Text = "Нова:"
        '
        'TextBox2
        '
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(60, 52)
        Me.TextBox2.Size = New System.Drawing.Size(400, 20)
        Me.TextBox2.Text = ""
        '
        'Button3
        '
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(470, 50)
        Me.Button3.Size = New System.Drawing.Size(140, 25)
        Me.Button3.Text = "Створити"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(10, 90)
        Me.Button5.Size = New System.Drawing.Size(200, 25)
        Me.Button5.Text = "Відключити обрану"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(880, 558)
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.Text = "Закрити"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form24
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form24"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Протоколювання подій"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
