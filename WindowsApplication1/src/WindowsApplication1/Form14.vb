' Browses, copies and disables monitoring definitions that live in numbered folders
' ./moduli/moduli/mod1001 to mod2000, each listed under the text of its protokol.haccp. A folder
' scan fills ListBox1 and the parallel Masif array, so list index i maps to folder number
' Masif(i). Every change reloads the list with the same scan and reselects the first entry.
' Selecting an entry runs pola, which reads that folder's text files into labels and rich text
' boxes, and also into shared variables (Lab*, Monit*, Rich*, file_* and others). The copy and
' disable dialogs are group boxes shown by resizing them from zero size, while grafik_orna and
' plan_orna test a schedule file against a numeric window and raise monitorang_pusk.
Namespace WindowsApplication1
Partial Public Class Form14
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button

    ''' <summary>
    ''' Scratch path for the file pola is currently probing; mod8 keeps the path of the postponement
    ''' file (otlog.haccp) after pola returns.
    ''' </summary>
    Dim mod3, mod8 As String
    ''' <summary>
    ''' Date text shown in Label13; pola resets it to a "not performed" message before reading
    ''' 1.haccp.
    ''' </summary>
    Dim datamon As String
    Dim Rich2 As String
    ''' <summary>
    ''' Folder number of the selected entry, taken from Masif when checking for sameri.haccp.
    ''' </summary>
    Dim vibor2 As Integer
    Dim grom As Integer
    ''' <summary>
    ''' Set to 1 by grafik_orna or plan_orna when any schedule entry falls strictly between
    ''' grafik_min and grafik_max; neither method sets it back to 0, so the caller must clear it
    ''' before a new check.
    ''' </summary>
    Dim monitorang_pusk As Integer
    ''' <summary>
    ''' Path of the schedule file read by grafik_orna and plan_orna; it must be set before calling
    ''' either.
    ''' </summary>
    Dim grafik_file As String
    Dim grafik_data As String
    Dim grafik_god As String
    ''' <summary>
    ''' Numeric key built from one schedule entry; the concatenated string is converted to Long on
    ''' assignment, so it must contain digits only.
    ''' </summary>
    Dim grafik_data2 As Long
    Dim grafik_min As Long
    Dim grafik_max As Long
    ''' <summary>
    ''' a_god_public, a_den_public and a_cas_public are concatenated in that order ahead of each
    ''' entry's digits in plan_orna.
    ''' </summary>
    Dim a_god_public As String
    Dim a_den_public As String
    Dim a_cas_public As String
    ''' <summary>
    ''' A single Form6 instance, reused for every dialog opened by Button24.
    ''' </summary>
    Public f6 As New Form6

    Private Sub Form14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Button23.Visible = True
        forma()
        Timer100.Start()
    End Sub
    ''' <summary>
    ''' Prepares the host window (haccp) for this screen and disables its toolbar button and menu
    ''' entry that lead here, then scans the folders and selects the first entry.
    ''' </summary>
    Public Sub forma()
        Panel3.Location = New Point(90, 23)
        Panel3.Size = New Size(1112, 606)
        Panel3.Visible = False
        Me.WindowState = FormWindowState.Maximized
        haccp.Timer1.Start()
        vostanovfile()
        haccp.Label12.Text = "Управління процесуальними моніторингами"
        Panel2.Visible = True
        haccp.GroupBox3.Visible = False
        haccp.Panel1.Size = New Size(0, 0)
        haccp.PictureBox3.Enabled = False
        haccp.ToolStripButton3.Enabled = False
        haccp.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Enabled = False
        Timer1.Start()
        Label20.Text = ""
        ListBox1.Items.Clear()
        posl_mon = 0
        '--------------------------------------------
        GroupBox1.Location = New Point(0, 0)
        ' A zero size hides these dialogs without touching Visible; the click handlers later
        ' restore location and size to show them.
        GroupBox1.Size = New Size(0, 0)
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New Size(0, 0)
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New Size(0, 0)
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New Size(0, 0)
        '---------------------------------------------
        grom = 0
        opus = 3
        numasif = 0
        Dim i As Integer
        ' Probes mod1001 through mod2000, and a folder counts only if its protokol.haccp exists,
        ' whose text becomes the list entry. Masif(numasif) stores the folder number at the same
        ' index as the list item. Because the scan ascends, posl_mon ends as the highest number
        ' found.
        For i = 1 To 1000
            nm = 1000 + i
            mod2 = "./moduli/moduli/mod" + nm + "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                f16.numerato = nm
                Dim s4 As String
                s4 = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(s4)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i
        ' Needs at least one folder from the scan. Setting index 0 fires SelectedIndexChanged,
        ' which already runs pola, so the explicit call below runs it a second time.
        ListBox1.SelectedIndex = 0
        pola()
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        ' Passes the selected folder number to okna2 through nmm.
        nmm = Masif(ListBox1.SelectedIndex)
        okna2()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        pola()
        ' The suggested copy name is the selected name plus "2", so "Wash" becomes "Wash2";
        ' Button4 reads it from TextBox1.
        TextBox1.Text = ListBox1.SelectedItem & "2"
        TextBox2.Text = ListBox1.SelectedItem
        Label17.Text = ListBox1.SelectedItem
    End Sub

    ''' <summary>
    ''' Loads each file of the selected folder into this form's controls and into shared variables.
    ''' Every file is optional, and a missing one leaves its control at the blank set here, which is
    ''' why everything is cleared first.
    ''' </summary>
    Sub pola()

        Label3.Text = ""
        Label4.Text = ""
        Label7.Text = ""
        Label13.Text = ""
        Label20.Text = ""
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
        RichTextBox3.Text = ""
        RichTextBox6.Text = ""
        RichTextBox46.Text = ""
        '-------------------------------
        Monit2a = ""
        Monit5 = ""
        Monit9a = ""
        Monit10a = ""
        Monit11a = ""
        Rich1 = ""
        Rich2 = ""
        Rich3 = ""
        Rich46 = ""
        Rich6 = ""
        ' Shown when 1.haccp exists but is too short to hold a date.
        datamon = "Моніторинг не проводився"
        '------------------------------
        Dim nompo As Integer
        nompo = Masif(ListBox1.SelectedIndex)

        '------------------------------------
        Dim s3, rez As String
        Dim i As Integer
        mod3 = "./moduli/moduli/mod" & nompo & "/etap.haccp"
        file_lebel3 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            s3 = My.Computer.FileSystem.ReadAllText(mod3)
            Label3.Text = s3
            Lab3 = s3
            s3 = ""
        End If
        '------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/nasv.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            rez = My.Computer.FileSystem.ReadAllText(mod3)
            ' Newlines become spaces and the word "моніторинг" becomes a space, so the type fits
            ' on one line. Label20 also gets the folder number, e.g. "[P 1003]".
            rez = rez.Replace(vbNewLine, " ")
            rez = "Тип контролю: " + rez.Replace("моніторинг", " ")
            Label20.Text = Trim(rez) & "  [P " & nompo & "]"
            Label23.Text = Trim(rez)
            rez = ""
            Label25.Text = nompo

        End If

        '--------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/otlog.haccp"
        mod8 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s2, sotw As String
            s2 = My.Computer.FileSystem.ReadAllText(mod3)
            Dim le As Integer
            le = s2.Length
            ' Expects DDMMYYhhmm. For "0102030405" it takes den 01, mes 02, god 03, chas 04 and
            ' minn 05, and shows "04-05   03.02.01". This block runs after nasv.haccp, so a
            ' postponement replaces the control-type text in Label20. A text of 7 to 9 characters
            ' passes the length test but is too short for Substring(8, 2).
            If le > 6 Then
                Dim god, mes, den, chas, minn As String
                god = s2.Substring(4, 2)
                mes = s2.Substring(2, 2)
                den = s2.Substring(0, 2)
                chas = s2.Substring(6, 2)
                minn = s2.Substring(8, 2)
                Label20.Text = "Моніторинг був відкладений на " + chas + "-" + minn + "   " + god + "." + mes + "." + den
            End If
            s2 = ""

        End If

        '------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/opas.haccp"
        file_lebel4 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s As String
            s = My.Computer.FileSystem.ReadAllText(mod3)
            Label4.Text = s
            Lab4 = s
            s = ""
        End If

        '------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/gran.haccp"
        file_lebel7 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s As String
            s = My.Computer.FileSystem.ReadAllText(mod3)
            Label7.Text = s
            Lab7 = s
            s = ""
        End If
        '------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/ocen.haccp"
        file_RichTextBox46 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s7 As String
            s7 = My.Computer.FileSystem.ReadAllText(mod3)
            ' Monit5 keeps the raw text with its <br> and <b> markup, while the box and Rich46 get
            ' plain text with line breaks. The next three files are split the same way.
            Monit5 = s7
            s7 = s7.Replace("<br>", vbNewLine)
            s7 = s7.Replace("<b>", "")
            s7 = s7.Replace("</b>", "")
            RichTextBox46.Text = s7
            Rich46 = s7


            s7 = ""
        End If
        '-----------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/instrukcia.haccp"
        file_RichTextBox1 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s0 As String
            s0 = My.Computer.FileSystem.ReadAllText(mod3)

            Monit2a = s0

            s0 = s0.Replace("<br>", vbNewLine)
            s0 = s0.Replace("<b>", "")
            s0 = s0.Replace("</b>", "")
            RichTextBox1.Text = s0
            Rich1 = s0
            s0 = ""
        End If
        '------------------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/obasan.haccp"
        file_RichTextBox3 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s2 As String
            s2 = My.Computer.FileSystem.ReadAllText(mod3)

            Monit10a = s2


            s2 = s2.Replace("<br>", vbNewLine)
            s2 = s2.Replace("<b>", "")
            s2 = s2.Replace("</b>", "")
            RichTextBox3.Text = s2
            Rich3 = s2
            s2 = ""

        End If

        '------------------------------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/cto.haccp"
        file_RichTextBox6 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim s5 As String
            s5 = My.Computer.FileSystem.ReadAllText(mod3)

            Monit11a = s5

            s5 = s5.Replace("<br>", vbNewLine)
            s5 = s5.Replace("<b>", "")
            s5 = s5.Replace("</b>", "")
            RichTextBox6.Text = s5
            Rich6 = s5
            s5 = ""
        End If
        '----------------------------------------------------------------------------------------------
        'тут читаем таблицу
        '----------------------------------------------------------------------------------------------
        Dim smal, nm, razd, zag As String
        nm = ""

        Dim kol_ryad, kolst As Integer
        ' Dotted line that separates one nonconformity/measures pair from the next in the table
        ' text.
        razd = "...................................................................................."


        mod3 = "./moduli/moduli/mod" & nompo & "/tabl.haccp"
        labuh = nompo
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        kolst = 0
        If fileExists = True Then
            Dim path As String = mod3
            ' Multi-character delimiter; TextFieldParser splits each line of tabl.haccp on it.
            Dim allowedDelimiter As String = "#12131415161718#"
            Using parser As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(path)
                parser.SetDelimiters(allowedDelimiter)
                Dim currentRow As String()
                Dim tx, tx2, tx3, zz2, str, strr As String
                Dim zz, zzz, y As Integer
                ' Цикл по всем строкам файла
                While Not parser.EndOfData

                    currentRow = parser.ReadFields
                    kol_ryad = currentRow.Length
                    kol_ryad = kol_ryad - 1
                    zz = 0
                    zzz = 0
                    ' Fields come as nonconformity, measures pairs followed by one trailing field:
                    ' "A", "B", "" gives Length 3, so (3 - 1) / 2 = 1 pair. The division yields a
                    ' Double that is rounded to Integer on assignment, so 3 / 2 = 1.5 becomes 2.
                    kol_ryad = kol_ryad / 2
                    For y = 1 To kol_ryad
                        tx = currentRow(zz)
                        tx2 = tx
                        tx = tx.Replace("<br>", vbNewLine)

                        zzz = zz + 1
                        zz2 = currentRow(zzz)
                        tx3 = zz2
                        zz2 = zz2.Replace("<br>", vbNewLine)
                        zz = zz + 2
                        ' Each pair is built twice: with line breaks into nm for RichTextBox2, and
                        ' with <br> from the untouched copies tx2 and tx3 into Monit9a.
                        str = "НЕВІДПОВІДНІСТЬ:" + vbNewLine + tx + vbNewLine + vbNewLine
                        strr = "ЗАХОДИ:" + vbNewLine + zz2 + vbNewLine + razd + vbNewLine
                        zz2 = "ЗАХОДИ:" + "<br>" + tx3 + "<br>" + razd + "<br>"
                        tx2 = "НЕВІДПОВІДНІСТЬ:" + "<br>" + tx2 + "<br>" + "<br>"
                        nm = nm + str + strr
                        Monit9a = Monit9a + tx2 + zz2

                    Next
                End While
            End Using
            RichTextBox2.Text = nm
        End If
        '------------------------------------------------------------
        '------------------------

        '-------------------------
        mod3 = "./moduli/moduli/mod" & nompo & "/1.haccp"
        mod7 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists = True Then
            Dim chita As String
            chita = My.Computer.FileSystem.ReadAllText(mod3)
            ' 1.haccp starts with DDMMYY, and datamon becomes "YY.MM.DD". A missing file leaves
            ' Label13 blank, while a text of 6 characters or fewer shows the default message.
            If Len(chita) > 6 Then
                Dim god, mes, den As String
                god = chita.Substring(4, 2)
                mes = chita.Substring(2, 2)
                den = chita.Substring(0, 2)
                datamon = god + "." + mes + "." + den
            End If
            Label13.Text = datamon
            chita = ""

        End If
        '==============================================================================================
        vibor2 = Masif(ListBox1.SelectedIndex)
        mod3 = "./moduli/moduli/mod" & vibor2 & "/sameri.haccp"
        Dim sameriExists As Boolean
        sameriExists = My.Computer.FileSystem.FileExists(mod3)
        ' The limits button is offered only for a monitoring with measurement points.
        Button24.Enabled = sameriExists

    End Sub


    ''' <summary>
    ''' Checks for sameri.haccp again at click time before opening f6 modally on the selected
    ''' folder, so a file removed after selection opens nothing.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        vibor2 = Masif(ListBox1.SelectedIndex)
        mod3 = "./moduli/moduli/mod" & vibor2 & "/sameri.haccp"
        Dim sameriExists As Boolean
        sameriExists = My.Computer.FileSystem.FileExists(mod3)
        If sameriExists = True Then
            f6.WindowState = FormWindowState.Normal
            f6.adreso = ("./moduli/moduli/mod" & vibor2)
            f6.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Sets monitorang_pusk when any date in grafik_file falls strictly inside (grafik_min,
    ''' grafik_max). Each field is trimmed and read as DD.MM, with characters 0-1 as the day and 3-4
    ''' as the month. With grafik_god "24" and the field "05.03", the key is "2403050000", which
    ''' becomes 2403050000 as a Long.
    ''' </summary>
    Public Sub grafik_orna()
        '-------------------------------
        Dim sk, dny, god As Integer
        sk = 0
        Dim s2 As String = grafik_file

        Dim allowedDelimiter As String = "#12131415161718#"
        Using parser As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(s2)

            parser.SetDelimiters(allowedDelimiter)

            Dim currentRow As String()
            Dim dt, mes As String

            ' Цикл по всем строкам файла

            While Not parser.EndOfData
                ' Чтение текущей строки
                currentRow = parser.ReadFields
                sk = currentRow.Length
                sk = sk - 1
                dny = 0

                ' The last field of each line is skipped (sk = Length - 1) to match a trailing
                ' delimiter, so a line with a single field is skipped entirely.
                For i = 1 To sk
                    grafik_data = currentRow(dny)
                    dny = dny + 1
                    grafik_data = Trim(grafik_data)
                    mes = grafik_data.Substring(3, 2)
                    dt = grafik_data.Substring(0, 2)
                    grafik_data2 = grafik_god + mes + dt + "0000"
                    If grafik_data2 < grafik_max AndAlso grafik_data2 > grafik_min Then
                        monitorang_pusk = 1

                    End If
                Next
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Runs the same scan as grafik_orna, but the key is the three a_*_public parts followed by the
    ''' entry with its dots removed, so "14.30" adds "1430". Both bounds are exclusive.
    ''' </summary>
    Public Sub plan_orna()
        '-------------------------------
        Dim sk, dny, god As Integer
        sk = 0
        Dim s2 As String = grafik_file

        Dim allowedDelimiter As String = "#12131415161718#"
        Using parser As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(s2)

            parser.SetDelimiters(allowedDelimiter)

            Dim currentRow As String()
            Dim dt, mes As String

            ' Цикл по всем строкам файла

            While Not parser.EndOfData
                ' Чтение текущей строки
                currentRow = parser.ReadFields
                sk = currentRow.Length
                sk = sk - 1
                dny = 0

                For i = 1 To sk
                    grafik_data = currentRow(dny)
                    dny = dny + 1
                    grafik_data = Trim(grafik_data)
                    grafik_data2 = a_god_public + a_den_public + a_cas_public + grafik_data.Replace(".", "")
                    If grafik_data2 < grafik_max AndAlso grafik_data2 > grafik_min Then
                        monitorang_pusk = 1

                    End If
                Next
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Opens the copy dialog (GroupBox1) only when sapr_sohr leaves S_sapr_sohr at 1; the other
    ''' icons and Panel2 stay hidden while it is open.
    ''' </summary>
    Private Sub PictureBox8_Click_1(sender As Object, e As EventArgs) Handles PictureBox8.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then

            pb_vik()
            GroupBox1.Location() = New System.Drawing.Point(441, 167)
            GroupBox1.Size() = New System.Drawing.Size(540, 119)
            PictureBox10.Location() = New System.Drawing.Point(0, 0)
            PictureBox10.Size() = New System.Drawing.Size(0, 0)
            Button17.Visible = False
            PictureBox9.Size() = New System.Drawing.Size(0, 0)
            Panel2.Visible = False
            haccp.GroupBox3.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Cancels the copy dialog by collapsing GroupBox1 and restoring the icons that
    ''' PictureBox8_Click_1 hid.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        GroupBox1.Location() = New System.Drawing.Point(0, 0)
        GroupBox1.Size() = New System.Drawing.Size(0, 0)
        PictureBox10.Location() = New System.Drawing.Point(438, 252)
        PictureBox10.Size() = New System.Drawing.Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size() = New System.Drawing.Size(35, 39)
    End Sub

    ''' <summary>
    ''' Copies the selected monitoring folder under a new number and the name typed in TextBox1,
    ''' then rescans the list.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)

        PictureBox10.Location() = New System.Drawing.Point(438, 252)
        PictureBox10.Size() = New System.Drawing.Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size() = New System.Drawing.Size(35, 39)

        Dim txt As String = TextBox1.Text
        txt = Trim(txt)


        Dim pol As Integer
        pol = ListBox1.SelectedIndex
        Dim p, pa, pp, p_adr As String
        p = Masif(pol)
        pa = "./moduli/moduli/mod" + p
        ' A copy gets the first free number after the highest active folder. A copy above 2000
        ' would fall outside the scan range and not be listed.
        pp = posl_mon + 1
        ' Skips the numbers of folders that still exist but are not listed, such as those disabled
        ' by Button7. For example, with 1001 and 1003 listed and 1004 disabled, posl_mon is 1003,
        ' so pp tries 1004, finds it taken and lands on 1005.
        Do While My.Computer.FileSystem.DirectoryExists("./moduli/moduli/mod" & pp)
            pp = CStr(CInt(pp) + 1)
        Loop
        p_adr = "./moduli/moduli/mod" + pp


        ' The name check is an exact match against listed names only. On a duplicate, nothing is
        ' copied and GroupBox1 stays open, because the jump skips its collapse but still rescans.
        If ListBox1.Items.Contains(txt) = True Then
            MessageBox.Show("Моніторинг з такою назвою вже існує." + vbNewLine + "Змініть назву.", "Повідомлення")
            GoTo Metka
        End If
        ' Copies the whole folder, including its dates and table; only protokol.haccp is then
        ' overwritten with the new name.
        My.Computer.FileSystem.CopyDirectory(pa, p_adr)
        My.Computer.FileSystem.WriteAllText(p_adr + "\" + "protokol.haccp", txt, False)


        GroupBox1.Location() = New System.Drawing.Point(0, 0)
        GroupBox1.Size() = New System.Drawing.Size(0, 0)
' Runs the same rescan as forma without the host-window setup; Masif and posl_mon are rebuilt so
' the indexes match the new list.
Metka:
        Me.WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = 3
        numasif = 0
        Dim i As Integer
        For i = 1 To 1000
            nm = 1000 + i
            mod2 = "./moduli/moduli/mod" + nm + "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                f16.numerato = nm
                Dim s4 As String
                s4 = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(s4)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i
        ListBox1.SelectedIndex = 0
        Me.pola()
    End Sub

    ''' <summary>
    ''' Opens the disable dialog (GroupBox2). When only one monitoring is listed, Button7 is hidden
    ''' and Label17 shows the refusal instead of the selected name.
    ''' </summary>
    Private Sub PictureBox9_Click_1(sender As Object, e As EventArgs) Handles PictureBox9.Click
        pb_vik()
        GroupBox2.Location() = New System.Drawing.Point(441, 167)
        GroupBox2.Size() = New System.Drawing.Size(540, 119)
        PictureBox10.Location() = New System.Drawing.Point(0, 0)
        PictureBox10.Size() = New System.Drawing.Size(0, 0)
        Button17.Visible = False
        PictureBox9.Size() = New System.Drawing.Size(0, 0)
        Panel2.Visible = False
        haccp.GroupBox3.Visible = True

        If ListBox1.Items.Count = 1 Then
            Button7.Visible = False
            Label17.Text = "Не можна відключити останне"
        Else
            Button7.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Cancels the disable dialog and restores the icons.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        GroupBox2.Location() = New System.Drawing.Point(0, 0)
        GroupBox2.Size() = New System.Drawing.Size(0, 0)
        PictureBox10.Location() = New System.Drawing.Point(438, 252)
        PictureBox10.Size() = New System.Drawing.Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size() = New System.Drawing.Size(35, 39)


    End Sub

    ''' <summary>
    ''' Disables the selected monitoring by renaming its protokol.haccp to 1protokol.haccp. The
    ''' folder and its data remain, the scan no longer lists it, and Button4 still treats its number
    ''' as taken.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs)

        Dim akt, mo, momo As String

        Dim pp As Integer
        pp = ListBox1.SelectedIndex
        akt = Masif(pp)
        mo = "./moduli/moduli/mod" + akt + "/protokol.haccp"
        momo = "1protokol.haccp"
        ' RenameFile takes a bare new file name and renames in place; it raises an error if
        ' 1protokol.haccp already exists in that folder.
        My.Computer.FileSystem.RenameFile(mo, momo)
        Me.WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = 3
        numasif = 0
        Dim i As Integer
        For i = 1 To 1000
            nm = 1000 + i
            mod2 = "./moduli/moduli/mod" + nm + "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                f16.numerato = nm
                Dim s4 As String
                s4 = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(s4)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i
        ' The list shifts after the removal, so selection returns to the first entry rather than
        ' to the old index.
        ListBox1.SelectedIndex = 0
        Me.pola()
    End Sub

End Class


End Namespace
