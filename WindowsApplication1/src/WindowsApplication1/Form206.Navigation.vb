' Drives a section picker form: clicking a section label records that section's code in filmon,
' resets every section label and the page controls through srift, calls akt, and then bolds the
' clicked label so only the current choice stands out. The three radio buttons choose a page by
' setting storinka and vzip, clearing RichTextBox1 and calling akt again. Clicking one of the
' program labels (Label73 to Label87) instead sends a program number and heading to haccp, calls
' haccp.fo206, and closes this form through sakrderg. Timer1 makes one delayed write of perenos1
' and perenos2 into the display, while Timer2 polls haccp.baga206 and closes the form when it
' reaches 7.
Namespace WindowsApplication1
Partial Public Class Form206
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each section handler from here through Label71_Click has the same three steps in a fixed
    ''' order. First it stores the code in filmon, then srift resets the page and fonts, then akt
    ''' runs. The clicked label is bolded last. If the bold came before srift, srift would set it
    ''' back to Regular and no label would show as selected.
    ''' </summary>
    Private Sub Label33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label33.Click
        ' filmon holds the section as dotted text, not as a number, so "1.10.2" and "1.10.20" stay
        ' distinct. Its value is set before srift and akt run, so anything akt reads from filmon
        ' already sees this section.
        filmon = "1.10.2"
        ' srift sets RadioButton1.Checked to True. If another page was selected, that raises
        ' RadioButton1_CheckedChanged during this call, which resets storinka to page 1, empties
        ' vzip, clears RichTextBox1 and calls akt. In that case akt runs twice per click: once
        ' inside srift and once on the next line.
        srift()
        ' akt runs after both filmon and the page reset are in place. A section click therefore
        ' always shows page 1 of the new section, never the page that was open for the previous
        ' one.
        akt()
        ' Each click builds a fresh 8.25 pt Bold font in the same family that srift uses for
        ' Regular. The label keeps its size and face and only its weight changes.
        Label33.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click
        filmon = "1.10.3"
        srift()
        akt()
        Label32.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label112.Click
        filmon = "1.10.4"
        srift()
        akt()
        Label112.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label37.Click
        filmon = "1.11.1"
        srift()
        akt()
        Label37.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label36.Click
        filmon = "1.11.2"
        srift()
        akt()
        Label36.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label35.Click
        filmon = "1.11.3"
        srift()
        akt()
        Label35.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label61.Click
        filmon = "1.11.4"
        srift()
        akt()
        Label61.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label62.Click
        filmon = "1.11.5"
        srift()
        akt()
        Label62.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label114.Click
        filmon = "1.11.6"
        srift()
        akt()
        Label114.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label115.Click
        filmon = "1.11.7"
        srift()
        akt()
        Label115.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label116.Click
        filmon = "1.11.8"
        srift()
        akt()
        Label116.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label117.Click
        filmon = "1.11.9"
        srift()
        akt()
        Label117.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label118.Click
        ' The code is compared as text, so "1.11.10" follows "1.11.9" here and does not clash with
        ' "1.11.1" from Label37.
        filmon = "1.11.10"
        srift()
        akt()
        Label118.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label40.Click
        filmon = "1.12.1"
        srift()
        akt()
        Label40.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label39.Click
        filmon = "1.12.2"
        srift()
        akt()
        Label39.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label120.Click
        filmon = "1.12.3"
        srift()
        akt()
        Label120.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label43.Click
        filmon = "1.13.1"
        srift()
        akt()
        Label43.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label42.Click
        filmon = "1.13.2"
        srift()
        akt()
        Label42.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label122.Click
        filmon = "1.13.3"
        srift()
        akt()
        Label122.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label123.Click
        filmon = "1.13.4"
        srift()
        akt()
        Label123.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label46.Click
        ' Codes for group 2 have only two parts ("2.1" to "2.16"), unlike the three-part codes of
        ' group 1 above. Code that reads filmon cannot assume a fixed number of dots.
        filmon = "2.1"
        srift()
        akt()
        Label46.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label45.Click
        filmon = "2.2"
        srift()
        akt()
        Label45.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label44.Click
        filmon = "2.3"
        srift()
        akt()
        Label44.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label38.Click
        filmon = "2.4"
        srift()
        akt()
        Label38.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label41.Click
        filmon = "2.5"
        srift()
        akt()
        Label41.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)

    End Sub
    Private Sub Label63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label63.Click
        filmon = "2.6"
        srift()
        akt()
        Label63.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label64.Click
        filmon = "2.7"
        srift()
        akt()
        Label64.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label65.Click
        filmon = "2.8"
        srift()
        akt()
        Label65.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label66.Click
        filmon = "2.9"
        srift()
        akt()
        Label66.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label67.Click
        filmon = "2.10"
        srift()
        akt()
        Label67.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label68.Click
        filmon = "2.11"
        srift()
        akt()
        Label68.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label69.Click
        filmon = "2.12"
        srift()
        akt()
        Label69.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label70.Click
        filmon = "2.13"
        srift()
        akt()
        Label70.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label125.Click
        filmon = "2.14"
        srift()
        akt()
        Label125.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label126.Click
        filmon = "2.15"
        srift()
        akt()
        Label126.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label127.Click
        filmon = "2.16"
        srift()
        akt()
        Label127.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Group 3 uses two-part codes "3.1" to "3.4" and follows the same filmon, srift, akt, bold
    ''' order as the handlers above.
    ''' </summary>
    Private Sub Label49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label49.Click
        filmon = "3.1"
        srift()
        akt()
        Label49.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label48.Click
        filmon = "3.2"
        srift()
        akt()
        Label48.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    Private Sub Label47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label47.Click
        filmon = "3.3"
        srift()
        akt()
        Label47.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label71.Click
        filmon = "3.4"
        srift()
        akt()
        Label71.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Timer1 works as a one-shot delay. It is stopped on its first tick, so the block below runs
    ''' once each time the timer is started.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer first means a long update of the text box cannot be followed by a
        ' second tick that writes the same values again.
        Timer1.Stop()
        ' Label72 is made visible only here, when the delayed content is written.
        Label72.Visible = True
        ' Label5 and RichTextBox1 take whatever perenos1 and perenos2 hold at the moment of the
        ' tick, not at the moment the timer was started.
        Label5.Text = perenos1
        RichTextBox1.Text = perenos2
        ' Assigning Text replaces all formatting, so the indent is applied again to the whole new
        ' text. SelectAll makes SelectionIndent act on every paragraph.
        RichTextBox1.SelectAll()
        ' SelectionIndent is measured in pixels, so each paragraph moves 8 pixels further right.
        ' Because this adds to the current value, text that already has an indent of 8 ends up at
        ' 16.
        RichTextBox1.SelectionIndent += 8
        ' Setting SelectionLength to 0 removes the highlight left by SelectAll. Selection starts
        ' at 0 after SelectAll, so the caret sits at the start of the text.
        RichTextBox1.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' srift puts the form back into its neutral state before a new section is shown. Page 1 is
    ''' selected, Button5 to Button7 are hidden, and every section label is set to Regular weight.
    ''' The section click handlers depend on it running before they bold their own label.
    ''' </summary>
    Sub srift()
        ' Setting RadioButton1 is not only visual: if the page changes, its CheckedChanged handler
        ' runs at once and calls akt. See the note in Label33_Click.
        RadioButton1.Checked = True
        ' The three extra buttons are hidden on every section change, so none of them stays
        ' visible from a previous section. They appear again only when other code sets Visible to
        ' True.
        Button5.Visible = False
        Button6.Visible = False
        Button7.Visible = False

        ' The list below covers every label that the click handlers in this form bold, including
        ' Label33, Label112 and Label125 to Label127. Any new section label must also be added
        ' here, or its bold state would survive a later click on another section.
        Label88.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label89.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label92.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label94.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label95.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label97.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label98.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label99.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label100.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label102.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label103.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label105.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label107.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label108.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)

        Label112.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label114.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label115.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label116.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label117.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label118.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label120.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label122.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label123.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)

        Label125.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label126.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label127.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)


        Label10.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label9.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label8.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label13.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label12.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label11.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label50.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label51.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label52.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label53.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label54.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label16.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label15.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label14.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label55.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label19.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label18.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label17.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label22.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label21.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label20.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label56.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label57.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label1.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label2.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label3.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label4.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label25.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label24.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label23.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label58.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label28.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label27.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label26.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label59.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label60.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label31.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label30.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label29.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label34.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label33.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label32.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)

        Label37.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label36.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label35.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)

        Label61.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label62.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label40.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label39.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label43.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label42.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label46.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label45.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label44.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label38.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label41.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label63.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label64.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label65.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label66.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label67.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label68.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label69.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label70.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label49.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label48.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label47.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        Label71.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Timer2 polls a value on haccp. While Timer2 runs, this form closes itself on the first tick
    ''' where haccp.baga206 equals exactly 7; other values leave it open.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If haccp.baga206 = 7 Then
            ' The timer is stopped before Close, so no further tick fires against a form that is
            ' closing.
            Timer2.Stop()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked. The extra
    ''' buttons are hidden in both cases, but the page switch below runs only for the button that
    ''' became checked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Button5.Visible = False
        Button6.Visible = False
        Button7.Visible = False
        ' This check stops the page from being reset by the button that just lost its check.
        ' Without it, each page change would run akt twice, once for each of the two buttons.
        If RadioButton1.Checked = True Then
            ' Page 1 uses an empty vzip, while pages 2 and 3 use "2" and "3". Code that appends
            ' vzip to build a name therefore gets the plain name for page 1.
            storinka = "стр.1"
            vzip = ""
            ' RichTextBox1 is emptied before akt runs, so the text of the previous page is not
            ' left in place when akt runs.
            RichTextBox1.Text = ""
            akt()

        End If
    End Sub
    ''' <summary>
    ''' Same steps as RadioButton1_CheckedChanged, with storinka set for page 2 and vzip set to "2".
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Button5.Visible = False
        Button6.Visible = False
        Button7.Visible = False
        If RadioButton2.Checked = True Then
            storinka = "стр.2"
            vzip = "2"
            RichTextBox1.Text = ""
            akt()

        End If
    End Sub
    ''' <summary>
    ''' Same steps as RadioButton1_CheckedChanged, with storinka set for page 3 and vzip set to "3".
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Button5.Visible = False
        Button6.Visible = False
        Button7.Visible = False
        If RadioButton3.Checked = True Then
            storinka = "стр.3"
            vzip = "3"
            RichTextBox1.Text = ""
            akt()

        End If
    End Sub
    'PR01
    Private Sub Label74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label74.Click
        ' predumov receives the program number: 1 to 13 for programs 1.1 to 1.13, then 14 for
        ' section II and 15 for section III. For example, Label86 sends 14.
        haccp.predumov = 1
        ' derg_oglav receives the full heading text that goes with the number above. The number
        ' and the heading are always set together in these handlers, so they stay in step.
        haccp.derg_oglav = "1.1 Програма-передумова системи НАССР щодо належного планування виробничих, допоміжних та побутових приміщень"
        ' predumov and derg_oglav are both assigned before haccp.fo206 is called, so anything
        ' fo206 reads from them reflects this choice rather than an earlier one.
        haccp.fo206()
        ' sakrderg runs last because it closes this form. Any code placed after this call would
        ' run on a form that is already closing.
        sakrderg()
    End Sub


    'PR02
    Private Sub Label73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label73.Click
        haccp.predumov = 2
        haccp.derg_oglav = "1.2 Програма-передумова системи НАССР щодо території, стану приміщень, обладнання, проведення ремонтних робіт, технічного обслуговування обладнання, калібрування, а також заходів щодо захисту харчових продуктів від забруднення"
        haccp.fo206()
        sakrderg()
    End Sub
    ''' <summary>
    ''' sakrderg hands control back to haccp after a program has been chosen. It enables the menu
    ''' item on haccp, sets haccp.baga206 to 1 and closes this form directly.
    ''' </summary>
    Sub sakrderg()
        haccp.ДержпродспоживслужбаToolStripMenuItem.Enabled = True
        ' The value 1 does not meet Timer2's close condition (7), so the explicit Close below is
        ' what ends this form, not the polling timer.
        haccp.baga206 = 1

        ' Close comes after the two assignments, so haccp is already updated when this form's
        ' closing events run.
        Me.Close()
    End Sub
    'PR03
    Private Sub Label75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label75.Click
        haccp.predumov = 3
        haccp.derg_oglav = "1.3 Програма-передумова системи НАССР щодо планування та стану комунікацій (вентиляції, водопроводів водопостачання та водовідведення, електро- та газопостачання, освітлення тощо)"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR04
    Private Sub Label76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label76.Click
        haccp.predumov = 4
        haccp.derg_oglav = "1.4 Програма-передумова системи НАССР щодо безпечності води, льоду, пари, допоміжних матеріалів для переробки (обробки) харчових продуктів, предметів та матеріалів, що контактують з харчовими продуктами"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR05
    Private Sub Label77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label77.Click
        haccp.predumov = 5
        haccp.derg_oglav = "1.5 Програма-передумова системи НАССР щодо чистоти поверхонь, процедур прибирання виробничих, допоміжних, побутових приміщень та інших поверхонь"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR06
    Private Sub Label78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label78.Click
        haccp.predumov = 6
        haccp.derg_oglav = "1.6 Програма-передумова системи НАССР щодо здоров’я та гігієни персоналу"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR07
    Private Sub Label79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label79.Click
        haccp.predumov = 7
        haccp.derg_oglav = "1.7 Програма-передумова системи НАССР щодо поводження з відходами виробництва та сміттям, їх збір та видалення з потужності"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR08
    Private Sub Label80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label80.Click
        haccp.predumov = 8
        haccp.derg_oglav = "1.8 Програма-передумова системи НАССР щодо контролю шкідників, визначення виду, запобігання їх появі і засоби профілактики та боротьби"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR09
    Private Sub Label81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label81.Click
        haccp.predumov = 9
        haccp.derg_oglav = "1.9 Програма-передумова системи НАССР щодо безпечного зберігання та використання токсичних сполук та речовин"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR10
    Private Sub Label82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label82.Click
        haccp.predumov = 10
        haccp.derg_oglav = "1.10 Програма-передумова системи НАССР щодо специфікації і контролю постачальників"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR11
    Private Sub Label83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label83.Click
        haccp.predumov = 11
        haccp.derg_oglav = "1.11 Програма-передумова системи НАССР щодо зберігання та транспортування"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR12
    Private Sub Label84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label84.Click
        haccp.predumov = 12
        haccp.derg_oglav = "1.12 Програма-передумова системи НАССР щодо контролю технологічних процесів"
        haccp.fo206()
        sakrderg()
    End Sub
    'PR13
    Private Sub Label85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label85.Click
        haccp.predumov = 13
        haccp.derg_oglav = "1.13 Програма-передумова системи НАССР щодо маркування харчових продуктів та інформування споживачів"
        haccp.fo206()
        sakrderg()
    End Sub
    'II
    Private Sub Label86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label86.Click
        ' Section II is not numbered like the 1.x programs, so it takes the next free number, 14,
        ' after program 1.13.
        haccp.predumov = 14
        haccp.derg_oglav = "ІІ. Постійно діючі процедури, засновані на принципах системи НАССР"
        haccp.fo206()
        sakrderg()
    End Sub
    'III
    Private Sub Label87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label87.Click
        ' Section III takes 15, the last value of the predumov range used on this form.
        haccp.predumov = 15
        haccp.derg_oglav = "ІІІ. Процедури, які забезпечують ефективне функціонування системи НАССР"
        haccp.fo206()
        sakrderg()
    End Sub



    ''' <summary>
    ''' Button5 only forwards to haccp.fo50. srift and every radio handler hide it, so it can be
    ''' clicked only after other code has made it visible again.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        haccp.fo50()
    End Sub

    ''' <summary>
    ''' Button6 forwards to haccp.fo37 and is hidden on every section or page change, the same as
    ''' Button5.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        haccp.fo37()
    End Sub

    ''' <summary>
    ''' Button7 forwards to haccp.fo43 and follows the same hide-on-change rule as Button5 and
    ''' Button6.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        haccp.fo43()
    End Sub

End Class
End Namespace
