' Shows, for an item code picked by clicking a label, its normative reference line and the text
' stored in files named after that code. Each click handler stores its code in the shared field
' filmon, calls srift and akt, then makes the clicked label bold. Norm turns filmon into the
' reference line in normat, clears Text1 and Text2, and echoes the code in Label72. akt6 reads
' filmon and normat, looks for the .haccp file for the code and fills RichTextBox1. Because akt6
' uses normat as it finds it, Norm has to run for the current filmon before akt6, or the panel
' pairs one code's files with another code's reference.
Imports AxWMPLib

Namespace WindowsApplication1
Partial Public Class Form206
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the text panel for the current code and writes only to the four buttons, film, Text1,
    ''' Text2 and RichTextBox1. If the .haccp file for the code is absent, nothing visible changes,
    ''' so the previous code's text and button state stay on screen.
    ''' </summary>
    Sub akt6()
        Dim normativ2 As String

        ' Copied before any file is read. Nothing below changes normat, so the copy holds whatever
        ' line Norm left, heading included.
        normativ2 = normat
        ' Parts are joined with + and no separator is added, so papka2 must end with its own
        ' separator. Example: papka2 "D:\data\" and filmon "1.2.3" give "D:\data\1.2.3.haccp".
        ' film keeps this value even when the file does not exist.
        film = papka2 + filmon + ".haccp"
        ' The .haccp file itself is never read here. Only its presence decides whether the buttons
        ' appear and the panel is refilled.
        If My.Computer.FileSystem.FileExists(film) Then
            ' Buttons are only ever made visible here, never hidden. Once shown they stay visible
            ' after a later code with no file is chosen.
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Button4.Visible = True
            ' Each companion path is the marker path plus "1" or "2", for example
            ' "D:\data\1.2.3.haccp1". A missing companion leaves Text1 or Text2 unchanged, which
            ' is empty only if Norm ran since the last read. A read failure is not caught here and
            ' propagates out of akt6.
            If My.Computer.FileSystem.FileExists(film + "1") Then Text1 = My.Computer.FileSystem.ReadAllText(film + "1")
            If My.Computer.FileSystem.FileExists(film + "2") Then Text2 = My.Computer.FileSystem.ReadAllText(film + "2")
            ' Example: Text1 "A", the reference line from Norm, and Text2 "B" give three lines: A,
            ' the reference, then B. Empty file texts still leave their line breaks around the
            ' reference.
            RichTextBox1.Text = Text1 + vbNewLine + normativ2 + vbNewLine + Text2
        End If
    End Sub

    ''' <summary>
    ''' Maps filmon to its reference string in normat and resets the two file texts so that a
    ''' following akt6 cannot show the previous code's file contents. Every If is evaluated in turn,
    ''' because the chain does not stop at the first match. The final heading step runs for any
    ''' code.
    ''' </summary>
    Sub Norm()
        ' The file texts are cleared here and not in akt6. akt6 relies on this call to blank the
        ' texts for codes whose companion files are missing.
        Text1 = ""
        Text2 = ""
        ' Reset before matching so that a code without an entry cannot inherit the previous code's
        ' reference.
        normat = ""
        ' Matching is by exact string, so "1.1.1" never matches "1.1.10". Each code appears once,
        ' so at most one of these assignments fires. A code with no line here, such as "1.1.4" or
        ' "1.2.9", leaves normat empty.
        If filmon = "1.1.1" Then normat = "Підпункт 2.5.2 пункту 2.5 розділу ІІ наказу № 590"
        ' One string can hold several references joined by "; ". It reaches RichTextBox1 as a
        ' single line with no break inside.
        If filmon = "1.1.2" Then normat = "Підпункт 2.5.3 пункту 2.5 розділу ІІ наказу № 590;пункт 2 частини першої статті 41 ЗУ № 771"
        If filmon = "1.1.3" Then normat = "Підпункти 2.5.4 – 2.5.6 пункту 2.5 розділу ІІ наказу № 590"
        If filmon = "1.2.1" Then normat = "Підпункт 2.6.2 пункту 2.6 розділу ІІ наказу № 590"
        If filmon = "1.2.2" Then normat = "Підпункти 2.6.3 – 2.6.6 пункту 2.6 розділу ІІ наказу № 590; частини перша та друга статті 42 ЗУ № 771"
        If filmon = "1.2.3" Then normat = "Підпункт 2.6.7 пункту 2.6 розділу ІІ наказу № 590"
        If filmon = "1.2.4" Then normat = "Підпункт 2.6.8 пункту 2.6 розділу ІІ наказу № 590; пункт 3 частини першої статті 42 ЗУ № 771"
        If filmon = "1.2.5" Then normat = "Підпункт 2.6.9 пункту 2.6 розділу ІІ наказу № 590"
        ' Cites the same sub-point 2.6.9 as 1.2.5 and adds a statute part, so the two codes keep
        ' separate entries.
        If filmon = "1.2.6" Then normat = "Підпункт 2.6.9 пункту 2.6 розділу ІІ наказу № 590; частина друга статті 45 ЗУ № 771"
        If filmon = "1.2.7" Then normat = "Підпункт 2.6.10 пункту 2.6 розділу ІІ наказу № 590"
        If filmon = "1.2.8" Then normat = "Підпункт 2.6.11 пункту 2.6 розділу ІІ наказу № 590"
        If filmon = "1.3.1" Then normat = "Підпункт 2.7.2 пункту 2.7 розділу ІІ наказу № 590; стаття 42 ЗУ № 771"
        If filmon = "1.3.2" Then normat = "Підпункт 2.7.3 пункту 2.7 розділу ІІ наказу № 590; пункт 3 частини першої статті 41 ЗУ № 771"
        If filmon = "1.3.3" Then normat = "Підпункт 2.7.4 пункту 2.7 розділу ІІ наказу № 590"
        If filmon = "1.3.4" Then normat = "Підпункт 2.7.6 пункту 2.7 розділу ІІ наказу № 590; пункт 4 частини першої статті 41 ЗУ № 771"
        If filmon = "1.4.1" Then normat = "Підпункт 2.8.1 пункту 2.8 розділу ІІ наказу № 590; стаття 47  ЗУ № 771"
        If filmon = "1.4.2" Then normat = "Підпункти 2.8.6, 2.8.7 пункту 2.8 розділу ІІ наказу № 590; пункт 2 частини першої статті 45 ЗУ № 771"
        If filmon = "1.4.3" Then normat = "Підпункт 2.8.8 пункту 2.8 розділу ІІ наказу № 590"
        If filmon = "1.5.1" Then normat = "Підпункти 2.9.1, 2.9.2 пункту 2.9 розділу ІІ наказу № 590"
        If filmon = "1.5.2" Then normat = "Підпункт 2.9.3 пункту 2.9 розділу ІІ наказу № 590; пункт 6 частини першої статті 42  ЗУ № 771"
        ' Same sub-point as 1.5.2 but without the statute part.
        If filmon = "1.5.3" Then normat = "Підпункт 2.9.3 пункту 2.9 розділу ІІ наказу № 590"
        If filmon = "1.5.4" Then normat = "Підпункт 2.9.4 пункту 2.9 розділу ІІ наказу № 590"
        If filmon = "1.5.5" Then normat = "Підпункт 2.9.6 пункту 2.9 розділу ІІ наказу № 590"
        If filmon = "1.6.1" Then normat = "Підпункт 2.10.2 пункту 2.10 розділу ІІ наказу № 590"
        If filmon = "1.6.2" Then normat = "Підпункт 2.10.3 пункту 2.10 розділу ІІ наказу № 590"
        If filmon = "1.6.3" Then normat = "Підпункт 2.10.4 пункту 2.10 розділу ІІ наказу № 590; пункт 1 частини першої статті 48 ЗУ № 771"
        ' The trailing space inside the string is displayed as it stands after the heading.
        If filmon = "1.6.4" Then normat = "Підпункти 2.10.5, 2.10.6 пункту 2.10 розділу ІІ наказу № 590 "
        If filmon = "1.7.1" Then normat = "Підпункт 2.11.1 пункту 2.11 розділу ІІ наказу № 590; пункт 3 частини першої статті 46 ЗУ № 771"
        If filmon = "1.7.2" Then normat = "Підпункт 2.11.2 пункту 2.11 розділу ІІ наказу № 590"
        If filmon = "1.7.3" Then normat = "Підпункт 2.11.3 пункту 2.11 розділу ІІ наказу № 590; пункти 1 і 2 частини першої статті 46 ЗУ № 771"
        If filmon = "1.7.4" Then normat = "Підпункт 2.11.6 пункту 2.11 розділу ІІ наказу № 590"
        If filmon = "1.8.1" Then normat = "Підпункт 2.12.1 пункту 2.12 розділу ІІ наказу № 590; пункт 4 частини першої статті 49 ЗУ № 771"
        If filmon = "1.8.2" Then normat = "Підпункт 2.12.2 пункту 2.12 розділу ІІ наказу № 590"
        If filmon = "1.8.3" Then normat = "Підпункт 2.12.3 пункту 2.12 розділу ІІ наказу № 590"
        If filmon = "1.8.4" Then normat = "Підпункт 2.12.4 пункту 2.12 розділу ІІ наказу № 590"
        If filmon = "1.8.5" Then normat = "Підпункт 2.12.5 пункту 2.12 розділу ІІ наказу № 590"
        If filmon = "1.9.1" Then normat = "Підпункт 2.13.1 пункту 2.13 розділу ІІ наказу № 590"
        If filmon = "1.9.2" Then normat = "Підпункти 2.13.2 – 2.13.4 пункту 2.13 розділу ІІ наказу № 590"
        If filmon = "1.9.3" Then normat = "Підпункт 2.13.5 пункту 2.13 розділу ІІ наказу № 590"
        If filmon = "1.10.1" Then normat = "Підпункт 2.14.2 пункту 2.14 розділу ІІ наказу № 590"
        If filmon = "1.10.2" Then normat = "Підпункт 2.14.3 пункту 2.14 розділу ІІ наказу № 590; пункт 1 частини першої статті 49 ЗУ № 771"
        If filmon = "1.10.3" Then normat = "Підпункт 2.14.4 пункту 2.14 розділу ІІ наказу № 590"
        ' Several points ("2, 6 – 8") sit in one string. Nothing here splits on ";" or ",", so
        ' normat always holds the text whole.
        If filmon = "1.11.1" Then normat = "Підпункти 2.15.1 – 2.15.3 пункту 2.15 розділу ІІ наказу № 590; підпункти 2, 6 – 8 частини першої статті 49 ЗУ № 771"
        If filmon = "1.11.2" Then normat = "Підпункт 2.15.2 пункту 2.15 розділу ІІ наказу № 590"
        If filmon = "1.11.3" Then normat = "Підпункти 2.15.5, 2.15.9 пункту 2.15 розділу ІІ наказу № 590; стаття 44 ЗУ № 771"
        If filmon = "1.11.4" Then normat = "Підпункт 2.15.7 пункту 2.15 розділу ІІ наказу № 590"
        If filmon = "1.11.5" Then normat = "Підпункт 2.15.8 пункту 2.15 розділу ІІ наказу № 590"
        If filmon = "1.12.1" Then normat = "Підпункт 2.16.1 пункту 2.16 розділу ІІ наказу № 590"
        If filmon = "1.12.2" Then normat = "Підпункти 2.16.2, 2.16.4 пункту 2.16 розділу ІІ наказу № 590"
        If filmon = "1.13.1" Then normat = "Підпункт 2.17.1 пункту 2.17 розділу ІІ наказу № 590; стаття 39 ЗУ № 771"
        If filmon = "1.13.2" Then normat = "Підпункт 2.17.4 пункту 2.17 розділу ІІ наказу № 590"
        ' Codes of the form 2.n and 3.n have only two parts and cite sections ІІІ or V rather than
        ' section ІІ.
        If filmon = "2.1" Then normat = "Пункти 3.1, 3.9 розділу ІІІ наказу № 590; частини перша та п’ята статті 21 ЗУ № 771"
        If filmon = "2.2" Then normat = "Пункти 3.5 – 3.8 розділу ІІІ наказу № 590"
        If filmon = "2.3" Then normat = "Пункт 3.10 розділу ІІІ наказу № 590"
        If filmon = "2.4" Then normat = "Пункт 3.13 розділу ІІІ наказу № 590"
        If filmon = "2.5" Then normat = "Пункти 3.16, 3.19 розділу ІІІ наказу № 590"
        If filmon = "2.6" Then normat = "Пункти 3.15, 3.20 розділу ІІІ наказу № 590; пункт 1 частини третьої статті 21 ЗУ № 771"
        If filmon = "2.7" Then normat = "Підпункт 3.21.1 пункту 3.21 розділу ІІІ наказу № 590; пункт 2 частини третьої статті 21 ЗУ № 771"
        If filmon = "2.8" Then normat = "Підпункти 3.22.2, 3.22.4 пункту 3.22 розділу ІІІ наказу № 590; пункт 3 частини третьої статті  21 ЗУ № 771"
        If filmon = "2.9" Then normat = "Підпункт 3.23.4 пункту 3.23 розділу ІІІ наказу № 590; пункт 4 частини третьої статті 21 ЗУ № 771"
        If filmon = "2.10" Then normat = "Підпункт 3.23.5 пункту 3.23 розділу ІІІ наказу № 590"
        If filmon = "2.11" Then normat = "Пункт 3.24 розділу ІІІ наказу № 590; пункт 5 частини третьої статті 21 ЗУ № 771"
        If filmon = "2.12" Then normat = "Пункт 3.25 розділу ІІІ наказу № 590;  пункт 6 частини третьої статті 21 ЗУ № 771"
        If filmon = "2.13" Then normat = "Підпункти 3.26.4, 3.26.5 пункту 3.26 розділу ІІІ наказу № 590; пункт 7 частини третьої статті  21 ЗУ № 771"
        If filmon = "3.1" Then normat = "Пункт 5.1 розділу V наказу № 590; пункт 2 частини першої статті 48 ЗУ № 771"
        If filmon = "3.2" Then normat = "Пункт 5.14 розділу V наказу № 590"
        ' Codes 3.3 and 3.4 carry only a statute reference, with no sub-point of the order.
        If filmon = "3.3" Then normat = "Стаття 22 ЗУ № 771"
        If filmon = "3.4" Then normat = "Пункт 7 частини другої статті 20 ЗУ № 771"
        ' The heading is prepended to whatever normat holds (nothing when the code has no entry
        ' above).
        normat = "НОРМАТИВНЕ ОБҐРУНТУВАННЯ: " + normat

        ' Label72 shows the bare code, not the reference. It reflects filmon even when normat
        ' holds only the heading.
        Label72.Text = filmon
    End Sub

    ''' <summary>
    ''' Every label handler follows this pattern: store the code, call srift, call akt, then give
    ''' the clicked label a bold 8.25-point font. In this handler the font is set after both calls,
    ''' so whatever they do to label fonts, this label ends up bold.
    ''' </summary>
    Private Sub Label10_Click(sender As System.Object, e As System.EventArgs) Handles Label10.Click
        ' The code reaches srift and akt only through the shared field, not as a parameter, so it
        ' must be written before they are called.
        filmon = "1.1.1"
        Call srift()
        Call akt()
        Label10.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label9_Click(sender As System.Object, e As System.EventArgs) Handles Label9.Click
        filmon = "1.1.2"
        Call srift()
        Call akt()
        Label9.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click
        filmon = "1.1.3"
        Call srift()
        Call akt()
        Label8.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label88_Click(sender As System.Object, e As System.EventArgs) Handles Label88.Click
        ' Norm has no reference entry for this code. The reference line therefore holds only its
        ' heading.
        filmon = "1.1.4"
        Call srift()
        Call akt()
        Label88.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Norm has no entry for 1.1.5 either, so its reference line also holds only the heading.
    ''' </summary>
    Private Sub Label89_Click(sender As System.Object, e As System.EventArgs) Handles Label89.Click
        filmon = "1.1.5"
        Call srift()
        Call akt()
        Label89.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Label numbers do not follow code order. Group 1.2 uses Label13, Label12 and Label11, then
    ''' Label50 to Label54 and Label92. Adding an item means adding its own label and handler, since
    ''' nothing is derived from the number.
    ''' </summary>
    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        filmon = "1.2.1"
        Call srift()
        Call akt()
        Label13.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label12_Click(sender As System.Object, e As System.EventArgs) Handles Label12.Click
        filmon = "1.2.2"
        Call srift()
        Call akt()
        Label12.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label11_Click(sender As System.Object, e As System.EventArgs) Handles Label11.Click
        filmon = "1.2.3"
        Call srift()
        Call akt()
        Label11.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label50_Click(sender As System.Object, e As System.EventArgs) Handles Label50.Click
        filmon = "1.2.4"
        Call srift()
        Call akt()
        Label50.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label51_Click(sender As System.Object, e As System.EventArgs) Handles Label51.Click
        filmon = "1.2.5"
        Call srift()
        Call akt()
        Label51.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label52_Click(sender As System.Object, e As System.EventArgs) Handles Label52.Click
        filmon = "1.2.6"
        Call srift()
        Call akt()
        Label52.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label53_Click(sender As System.Object, e As System.EventArgs) Handles Label53.Click
        filmon = "1.2.7"
        Call srift()
        Call akt()
        Label53.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label54_Click(sender As System.Object, e As System.EventArgs) Handles Label54.Click
        filmon = "1.2.8"
        Call srift()
        Call akt()
        Label54.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label92_Click(sender As System.Object, e As System.EventArgs) Handles Label92.Click
        filmon = "1.2.9"
        Call srift()
        Call akt()
        Label92.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.3 uses Label16, Label15, Label14, Label55, Label94 and Label95, in that code order.
    ''' </summary>
    Private Sub Label16_Click(sender As System.Object, e As System.EventArgs) Handles Label16.Click
        filmon = "1.3.1"
        Call srift()
        Call akt()
        Label16.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label15_Click(sender As System.Object, e As System.EventArgs) Handles Label15.Click
        filmon = "1.3.2"
        Call srift()
        Call akt()
        Label15.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label14_Click(sender As System.Object, e As System.EventArgs) Handles Label14.Click
        filmon = "1.3.3"
        Call srift()
        Call akt()
        Label14.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label55_Click(sender As System.Object, e As System.EventArgs) Handles Label55.Click
        filmon = "1.3.4"
        Call srift()
        Call akt()
        Label55.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Norm has no entries for 1.3.5 or 1.3.6, so both show only the heading as their reference.
    ''' </summary>
    Private Sub Label94_Click(sender As System.Object, e As System.EventArgs) Handles Label94.Click
        filmon = "1.3.5"
        Call srift()
        Call akt()
        Label94.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label95_Click(sender As System.Object, e As System.EventArgs) Handles Label95.Click
        filmon = "1.3.6"
        Call srift()
        Call akt()
        Label95.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.4 uses Label19, Label18 and Label17, then Label97 to Label100.
    ''' </summary>
    Private Sub Label19_Click(sender As System.Object, e As System.EventArgs) Handles Label19.Click
        filmon = "1.4.1"
        Call srift()
        Call akt()
        Label19.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label18_Click(sender As System.Object, e As System.EventArgs) Handles Label18.Click
        filmon = "1.4.2"
        Call srift()
        Call akt()
        Label18.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label17_Click(sender As System.Object, e As System.EventArgs) Handles Label17.Click
        filmon = "1.4.3"
        Call srift()
        Call akt()
        Label17.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Codes 1.4.4 to 1.4.7 have no entries in Norm, so each shows only the heading.
    ''' </summary>
    Private Sub Label97_Click(sender As System.Object, e As System.EventArgs) Handles Label97.Click
        filmon = "1.4.4"
        Call srift()
        Call akt()
        Label97.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label98_Click(sender As System.Object, e As System.EventArgs) Handles Label98.Click
        filmon = "1.4.5"
        Call srift()
        Call akt()
        Label98.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label99_Click(sender As System.Object, e As System.EventArgs) Handles Label99.Click
        filmon = "1.4.6"
        Call srift()
        Call akt()
        Label99.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label100_Click(sender As System.Object, e As System.EventArgs) Handles Label100.Click
        filmon = "1.4.7"
        Call srift()
        Call akt()
        Label100.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.5 uses Label22, Label21, Label20, Label56, Label57, Label102 and Label103.
    ''' </summary>
    Private Sub Label22_Click(sender As System.Object, e As System.EventArgs) Handles Label22.Click
        filmon = "1.5.1"
        Call srift()
        Call akt()
        Label22.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label21_Click(sender As System.Object, e As System.EventArgs) Handles Label21.Click
        filmon = "1.5.2"
        Call srift()
        Call akt()
        Label21.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label20_Click(sender As System.Object, e As System.EventArgs) Handles Label20.Click
        filmon = "1.5.3"
        Call srift()
        Call akt()
        Label20.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label56_Click(sender As System.Object, e As System.EventArgs) Handles Label56.Click
        filmon = "1.5.4"
        Call srift()
        Call akt()
        Label56.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label57_Click(sender As System.Object, e As System.EventArgs) Handles Label57.Click
        filmon = "1.5.5"
        Call srift()
        Call akt()
        Label57.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Norm stops at 1.5.5, so 1.5.6 and 1.5.7 get only the heading.
    ''' </summary>
    Private Sub Label102_Click(sender As System.Object, e As System.EventArgs) Handles Label102.Click
        filmon = "1.5.6"
        Call srift()
        Call akt()
        Label102.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label103_Click(sender As System.Object, e As System.EventArgs) Handles Label103.Click
        filmon = "1.5.7"
        Call srift()
        Call akt()
        Label103.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.6 is the one place where Label1 to Label4 map to codes 1.6.1 to 1.6.4 in order.
    ''' Label105 follows for 1.6.5.
    ''' </summary>
    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        filmon = "1.6.1"
        Call srift()
        Call akt()
        Label1.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
        filmon = "1.6.2"
        Call srift()
        Call akt()
        Label2.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click
        filmon = "1.6.3"
        Call srift()
        Call akt()
        Label3.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        filmon = "1.6.4"
        Call srift()
        Call akt()
        Label4.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Norm has no entry for 1.6.5.
    ''' </summary>
    Private Sub Label105_Click(sender As System.Object, e As System.EventArgs) Handles Label105.Click
        filmon = "1.6.5"
        Call srift()
        Call akt()
        Label105.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.7 uses Label25, Label24, Label23, Label58, Label107 and Label108.
    ''' </summary>
    Private Sub Label25_Click(sender As System.Object, e As System.EventArgs) Handles Label25.Click
        filmon = "1.7.1"
        Call srift()
        Call akt()
        Label25.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label24_Click(sender As System.Object, e As System.EventArgs) Handles Label24.Click
        filmon = "1.7.2"
        Call srift()
        Call akt()
        Label24.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label23_Click(sender As System.Object, e As System.EventArgs) Handles Label23.Click
        filmon = "1.7.3"
        Call srift()
        Call akt()
        Label23.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label58_Click(sender As System.Object, e As System.EventArgs) Handles Label58.Click
        filmon = "1.7.4"
        Call srift()
        Call akt()
        Label58.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Codes 1.7.5 and 1.7.6 have no entries in Norm and show only the heading.
    ''' </summary>
    Private Sub Label107_Click(sender As System.Object, e As System.EventArgs) Handles Label107.Click
        filmon = "1.7.5"
        Call srift()
        Call akt()
        Label107.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label108_Click(sender As System.Object, e As System.EventArgs) Handles Label108.Click
        filmon = "1.7.6"
        Call srift()
        Call akt()
        Label108.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.8 uses Label28, Label27, Label26, Label59 and Label60. All five codes have entries
    ''' in Norm.
    ''' </summary>
    Private Sub Label28_Click(sender As System.Object, e As System.EventArgs) Handles Label28.Click
        filmon = "1.8.1"
        Call srift()
        Call akt()
        Label28.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label27_Click(sender As System.Object, e As System.EventArgs) Handles Label27.Click
        filmon = "1.8.2"
        Call srift()
        Call akt()
        Label27.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label26_Click(sender As System.Object, e As System.EventArgs) Handles Label26.Click
        filmon = "1.8.3"
        Call srift()
        Call akt()
        Label26.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label59_Click(sender As System.Object, e As System.EventArgs) Handles Label59.Click
        filmon = "1.8.4"
        Call srift()
        Call akt()
        Label59.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label60_Click(sender As System.Object, e As System.EventArgs) Handles Label60.Click
        filmon = "1.8.5"
        Call srift()
        Call akt()
        Label60.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' Group 1.9 uses Label31, Label30 and Label29 for codes 1.9.1 to 1.9.3.
    ''' </summary>
    Private Sub Label31_Click(sender As System.Object, e As System.EventArgs) Handles Label31.Click
        filmon = "1.9.1"
        Call srift()
        Call akt()
        Label31.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label30_Click(sender As System.Object, e As System.EventArgs) Handles Label30.Click
        filmon = "1.9.2"
        Call srift()
        Call akt()
        Label30.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub
    Private Sub Label29_Click(sender As System.Object, e As System.EventArgs) Handles Label29.Click
        filmon = "1.9.3"
        Call srift()
        Label29.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
        Call akt()
    End Sub
    ''' <summary>
    ''' 1.10.1 is the last code with a handler here. Norm has an entry for it, so the reference line
    ''' is filled.
    ''' </summary>
    Private Sub Label34_Click(sender As System.Object, e As System.EventArgs) Handles Label34.Click
        filmon = "1.10.1"
        Call srift()
        Call akt()
        Label34.Font = New Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
    End Sub

End Class
End Namespace
