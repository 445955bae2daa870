' Builds a per-month statistics and record-viewing screen over record files kept in a chart, CCP
' and year folder, and exports a chosen record as a document. Picking a chart in ListBox1 (filled
' by pola, with Masif holding each item's file number) lists its CCPs in ListBox2. Picking a CCP
' sets dirkt, then runs statis2 for the count grid and statis for the record list in ListBox3.
' Picking a record shows it in DataGridView1 and collects HTML rows in A3a, which doc wraps in the
' templates loaded at Load. obnul, read by obnulfile, limits which files statis2 counts, and
' Timer1 closes the form when the main form asks.
Namespace WindowsApplication1
Partial Public Class Form53
    Inherits Form

    ''' <summary>
    ''' Scans dirkt and its subfolders three times: for .haccp records, .n deviation files and .r
    ''' decision files. Each file is counted by the month in characters 2-3 of its name, and only
    ''' files whose numeric name exceeds obnul are kept. Row B shows records, row C shows deviations
    ''' (pink when nonzero) and row D shows decisions (pale yellow when fewer than that month's
    ''' deviations). Column 13 holds each row's total. It uses obnul as left by the last obnulfile
    ''' call and does not refresh it.
    ''' </summary>
    Sub statis2()
        ' Masif2, Masif3 and Masif4 receive the full paths of the counted .haccp, .n and .r files;
        ' clearing them first keeps entries from piling up across calls.
        Masif3.Clear()
        Masif2.Clear()
        Masif4.Clear()
        Masif5.Clear()
        Masif6.Clear()
        Dim fex As Boolean
        Dim fl, fn, fr As String
        Dim nella As Integer = 0
        Dim d1 As Integer = 0
        Dim x3, x4, x5, x7 As Integer
        Dim d2 As Integer = 0
        Dim d3 As Integer = 0
        Dim d4 As Integer = 0
        Dim d5 As Integer = 0
        Dim d6 As Integer = 0
        Dim d7 As Integer = 0
        Dim d8 As Integer = 0
        Dim x2 As Integer = 0
        x3 = 0
        x4 = 0
        x5 = 0
        x7 = 0
        Dim vvs1 As Integer = 0
        Dim vvs2 As Integer = 0
        Dim v6, v7, v8, x8 As Integer
        Dim vvs5 As Integer = 0
        Dim vvs7 As Integer = 0
        Dim vvs8 As Integer = 0
        Dim v1 As Integer = 0
        Dim v2 As Integer = 0
        Dim v3 As Integer = 0
        Dim v4 As Integer = 0
        Dim v5 As Integer = 0
        v6 = 0
        v7 = 0
        v8 = 0
        x8 = 0
        Dim x6 As Integer = 0
        Dim r1 As Integer = 0
        Dim r10, r11, r12, x9 As Integer
        Dim r2 As Integer = 0
        Dim r3 As Integer = 0
        Dim r4 As Integer = 0
        Dim r5 As Integer = 0
        Dim r6 As Integer = 0
        Dim r7 As Integer = 0
        Dim r8 As Integer = 0
        Dim r9 As Integer = 0
        r10 = 0
        r11 = 0
        r12 = 0
        x9 = 0

        ' The code below only ever turns C and D cells pink or yellow, never back, so without this
        ' reset a highlight from the previously chosen CCP would persist.
        LabelC1.BackColor = Color.White
        LabelC2.BackColor = Color.White
        LabelC3.BackColor = Color.White
        LabelC4.BackColor = Color.White
        LabelC5.BackColor = Color.White
        LabelC6.BackColor = Color.White
        LabelC7.BackColor = Color.White
        LabelC8.BackColor = Color.White
        LabelC9.BackColor = Color.White
        LabelC10.BackColor = Color.White
        LabelC11.BackColor = Color.White
        LabelC12.BackColor = Color.White
        LabelC13.BackColor = Color.White
        LabelD1.BackColor = Color.White
        LabelD2.BackColor = Color.White
        LabelD3.BackColor = Color.White
        LabelD4.BackColor = Color.White
        LabelD5.BackColor = Color.White
        LabelD6.BackColor = Color.White
        LabelD7.BackColor = Color.White
        LabelD8.BackColor = Color.White
        LabelD9.BackColor = Color.White
        LabelD10.BackColor = Color.White
        LabelD11.BackColor = Color.White
        LabelD12.BackColor = Color.White
        LabelD13.BackColor = Color.White


        Dim fs As Integer = Masif(ListBox1.SelectedIndex)
        mod3 = dirkt
        fr = mod3
        ' When the folder is missing every counter stays 0, so every label in the three rows ends
        ' up blank.
        fex = My.Computer.FileSystem.DirectoryExists(mod3)
        If fex = True Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
            (mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                fn = foundFile
                fl = My.Computer.FileSystem.GetName(fn)
                ' Val reads the leading digits of the name, so 2411020815.haccp gives 2411020815.
                ' With no obnul file obnul is 0, and any positive numeric name passes.
                datfil = Val(fl.Replace(".haccp", ""))
                If datfil > obnul Then

                    Masif2.Add(fn)
                    Dim d9, d11, d10, d21, d22 As String
                    ' Names follow yyMMddHHmm: for 2411020815.haccp, d10 = "24", d11 = "11" (the
                    ' month), d9 = "02", d21 = "08" and d22 = "15". A file name under ten
                    ' characters, extension included, makes Substring throw.
                    d9 = fl.Substring(4, 2)
                    d11 = fl.Substring(2, 2)
                    d10 = fl.Substring(0, 2)
                    d21 = fl.Substring(6, 2)
                    d22 = fl.Substring(8, 2)
                    ' Month 11 from the example increments x4. A month outside 1 to 12, such as
                    ' "00", is still added to Masif2 but counted in no column or total.
                    nella = Val(d11)
                    If nella = 1 Then
                        d1 += 1
                    End If
                    If nella = 2 Then
                        d2 += 1
                    End If
                    If nella = 3 Then
                        d3 += 1
                    End If
                    If nella = 4 Then
                        d4 += 1
                    End If
                    If nella = 5 Then
                        d5 += 1
                    End If
                    If nella = 6 Then
                        d6 += 1
                    End If
                    If nella = 7 Then
                        d7 += 1
                    End If
                    If nella = 8 Then
                        d8 += 1
                    End If
                    If nella = 9 Then
                        x2 += 1
                    End If
                    If nella = 10 Then
                        x3 += 1
                    End If
                    If nella = 11 Then
                        x4 += 1
                    End If
                    If nella = 12 Then
                        x5 += 1
                    End If
                    Dim t As String = d9 + "." + d11 + "." + d10 + "    в " + d21 + ":" + d22

                End If

            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                fn = foundFile

                fl = My.Computer.FileSystem.GetName(fn)
                datfil = Val(fl.Replace(".n", ""))
                If datfil > obnul Then
                    Masif3.Add(fn)
                    ' Deviation files use the same naming, so only the month at characters 2-3 is
                    ' read; vvs2, vvs5, vvs7, vvs8 and v1 to v8 hold months 1 to 12 in that order.
                    Dim d13 As String = fl.Substring(2, 2)
                    vvs1 = Val(d13)
                    If vvs1 = 1 Then
                        vvs2 += 1
                    End If
                    If vvs1 = 2 Then
                        vvs5 += 1
                    End If
                    If vvs1 = 3 Then
                        vvs7 += 1
                    End If
                    If vvs1 = 4 Then
                        vvs8 += 1
                    End If
                    If vvs1 = 5 Then
                        v1 += 1
                    End If
                    If vvs1 = 6 Then
                        v2 += 1
                    End If
                    If vvs1 = 7 Then
                        v3 += 1
                    End If
                    If vvs1 = 8 Then
                        v4 += 1
                    End If
                    If vvs1 = 9 Then
                        v5 += 1
                    End If
                    If vvs1 = 10 Then
                        v6 += 1
                    End If
                    If vvs1 = 11 Then
                        v7 += 1
                    End If
                    If vvs1 = 12 Then
                        v8 += 1
                    End If
                End If
            Next

            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                fn = foundFile

                fl = My.Computer.FileSystem.GetName(fn)
                datfil = Val(fl.Replace(".r", ""))
                If datfil > obnul Then
                    Masif4.Add(fn)
                    ' Decision files are counted into r1 to r12 the same way; Button4 appends
                    ' decisions to these .r files.
                    Dim d13 As String = fl.Substring(2, 2)
                    x6 = Val(d13)
                    If x6 = 1 Then
                        r1 += 1
                    End If
                    If x6 = 2 Then
                        r2 += 1
                    End If
                    If x6 = 3 Then
                        r3 += 1
                    End If
                    If x6 = 4 Then
                        r4 += 1
                    End If
                    If x6 = 5 Then
                        r5 += 1
                    End If
                    If x6 = 6 Then
                        r6 += 1
                    End If
                    If x6 = 7 Then
                        r7 += 1
                    End If
                    If x6 = 8 Then
                        r8 += 1
                    End If
                    If x6 = 9 Then
                        r9 += 1
                    End If
                    If x6 = 10 Then
                        r10 += 1
                    End If
                    If x6 = 11 Then
                        r11 += 1
                    End If
                    If x6 = 12 Then
                        r12 += 1
                    End If

                End If
            Next
        Else
            fl = ""
        End If
        ' Assigning the Integer turns it into text, and a zero is then replaced by an empty string
        ' so months without files stay blank.
        LabelB1.Text = d1
        If d1 = 0 Then LabelB1.Text = ""
        LabelB2.Text = d2
        If d2 = 0 Then LabelB2.Text = ""
        LabelB3.Text = d3
        If d3 = 0 Then LabelB3.Text = ""
        LabelB4.Text = d4
        If d4 = 0 Then LabelB4.Text = ""
        LabelB5.Text = d5
        If d5 = 0 Then LabelB5.Text = ""
        LabelB6.Text = d6
        If d6 = 0 Then LabelB6.Text = ""
        LabelB7.Text = d7
        If d7 = 0 Then LabelB7.Text = ""
        LabelB8.Text = d8
        If d8 = 0 Then LabelB8.Text = ""
        LabelB9.Text = x2
        If x2 = 0 Then LabelB9.Text = ""
        LabelB10.Text = x3
        If x3 = 0 Then LabelB10.Text = ""
        LabelB11.Text = x4
        If x4 = 0 Then LabelB11.Text = ""
        LabelB12.Text = x5
        If x5 = 0 Then LabelB12.Text = ""

        ' x7 totals only months 1 to 12, so it is less than Masif2.Count when some names carry
        ' another month.
        x7 = d1 + d2 + d3 + d4 + d5 + d6 + d7 + d8 + x2 + x3 + x4 + x5
        LabelB13.Text = x7
        If x7 = 0 Then LabelB13.Text = ""

        ' Pink marks any month with at least one deviation file.
        LabelC1.Text = vvs2
        If vvs2 = 0 Then LabelC1.Text = ""
        If vvs2 > 0 Then LabelC1.BackColor = Color.Pink
        LabelC2.Text = vvs5
        If vvs5 > 0 Then LabelC2.BackColor = Color.Pink
        If vvs5 = 0 Then LabelC2.Text = ""
        LabelC3.Text = vvs7
        If vvs7 = 0 Then LabelC3.Text = ""
        If vvs7 > 0 Then LabelC3.BackColor = Color.Pink
        LabelC4.Text = vvs8
        If vvs8 = 0 Then LabelC4.Text = ""
        If vvs8 > 0 Then LabelC4.BackColor = Color.Pink
        LabelC5.Text = v1
        If v1 = 0 Then LabelC5.Text = ""
        If v1 > 0 Then LabelC5.BackColor = Color.Pink
        LabelC6.Text = v2
        If v2 = 0 Then LabelC6.Text = ""
        If v2 > 0 Then LabelC6.BackColor = Color.Pink
        LabelC7.Text = v3
        If v3 = 0 Then LabelC7.Text = ""
        If v3 > 0 Then LabelC7.BackColor = Color.Pink
        LabelC8.Text = v4
        If v4 = 0 Then LabelC8.Text = ""
        If v4 > 0 Then LabelC8.BackColor = Color.Pink
        LabelC9.Text = v5
        If v5 = 0 Then LabelC9.Text = ""
        If v5 > 0 Then LabelC9.BackColor = Color.Pink
        LabelC10.Text = v6
        If v6 = 0 Then LabelC10.Text = ""
        If v6 > 0 Then LabelC10.BackColor = Color.Pink
        LabelC11.Text = v7
        If v7 = 0 Then LabelC11.Text = ""
        If v7 > 0 Then LabelC11.BackColor = Color.Pink
        LabelC12.Text = v8
        If v8 = 0 Then LabelC12.Text = ""
        If v8 > 0 Then LabelC12.BackColor = Color.Pink
        x8 = vvs2 + vvs5 + vvs7 + vvs8 + v1 + v2 + v3 + v4 + v5 + v6 + v7 + v8
        LabelC13.Text = x8
        If x8 = 0 Then LabelC13.Text = ""
        If x8 > 0 Then LabelC13.BackColor = Color.Pink
        ' Row D compares decisions with the same month's deviations. With 3 deviations and 1
        ' decision in March, LabelD3 shows 1 on pale yellow. With 0 deviations the test r < 0 can
        ' never hold, so the cell stays white.
        LabelD1.Text = r1
        If r1 = 0 Then LabelD1.Text = ""
        If r1 < vvs2 Then LabelD1.BackColor = Color.LemonChiffon
        LabelD2.Text = r2
        If r2 = 0 Then LabelD2.Text = ""
        If r2 < vvs5 Then LabelD2.BackColor = Color.LemonChiffon
        LabelD3.Text = r3
        If r3 = 0 Then LabelD3.Text = ""
        If r3 < vvs7 Then LabelD3.BackColor = Color.LemonChiffon
        LabelD4.Text = r4
        If r4 = 0 Then LabelD4.Text = ""
        If r4 < vvs8 Then LabelD4.BackColor = Color.LemonChiffon
        LabelD5.Text = r5
        If r5 = 0 Then LabelD5.Text = ""
        If r5 < v1 Then LabelD5.BackColor = Color.LemonChiffon
        LabelD6.Text = r6
        If r6 = 0 Then LabelD6.Text = ""
        If r6 < v2 Then LabelD6.BackColor = Color.LemonChiffon
        LabelD7.Text = r7
        If r7 = 0 Then LabelD7.Text = ""
        If r7 < v3 Then LabelD7.BackColor = Color.LemonChiffon
        LabelD8.Text = r8
        If r8 = 0 Then LabelD8.Text = ""
        If r8 < v4 Then LabelD8.BackColor = Color.LemonChiffon
        LabelD9.Text = r9
        If r9 = 0 Then LabelD9.Text = ""
        If r9 < v5 Then LabelD9.BackColor = Color.LemonChiffon
        LabelD10.Text = r10
        If r10 = 0 Then LabelD10.Text = ""
        If r10 < v6 Then LabelD10.BackColor = Color.LemonChiffon
        LabelD11.Text = r11
        If r11 = 0 Then LabelD11.Text = ""
        If r11 < v7 Then LabelD11.BackColor = Color.LemonChiffon
        LabelD12.Text = r12
        If r12 = 0 Then LabelD12.Text = ""
        If r12 < v8 Then LabelD12.BackColor = Color.LemonChiffon
        x9 = r1 + r2 + r3 + r4 + r5 + r6 + r7 + r8 + r9 + r10 + r11 + r12
        LabelD13.Text = x9
        If x9 = 0 Then LabelD13.Text = ""
        ' The total cell applies the same rule to the yearly sums x9 and x8.
        If x9 < x8 Then LabelD13.BackColor = Color.LemonChiffon
    End Sub

    ''' <summary>
    ''' Lists the records of dirkt in ListBox3 as "dd.MM.yy    в HH:mm", for the month in Mes or for
    ''' all months when Mes is 13. It refreshes obnul but does not filter by it, so every .haccp
    ''' file is listed.
    ''' </summary>
    Sub statis()
        obnulfile()
        Dim fex As Boolean
        Dim fl, fn As String

        mod3 = dirkt
        fex = My.Computer.FileSystem.DirectoryExists(mod3)
        ListBox3.Items.Clear()
        If fex = True Then
            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
            (mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                fn = foundFile
                fl = My.Computer.FileSystem.GetName(fn)
                Dim d9, d11, d10, d21, d22 As String
                d9 = fl.Substring(4, 2)
                d11 = fl.Substring(2, 2)
                d10 = fl.Substring(0, 2)
                d21 = fl.Substring(6, 2)
                d22 = fl.Substring(8, 2)
                Dim nella As Integer = Val(d11)
                ' ListBox3_SelectedIndexChanged rebuilds the file name from fixed character
                ' positions in this text, so changing its layout, including the four spaces,
                ' breaks record lookup.
                Dim t As String = d9 + "." + d11 + "." + d10 + "    в " + d21 + ":" + d22
                If nella = Mes Then
                    ListBox3.Items.Add(t)
                End If
                If Mes = 13 Then
                    ListBox3.Items.Add(t)
                End If
                ' Selecting index 0 once an item exists shows the first record at once through
                ' ListBox3_SelectedIndexChanged.
                If ListBox3.Items.Count > 0 Then
                    ListBox3.SelectedIndex = 0
                End If
            Next

        Else
            fl = ""
        End If
    End Sub

    ''' <summary>
    ''' LabelA1 to LabelA12 limit the list to months 1 to 12, and LabelA13 shows all months. Each
    ''' handler only sets Mes and reruns statis, leaving the statis2 counts unchanged.
    ''' </summary>
    Private Sub LabelA1_Click(sender As System.Object, e As System.EventArgs) Handles LabelA1.Click
        Mes = 1
        statis()
    End Sub
    Private Sub LabelA2_Click(sender As System.Object, e As System.EventArgs) Handles LabelA2.Click
        Mes = 2
        statis()
    End Sub

    Private Sub LabelA3_Click(sender As System.Object, e As System.EventArgs) Handles LabelA3.Click
        Mes = 3
        statis()

    End Sub

    Private Sub LabelA4_Click(sender As System.Object, e As System.EventArgs) Handles LabelA4.Click
        Mes = 4
        statis()
    End Sub

    Private Sub LabelA5_Click(sender As System.Object, e As System.EventArgs) Handles LabelA5.Click
        Mes = 5
        statis()
    End Sub

    Private Sub LabelA6_Click(sender As System.Object, e As System.EventArgs) Handles LabelA6.Click
        Mes = 6
        statis()
    End Sub

    Private Sub LabelA7_Click(sender As System.Object, e As System.EventArgs) Handles LabelA7.Click
        Mes = 7
        statis()
    End Sub

    Private Sub LabelA8_Click(sender As System.Object, e As System.EventArgs) Handles LabelA8.Click
        Mes = 8
        statis()
    End Sub

    Private Sub LabelA9_Click(sender As System.Object, e As System.EventArgs) Handles LabelA9.Click
        Mes = 9
        statis()
    End Sub

    Private Sub LabelA10_Click(sender As System.Object, e As System.EventArgs) Handles LabelA10.Click
        Mes = 10
        statis()
    End Sub

    Private Sub LabelA11_Click(sender As System.Object, e As System.EventArgs) Handles LabelA11.Click
        Mes = 11
        statis()
    End Sub

    Private Sub LabelA12_Click(sender As System.Object, e As System.EventArgs) Handles LabelA12.Click
        Mes = 12
        statis()
    End Sub

    Private Sub LabelA13_Click(sender As System.Object, e As System.EventArgs) Handles LabelA13.Click
        Mes = 13
        statis()
    End Sub
    ''' <summary>
    ''' Resets obnul to 0, then replaces it with the trimmed content of obnul.haccp when that file
    ''' exists; the path is relative to the working directory.
    ''' </summary>
    Sub obnulfile()
        obnul = 0
        Dim fexo As Boolean = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")
        If fexo = True Then
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp")
            obnul = Trim(obnul)
        End If
    End Sub
    ''' <summary>
    ''' Elsewhere GroupBox4 is hidden by a zero size, so showing it means giving it a real size and
    ''' the position (96, 168).
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        GroupBox4.Size = New Size(866, 176)
        GroupBox4.Location = New Point(96, 2 * 84)

    End Sub

    ''' <summary>
    ''' Saves the decision typed in TextBox1 for the record shown last. Line breaks become two
    ''' spaces, and text under six characters is refused with a message. The text is appended to
    ''' vibor3r, the record's .r file. When setvkl.haccp holds 1, it is also copied under the folder
    ''' named on the first line of set.txt.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim T As String
        Dim A1 As Integer
        Dim DD3, DD2, DD32 As String
        T = Trim(TextBox1.Text)
        T = T.Replace(vbCrLf, "  ")
        A1 = T.Length
        ' DD3 rebuilds the .r path from dirkt and the file name, with forward slashes turned into
        ' backslashes, so it begins with ".\" the way dirkt does.
        DD3 = My.Computer.FileSystem.GetName(vibor3r)
        DD3 = dirkt + "\" + DD3
        DD3 = DD3.Replace("/", "\")
        If A1 < 6 Then
            MessageBox.Show("Введіть рішення по невідповідності", "Повідомлення")
        Else

            My.Computer.FileSystem.WriteAllText(vibor3r, T, True)
            GroupBox4.Size = New Size(0, 0)
            GroupBox4.Location = New Point(0, 0)
            TextBox1.Text = ""
            Button3.Size = New Size(0, 0)
            Dim fexsetvkl As Boolean = My.Computer.FileSystem.FileExists("moduli\setvkl.haccp")
            If fexsetvkl = True Then
                ' When setvkl.haccp is missing, S_vkl keeps the value it already had.
                S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
            End If
            If S_vkl = 1 Then
                DD2 = ""
                Dim fex As Boolean = My.Computer.FileSystem.FileExists("moduli\set.txt")
                If fex = True Then
                    DD2 = My.Computer.FileSystem.ReadAllText("moduli\set.txt")
                    DD2 = Trim(DD2)
                    ' Only the first line of set.txt is used as the root folder, and a single
                    ' trailing slash or backslash is then dropped.
                    If DD2.IndexOf(vbCrLf) > -1 Then
                        DD2 = Trim(DD2.Substring(0, DD2.IndexOf(vbCrLf)))

                    End If
                End If

                If DD2.EndsWith("\") Then
                    DD2 = DD2.Substring(0, DD2.Length - 1)
                ElseIf DD2.EndsWith("/") Then
                    DD2 = DD2.Substring(0, DD2.Length - 1)
                End If

                ' Example: DD3 ".\a\2403150930.r" with DD2 "D:\base" gives
                ' "D:\base\a\2403150930.r".
                DD32 = DD3.Replace(".\", DD2 + "\")
                Dim fexs As Boolean = My.Computer.FileSystem.DirectoryExists(DD2)
                ' The copy is written only when the root folder exists and the copy is not there
                ' yet; an existing copy is left untouched and reported.
                If fexs = True Then
                    Dim fexc As Boolean = My.Computer.FileSystem.FileExists(DD32)
                    If fexc = False Then
                        My.Computer.FileSystem.WriteAllText(DD32, T, True)

                        MessageBox.Show("СОХРАНЕНО" + vbCrLf + "на локальном сервере" + vbCrLf + DD32, "Сообщение")
                    Else
                        MessageBox.Show("Решение по несоответствию уже имеется на локальном сервере" + vbCrLf + DD32, "Сообщение")

                    End If

                End If
            End If
        End If

        ' The view is then reset as on a year change: lists, grid and panels are cleared, obnul
        ' and pereno.haccp are reread, and pola refills ListBox1, so work resumes from choosing a
        ' chart.
        ListBox3.Items.Clear()
        ListBox2.Items.Clear()
        ListBox1.Items.Clear()
        DataGridView1.Rows.Clear()
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        haccp.GroupBox3.Visible = False
        GroupBox4.Size = New Size(0, 0)
        odin = 1
        Label13.Text = ""
        Button3.Visible = False
        otkl()
        obnulfile()
        Panel7.Visible = False
        perenos = My.Computer.FileSystem.ReadAllText(".\moduli\pereno.haccp")
        haccp.PictureBox15.Enabled = False

        ' Timer1_Tick is the only place the timer stops, so starting it again keeps the close
        ' request watched.
        Timer1.Start()
        pola()


    End Sub

    ''' <summary>
    ''' Hides GroupBox4 and discards the typed decision without writing anything.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        GroupBox4.Size = New Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        TextBox1.Text = ""
    End Sub
    ''' <summary>
    ''' Turns the current T1 and T2 into one HTML table row, with line breaks as &lt;br&gt;, and
    ''' appends it to A3a. Callers must set T1 and T2 first and clear A3a before a record's first
    ''' row; htm1 is written before each cell.
    ''' </summary>
    Sub htm()
        T1a = Replace(T1, vbCrLf, "<br>")
        T2a = Replace(T2, vbCrLf, "<br>")
        AO = ""
        AO = "<tr>" + htm1 + T1a + htm1 + T2a + "</td></tr>"
        A3a += AO
    End Sub
    ''' <summary>
    ''' Writes the current record to a temp file through doc and opens it through COM late binding.
    ''' haccp stops being top-most and returns to the normal window state, so it does not stay above
    ''' the opened window.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()

        Dim oWrd As Object
        oWrd = CreateObject("Word.Application")
        oWrd.Visible = True
        oWrd.Documents.Open(filename_tmp)
    End Sub
    ''' <summary>
    ''' Writes fra1, the heading A1, fra2, fra3, the collected rows A3a and fra6 into a new
    ''' temporary file and stores its path in filename_tmp. Only ListBox3_SelectedIndexChanged fills
    ''' A3a, so the body is the record shown last.
    ''' </summary>
    Sub doc()
        Dim A As String = "текст"
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, fra1 + A1 + fra2 + " " + fra3 + A3a + fra6, False)
    End Sub
    ''' <summary>
    ''' The suggested name is the record's list text with dots replaced by underscores: "15.03.24
    ''' в 09:30" becomes "15_03_24    в 09:30.doc". Saving happens in SaveFileDialog1_FileOk.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Dim tb1b As String = tb1.Replace(".", "_")
        SaveFileDialog1.FileName = tb1b + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Regenerates the temp document so the saved file matches the current A3a, then copies its
    ''' text to the chosen name, replacing any existing file.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim DD3f As String
        DD3f = SaveFileDialog1.FileName
        doc()
        My.Computer.FileSystem.WriteAllText(DD3f, My.Computer.FileSystem.ReadAllText(filename_tmp), False)
    End Sub

    ''' <summary>
    ''' The year decides which folder holds a CCP's records, so every selection and view is cleared
    ''' and the chart list is rebuilt. This also runs at load, when Form53_Load sets the year.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        DataGridView1.Rows.Clear()
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        haccp.GroupBox3.Visible = False
        GroupBox4.Size = New Size(0, 0)
        odin = 1
        Label13.Text = ""
        Button3.Visible = False
        otkl()
        obnulfile()
        Panel7.Visible = False
        perenos = My.Computer.FileSystem.ReadAllText(".\moduli\pereno.haccp")
        haccp.PictureBox15.Enabled = False

        Timer1.Start()
        pola()
    End Sub

    ''' <summary>
    ''' Hides the record view (grid and its heading) so nothing shows until a record is chosen.
    ''' </summary>
    Public Sub otkl()
        DataGridView1.Visible = False
        GroupBox2.Visible = False
    End Sub

    ''' <summary>
    ''' Fills ListBox1 from .\moduli\shem\1.blok to 1000.blok, as Form50.pola does. Files of 100
    ''' characters or less are skipped; field 400 of a kept file holds the chart name.
    ''' </summary>
    Public Sub pola()
        nm = 0
        nK = 0
        ListBox1.Items.Clear()
        Masif.Clear()
        ' Masif receives each kept file number in the same order as ListBox1's items, so
        ' Masif(ListBox1.SelectedIndex) maps a chosen name back to its file; statis2 and
        ' ListBox1_SelectedIndexChanged rely on this.
        For Zstr = 1 To 1000
            nm = Zstr
            mod2 = ".\moduli\shem\" + nm.ToString + ".blok"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                Tstr = My.Computer.FileSystem.ReadAllText(mod2)
                If Tstr.Length > 100 Then
                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod2)
                        MyReader.SetDelimiters("########")
                        ' Each ReadFields call overwrites fields, so field 400 comes from the
                        ' file's last line; fewer than 401 fields there makes the index throw.
                        While Not MyReader.EndOfData
                            fields = MyReader.ReadFields()
                        End While
                    End Using
                    zit1 = Trim(fields(400))
                    If zit1.Length > 1 Then
                        ListBox1.Items.Add(zit1)
                        nK += 1
                        Masif.Add(nm)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Set up as Form50's forma: the form fills the MDI area, the record view stays hidden until a
    ''' record is picked, and the year box starts at the current year.
    ''' </summary>
    Private Sub Form53_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        haccp.Panel1.Size = New System.Drawing.Size(0, 0)
        haccp.GroupBox3.Visible = False
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GroupBox4.Size = New Size(0, 0)
        odin = 1
        Label13.Text = ""
        Button3.Visible = False
        otkl()
        obnulfile()
        Panel7.Visible = False
        perenos = My.Computer.FileSystem.ReadAllText(".\moduli\pereno.haccp")
        haccp.PictureBox15.Enabled = False
        Timer1.Start()
        pola()
        kolon1 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\2kolon.txt")
        fra0 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr0.txt")
        fra01 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr01.txt")
        ' fra1 places haccp.Licensia between the two column templates. fra1, fra2, fra3 and fra6
        ' are the fixed parts doc writes around each record.
        fra1 = fra0 + kolon1 + haccp.Licensia + kolon2 + fra01
        fra2 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr2.txt")
        fra3 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr3.txt")
        fra6 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr6.txt")
        ' Selecting the year runs ComboBox1_SelectedIndexChanged, which lists the charts again.
        ComboBox1.SelectedItem = Date.Now.Year.ToString
    End Sub

    ''' <summary>
    ''' Lists the CCPs of the chosen chart from its .blok_ktk file, as Form50.ktkm does.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        Panel7.Visible = False
        otkl()
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        katename = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex) + "blok"
        Dim file_kt As String = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex) + ".blok_ktk"
        If My.Computer.FileSystem.FileExists(file_kt) Then
            ' A .blok_ktk file of 1000 characters or less is treated as holding no CCPs.
            If My.Computer.FileSystem.ReadAllText(file_kt).Length > 1000 Then
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(file_kt)
                    MyReader.SetDelimiters("########")
                    While Not MyReader.EndOfData
                        fields2 = MyReader.ReadFields()
                    End While
                End Using
                If fields2.Length > 269 Then
                    ' The file holds 30 CCP groups of nine fields each. A CCP is listed when the
                    ' first field of its group is longer than two characters after Trim; CCP 3,
                    ' for example, is tested on fields2(18). Requiring more than 269 fields
                    ' guarantees that index 261, used for CCP 30, exists.
                    For Zstr = 1 To 30
                        If Trim(fields2((Zstr - 1) * 9)).Length > 2 Then
                            ' ListBox2_SelectedIndexChanged recovers the number with Substring(5):
                            ' "КТК № 3" gives " 3", which Val reads as 3.
                            ListBox2.Items.Add("КТК № " + Zstr.ToString)
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The records of a CCP for the chosen year lie in &lt;chart&gt;blok\&lt;kt&gt;\&lt;yy&gt;.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        otkl()
        sele = ListBox2.SelectedItem
        kt = Val(sele.Substring(5))
        Dim god As String = ComboBox1.Text
        ' Only the last two digits of the year name the folder, so "2024" gives "24".
        If god.Length > 2 Then god = god.Substring(god.Length - 2)
        dirkt = katename + "\" + kt.ToString + "\" + god
        ' statis2 must run after dirkt is set. statis then lists all months, because Mes is 13.
        statis2()
        Panel7.Visible = True
        Mes = 13
        statis()
    End Sub

    ''' <summary>
    ''' Shows a record written by Form52 (fields separated by #12131415161718#: the CCP and note,
    ''' the date, two placeholders, the deviation text, the operator) with its .n deviation and .r
    ''' decision files, in the grid and as the HTML rows of A3a.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        If ListBox3.SelectedIndex < 0 Then Exit Sub
        tb1 = ListBox3.SelectedItem
        ' "15.03.24    в 09:30" is the record 2403150930.haccp.
        Dim imja As String = tb1.Substring(6, 2) + tb1.Substring(3, 2) + tb1.Substring(0, 2) + tb1.Substring(14, 2) + tb1.Substring(17, 2)
        Dim zapis As String = dirkt + "\" + imja
        If Not My.Computer.FileSystem.FileExists(zapis + ".haccp") Then Exit Sub
        Dim pola_z() As String = Split(My.Computer.FileSystem.ReadAllText(zapis + ".haccp"), "#12131415161718#")
        ' Index 5 is read below, so a record with fewer than six parts is ignored.
        If pola_z.Length < 6 Then Exit Sub
        Dim narush As String = ""
        Dim rish As String = ""
        If My.Computer.FileSystem.FileExists(zapis + ".n") Then narush = My.Computer.FileSystem.ReadAllText(zapis + ".n")
        ' vibor3r is set even when the .r file is absent, so Button4 can create that file for this
        ' record.
        vibor3r = zapis + ".r"
        If My.Computer.FileSystem.FileExists(vibor3r) Then rish = My.Computer.FileSystem.ReadAllText(vibor3r)
        DataGridView1.Rows.Clear()
        ' A3a starts empty here so htm collects only this record's rows for doc.
        A3a = ""
        A1 = ListBox1.SelectedItem & " - " & ListBox2.SelectedItem
        Label13.Text = A1 + "   " + tb1
        For Each r As String() In New String()() {
                New String() {"Технологічна схема", ListBox1.SelectedItem},
                New String() {"Критична точка контролю", pola_z(0)},
                New String() {"Дата і час моніторингу", pola_z(1)},
                New String() {"Оператор HACCP", pola_z(5)},
                New String() {"Результат", If(narush = "", "Порушень не виявлено", "Виявлено невідповідність")},
                New String() {"Характер виявлених порушень", narush},
                New String() {"Рішення по невідповідності", rish}}
            ' When no deviation file exists, the deviation and decision rows are left out of both
            ' the grid and the HTML.
            If narush = "" And (r(0) = "Характер виявлених порушень" Or r(0) = "Рішення по невідповідності") Then Continue For
            T1 = r(0)
            ' Stored text marks line breaks with <br>. The grid shows them as real line breaks,
            ' and htm converts them back.
            T2 = Replace(r(1), "<br>", vbCrLf)
            DataGridView1.Rows.Add(T1, T2)
            htm()
        Next
        ' A deviation without a decision can get one: Button3 opens GroupBox4, Button4 writes vibor3r.
        Button3.Visible = narush <> "" And rish = ""
        ' Button4 shrinks Button3 to zero size, so its size is restored each time a record is
        ' shown.
        Button3.Size = New Size(250, 23)
        DataGridView1.Visible = True
        GroupBox2.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the form once haccp.sakr asks its children to close (baga53 = 7).
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If haccp.baga53 = 7 Then
            Timer1.Stop()
            ' PictureBox15 on the main form is disabled while this form is open and is re-enabled
            ' here, just before closing.
            haccp.PictureBox15.Enabled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the statistics table that PictureBox4 built in sapis.
    ''' </summary>
    Private Sub SaveFileDialog2_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        My.Computer.FileSystem.WriteAllText(SaveFileDialog2.FileName, sapis, False)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Only shows a help message; printing is left to the document opened through PictureBox2.
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word.  " & "  Для этого кликните соседний значок  -W-   " & Chr(44) & "   далее для вызова печати используйте интерфейс  Microsoft Word. ", "Как распечатать протокол.")
    End Sub

End Class
End Namespace
