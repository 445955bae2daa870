' Builds a plain-text monitoring report for the selected record and shows it in RichTextBox1. akt2
' and akt3 follow the same path. Each reads a selector file named from papka2 and filmon to learn
' a subfolder name, then reads a fixed series of section files from that subfolder. Each section's
' text is cleaned of <br>, <b> and </b> and appended under a label to a string that starts from
' normat. Both methods also write the shared fields mod_dobav, film, vibor, Text1, Text2 and
' Monit9a, which other code of the form can read afterwards. akt2 reads from the moduli3 tree and
' adds interval, yearly schedule and daily plan sections. akt3 reads from moduli2 without those.
Namespace WindowsApplication1
Partial Public Class Form206
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Does nothing at all unless the selector file exists. In that case all four buttons are shown
    ''' and the report is rebuilt from scratch, apart from Text1 and Text2.
    ''' </summary>
    Sub akt2()
        ' mod_dobav is a form field, so it keeps pointing at the moduli3 tree after this call. A
        ' later call to akt3 switches it to moduli2.
        mod_dobav = "/moduli3"
        Dim fol = "./moduli" & mod_dobav & "/mod"

        ' film is also left in the field for other code. Its companion files film & "1" and film &
        ' "2" are read below.
        film = papka2 & filmon & ".haccp"
        If My.Computer.FileSystem.FileExists(film) Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Button4.Visible = True
            ' The trimmed content of the selector file becomes the suffix of the folder name under
            ' fol. Leading or trailing whitespace or a newline in the file therefore does not
            ' change the path.
            vibor = My.Computer.FileSystem.ReadAllText(film)
            vibor = Trim(vibor)


            ' Text1 and Text2 are only assigned when their files exist. If a file is missing, the
            ' value left by an earlier call stays and is still placed around the report.
            If My.Computer.FileSystem.FileExists(film & "1") Then
                Text1 = My.Computer.FileSystem.ReadAllText(film & "1")
            End If
            If My.Computer.FileSystem.FileExists(film & "2") Then
                Text2 = My.Computer.FileSystem.ReadAllText(film & "2")
            End If
            Dim tmp, tmp2, s As String
            ' s collects every section in order. Each section found adds a newline and then its
            ' labelled text, so a missing file simply leaves no trace.
            s = normat ' начало
            Dim papka = "protokol"
            tmp2 = "ЗАХІД: "
            Dim i, i1, i2, j, dlina As Integer
            Dim maskiFile1 As String
            Dim result As String() ' массив в которы записываем разбиваемый результат
            Dim MyReader As Microsoft.VisualBasic.FileIO.TextFieldParser
            ' With vibor = "7", for example, the path is "./moduli/moduli3/mod7/protokol.haccp".
            ' It is relative, so it resolves against the process's current directory.
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            Dim exist As String = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                ' <br> is turned into a line break before the bold tags are removed. Only these
                ' three tags are handled; any other markup stays in the text.
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "instrukcia"
            tmp2 = "ЩО фіксуємо:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                ' Trim runs on label plus content, so it only removes whitespace at the two ends
                ' of the whole line. Whitespace between the label and the content stays.
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "forma1"
            tmp2 = "ФОРМА ПРОТОКОЛУ:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "forma2"
            ' With an empty label the forma2 text is appended bare and trimmed on both ends, so it
            ' reads as a continuation of the forma1 section.
            tmp2 = ""
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            ' The three interval files are checked independently. If more than one holds text, the
            ' same label appears once per file, each with its own unit suffix.
            papka = "1cas"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                ' Trimming before the length test means a file holding only spaces or newlines is
                ' treated as empty, and its section is skipped.
                rez_prot = Trim(rez_prot)
                dlina = rez_prot.Length
                If dlina > 0 Then
                    tmp2 = "ІНТЕРВАЛ  МІЖ МОНІТРИНГОМ: "
                    tmp = rez_prot.Replace("<br>", vbNewLine)
                    tmp = tmp.Replace("<b>", "")
                    tmp = tmp.Replace("</b>", "")
                    tmp = tmp2 & tmp & " час(ов)"
                    s = s & vbNewLine & tmp 'конец
                End If
            End If


            papka = "1den"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                rez_prot = Trim(rez_prot)
                dlina = rez_prot.Length
                If dlina > 0 Then
                    tmp2 = "ІНТЕРВАЛ  МІЖ МОНІТРИНГОМ: "
                    tmp = rez_prot.Replace("<br>", vbNewLine)
                    tmp = tmp.Replace("<b>", "")
                    tmp = tmp.Replace("</b>", "")
                    tmp = tmp2 & tmp & " день(дней)"
                    s = s & vbNewLine & tmp 'конец
                End If
            End If


            papka = "1mes"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                rez_prot = Trim(rez_prot)
                dlina = rez_prot.Length
                If dlina > 0 Then
                    tmp2 = "ІНТЕРВАЛ  МІЖ МОНІТРИНГОМ: "
                    tmp = rez_prot.Replace("<br>", vbNewLine)
                    tmp = tmp.Replace("<b>", "")
                    tmp = tmp.Replace("</b>", "")
                    tmp = tmp2 & tmp & " месяц(ев)"
                    s = s & vbNewLine & tmp 'конец
                End If
            End If

            ' Unlike the interval sections, the yearly schedule text gets no unit suffix. Its
            ' label has no trailing space, so the content starts right after the colon.
            papka = "1grafik"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                rez_prot = Trim(rez_prot)
                dlina = rez_prot.Length
                If dlina > 0 Then
                    tmp2 = "РІЧНИЙ ГРАФІК:"
                    tmp = rez_prot.Replace("<br>", vbNewLine)
                    tmp = tmp.Replace("<b>", "")
                    tmp = tmp.Replace("</b>", "")
                    tmp = tmp2 & tmp
                    s = s & vbNewLine & tmp 'конец
                End If
            End If

            papka = "1plan"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                rez_prot = Trim(rez_prot)
                dlina = rez_prot.Length
                If dlina > 0 Then
                    tmp2 = "ДЕННИЙ ПЛАН:"
                    tmp = rez_prot.Replace("<br>", vbNewLine)

                    ' The field delimiter used by the tabl file is replaced by "; ", so a plan
                    ' stored as delimited fields reads as one list. This runs after the <br>
                    ' replacement, so line breaks are already in place.
                    tmp = tmp.Replace("#12131415161718#", ";  ")
                    tmp = tmp.Replace("<b>", "")
                    tmp = tmp.Replace("</b>", "")
                    tmp = tmp2 & tmp
                    s = s & vbNewLine & tmp 'конец
                End If
            End If


            ' The date file is used untrimmed, so any trailing newline in it stays in the report.
            papka = "1"
            tmp2 = "ДАТА ПРОВЕДЕННЯ МОНІТРИНГУ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                ' Only values longer than six characters are rearranged, and only their first six
                ' characters are kept. For example, "123456" plus a trailing newline becomes
                ' "56.34.12": characters 4-5, then 2-3, then 0-1. A value of exactly six
                ' characters is shown unchanged.
                If Len(tmp) > 6 Then
                    Dim d, m, y As String
                    y = tmp.Substring(4, 2)
                    m = tmp.Substring(2, 2)
                    d = tmp.Substring(0, 2)
                    tmp = y & "." & m & "." & d
                End If
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "gran"
            tmp2 = "ВИМОГА СТАНДАРТУ:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                ' The sections from here to obasan are not trimmed, so the file's own trailing
                ' line breaks carry into the report.
                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "ocen"
            tmp2 = "ОЦІНКА НЕБЕЗПЕЧНИХ ФАКТОРІВ:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "cto"
            tmp2 = "ХТО ПРОВОДИТЬ:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "obasan"
            tmp2 = "ОБОВ'ЯЗКИ І ПОВНОВАЖЕННЯ:"
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            ' Monit9a is cleared before the existence check. If the tabl file is missing, other
            ' code reading it gets an empty string rather than the previous record's corrections.
            Monit9a = ""
            Dim tek, red As String
            tek = ""
            ' This row of dots closes each correction pair in both the plain and the markup copy.
            red = "...................................................................................."
            papka = "tabl"
            ' The leading and trailing line breaks set the corrections block apart from the
            ' sections above it.
            tmp2 = vbNewLine & "КОРЕКЦІЇ І КОРИГУВАЛЬНІ ДІЇ: " & vbNewLine & vbNewLine
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then
                Dim CurrentRow1, S1, S2, s9a, s9b As String
                CurrentRow1 = maskiFile1 'ищем файл
                Dim Pattern1 As String = "#12131415161718#"
                ' TextFieldParser reads the file line by line. Each line is split on the
                ' multi-character delimiter below and treated as its own set of pairs.
                MyReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(CurrentRow1)
                Using MyReader
                    MyReader.SetDelimiters(Pattern1)
                    Do While MyReader.EndOfData = False ' Обрабатываем строчку
                        result = MyReader.ReadFields ' разбиваем строку по маске
                        j = result.Length - 1
                        i1 = 0
                        i2 = 0
                        ' "\" divides whole numbers and drops the remainder. A row of two pairs
                        ' ending with the delimiter has 5 fields, so j = (4 + 1) \ 2 = 2 pairs and
                        ' the empty last field is skipped. A row of 4 fields gives (3 + 1) \ 2 = 2 pairs.
                        j = (j + 1) \ 2
                        For i = 1 To j
                            ' Even-indexed fields hold the nonconformity and the following
                            ' odd-indexed field holds the measures. i1 moves forward by two for
                            ' each pair.
                            S1 = result(i1)
                            s9a = S1
                            S1 = S1.Replace("<br>", vbNewLine)
                            i2 = i1 + 1
                            S2 = result(i2)
                            s9b = S2
                            S2 = S2.Replace("<br>", vbNewLine)
                            i1 = i1 + 2
                            ' The plain-text copy for the report has <br> turned into line breaks.
                            ' The s9a/s9b copy keeps <br> and uses it for its own spacing.
                            S1 = "НЕВІДПОВІДНІСТЬ:" & vbNewLine & S1 & vbNewLine & vbNewLine
                            S2 = "ЗАХОДИ:" & vbNewLine & S2 & vbNewLine & red & vbNewLine
                            s9a = "НЕВІДПОВІДНІСТЬ:<br>" & s9a & "<br><br>"
                            s9b = "ЗАХОДИ:<br>" & s9b & "<br>" & red & "<br>"
                            tek = tek & S1 & S2
                            ' Monit9a collects every pair from every line in file order, with the
                            ' same labels and separator as the report text.
                            Monit9a = Monit9a & s9a & s9b
                        Next
                    Loop
                End Using
                ' The header is appended even when no pairs were found, so an existing tabl file
                ' with no complete pair still shows the heading alone.
                tmp = tek
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If
            ' Text1 and Text2 frame the report, each separated from it by one line break. Any
            ' earlier content of the box is replaced.
            RichTextBox1.Text = Text1 & vbNewLine & s & vbNewLine & Text2
        End If
    End Sub
    ''' <summary>
    ''' Uses the same gating, field updates and section handling as akt2, but reads from the moduli2
    ''' tree. It skips the interval, yearly schedule and daily plan sections, and its labels end
    ''' with a space.
    ''' </summary>
    Sub akt3()
        ' Overwrites the mod_dobav value that akt2 may have set, so whichever method ran last
        ' decides the tree.
        mod_dobav = "/moduli2"
        Dim fol = "./moduli" & mod_dobav & "/mod"

        ' The selector file location does not depend on mod_dobav. Both methods therefore read the
        ' same vibor, but resolve it under different trees.
        film = papka2 & filmon & ".haccp"
        If My.Computer.FileSystem.FileExists(film) Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            Button4.Visible = True
            vibor = My.Computer.FileSystem.ReadAllText(film)
            vibor = Trim(vibor)


            ' As in akt2, a missing companion file leaves the earlier Text1 or Text2 in place.
            If My.Computer.FileSystem.FileExists(film & "1") Then
                Text1 = My.Computer.FileSystem.ReadAllText(film & "1")
            End If
            If My.Computer.FileSystem.FileExists(film & "2") Then
                Text2 = My.Computer.FileSystem.ReadAllText(film & "2")
            End If
            Dim tmp, tmp2, s As String
            ' The report again starts from normat, and each section below is only added when its
            ' file exists.
            s = normat ' начало
            Dim papka = "protokol"
            ' The first label here differs from akt2's, while the source file name is the same.
            tmp2 = "ЗАХОДИ: "
            Dim i, i1, i2, j As Integer
            Dim maskiFile1 As String
            Dim result As String() ' массив в которы записываем разбиваемый результат
            Dim MyReader As Microsoft.VisualBasic.FileIO.TextFieldParser
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            Dim exist As String = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "instrukcia"
            tmp2 = "ЩО фіксуємо: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                ' The label's trailing space sits before the content, so this Trim only affects
                ' the end of the line unless the content is empty.
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "forma1"
            tmp2 = "ФОРМА ПРОТОКОЛУ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "forma2"
            ' An empty label again makes forma2 an unlabelled continuation of forma1.
            tmp2 = ""
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                tmp = Trim(tmp)
                s = s & vbNewLine & tmp 'конец
            End If

            ' The date section follows the forms directly here, because akt3 has no interval or
            ' plan sections.
            papka = "1"
            tmp2 = "ДАТА ПРОВЕДЕННЯ МОНІТРИНГУ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                ' Same reordering as in akt2. The first six characters are read as three
                ' two-character groups and written in reverse order, separated by dots.
                If Len(tmp) > 6 Then
                    Dim d, m, y As String
                    y = tmp.Substring(4, 2)
                    m = tmp.Substring(2, 2)
                    d = tmp.Substring(0, 2)
                    tmp = y & "." & m & "." & d
                End If
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "gran"
            tmp2 = "ВИМОГА СТАНДАРТУ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                ' From here on the sections are appended untrimmed, as in akt2.
                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "ocen"
            tmp2 = "ОЦІНКА НЕБЕЗПЕЧНИХ ФАКТОРІВ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "cto"
            tmp2 = "ХТО ПРОВОДИТЬ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            papka = "obasan"
            tmp2 = "ОБОВ'ЯЗКИ І ПОВНОВАЖЕННЯ: "
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then

                Dim rez_prot As String = My.Computer.FileSystem.ReadAllText(maskiFile1)
                tmp = rez_prot.Replace("<br>", vbNewLine)
                tmp = tmp.Replace("<b>", "")
                tmp = tmp.Replace("</b>", "")
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If

            ' Cleared before the check for the same reason as in akt2. The value is shared with
            ' akt2, so the last method run decides what it holds.
            Monit9a = ""
            Dim tek, red As String
            tek = ""
            red = "...................................................................................."
            papka = "tabl"
            tmp2 = vbNewLine & "КОРЕКЦІЇ І КОРИГУВАЛЬНІ ДІЇ: " & vbNewLine & vbNewLine
            maskiFile1 = fol & vibor & "/" & papka & ".haccp" ' формируем путь 
            exist = My.Computer.FileSystem.FileExists(maskiFile1)
            If exist Then
                Dim CurrentRow1, S1, S2, s9a, s9b As String
                CurrentRow1 = maskiFile1 'ищем файл
                Dim Pattern1 As String = "#12131415161718#"
                ' Each line of the tabl file is split on the same delimiter that akt2 uses.
                MyReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(CurrentRow1)
                Using MyReader
                    MyReader.SetDelimiters(Pattern1)
                    Do While MyReader.EndOfData = False ' Обрабатываем строчку
                        result = MyReader.ReadFields ' разбиваем строку по маске
                        j = result.Length - 1
                        i1 = 0
                        i2 = 0
                        ' Same pair count as in akt2. 5 fields give (4 + 1) \ 2 = 2 pairs; 4 fields
                        ' give (3 + 1) \ 2 = 2.
                        j = (j + 1) \ 2
                        For i = 1 To j
                            ' Pairs are read exactly as in akt2. A trailing unpaired field on a
                            ' line is never read.
                            S1 = result(i1)
                            s9a = S1
                            S1 = S1.Replace("<br>", vbNewLine)
                            i2 = i1 + 1
                            S2 = result(i2)
                            s9b = S2
                            S2 = S2.Replace("<br>", vbNewLine)
                            i1 = i1 + 2
                            S1 = "НЕВІДПОВІДНІСТЬ:" & vbNewLine & S1 & vbNewLine & vbNewLine
                            S2 = "ЗАХОДИ:" & vbNewLine & S2 & vbNewLine & red & vbNewLine
                            s9a = "НЕВІДПОВІДНІСТЬ:<br>" & s9a & "<br><br>"
                            s9b = "ЗАХОДИ:<br>" & s9b & "<br>" & red & "<br>"
                            tek = tek & S1 & S2
                            Monit9a = Monit9a & s9a & s9b
                        Next
                    Loop
                End Using
                ' The corrections block is added after obasan, the last section, so it always ends
                ' the report body.
                tmp = tek
                tmp = tmp2 & tmp
                s = s & vbNewLine & tmp 'конец
            End If
            ' The final text is assembled the same way as in akt2 and replaces the box's contents.
            RichTextBox1.Text = Text1 & vbNewLine & s & vbNewLine & Text2
        End If
    End Sub

End Class
End Namespace
