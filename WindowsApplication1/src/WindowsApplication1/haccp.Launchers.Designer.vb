Namespace WindowsApplication1
Partial Class haccp
    Inherits System.Windows.Forms.Form

    Friend WithEvents РезультатыПротоколированияМероприятийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПротоколированиеСобытийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents РезультатыПротоколированияСобытийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ТехническаяСпецификацияToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ГенеральнаяЧисткаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ХронологическимиМониторингамиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Timer200 As System.Windows.Forms.Timer
    Friend WithEvents ОбученияАтестацииToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents ПоверкаИзмерительнойТехникиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ДержпродспоживслужбаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents РегистрацияToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПрограммаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОсновныеХарактеристикиСистемыToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ТехнологическиеСхемыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПланыHACCPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents РезультатыМиниторингаКТКToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ДеревоРешенийToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ІнспекторамToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
