Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form200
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form200))
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Panel2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label16.Location = New System.Drawing.Point(8, 458)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(529, 19)
		Me.Label16.TabIndex = 31
		Me.Label16.Text = "ІІІ. Процедури, які забезпечують ефективне функціонування системи НАССР"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label15.Location = New System.Drawing.Point(8, 436)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(491, 19)
		Me.Label15.TabIndex = 30
		Me.Label15.Text = "ІІ. Постійно діючі процедури, засновані на принципах системи НАССР"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label14.Location = New System.Drawing.Point(8, 405)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(761, 19)
		Me.Label14.TabIndex = 29
		Me.Label14.Text = "1.13 Програма-передумова системи НАССР щодо маркування харчових продуктів та інф" & _
			"ормування споживачів"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label13.Location = New System.Drawing.Point(8, 382)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(579, 19)
		Me.Label13.TabIndex = 28
		Me.Label13.Text = "1.12 Програма-передумова системи НАССР щодо контролю технологічних процесів"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label12.Location = New System.Drawing.Point(8, 360)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(558, 19)
		Me.Label12.TabIndex = 27
		Me.Label12.Text = "1.11 Програма-передумова системи НАССР щодо зберігання та транспортування"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label11.Location = New System.Drawing.Point(8, 338)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(616, 19)
		Me.Label11.TabIndex = 26
		Me.Label11.Text = "1.10 Програма-передумова системи НАССР щодо специфікації і контролю постачальників"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label10.Location = New System.Drawing.Point(8, 314)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(812, 19)
		Me.Label10.TabIndex = 25
		Me.Label10.Text = "1.9 Програма-передумова системи НАССР щодо безпечного зберігання та використання" & _
			" токсичних сполук та речовин"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label9.Location = New System.Drawing.Point(8, 292)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(973, 19)
		Me.Label9.TabIndex = 24
		Me.Label9.Text = "1.8 Програма-передумова системи НАССР щодо контролю шкідників, визначення виду, з" & _
			"апобігання їх появі і засоби профілактики та боротьби"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label8.Location = New System.Drawing.Point(8, 268)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(905, 19)
		Me.Label8.TabIndex = 23
		Me.Label8.Text = "1.7 Програма-передумова системи НАССР щодо поводження з відходами виробництва та " & _
			"сміттям, їх збір та видалення з потужності"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label7.Location = New System.Drawing.Point(8, 244)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(539, 19)
		Me.Label7.TabIndex = 22
		Me.Label7.Text = "1.6 Програма-передумова системи НАССР щодо здоров’я та гігієни персоналу"
		'
		'Label5
		'
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label5.Location = New System.Drawing.Point(8, 154)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(905, 46)
		Me.Label5.TabIndex = 20
		Me.Label5.Text = resources.GetString("Label5.Text")
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.Panel2.Controls.Add(Me.Panel1)
		Me.Panel2.Location = New System.Drawing.Point(103, 46)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(1017, 515)
		Me.Panel2.TabIndex = 2
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.White
		Me.Panel1.Controls.Add(Me.Label16)
		Me.Panel1.Controls.Add(Me.Label15)
		Me.Panel1.Controls.Add(Me.Label14)
		Me.Panel1.Controls.Add(Me.Label13)
		Me.Panel1.Controls.Add(Me.Label12)
		Me.Panel1.Controls.Add(Me.Label11)
		Me.Panel1.Controls.Add(Me.Label10)
		Me.Panel1.Controls.Add(Me.Label9)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.Label7)
		Me.Panel1.Controls.Add(Me.Label6)
		Me.Panel1.Controls.Add(Me.Label5)
		Me.Panel1.Controls.Add(Me.Label4)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Location = New System.Drawing.Point(9, 10)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1000, 494)
		Me.Panel1.TabIndex = 1
		'
		'Label6
		'
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label6.Location = New System.Drawing.Point(8, 201)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(905, 47)
		Me.Label6.TabIndex = 21
		Me.Label6.Text = "1.5 Програма-передумова системи НАССР щодо чистоти поверхонь, процедур прибирання" & _
			" виробничих, допоміжних, побутових приміщень та інших поверхонь"
		'
		'Label4
		'
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label4.Location = New System.Drawing.Point(8, 111)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(905, 50)
		Me.Label4.TabIndex = 19
		Me.Label4.Text = "1.3 Програма-передумова системи НАССР щодо планування та стану комунікацій (венти" & _
			"ляції, водопроводів водопостачання та водовідведення, електро- та газопостачанн" & _
			"я, освітлення тощо)"
		'
		'Label3
		'
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label3.Location = New System.Drawing.Point(8, 65)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(973, 56)
		Me.Label3.TabIndex = 18
		Me.Label3.Text = resources.GetString("Label3.Text")
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
		Me.Label2.Location = New System.Drawing.Point(8, 42)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(845, 19)
		Me.Label2.TabIndex = 17
		Me.Label2.Text = "1.1 Програма-передумова системи НАССР щодо належного планування виробничих, допо" & _
			"міжних та побутових приміщень"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(355, 19)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "І. ПРОГРАМИ-ПЕРЕДУМОВИ СИСТЕМИ НАССР"
		'
		'Timer1
		'
		'
		'Form200
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1172, 748)
		Me.Controls.Add(Me.Panel2)
		Me.Name = "Form200"
		Me.Text = "Form200"
		Me.Panel2.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
