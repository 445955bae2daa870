' Shows a maximized menu of fifteen clickable labels, one per programme or section heading, and
' passes the user's choice back to the shared haccp form. A click stores a number (1 to 15) and
' the matching heading text in haccp.predumov and haccp.derg_oglav, calls haccp.fo206, then runs
' sakrderg to re-enable a haccp menu item, set haccp.baga206 to 1 and close. Separately, a timer
' started on load watches haccp.baga200 and closes the form when that value becomes 7, even if
' nothing was picked.
Namespace WindowsApplication1
Public Class Form200
	''' <summary>
	''' On opening, haccp.Panel1 is shrunk to zero width and height so nothing of it shows, and
	''' Timer1 starts polling haccp.baga200.
	''' </summary>
	Private Sub Form200_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.WindowState = FormWindowState.Maximized
		haccp.Panel1.Size = New Size(0, 0)
		Timer1.Start()
	End Sub
	''' <summary>
	''' Label2 to Label14 follow one pattern, mapping to predumov 1 to 13 with headings "1.1" to
	''' "1.13". Both shared fields are assigned before haccp.fo206 runs, so they are already in
	''' place during that call. sakrderg comes last because it closes this form.
	''' </summary>
	Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
		haccp.predumov = 1
		haccp.derg_oglav = "1.1 Програма-передумова системи НАССР щодо належного планування виробничих, допоміжних та побутових приміщень"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
		haccp.predumov = 2
		haccp.derg_oglav = "1.2 Програма-передумова системи НАССР щодо території, стану приміщень, обладнання, проведення ремонтних робіт, технічного обслуговування обладнання, калібрування, а також заходів щодо захисту харчових продуктів від забруднення"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
		haccp.predumov = 3
		haccp.derg_oglav = "1.3 Програма-передумова системи НАССР щодо планування та стану комунікацій (вентиляції, водопроводів водопостачання та водовідведення, електро- та газопостачання, освітлення тощо)"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
		haccp.predumov = 4
		haccp.derg_oglav = "1.4 Програма-передумова системи НАССР щодо безпечності води, льоду, пари, допоміжних матеріалів для переробки (обробки) харчових продуктів, предметів та матеріалів, що контактують з харчовими продуктами"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
		haccp.predumov = 5
		haccp.derg_oglav = "1.5 Програма-передумова системи НАССР щодо чистоти поверхонь, процедур прибирання виробничих, допоміжних, побутових приміщень та інших поверхонь"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
		haccp.predumov = 6
		haccp.derg_oglav = "1.6 Програма-передумова системи НАССР щодо здоров’я та гігієни персоналу"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
		haccp.predumov = 7
		haccp.derg_oglav = "1.7 Програма-передумова системи НАССР щодо поводження з відходами виробництва та сміттям, їх збір та видалення з потужності"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
		haccp.predumov = 8
		haccp.derg_oglav = "1.8 Програма-передумова системи НАССР щодо контролю шкідників, визначення виду, запобігання їх появі і засоби профілактики та боротьби"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
		haccp.predumov = 9
		haccp.derg_oglav = "1.9 Програма-передумова системи НАССР щодо безпечного зберігання та використання токсичних сполук та речовин"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
		haccp.predumov = 10
		haccp.derg_oglav = "1.10 Програма-передумова системи НАССР щодо специфікації і контролю постачальників"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
		haccp.predumov = 11
		haccp.derg_oglav = "1.11 Програма-передумова системи НАССР щодо зберігання та транспортування"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
		haccp.predumov = 12
		haccp.derg_oglav = "1.12 Програма-передумова системи НАССР щодо контролю технологічних процесів"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click
		haccp.predumov = 13
		haccp.derg_oglav = "1.13 Програма-передумова системи НАССР щодо маркування харчових продуктів та інформування споживачів"
		haccp.fo206()
		sakrderg()
	End Sub

	''' <summary>
	''' Label15 and Label16 continue the numbering at 14 and 15 but carry the top-level section
	''' headings "ІІ" and "ІІІ" instead of "1.x" items. The number and the heading are set as a
	''' pair, so a change to one should be matched in the other.
	''' </summary>
	Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
		haccp.predumov = 14
		haccp.derg_oglav = "ІІ. Постійно діючі процедури, засновані на принципах системи НАССР"
		haccp.fo206()
		sakrderg()
	End Sub

	Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
		haccp.predumov = 15
		haccp.derg_oglav = "ІІІ. Процедури, які забезпечують ефективне функціонування системи НАССР"
		haccp.fo206()
		sakrderg()
	End Sub
	''' <summary>
	''' Shared exit path for every label handler: it re-enables the haccp menu item, sets
	''' haccp.baga206 to 1 and closes this form. It runs only after haccp.fo206 has returned.
	''' </summary>
	Sub sakrderg()
		haccp.ДержпродспоживслужбаToolStripMenuItem.Enabled = True
		haccp.baga206 = 1
		Me.Close()
	End Sub

	''' <summary>
	''' The form closes itself only when code elsewhere sets haccp.baga200 to exactly 7; any other
	''' value leaves it open and polling. The timer is stopped before Close so no tick fires against
	''' a form that is being closed.
	''' </summary>
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		If haccp.baga200 = 7 Then
			Timer1.Stop()
			Me.Close()
		End If
	End Sub

End Class
End Namespace
