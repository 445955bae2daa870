' Builds and shows the document for one item of a checklist and routes the user to other forms
' from it. akt is the entry point. It finds the item's folder under moduli\dergprod and reads a
' kind code from the item's .haccp3 file into sapis2. It then branches: codes below 3 go to akt1,
' which joins a header file, a set of section files from a module folder and a footer file into
' RichTextBox1, while higher codes show a fixed caption together with normat. Buttons 2 to 4 edit
' the header, the footer or the settings through Form7 and Form56, and each calls akt again
' afterwards. The click handlers read state that akt and akt1 leave behind (sapis2, vibor, film,
' papka2), so akt has to run before the buttons are used.
Namespace WindowsApplication1
Partial Public Class Form206
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button

    ''' <summary>
    ''' Both dialogs are created once with this form, and the same instances are shown again on
    ''' every click.
    ''' </summary>
    Public f7 As New Form7
    Public f56 As New Form56

    ''' <summary>
    ''' Module number read from the item's .haccp file in akt1. It names the module folder and is
    ''' passed to haccp, and to Form56 after subtracting 1001.
    ''' </summary>
    Public vibor As Integer
    ''' <summary>
    ''' Set to 1 by akt only when the item has no .haccp3 file, otherwise 0. Button4 hands it on to
    ''' Form56.
    ''' </summary>
    Public nenastr As Integer

    Private vzip As String
    Private Monit9a As String
    Private filmon As String
    Private film As String
    Private normat As String
    Private Text1 As String
    Private Text2 As String
    Private filename_tmp As String
    Private papka2 As String
    Private mod_dobav As String
    Private file2 As String
    ''' <summary>
    ''' Trimmed text of the .haccp3 file, or 100 when that file is missing. Comparing it with
    ''' numbers converts the text, so non-numeric content raises InvalidCastException.
    ''' </summary>
    Private sapis2 As String
    Private perenos2 As String
    ''' <summary>
    ''' akt moves the finished Label5 and RichTextBox1 texts into perenos1 and perenos2 and blanks
    ''' the controls before starting Timer1.
    ''' </summary>
    Private perenos1 As String
    Private storinka As String

    ''' <summary>
    ''' Shows the item labels of the heading haccp.predumov (Panel1-15) under its title
    ''' haccp.derg_oglav, on page 1, with the item view still empty.
    ''' </summary>
    Private Sub Form206_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Text = haccp.derg_oglav
        ' The string indexer looks only among this form's direct child controls and returns
        ' Nothing for an unknown name, hence the check before showing the panel.
        Dim panel As Control = Controls("Panel" & haccp.predumov)
        If panel IsNot Nothing Then panel.Visible = True
        ' An empty vzip makes akt look in "moduli\dergprod\".
        vzip = ""
        storinka = "стр.1"
        For Each c As Control In {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Label5, Label7, Label72}
            c.Visible = False
        Next
        Timer2.Start()
    End Sub

    Public Sub akt1()
        ' file2, papka2 and filmon are set by akt, so akt1 is only meaningful after akt has run.
        If My.Computer.FileSystem.FileExists(file2) = True Then
            sapis2 = My.Computer.FileSystem.ReadAllText(file2)
            sapis2 = Trim(sapis2)
        End If
        ' Only codes 1 and 2 choose the module root: code 1 gives tp1 = "./moduli/mod", code 2
        ' gives "./moduli/moduli/mod". Any other code below 3 (akt also sends 0 and negatives
        ' here) leaves mod_dobav as it was.
        If sapis2 = 2 Then

            mod_dobav = "/moduli"
        End If
        If sapis2 = 1 Then

            mod_dobav = ""
        End If

        Dim tp1 As String
        tp1 = "./moduli" + mod_dobav + "/mod"
        ' For example, papka2 "moduli\dergprod\" and filmon "x" give "moduli\dergprod\x.haccp".
        ' The header and footer files are the same path with "1" or "2" appended.
        film = papka2 & filmon & ".haccp"

        ' When this file is missing, nothing below runs and the box and buttons keep their current
        ' state.
        If My.Computer.FileSystem.FileExists(film) = True Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Button4.Visible = True

            ' Assigning the text to an Integer converts it, so "1005" gives vibor 1005, and the
            ' Trim line converts it back and forth. Text that is not a whole number raises
            ' InvalidCastException.
            vibor = My.Computer.FileSystem.ReadAllText(film)
            vibor = Trim(vibor)
            ' A missing header or footer file leaves Text1 or Text2 at its previous value rather
            ' than empty.
            If My.Computer.FileSystem.FileExists(film + "1") = True Then
                Text1 = My.Computer.FileSystem.ReadAllText(film + "1")
            End If

            If My.Computer.FileSystem.FileExists(film + "2") = True Then
                Text2 = My.Computer.FileSystem.ReadAllText(film + "2")
            End If

            ' Each section found below is appended on a new line after normat, so the order of the
            ' blocks here is the order they appear in the box.
            Dim NormatRead As String = normat


            Dim imyafila As String = "protokol"
            Dim ferstl As String = "НАЗВА ПРОГРАМИ або ПРОЦЕДУРИ: "
            ' For example, with vibor 1005 and code 1 this is "./moduli/mod1005/protokol.haccp".
            Dim fail As String = tp1 & vibor & "/" & imyafila & ".haccp"
            Dim tt As String
            Dim vs As String
            Dim exist As String
            Dim i32 As Integer
            Dim d1 As String
            Dim d2 As String
            Dim d3 As String
            Dim d4 As String
            Dim d5 As String
            Dim d6 As String
            Dim d7 As String
            Dim d8 As String
            Dim d9 As String
            Dim d12 As String


            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d8 = My.Computer.FileSystem.ReadAllText(fail)
                ' Every section follows the same steps: <br> becomes a line break, <b> and </b>
                ' are removed, and a heading is prefixed. A missing file is skipped silently.
                tt = d8.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            '-------------------------------------------------------
            Dim imyafila6 As String = "instrukcia"
            Dim ferstl1 As String = "ЗАХОДИ КОНТРОЛЮ:"
            fail = tp1 & vibor & "/" & imyafila6 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d2 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d2.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl1 + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            '-------------------------------------------------------

            Dim imyafila5 As String = "etap"
            Dim ferstl2 As String = "ЕТАП ПРОЦЕСУ:"
            fail = tp1 & vibor & "/" & imyafila5 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d3 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d3.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl2 + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            Dim imyafila2pas As String = "opas"
            Dim ferstl2pas As String = "НЕБЕЗПЕКА: "
            fail = tp1 & vibor & "/" & imyafila2pas & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d4 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d4.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl2pas + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            ' The three interval files (1cas, 1den, 1mes) are trimmed and added only when
            ' non-empty, each with its own unit suffix. If more than one is filled, all of them
            ' appear.
            Dim imyafila10 As String = "1cas"
            fail = tp1 & vibor & "/" & imyafila10 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d9 = My.Computer.FileSystem.ReadAllText(fail)
                d9 = Trim(d9)
                i32 = (d9.Length)

                If i32 > 0 Then
                    ferstl = "Інтервал між процедурами:"
                    tt = d9.Replace("<br>", vbNewLine)
                    tt = tt.Replace("<b>", "")
                    tt = tt.Replace("</b>", "")
                    tt = ferstl + tt + " час(ов)"
                    NormatRead = NormatRead + vbNewLine + tt

                End If
            End If

            Dim imyafila11 As String = "1den"
            fail = tp1 & vibor & "/" & imyafila11 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d7 = My.Computer.FileSystem.ReadAllText(fail)
                d7 = Trim(d7)
                i32 = (d7.Length)

                If i32 > 0 Then
                    ferstl = "Інтервал між процедурами: "
                    tt = d7.Replace("<br>", vbNewLine)
                    tt = tt.Replace("<b>", "")
                    tt = tt.Replace("</b>", "")
                    tt = ferstl + tt + " день(дней)"
                    NormatRead = NormatRead + vbNewLine + tt

                End If
            End If

            Dim imyafila12 As String = "1mes"
            fail = tp1 & vibor & "/" & imyafila12 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d12 = My.Computer.FileSystem.ReadAllText(fail)
                d12 = Trim(d12)
                i32 = (d12.Length)

                If i32 > 0 Then
                    ferstl = "Інтервал між процедурами: "
                    tt = d12.Replace("<br>", vbNewLine)
                    tt = tt.Replace("<b>", "")
                    tt = tt.Replace("</b>", "")
                    tt = ferstl + tt + " месяц(ев)"
                    NormatRead = NormatRead + vbNewLine + tt

                End If
            End If


            Dim imyafila14 As String = "1grafik"
            fail = tp1 & vibor & "/" & imyafila14 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d1 = My.Computer.FileSystem.ReadAllText(fail)
                d1 = Trim(d1)
                i32 = (d1.Length)

                If i32 > 0 Then
                    ferstl = "РІЧНИЙ ГРАФІК: "
                    tt = d1.Replace("<br>", vbNewLine)
                    tt = tt.Replace("<b>", "")
                    tt = tt.Replace("</b>", "")
                    tt = ferstl + tt
                    NormatRead = NormatRead + vbNewLine + tt

                End If
            End If

            Dim imyafila13 As String = "1plan"
            fail = tp1 & vibor & "/" & imyafila13 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d1 = My.Computer.FileSystem.ReadAllText(fail)
                d1 = Trim(d1)
                i32 = (d1.Length)

                If i32 > 0 Then
                    ferstl = "ДЕННИЙ ПЛАН:"
                    tt = d1.Replace("<br>", vbNewLine)
                    ' In the daily plan, the field separator "#12131415161718#" is shown as "; ".
                    tt = tt.Replace("#12131415161718#", ";  ")
                    tt = tt.Replace("<b>", "")
                    tt = tt.Replace("</b>", "")
                    tt = ferstl + tt
                    NormatRead = NormatRead + vbNewLine + tt

                End If
            End If

            Dim imyafila7 As String = "1"
            ferstl = "ДАТА ПРОВЕДЕННЯ МОНИТРІНГУ: "
            fail = tp1 & vibor & "/" & imyafila7 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d5 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d5.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                Dim s1 As String
                Dim s2 As String
                Dim s3 As String
                ' Only text longer than six characters is rearranged: its first six characters are
                ' taken as three two-character groups in reverse order, so "2403157" becomes
                ' "15.03.24". Text of six characters or fewer is shown as read.
                If Len(tt) > 6 Then
                    s1 = tt.Substring(4, 2)
                    s2 = tt.Substring(2, 2)
                    s3 = tt.Substring(0, 2)
                    tt = s1 + "." + s2 + "." + s3
                End If
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            Dim imyafila6gran As String = "gran"
            ferstl = "ДОПУСТИМІ МЕЖІ: "
            fail = tp1 & vibor & "/" & imyafila6gran & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d6 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d6.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            Dim imyafila7ocen As String = "ocen"
            ferstl = "ОЦІНКА НЕБЕЗПЕЧНИХ ФАКТОРІВ:"
            fail = tp1 & vibor & "/" & imyafila7ocen & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d7 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d7.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            Dim imyafila8 As String = "cto"
            ferstl = "ХТО ПРОВОДИТЬ:"
            fail = tp1 & vibor & "/" & imyafila8 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d8 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d8.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If


            Dim imyafilas8 As String = "obasan"
            ferstl = "ОБОВ'ЯЗКИ І ПОВНОВАЖЕННЯ:"
            fail = tp1 & vibor & "/" & imyafilas8 & ".haccp"
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                d9 = My.Computer.FileSystem.ReadAllText(fail)
                tt = d9.Replace("<br>", vbNewLine)
                tt = tt.Replace("<b>", "")
                tt = tt.Replace("</b>", "")
                tt = ferstl + tt
                NormatRead = NormatRead + vbNewLine + tt

            End If

            ' Monit9a is reset here so that it holds only the markup built from this item's tabl
            ' file.
            Monit9a = ""
            Dim protokol1 As String
            Dim protokol As String
            Dim vivod1 As String
            Dim vivod11 As String


            protokol1 = ""
            vs = "...................................................................................."
            Dim imyafila1tk As String = "tabl"
            ferstl = vbNewLine + "КОРЕКЦІЇ І КОРИГУВАЛЬНІ ДІЇ:" + vbNewLine + vbNewLine
            fail = tp1 & vibor & "/" & imyafila1tk & ".haccp"
            Dim d22 As String
            Dim d222 As String
            exist = My.Computer.FileSystem.FileExists(fail)
            If exist Then
                Dim TxtFile As String = fail
                Dim delimiter As String = "#12131415161718#"
                ' TextFieldParser splits each line of tabl at the delimiter. Consecutive fields
                ' form pairs of nonconformity and measures.
                Using MyReader1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(TxtFile)
                    MyReader1.SetDelimiters(delimiter)
                    Dim currentRow As String()
                    Dim sw As Integer


                    While Not MyReader1.EndOfData

                        currentRow = MyReader1.ReadFields()
                        sw = currentRow.Length
                        sw = sw - 1

                        Dim schitat As Integer
                        Dim smena1 As Integer
                        smena1 = 0
                        schitat = 0
                        ' sw = (fields - 1) / 2, where "/" gives a Double that is rounded to even
                        ' when stored in the Integer. So 5 fields give 4 / 2 = 2 pairs (fields 0
                        ' to 3), 4 fields give 1.5, rounded to 2 pairs, and 2 fields give 0.5,
                        ' rounded to 0 pairs.
                        sw = sw / 2
                        For j1 = 1 To sw


                            protokol = currentRow(smena1)
                            d222 = protokol

                            protokol = protokol.Replace("<br>", vbNewLine)
                            schitat = smena1 + 1
                            vivod1 = currentRow(schitat)
                            d22 = vivod1
                            vivod1 = vivod1.Replace("<br>", vbNewLine)
                            smena1 = smena1 + 2

                            protokol = "НЕВІДПОВІДНІСТЬ:" + vbNewLine + protokol + vbNewLine + vbNewLine
                            vivod11 = "ЗАХОДИ:" + vbNewLine + vivod1 + vbNewLine + vs + vbNewLine

                            ' The same pair is built a second time with <br> breaks for Monit9a,
                            ' while protokol1 collects the plain-text form shown in the box.
                            d222 = "НЕВІДПОВІДНІСТЬ:" + "<br>" + d222 + "<br><br>"
                            d22 = "ЗАХОДИ:" + "<br>" + d22 + "<br>" + vs + "<br>"

                            protokol1 = protokol1 + protokol + vivod11
                            Monit9a = Monit9a + d222 + d22
                        Next

                    End While
                End Using
                ' The corrections heading is added whenever tabl exists, even if no line in it
                ' yields a pair.
                vivod1 = protokol1
                vivod1 = ferstl + vivod1
                NormatRead = NormatRead + vbNewLine + vivod1

            End If


            ' The header text goes above the assembled sections and the footer text below them.
            RichTextBox1.Text = Text1 + vbNewLine + NormatRead + vbNewLine + Text2

        End If
    End Sub

    ''' <summary>
    ''' Stores vibor and the number 206 in haccp, then acts on sapis2. Codes 1 to 5, 7 and 9 close
    ''' this form and call a haccp routine. Code 6 opens Form43 modally and keeps this form open.
    ''' Any other code only sets the two haccp values.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        haccp.Akt_dps = vibor
        haccp.Woswr_dps = 206


        If sapis2 = 1 Then
            Me.Close()
            haccp.fo3()
        End If
        If sapis2 = 2 Then
            Me.Close()
            haccp.fo15()
        End If
        If sapis2 = 3 Then
            Me.Close()
            haccp.fo40()
        End If
        If sapis2 = 4 Then
            Me.Close()
            haccp.fo35()
        End If
        If sapis2 = 5 Then
            Me.Close()
            haccp.fo50()
        End If
        If sapis2 = 6 Then
            Dim table2 As New Form43
            table2.WindowState = FormWindowState.Normal
            table2.ShowDialog()

        End If
        If sapis2 = 7 Then
            Me.Close()
            haccp.fo37()
        End If
        If sapis2 = 9 Then
            Me.Close()
            haccp.fo100()
        End If

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Form7 edits the header file with the current Text1, and akt then rebuilds the whole view
        ' so the change shows.
        f7.otkr_file = film & "1"
        f7.tekst_file = Text1
        f7.TextBox1.Size = New System.Drawing.Size(709, 471) 'Меняем размер текстового файла.
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        akt()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        f7.otkr_file = film & "2"
        f7.tekst_file = Text2
        f7.TextBox1.Size = New System.Drawing.Size(709, 471) 'Меняем размер текстового файла.
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        akt()
    End Sub
    ''' <summary>
    ''' Writes the page label, a blank line and the box's current text to a new temp file whose path
    ''' is kept in filename_tmp. Because akt blanks the box, the result depends on when doc is
    ''' called.
    ''' </summary>
    Public Sub doc()
        Dim txt As String
        Dim napravlen As String


        txt = "текст"
        napravlen = storinka + vbNewLine + vbNewLine + RichTextBox1.Text
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, napravlen, False)
    End Sub

    ''' <summary>
    ''' akt1 is the only code in this form that sets vibor. If vibor is still at its default of 0,
    ''' numer becomes -1001.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        f56.numer = vibor - 1001 'Передаём в модуль 56 номер модуля, чтоб 
        'модуль знал какой файл обновлять.
        f56.nenastr = nenastr 'Передаем номер настроечного файла в модуль 56 ,
        'чтоб понять: обновляем наст. файл или данные об объекте/организации.
        f56.filmon = filmon 'Передаём название файла мониторинга.
        f56.papka = papka2 'Передаём папку, где лежат файл мониторинга и файл тех.процесса в модуль 56, чтоб там ее учесть.
        f56.WindowState = FormWindowState.Normal
        f56.ShowDialog()
        akt()


    End Sub

    ''' <summary>
    ''' Rebuilds the view. It resets nenastr, calls Norm, locates the item's .haccp3 file, reads the
    ''' kind code and lays out the form for that code.
    ''' </summary>
    Public Sub akt()
        Dim yasno As Boolean
        nenastr = 0
        Norm()

        papka2 = "moduli\dergprod" + vzip + "\"
        file2 = papka2 & filmon & ".haccp3"

        yasno = My.Computer.FileSystem.FileExists(file2)
        If yasno = True Then
            sapis2 = My.Computer.FileSystem.ReadAllText(file2)
            sapis2 = Trim(sapis2)
        Else
            ' A missing settings file is treated as code 100, meaning the item is not configured.
            sapis2 = 100
        End If

        ' sapis2 is text, so each comparison converts it to a number. Codes below 3 build the
        ' document in akt1, 3 goes to akt2 and 4 goes to akt3.
        If sapis2 < 3 Then
            akt1()
        End If
        If sapis2 = 3 Then
            akt2()
        End If
        If sapis2 = 4 Then
            akt3()
        End If

        ' Codes above 4 replace the box with the caption labels plus Button1 and Button4. Code 100
        ' also lands here, so Button4 stays visible for an unconfigured item and passes nenastr =
        ' 1 to Form56.
        If sapis2 > 4 Then
            Label5.Visible = True
            Label7.Visible = True
            Button1.Visible = True
            Button4.Visible = True
            RichTextBox1.Visible = False
        Else
            RichTextBox1.Visible = True
            Label5.Visible = False
            Label7.Visible = False

        End If
        If sapis2 = 5 Then
            Label5.Text = "Використання постійно діючих процедур, які базуються на принципах системи аналізу небезпечних факторів та контролю у критичних точках"
            Label7.Text = normat
            Button5.Visible = True
        End If
        If sapis2 = 6 Then
            Label5.Text = "Актуальні блок-схеми технологічного процесу щодо кожного харчового продукту"
            Label7.Text = normat
            Button7.Visible = True
        End If
        If sapis2 = 7 Then
            Label5.Text = "Основні характеристики системи"
            Label7.Text = normat
            Button6.Visible = True
        End If

        If sapis2 = 9 Then
            Label5.Text = "Повірка обладнання"
            Label7.Text = normat
        End If

        If sapis2 = 10 Then
            Label5.Text = "У проведенні процедур немає необхідності"
            Label7.Text = normat
        End If


        ' Code 8 overrides the caption layout set above: the box is shown again and akt6 fills it.
        If sapis2 = 8 Then
            Label5.Visible = False
            Label7.Visible = False
            RichTextBox1.Visible = True
            akt6()


        End If

        ' Hides Button1 as well, so an unconfigured item can only be set up through Button4.
        If sapis2 = 100 Then
            Label5.Text = "Не налаштоване"
            Button1.Visible = False
            Label7.Visible = False

            RichTextBox1.Visible = False
            nenastr = 1
        Else
            nenastr = 0

        End If
        ' The finished caption and document text are held in perenos1 and perenos2 and the
        ' controls are blanked. Anything that reads the box right after akt sees it empty.
        perenos1 = Label5.Text
        perenos2 = RichTextBox1.Text
        Label5.Text = ""
        RichTextBox1.Text = ""

        Label72.Visible = False
        Timer1.Start()
    End Sub

End Class
End Namespace
