Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form22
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Size = New System.Drawing.Size(370, 25)
        Me.Label2.Text = ""
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Size = New System.Drawing.Size(370, 60)
        Me.Label1.Text = ""
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(285, 115)
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.Text = "Закрити"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(12, 115)
        Me.Button2.Size = New System.Drawing.Size(120, 25)
        Me.Button2.Text = "Відкрити документ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(140, 115)
        Me.Button3.Size = New System.Drawing.Size(120, 25)
        Me.Button3.Text = "Зберегти копію"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 150)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Form22"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Навчання і документи"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
End Namespace
