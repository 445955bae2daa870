' Form37's load sets up this screen: Button18 appears only when woswr_vibor is positive, then
' forma maximizes the form, arranges and hides its controls, and adjusts controls on haccp. forma
' then starts both timers, hides the item controls through vikl, resets nix and fills ListBox1
' through sagrus. ListBox1 is cleared before sagrus runs, so each list position lines up with the
' same index in Masif.
Namespace WindowsApplication1
Partial Public Class Form37
	Inherits System.Windows.Forms.Form

	Private Sub Form37_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' A zero or negative woswr_vibor hides Button18.
		If woswr_vibor > 0 Then
			Button18.Visible = True
		Else
			Button18.Visible = False
		End If

		forma()

	End Sub

	Sub forma()
		Me.WindowState = FormWindowState.Maximized
		Button79.Visible = False
		PictureBox1.Visible = False
		' Panel3 is sized and brought to the front while hidden, so it covers the other controls
		' whenever it is shown later.
		Panel3.Location = New Point(80, 0)
		Panel3.Size = New Size(1200, 600)
		Panel3.Visible = False
		Panel3.BringToFront()
		haccp.Timer1.Start()
		haccp.Label12.Text = "Основні характеристики системи"
		haccp.GroupBox3.Visible = False
		' A zero size collapses haccp.Panel1 without hiding it.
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
		' Disabling this screen's own launchers keeps a second copy from opening while it is open;
		' Timer1 enables them again when it closes.
		haccp.PictureBox12.Enabled = False
		haccp.ToolStripButton18.Enabled = False
		haccp.ОсновныеХарактеристикиСистемыToolStripMenuItem.Enabled = False
		haccp.ОсновныеХарактеристикиСистемыToolStripMenuItem1.Enabled = False

		' This form's Timer1 is the one that enables the haccp launchers again.
		Timer1.Start()

		' Clearing first keeps list positions matching Masif; leftover rows from an earlier load
		' would shift every new entry away from its Masif index.
		ListBox1.Items.Clear()
		ListBox2.Visible = True
		GroupBox3.Visible = False
		' vikl also makes Label4 visible, so it runs after the layout above.
		vikl()
		nix = 0
		sagrus()
	End Sub

	''' <summary>
	''' Hides every item control until a section and subsection are chosen; pola shows them again.
	''' </summary>
	Sub vikl()
		LabelA.Visible = False : Label3.Visible = False
		LabelA1.Visible = False : LabelA2.Visible = False : LabelA3.Visible = False : LabelA4.Visible = False : LabelA5.Visible = False : LabelA6.Visible = False
		LabelA7.Visible = False : LabelA8.Visible = False : LabelA9.Visible = False : LabelA10.Visible = False : LabelA11.Visible = False : LabelA12.Visible = False
		LabelA13.Visible = False : LabelA14.Visible = False : LabelA15.Visible = False : LabelA16.Visible = False : LabelA17.Visible = False : LabelA18.Visible = False
		RichTextBox1.Visible = False : RichTextBox2.Visible = False : RichTextBox3.Visible = False : RichTextBox4.Visible = False : RichTextBox5.Visible = False : RichTextBox6.Visible = False
		RichTextBox7.Visible = False : RichTextBox8.Visible = False : RichTextBox9.Visible = False : RichTextBox10.Visible = False : RichTextBox11.Visible = False : RichTextBox12.Visible = False
		RichTextBox13.Visible = False : RichTextBox14.Visible = False : RichTextBox15.Visible = False : RichTextBox16.Visible = False : RichTextBox17.Visible = False : RichTextBox18.Visible = False
		Button1.Visible = False : Button2.Visible = False : Button3.Visible = False : Button4.Visible = False : Button5.Visible = False : Button6.Visible = False
		Button7.Visible = False : Button8.Visible = False : Button9.Visible = False : Button10.Visible = False : Button11.Visible = False : Button12.Visible = False
		Button13.Visible = False : Button14.Visible = False : Button15.Visible = False : Button16.Visible = False : Button17.Visible = False
		Button32.Visible = False : Button33.Visible = False : Button34.Visible = False : Button35.Visible = False : Button36.Visible = False : Button37.Visible = False
		Button38.Visible = False : Button39.Visible = False : Button40.Visible = False : Button41.Visible = False : Button42.Visible = False : Button43.Visible = False
		Button44.Visible = False : Button45.Visible = False : Button46.Visible = False : Button47.Visible = False : Button48.Visible = False
		Label4.Visible = True
		Button77.Visible = False
		Button78.Visible = False
		CheckBox1.Visible = False
		PictureBox1.Visible = False
	End Sub

	''' <summary>
	''' Lists the sections: every folder ./moduli/hr/mod1 to mod1000 whose name file "a" exists.
	''' Masif maps list positions to folder numbers; posl_mon ends as the highest number found.
	''' </summary>
	Sub sagrus()
		' Both counters are reset, so a repeated call rebuilds Masif from index 0.
		posl_mon = 0
		numasif = 0
		Dim i As Integer
		' If only mod3 and mod7 have an "a" file, ListBox1 gets two entries, Masif(0)=3,
		' Masif(1)=7, numasif ends at 2 and posl_mon ends at 7.
		For i = 1 To 1000
			' The relative path is resolved against the current working directory.
			mod2 = "./moduli/hr/mod" & i & "/a"
			fileExists = My.Computer.FileSystem.FileExists(mod2)
			If fileExists = True Then
				ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(mod2))
				Masif(numasif) = i
				posl_mon = i
				numasif = numasif + 1
			End If
		Next i
	End Sub

End Class
End Namespace
