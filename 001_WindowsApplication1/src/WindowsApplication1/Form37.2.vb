Namespace WindowsApplication1
Partial Public Class Form37
	Inherits System.Windows.Forms.Form

	Private Sub Form37_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Button18 is shown only when woswr_vibor compares as a number greater than zero; the
		' string is converted for that comparison.
		If woswr_vibor > 0 Then
			Button18.Visible = True
		Else
			Button18.Visible = False
		End If

		forma()

	End Sub

	''' <summary>
	''' Lays out this form and retitles and locks parts of the main window, then starts the timers
	''' and loads the data.
	''' </summary>
	Sub forma()
		Me.WindowState = FormWindowState.Maximized
		Button79.Visible = False
		PictureBox1.Visible = False
		' Panel3 is sized and brought to the front while still hidden, so when it is shown it
		' covers the other controls.
		Panel3.Location = New Point(80, 0)
		Panel3.Size = New Size(1200, 600)
		Panel3.Visible = False
		Panel3.BringToFront()
		haccp.Timer1.Start()
		haccp.Label12.Text = "Управління процесуальними моніторингами"
		haccp.GroupBox3.Visible = False
		' A zero size collapses the main window's Panel1 rather than only hiding it.
		haccp.Panel1.Size = New Size(0, 0)
		GroupBox3.Size = New Size(541, 117)
		GroupBox3.Location = New Point(524, 66)
		Label4.Location = New Point(152, 350)
		Label4.Size = New Size(1013, 39)
		PictureBox13.Location = New Point(152, 410)
		PictureBox13.Size = New Size(170, 83)
		Button77.Visible = False
		Button78.Visible = False
		CheckBox1.Visible = False
		' Disabling these main-window entries keeps the monitoring controls unavailable while this
		' screen is open.
		haccp.PictureBox3.Enabled = False
		haccp.ToolStripButton3.Enabled = False
		haccp.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Enabled = False

		Timer1.Start()

		' ListBox1 is emptied before sagrus runs, so items from an earlier load do not stay in the
		' list.
		ListBox1.Items.Clear()
		ListBox2.Visible = True
		GroupBox3.Visible = False
		vikl()
		' nix goes back to 0 each time the form lays itself out, before the data is loaded.
		nix = 0
		sagrus()
	End Sub

End Class
End Namespace
