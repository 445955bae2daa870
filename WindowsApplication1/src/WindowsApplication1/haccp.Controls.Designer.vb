Namespace WindowsApplication1
Partial Class haccp
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ОткрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПротоколToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents НастроитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьТочкуОтчетаToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ПротоколыПроцToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents ToolStripButton5 As ToolStripButton
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents ToolStripButton7 As ToolStripButton
    Friend WithEvents ToolStripButton11 As ToolStripButton
    Friend WithEvents УправлятьToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ПроцессуальнымиМониторингамиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents КоличествоНесоответствийПоГодамToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ПолитикаToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents ПраваяПанельИнструментовToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ЛеваяПанельИнструментовToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button15 As Button
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents ЭлектронныйОтчетToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label13 As Label
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Button17 As Button
    Friend WithEvents ВключитьВыключитьМониторингиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton14 As ToolStripButton
    Friend WithEvents ToolStripButton15 As ToolStripButton
    Friend WithEvents ToolStripButton16 As ToolStripButton
    Friend WithEvents ToolStripButton17 As ToolStripButton
    Friend WithEvents ToolStripButton18 As ToolStripButton
    Friend WithEvents УправлениеХронологическимиМониторингамиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents УправлениеПроцессуальнымиМониторингамиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents КалибровкаИзмерительнойТехникиToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ОператорыХАССПToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ОсновныеХарактеристикиСистемыToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ПротоколированиеМероприятийToolStripMenuItem As ToolStripMenuItem

End Class
End Namespace
