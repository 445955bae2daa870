' Manages numbered activity folders under ./moduli/moduli3 (mod1001 to mod2000), each described by
' small .haccp text files, and checks on a timer which of them are due. A scan for protokol.haccp
' fills ListBox1 and the parallel Masif array, and pola loads the selected folder's files into the
' controls. Timer2 runs okna, which walks Masif and compares each 1.haccp stamp with the current
' stamp against an hour, day or month interval or a yearly or daily schedule. It shows f39 modally
' for each due entry. Other handlers copy, rename, disable and re-enable folders through file
' writes and renames and then rescan, and Webr renders the selection as HTML.
Imports WindowsApplication1
Imports System.IO
Imports Microsoft.VisualBasic.Strings
Imports System.Runtime.InteropServices
Imports System.Globalization.CultureInfo
Imports System.Collections.ObjectModel


Namespace WindowsApplication1
Public Class Form38
    ''' <summary>
    ''' mod2 and mod3 are scratch paths. mod7 keeps the 1.haccp path and mod8 the otlog.haccp path
    ''' of the folder last loaded by pola. Button2 and PictureBox7 empty those files later, so they
    ''' act on that folder even if the selection has moved since.
    ''' </summary>
    Dim mod2, mod3, mod6, mod7, mod8 As String
    Dim datamon As String
    ''' <summary>
    ''' Masif maps each ListBox1 index to the folder number found by the scan. For example, index 0
    ''' is "1001" and index 1 is "1004" when mod1002 and mod1003 have no protokol.haccp. Masif2 does
    ''' the same for ListBox2. Slots are overwritten on each rescan but not cleared.
    ''' </summary>
    Dim Masif(1000) As String
    Dim Masif2(1000) As String
    ''' <summary>
    ''' numasif counts the entries written by the latest scan. The ListBox2 scans in PictureBox10
    ''' and Button9 reset and reuse it, so after those it counts disabled entries rather than
    ''' ListBox1 entries.
    ''' </summary>
    Dim numasif, zmasif As Integer
    Dim dlina As Integer
    Dim nm, nmm, nmm2 As String
    Public nmm3 As String

    Dim file_lebel3, file_lebel4, file_lebel11, file_lebel7, file_RichTextBox2, file_RichTextBox1, file_RichTextBox3 As String
    ''' <summary>
    ''' Drives the okna loop: handlers set it to "3", okna sets it to 6 to stop walking, and it is
    ''' compared numerically against 6.
    ''' </summary>
    Dim opus As String
    Dim fileExists As Boolean
    Dim vibor As Integer
    Dim vibor2 As Integer
    Dim vos As Integer
    Dim pusm As Integer
    ''' <summary>
    ''' The due interval in units of the yyMMddHHmm stamp, so one hour is 100, one day 10000 and one
    ''' month 1000000. It is set to 10^18 when a schedule file decides instead.
    ''' </summary>
    Dim inter As Long
    ''' <summary>
    ''' grafik_min takes the last logged stamp and grafik_max the current stamp. A schedule point
    ''' strictly between the two makes the entry due.
    ''' </summary>
    Dim grafik_min As Long
    Dim grafik_max As Long
    Dim grafik_data As String
    Dim grafik_data2 As Long
    Dim grafik_file As String
    ''' <summary>
    ''' Set to 1 by grafik_orna, plan_orna or a pending pusm to make okna treat the entry as due
    ''' whatever the interval says.
    ''' </summary>
    Dim monitorang_pusk As Integer
    Dim grafik_god As String
    Dim buba As Integer
    Public adreso As String

    Public sm As Integer
    Public f39 As New Form39
    Public f7 As New Form7
    Public f8 As New Form8

    Public f9 As New Form9
    Public f6 As New Form6
    Public t10, t11 As String

    Dim a_god_public As String
    Dim a_den_public As String
    Dim a_cas_public As String
    ''' <summary>
    ''' The highest folder number found by the latest ListBox1 scan, because the scan ascends. It is
    ''' 0 when nothing is listed. New folder numbers are searched upward from the next number.
    ''' </summary>
    Dim posl_mon As Integer
    Dim grom As Integer

    Dim Rich1, Rich2, Rich3, Lab3, Lab4, Lab7, labuh As String
    ''' <summary>
    ''' The reset threshold read from obnul.haccp. A 1.haccp stamp equal to or below it counts as if
    ''' nothing had been logged.
    ''' </summary>
    Dim obnulen As Long
    ''' <summary>
    ''' Set to 1 before a dialog pass and copied to f39.gorn2, then dropped to 0. Within one okna
    ''' pass, only the first f39 dialog shown receives 1.
    ''' </summary>
    Dim gorn As Integer

    ''' <summary>
    ''' Timer100 starts here and keeps okot in step with f39's visibility, which Timer2_Tick checks
    ''' before running a pass.
    ''' </summary>
    Private Sub Form38_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Button23.Visible = True
        Call forma()
        Timer100.Start()
    End Sub

    ''' <summary>
    ''' Prepares the form and the main haccp form, loads the reset threshold, collapses every dialog
    ''' box and fills ListBox1 and Masif. Selecting the first entry then loads its files through
    ''' pola.
    ''' </summary>
    Public Sub forma()
        Panel3.Location = New Point(99, 16)
        Panel3.Size = New System.Drawing.Size(1106, 606)
        Panel3.Visible = False
        Me.WindowState = FormWindowState.Maximized
        haccp.Timer1.Stop()
        ' Runs before the scan so that a disabled mod1001 is renamed back and appears as the first
        ' list entry.
        Call vostanovfile()
        Panel2.Visible = True ' ПАНЕЛЬ 2
        haccp.Label12.Text = "Протоколювання заходів"
        haccp.GroupBox3.Visible = False
        haccp.ПротоколированиеМероприятийToolStripMenuItem.Enabled = False
        haccp.Panel1.Size = New System.Drawing.Size(0, 0)
        obnulen = 0
        ' With no obnul.haccp the threshold stays 0. The file text is converted to Long, so
        ' non-numeric text raises InvalidCastException.
        fileExists = My.Computer.FileSystem.FileExists("./moduli/moduli3/obnul.haccp")
        If fileExists Then
            obnulen = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/obnul.haccp")
            obnulen = Trim(obnulen)
        End If
        haccp.PictureBox11.Enabled = False
        haccp.ToolStripButton14.Enabled = False
        haccp.ХронологическимиМониторингамиToolStripMenuItem.Enabled = False

        ' Timer1 polls for the close signal from haccp and for the refresh flags raised by f7 and
        ' f9.
        Timer1.Start()
        Label20.Text = ""
        ListBox1.Items.Clear()
        posl_mon = 0
        ' The dialog group boxes are hidden by collapsing their location and size to zero. The
        ' handlers open one by giving it a real size, and close it by collapsing it again.
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New System.Drawing.Size(0, 0)

        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)

        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)


        grom = 0
        opus = "3"
        numasif = 0
        ' The tick runs okna over Masif. A WinForms timer ticks on the UI thread, so it cannot
        ' fire before this method has filled Masif below.
        Timer2.Start()
        ' i from 1 to 1000 gives folder numbers 1001 to 2000, so folders outside that range are
        ' not listed. The file's text becomes the list item and the number goes into Masif at the
        ' same index, which keeps list and array aligned. The same scan is repeated after every
        ' change of files further down.
        For i = 1 To 1000
            nm = 1000 + i
            mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                f39.numerato = nm
                Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(sr)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i
        ' With no enabled activity the list stays without a selection. Setting the index raises
        ' SelectedIndexChanged, which already runs pola.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Call pola()
        ' When haccp.minut10 is 1, the first interval is ten minutes (600000 ms). Timer2_Tick
        ' itself sets 60000 at each pass and switches back to 600000 only when f39.dm is 1.
        If haccp.minut10 = 1 Then
            Timer2.Interval = 600000
        End If
    End Sub

    ''' <summary>
    ''' Timer2 is stopped while the modal dialog is open, because ShowDialog keeps pumping messages
    ''' and a tick could otherwise start okna alongside it.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        Timer2.Stop()
        nmm = Masif(ListBox1.SelectedIndex)
        Call okna2()
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' After pola reloads, TextBox1 is prefilled with the name plus "2" as the default copy name
    ''' for Button4. TextBox2 is prefilled for renaming in Button12, and Label17 shows the name in
    ''' the disable dialog.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Call pola()
        TextBox1.Text = ListBox1.SelectedItem & "2"
        TextBox2.Text = ListBox1.SelectedItem
        Label17.Text = ListBox1.SelectedItem

    End Sub
    ''' <summary>
    ''' Clears every field and then fills each from its file in the selected folder, leaving missing
    ''' files as empty fields. Lab3, Lab4, Lab7, Rich1, Rich3 and Rich6 keep texts for the f7 editor
    ''' handlers. Monit2a, Monit10a and Monit11a keep the raw markup that Webr puts into the report.
    ''' </summary>
    Public Sub pola()
        RichTextBox4.Text = ""
        RichTextBox5.Text = ""
        Label7.Text = ""
        Label11.Text = ""
        Label13.Text = ""
        Label20.Text = ""
        RichTextBox1.Text = ""
        RichTextBox3.Text = ""
        RichTextBox6.Text = ""
        Monit2a = ""
        Monit9a = ""
        Monit10a = ""
        Monit11a = ""

        datamon = "Протоколювання не проводилося"
        ' With no selection (no enabled activity) the fields stay empty and the limits button hidden.
        If ListBox1.SelectedIndex < 0 Then Button1.Size = Me.MaximumSize : Exit Sub
        ' This local nm hides the field of the same name. The Masif text such as "1003" is
        ' converted to Integer for the path and the label.
        Dim nm As Integer = Masif(ListBox1.SelectedIndex)

        mod3 = "./moduli/moduli3/mod" & nm & "/forma1.haccp"
        file_lebel3 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim mor As String
            Dim punkt As Integer
            mor = My.Computer.FileSystem.ReadAllText(mod3)
            RichTextBox4.Text = mor
            Lab3 = mor
            mor = ""
        End If
        mod3 = "./moduli/moduli3/mod" & nm & "/nasv.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim polos As String
            polos = My.Computer.FileSystem.ReadAllText(mod3)
            ' Line breaks are removed and the folder number is appended in brackets, for example
            ' "Name  [H 1003]".
            polos = polos.Replace(vbCrLf, "")
            Label20.Text = Trim(polos) + "  [H " & nm & "]"
            Label23.Text = Trim(polos)
            Label25.Text = nm
            polos = ""
        End If
        mod3 = "./moduli/moduli3/mod" & nm & "/otlog.haccp"
        mod8 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)

        If fileExists Then
            Dim polos As String
            Dim oto As String
            Dim type As String
            Dim sysyus As String
            Dim sysy As String
            Dim godotl As String
            Dim mesotl As String
            Dim denotl As String

            polos = My.Computer.FileSystem.ReadAllText(mod3)
            dlina = polos.Length
            ' Reads the first ten characters in pairs and shows them reordered. For example,
            ' "2512310930" gives godotl "25", sysy "12", sysyus "31", denotl "09" and mesotl "30",
            ' displayed as "09-30   31.12.25" after the fixed prefix.
            If dlina > 6 Then
                sysyus = polos.Substring(4, 2)
                oto = sysyus
                sysy = polos.Substring(2, 2)
                type = sysy
                godotl = polos.Substring(0, 2)
                denotl = polos.Substring(6, 2)
                mesotl = polos.Substring(8, 2)
                Label20.Text = "Протоколювання було відкладено на " + denotl + "-" + mesotl + "   " + sysyus + "." + sysy + "." + godotl
            End If
            polos = ""
        End If

        ' A file named after the folder number under C:\iso\moduli3 replaces the text. okna checks
        ' the same marker and does not show the dialog for such an entry.
        If My.Computer.FileSystem.FileExists("C:\iso\moduli3\" & nm) Then
            Label20.Text = "Моніторинг був делегований"
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/forma2.haccp"
        file_lebel4 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim mor4 As String
            Dim punkt4 As Integer
            mor4 = My.Computer.FileSystem.ReadAllText(mod3)
            RichTextBox5.Text = mor4
            Lab4 = mor4
            mor4 = ""
        End If
        mod3 = "./moduli/moduli3/mod" & nm & "/gran.haccp"
        file_lebel7 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            Label7.Text = bor
            Lab7 = bor
            bor = ""
        End If
        ' Monit2a keeps the raw text for the HTML report. The displayed copy turns "<br>" into
        ' line breaks and drops the "<b>" tags. obasan.haccp and cto.haccp below follow the same
        ' pattern.
        mod3 = "./moduli/moduli3/mod" & nm & "/instrukcia.haccp"
        file_RichTextBox1 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bar As String
            bar = My.Computer.FileSystem.ReadAllText(mod3)
            Monit2a = bar
            Dim vor2 As String
            vor2 = bar
            vor2 = vor2.Replace("<br>", vbCrLf)
            vor2 = vor2.Replace("<b>", "")
            vor2 = vor2.Replace("</b>", "")
            RichTextBox1.Text = vor2
            Rich1 = vor2
            vor2 = ""
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/obasan.haccp"
        file_RichTextBox3 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim ior As String
            ior = My.Computer.FileSystem.ReadAllText(mod3)
            Monit10a = ior
            Dim vor As String
            vor = ior
            vor = vor.Replace("<br>", vbCrLf)
            vor = vor.Replace("<b>", "")
            vor = vor.Replace("</b>", "")
            RichTextBox3.Text = vor
            Rich3 = vor
            vor = ""
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/cto.haccp"
        file_RichTextBox6 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim ior6 As String
            ior6 = My.Computer.FileSystem.ReadAllText(mod3)
            Monit11a = ior6
            Dim vor6 As String
            vor6 = ior6
            vor6 = vor6.Replace("<br>", vbCrLf)
            vor6 = vor6.Replace("<b>", "")
            vor6 = vor6.Replace("</b>", "")
            RichTextBox6.Text = vor6
            Rich6 = vor6
            vor6 = ""
        End If

        Dim nasvv As String
        Dim oto2 As String
        Dim oto3 As String

        oto3 = ""
        oto2 = "...................................................................................."

        mod3 = "./moduli/moduli3/mod" & nm & "/tabl.haccp"
        labuh = nm
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim XXK2 As String
            Dim XX2 As String
            Dim XXX2() As String
            Dim KKK2 As String
            Dim kol2 As Integer
            Dim i2 As Integer
            Dim nomer As String
            Dim a_nas, a_otlog As Integer
            XX2 = "#12131415161718#"
            Using parser2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod3)
                With parser2
                    .SetDelimiters(XX2)
                    While Not .EndOfData
                        XXX2 = .ReadFields
                        kol2 = XXX2.Length - 1
                        a_nas = 0
                        a_otlog = 0
                        kol2 = kol2 / 2
                        For i2 = 1 To kol2
                            KKK2 = XXX2(a_nas)
                            KKK2 = KKK2.Replace("<br>", vbCrLf)
                            a_otlog = a_nas + 1
                            XXK2 = XXX2(a_otlog)
                            XXK2 = XXK2.Replace("<br>", vbCrLf)
                            a_nas = a_nas + 2
                            KKK2 = "НЕВІДПОВІДНІСТЬ:" & vbCrLf & KKK2 & vbCrLf & vbCrLf
                            XXK2 = "ЗАХОДИ:" & vbCrLf & XXK2 & vbCrLf & oto2 & vbCrLf

                            oto3 = oto3 + KKK2 + XXK2
                        Next i2
                    End While
                End With
            End Using
        End If

        '' TABL.HACCP ^
        mod3 = "./moduli/moduli3/mod" & nm & "/1cas.haccp"
        ' The interval files are checked in the order 1cas, 1mes, 1den, 1grafik, 1plan, and each
        ' one present overwrites Label10 and Label11, so the later file wins on screen. okna
        ' checks 1cas, 1den, 1mes in its own order, so there 1mes takes priority.
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            bor = Trim(bor)
            dlina = bor.Length
            If dlina > 0 Then
                Label10.Text = "Інтервал"
                ' Only the exact text "1" gets the singular word; any other count, such as "3",
                ' gets the plural form.
                If bor = "1" Then
                    Label11.Text = bor & "    година"
                Else
                    Label11.Text = bor & "    годин"
                End If

                bor = ""
            End If
        End If
        mod3 = "./moduli/moduli3/mod" & nm & "/1mes.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            bor = Trim(bor)
            dlina = bor.Length
            If dlina > 0 Then
                Label10.Text = "Интервал"
                If bor = "1" Then
                    Label11.Text = bor & "  місяц"
                Else
                    Label11.Text = bor & "  місяців"
                End If

                bor = ""
            End If
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/1den.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            bor = Trim(bor)
            dlina = bor.Length
            If dlina > 0 Then
                Label10.Text = "Интервал"
                If bor = "1" Then
                    Label11.Text = bor & "  день"
                Else
                    Label11.Text = bor & "  днів"
                End If

                bor = ""
            End If
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/1grafik.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            bor = Trim(bor)
            dlina = bor.Length
            If dlina > 0 Then
                Label10.Text = "Річний графік"
                Dim XXK2 As String
                Dim XX2 As String
                Dim XXX2() As String
                Dim KKK2 As String
                Dim kol2 As Integer
                Dim i2 As Integer
                Dim nomer As String
                Dim a_nas, a_otlog As Integer
                XX2 = "#12131415161718#"
                ' Label11 is overwritten for each line, so it ends with the count of the last
                ' line. The minus one drops the empty field after a trailing delimiter: four
                ' entries followed by the delimiter split into five fields and show 4.
                Using parser2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod3)
                    With parser2
                        .SetDelimiters(XX2)
                        While Not .EndOfData
                            XXX2 = .ReadFields
                            Label11.Text = "кількість -  " & XXX2.Length - 1
                        End While
                    End With
                End Using
            End If
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/1plan.haccp"
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            bor = Trim(bor)
            dlina = bor.Length
            If dlina > 0 Then
                Label10.Text = "Денний план"
                Dim XXK2 As String
                Dim XX2 As String
                Dim XXX2() As String
                Dim KKK2 As String
                Dim kol2 As Integer
                Dim i2 As Integer
                Dim nomer As String
                Dim a_nas, a_otlog As Integer
                XX2 = "#12131415161718#"
                Using parser2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod3)
                    With parser2
                        .SetDelimiters(XX2)
                        While Not .EndOfData
                            XXX2 = .ReadFields
                            Label11.Text = "кількість -  " & XXX2.Length - 1
                        End While
                    End With
                End Using
            End If
        End If

        mod3 = "./moduli/moduli3/mod" & nm & "/1.haccp"
        mod7 = mod3
        fileExists = My.Computer.FileSystem.FileExists(mod3)
        If fileExists Then
            Dim bor As String
            Dim pust = "0000"
            Dim pust2 As String
            Dim godp, mespop, denpop As String
            Dim punkt3 As Integer
            bor = My.Computer.FileSystem.ReadAllText(mod3)
            ' The first six characters are shown in reverse pair order, so "2503051430" displays
            ' as "05.03.25". The whole trimmed stamp is then compared numerically with obnulen.
            ' For example, with obnulen 2503010000, a stamp of 2502281200 shows the default text
            ' in datamon instead.
            If Len(bor) > 6 Then
                godp = bor.Substring(4, 2)
                mespop = bor.Substring(2, 2)
                denpop = bor.Substring(0, 2)
                datamon = godp & "." & mespop & "." & denpop
            End If
            bor = Trim(bor)
            Dim ddate As Long
            ddate = Val(bor)
            If ddate = obnulen Then
                datamon = "Протоколювання не проводилося"
            End If
            If ddate < obnulen Then
                datamon = "Протоколювання не проводилося"
            End If

            Label13.Text = datamon
            bor = ""
        End If

        ' The button gets its usable 180x23 size only when the folder has sameri.haccp.
        ' Button1_Click repeats the same check before opening f6.
        Button1.Size = Me.MaximumSize
        Dim bus As Boolean
        vibor2 = Masif(ListBox1.SelectedIndex)
        Dim pathfile As String
        pathfile = "./moduli/moduli3/mod" & vibor2 & "/sameri.haccp"
        bus = My.Computer.FileSystem.FileExists(pathfile)
        If bus Then
            Button1.Size = New System.Drawing.Size(180, 23)
        Else
            Button1.Size = Me.MaximumSize
        End If

    End Sub
    ''' <summary>
    ''' Emptying otlog.haccp makes pola skip the postponement text (length not over 6) and makes
    ''' okna read the value as "0".
    ''' </summary>
    Private Sub PictureBox7_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox7.Click
        My.Computer.FileSystem.WriteAllText(mod8, String.Empty, False)
        Label20.Text = ""
    End Sub

    ''' <summary>
    ''' Opens f6 on the selected folder path only when sameri.haccp exists there, matching the size
    ''' rule applied to Button1 in pola.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Dim bus As Boolean
        vibor2 = Masif(ListBox1.SelectedIndex)
        Dim pathfile As String
        pathfile = "./moduli/moduli3/mod" & vibor2 & "/sameri.haccp"
        bus = My.Computer.FileSystem.FileExists(pathfile)
        If bus Then
            f6.WindowState = FormWindowState.Normal
            f6.adreso = "./moduli/moduli3/mod" & vibor2
            f6.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Walks Masif from the first entry, working out for each folder whether it is due from its
    ''' last stamp and interval or schedule. It shows f39 modally for each due entry not marked as
    ''' delegated, and stops at the first folder without 1.haccp. The monor label is the loop head,
    ''' and every GoTo monor moves on to the next Masif slot through popa.
    ''' </summary>
    Public Sub okna()
        gorn = 1
        Dim god, mes, den, cas, min, sek As String
        Dim st As String
        Dim otk = 0
        Dim nom As String
        Dim pust = "0000"
        Dim pust2 As String
        Dim error2 As String
        Dim serror As String
        Dim error3, error4 As Boolean
        Dim error44 As String
        Dim god2, den2, mes2, cas2 As String
        Dim sysy, sysyus As String
        Dim sysyus2 As String
        Dim path1 As String
        Dim monitorang, monitorang2 As Long
        Dim man As String
        Dim polos As String
        Dim polos2 As String
        Dim polos3, polos4 As String
        Dim monitorang4 As Long
        Dim popa As Integer

        Dim a_sek As Integer
        Dim a_min As Integer


        Dim vvkl As Boolean

        Dim sekundgo As String
        Dim minutgo As String
        Dim chasgo As String
        Dim dengo As String
        Dim mesacgo As String

        a_min = 0

        ' Data_cas text is cut by position. Characters 0-1, 3-4 and 8-9 go to den, mes and cas
        ' (the latter also kept as god), and 11-12 and 14-15 go to min and sek.
        man = Data_cas()
        popa = 0
        cas = man.Substring(8, 2)
        god = cas
        mes = man.Substring(3, 2)
        den = man.Substring(0, 2)
        min = man.Substring(11, 2)
        sek = man.Substring(14, 2)
        grafik_god = cas
        ' The pieces are joined as year, month, day and the two trailing pairs, so text such as
        ' "05.03.2025 14:30" gives 2503051430. Differences between two such stamps are what inter
        ' is measured against.
        monitorang = cas & mes & den & min & sek

monor:
        ' f39.nmm3 equal to 2000 is consumed here and pushes nmm past 2000, which sets opus to 6,
        ' so the walk ends after the current pass.
        If f39.nmm3 = 2000 Then
            f39.nmm3 = 0
            nmm = 2001
        End If
        If nmm > 2000 Then
            opus = 6
        End If
        inter = 0

        nmm = Masif(popa)
        popa = popa + 1
        ' A pending nmm2 above 100 replaces this pass's folder number once and is then cleared.
        If Val(nmm2) > 100 Then
            nmm = nmm2
            nmm2 = ""
        End If
        mod2 = "./moduli/moduli3/mod" & nmm & "/1.haccp"
        vvkl = My.Computer.FileSystem.FileExists(mod2)
        path1 = "./moduli/moduli3/mod" & nmm & "/1cas.haccp"
        fileExists = My.Computer.FileSystem.FileExists(path1)
        If fileExists Then
            sekundgo = My.Computer.FileSystem.ReadAllText(path1)
            sekundgo = Trim(sekundgo)
            dlina = sekundgo.Length
            If dlina > 0 Then
                ' The interval is scaled to its digit position in the stamp. "3" in 1cas gives
                ' 300, "2" in 1den gives 20000 and "1" in 1mes gives 1000000. When several files
                ' exist, the last one checked overwrites inter.
                inter = Val(sekundgo) * 100
            End If
        End If
        path1 = "./moduli/moduli3/mod" & nmm & "/1den.haccp"
        fileExists = My.Computer.FileSystem.FileExists(path1)
        If fileExists Then
            minutgo = My.Computer.FileSystem.ReadAllText(path1)
            minutgo = Trim(minutgo)
            dlina = minutgo.Length
            If dlina > 0 Then
                inter = Val(minutgo) * 10000
            End If
        End If
        path1 = "./moduli/moduli3/mod" & nmm & "/1mes.haccp"
        fileExists = My.Computer.FileSystem.FileExists(path1)
        If fileExists Then
            chasgo = My.Computer.FileSystem.ReadAllText(path1)
            chasgo = Trim(chasgo)
            dlina = chasgo.Length
            If dlina > 0 Then
                inter = Val(chasgo) * 1000000
            End If
        End If

        ' An empty stamp, or one at or below obnulen, is treated as 0, so the difference equals
        ' the whole current stamp and exceeds any interval. Otherwise, for example, 2503051430
        ' minus 2503051030 is 400, which is due for a 3-hour interval (300).
        error2 = "0"
        If vvkl Then
            error2 = My.Computer.FileSystem.ReadAllText(mod2)

            If error2 = "" Then
                error2 = "0"
            End If

            Dim foo As Long
            Dim foo2 As Long
            foo = Val(error2)

            If foo = obnulen Then
                error2 = "0"
            End If

            If foo < obnulen Then
                error2 = "0"
            End If
            monitorang2 = monitorang - Val(error2)
        End If

        ' A folder without 1.haccp ends the walk. This pass still evaluates the schedule files,
        ' but the due test below is skipped because opus is 6.
        If vvkl = False Then
            opus = 6
            buba = 6
        End If
        monitorang_pusk = 0

        ' With a yearly schedule, inter becomes 10^18 so the interval test cannot fire, and only
        ' grafik_orna setting monitorang_pusk makes the entry due. grafik_min is the last stamp
        ' after the obnulen check.
        path1 = "./moduli/moduli3/mod" & nmm & "/1grafik.haccp"
        fileExists = My.Computer.FileSystem.FileExists(path1)
        If fileExists Then
            Dim i2 As Integer
            polos3 = My.Computer.FileSystem.ReadAllText(path1)
            polos3 = Trim(polos3)
            dlina = polos3.Length
            If dlina > 0 Then
                grafik_file = path1
                grafik_min = error2
                grafik_max = god & mes & den & min & sek
                inter = 1000000000000000000
                Call grafik_orna()
            End If
        End If

        path1 = "./moduli/moduli3/mod" & nmm & "/1plan.haccp"
        fileExists = My.Computer.FileSystem.FileExists(path1)
        If fileExists Then
            Dim i2 As Integer
            polos4 = My.Computer.FileSystem.ReadAllText(path1)
            polos4 = Trim(polos4)
            dlina = polos4.Length
            If dlina > 0 Then
                grafik_file = path1
                grafik_min = error2
                grafik_max = god & mes & den & min & sek
                inter = 1000000000000000000
                ' These receive the year, month and day digits in that order, and plan_orna
                ' prefixes them to each time of day from 1plan.haccp.
                a_god_public = god
                a_den_public = mes
                a_cas_public = den
                Call plan_orna()
            End If
        End If

        ' A pending pusm of 1 forces this entry to be treated as due once and is then cleared.
        If pusm = 1 Then
            monitorang_pusk = 1
            pusm = 0
        End If
        If opus < 6 Then

            If monitorang2 > inter Or monitorang_pusk = 1 Then
                Dim XY As String
                Dim monit As String
                Dim pustod As String
                Dim oklkl As Boolean

                XY = "./moduli/moduli3/mod" & nmm & "/otlog.haccp"
                oklkl = My.Computer.FileSystem.FileExists(XY)

                If oklkl Then
                    monit = My.Computer.FileSystem.ReadAllText(XY)
                    monit = Trim(monit)

                    If monit = "" Then
                        monit = "0"
                    End If

                    ' Compares the otlog.haccp value with the current stamp. When the test holds
                    ' and grom is below 1, the entry is skipped by jumping to the next one without
                    ' showing the dialog.
                    If Val(monit > Val(monitorang)) <> 0 Then
                        If grom < 1 Then
                            GoTo monor
                        End If
                        grom = 0
                    End If
                End If

                ' f39 receives the folder number and the gorn flag; gorn drops to 0 so later
                ' dialogs in the same pass get 0.
                f39.numerato = nmm
                f39.gorn2 = gorn
                gorn = 0
                f39.WindowState = FormWindowState.Normal
                ' The sound plays at most once per okna call because otk is set after the first
                ' play. WaitToComplete blocks until it ends, and then the dialog opens.
                If Not My.Computer.FileSystem.FileExists("C:\iso\moduli3\" & nmm) Then
                    If otk <> 1 Then
                        My.Computer.Audio.Play(".\moduli\1.wav", AudioPlayMode.WaitToComplete)
                        otk = 1
                    End If
                    f39.ShowDialog()
                End If
            End If

        End If

        ' After the walk ends, f39's timers are stopped so they do not keep running between
        ' passes.
        If opus < 6 Then GoTo monor
        f39.Timer1.Stop()
        f39.Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Runs a pass only while okot is 0, meaning f39 is not visible. It stops itself so that okna,
    ''' with its modal dialogs, cannot re-enter. It restarts only when haccp.baga38 is not 7, so a 7
    ''' leaves Timer2 stopped while Timer1 closes the form.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick

        If okot = 0 Then

            Timer2.Stop()
            Dim dmm As Integer = 1
            Timer2.Interval = 60000

            haccp.WindowState = FormWindowState.Maximized
            nmm = "1000"
            opus = "3"
            If haccp.baga38 <> 7 Then
                okna()
                ' f39.dm equal to 1 skips the Mktk and Mhrono checks and lengthens the next wait
                ' to ten minutes.
                If f39.dm = 1 Then
                    dmm = 0
                End If
                If dmm > 0 Then
                    ' When Mktk_A is 1, a Form50 is opened as an MDI child of haccp; otherwise,
                    ' when Mhrono_A is 1, a Form1 is opened. Either way svotkl becomes 1,
                    ' haccp.sakr runs first, haccp's flag is set and haccp.Timer3 and Timer1 are
                    ' started.
                    Call Mktk()
                    If Mktk_A = 1 Then
                        svotkl = 1

                        haccp.Timer3.Start()
                        Dim f50 As Form50
                        f50 = New Form50
                        f50.MdiParent = My.Forms.haccp
                        f50.ShowIcon = True
                        f50.ShowInTaskbar = True
                        f50.Timer2.Interval = 1

                        Call haccp.sakr()
                        haccp.baga50 = 1
                        f50.Show()
                        haccp.Timer1.Start()

                    Else
                        Call Mhrono()
                        If Mhrono_A = 1 Then
                            svotkl = 1

                            haccp.Timer3.Start()
                            Dim f1 As Form1
                            f1 = New Form1
                            f1.MdiParent = My.Forms.haccp
                            f1.ShowIcon = True
                            f1.ShowInTaskbar = True
                            f1.Timer2.Interval = 1

                            Call haccp.sakr()
                            haccp.baga = 1
                            f1.Show()
                            haccp.Timer1.Start()

                        End If
                    End If
                End If

                If f39.dm = 1 Then
                    Timer2.Interval = 600000
                End If

                Timer2.Start()
            End If

        End If

    End Sub

    ''' <summary>
    ''' With 1.haccp empty, okna treats the stamp as 0, so the folder counts as due at the next pass
    ''' unless a postponement or schedule applies.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        My.Computer.FileSystem.WriteAllText(mod7, String.Empty, False)
        Label13.Text = "Протоколювання не проводилося"
    End Sub

    ''' <summary>
    ''' Opens f9 for the folder number that pola last stored in labuh. Timer1 reloads the fields
    ''' once f9 raises its obn flag.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As System.Object, e As System.EventArgs)
        f9.WindowState = FormWindowState.Normal
        f9.numerato = labuh
        f9.numerato2 = 0
        f9.ShowDialog()

    End Sub
    ''' <summary>
    ''' Each field is read as two digits, a separator and two more digits, with the current year in
    ''' front. For example, "15.06" with grafik_god "25" becomes "25" &amp; "06" &amp; "15" &amp;
    ''' "0000" = 2506150000. With a last stamp of 2506100900 and now at 2506151000, this lies
    ''' strictly between them, so the entry is due.
    ''' </summary>
    Public Sub grafik_orna()
        Dim kol2 As Integer
        Dim i2 As Integer
        Dim indeks As Integer
        Dim KKK2 As String
        Dim temp_god As String
        Dim temp_moth As String
        Dim XXK2 As String
        Dim XX2 As String
        Dim XXX2() As String
        kol2 = 0
        XX2 = "#12131415161718#"
        Using parser2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(grafik_file)
            With parser2
                .SetDelimiters(XX2)
                While Not .EndOfData
                    XXX2 = .ReadFields
                    indeks = 0
                    ' The last field, which follows the trailing delimiter, is skipped by
                    ' iterating Length minus one times.
                    kol2 = XXX2.Length
                    kol2 = kol2 - 1
                    For i2 = 1 To kol2
                        grafik_data = XXX2(indeks)
                        indeks = indeks + 1
                        grafik_data = Trim(grafik_data)

                        temp_moth = grafik_data.Substring(3, 2)
                        temp_god = grafik_data.Substring(0, 2)
                        grafik_data2 = grafik_god & temp_moth & temp_god & "0000"
                        If grafik_data2 < grafik_max Then
                            If grafik_data2 > grafik_min Then
                                monitorang_pusk = 1
                            End If
                        End If
                    Next i2
                End While
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Each field is a time of day on today's date. For example, "09.30" with year 25, month 03 and
    ''' day 05 becomes 2503050930. The entry is due when that value lies strictly after the last
    ''' stamp and before the current one.
    ''' </summary>
    Public Sub plan_orna()
        Dim kol2 As Integer
        Dim i2 As Integer
        Dim indeks As Integer
        Dim nomer As String
        Dim XXK2 As String
        Dim XX2 As String
        Dim XXX2() As String
        kol2 = 0
        XX2 = "#12131415161718#"
        Using parser2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(grafik_file)
            With parser2
                .SetDelimiters(XX2)
                While Not .EndOfData
                    XXX2 = .ReadFields
                    indeks = 0
                    kol2 = XXX2.Length
                    kol2 = kol2 - 1
                    For i2 = 1 To kol2
                        grafik_data = XXX2(indeks)
                        indeks = indeks + 1
                        grafik_data = Trim(grafik_data)

                        grafik_data2 = a_god_public & a_den_public & a_cas_public & grafik_data.Replace(".", "")
                        If grafik_data2 < grafik_max Then
                            If grafik_data2 > grafik_min Then
                                monitorang_pusk = 1
                            End If
                        End If
                    Next i2
                End While
            End With
        End Using
    End Sub

    ''' <summary>
    ''' One-shot, started after the f8 dialog closes. It copies f8.t10 and f8.t11 into the interval
    ''' labels, and puts the previous texts back when the trimmed t10 is shorter than two
    ''' characters.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Dim ost As String
        Dim ost2 As String
        Dim ost22 As String
        ost = Label10.Text
        ost2 = Label11.Text
        Label10.Text = f8.t10
        Label11.Text = f8.t11
        ost22 = Label10.Text
        ost22 = Trim(ost22)
        dlina = ost22.Length

        If dlina < 2 Then
            Label10.Text = ost
            Label11.Text = ost2
        End If
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' The copy dialog opens only when sapr_sohr leaves S_sapr_sohr at 1. pb_vik locks the other
    ''' commands while it is shown.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox8.Click

        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Call pb_vik()
            GroupBox1.Location = New Point(441, 195)
            GroupBox1.Size = New System.Drawing.Size(540, 119)
            PictureBox10.Location = New Point(0, 0)
            PictureBox10.Size = New System.Drawing.Size(0, 0)
            PictureBox9.Size = New System.Drawing.Size(0, 0)
            Panel2.Visible = False
            haccp.GroupBox3.Visible = True
        End If

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Call pb_vkl()
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)

    End Sub

    ''' <summary>
    ''' Copies the selected folder to a new number, names the copy from TextBox1 and rescans. The
    ''' name must not exactly match a listed entry; names of disabled entries are not in ListBox1
    ''' and so are not checked.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Call pb_vkl()
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)

        Dim nomer_is, nomer_protocol As String
        Dim novaa As String
        Dim mist, shlyah, nomer_is2, shlyah2 As String
        Dim result1 As Boolean
        Dim nomer_nov As Integer
        Dim tmp As String
        novaa = TextBox1.Text
        novaa = Trim(novaa)
        nomer_nov = ListBox1.SelectedIndex
        nomer_protocol = Masif(nomer_nov)
        shlyah = "./moduli/moduli3/mod" & nomer_protocol
        ' Numbering starts above posl_mon and skips any existing folder, including disabled ones
        ' that are not listed. For example, with posl_mon 1004 and mod1005 present, the copy goes
        ' to mod1006.
        nomer_is = posl_mon + 1
HITTI:
        shlyah2 = "./moduli/moduli3/mod" & nomer_is
        result1 = My.Computer.FileSystem.DirectoryExists(shlyah2)
        If result1 = True Then
            nomer_is = nomer_is + 1
            GoTo HITTI
        End If

        If ListBox1.Items.Contains(novaa) Then
            MessageBox.Show("Розділ з такою назвою вже існує." & vbCrLf & "Змініть назву.", "Повідомлення")
        Else
            My.Computer.FileSystem.CreateDirectory(shlyah2)
            Dim xfiles As ReadOnlyCollection(Of String)
            ' Files are listed recursively, but a file is copied only if one with the same name
            ' sits directly in the source folder, so subfolders are not recreated in the copy.
            xfiles = My.Computer.FileSystem.GetFiles(shlyah, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            Dim i As Integer
            Dim Fn As String
            Dim bcf_name As String
            For i = 0 To xfiles.Count - 1
                Fn = xfiles(i)
                bcf_name = My.Computer.FileSystem.GetName(Fn)
                If My.Computer.FileSystem.FileExists(shlyah & "/" & bcf_name) Then
                    My.Computer.FileSystem.CopyFile(shlyah & "/" & bcf_name, shlyah2 & "/" & bcf_name)
                End If
            Next
            ' Overwrites the protokol.haccp copied from the source, so the new folder is listed
            ' under the new name. The copied 1.haccp and the other files keep the source's values.
            My.Computer.FileSystem.WriteAllText(shlyah2 + "\protokol.haccp", novaa, False)
            GroupBox1.Location = New Point(0, 0)
            GroupBox1.Size = New System.Drawing.Size(0, 0)

        End If


        ' After the rescan the selection returns to the first entry, not to the copy.
        Me.WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = "3"
        numasif = 0
        For i3 = 1 To 1000
            nm = 1000 + i3
            mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                f39.numerato = nm
                Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(sr)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i3
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Call pola()
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    ''' <summary>
    ''' Opens the disable dialog, which offers the disable command only when at least two entries
    ''' are listed.
    ''' </summary>
    Private Sub PictureBox9_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox9.Click
        Call pb_vik()
        GroupBox2.Location = New Point(441, 195)
        GroupBox2.Size = New System.Drawing.Size(540, 119)

        PictureBox10.Location = New Point(0, 0)
        PictureBox10.Size = New System.Drawing.Size(0, 0)
        PictureBox9.Size = New System.Drawing.Size(0, 0)
        Panel2.Visible = False
        haccp.GroupBox3.Visible = True
        ' Disabling the only entry (or none) is refused by hiding the command.
        If ListBox1.Items.Count < 2 Then
            Button7.Visible = False
            Label17.Text = "Не можна відключити останне"
        Else
            Button7.Visible = True
        End If
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Call pb_vkl()
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
        Call vostanovfile()
    End Sub

    ''' <summary>
    ''' The first list entry cannot be disabled. Disabling renames protokol.haccp to
    ''' 1protokol.haccp, so the folder and its other files stay but the ListBox1 scan no longer
    ''' finds it. RenameFile raises an IOException if a 1protokol.haccp already exists there.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        If ListBox1.SelectedIndex = 0 Then
            MessageBox.Show(" Даний розділ відключати заборонено, вибирайте інший розділ", "Повідомлення")
        Else
            Call pb_vkl()
            Dim pusk As Integer = ListBox1.SelectedIndex
            Dim nomer_is As String = Masif(pusk)
            Dim url As String = "./moduli/moduli3/mod" & nomer_is & "/protokol.haccp"
            Dim url2 As String = ("1protokol.haccp")
            My.Computer.FileSystem.RenameFile(url, url2)
            Me.WindowState = FormWindowState.Maximized
            ListBox1.Items.Clear()
            posl_mon = 0
            opus = "3"
            numasif = 0

            For i3 = 1 To 1000
                nm = 1000 + i3
                mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists Then
                    f39.numerato = nm
                    Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox1.Items.Add(sr)
                    Masif(numasif) = nm
                    posl_mon = nm
                    numasif = numasif + 1
                End If
            Next i3
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
            Call vostanovfile()
            Call pola()
            GroupBox2.Location = New Point(0, 0)
            GroupBox2.Size = New System.Drawing.Size(0, 0)
            PictureBox10.Location = New Point(447, 286)
            PictureBox10.Size = New System.Drawing.Size(35, 39)
            PictureBox9.Size = New System.Drawing.Size(35, 39)

        End If

    End Sub

    ''' <summary>
    ''' Lists the disabled folders (those with 1protokol.haccp) in ListBox2, recording their numbers
    ''' in Masif2 by the same index rule as Masif, and shows the re-enable dialog.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10.Click

        Call pb_vik()

        Label18.Text = "Не определен"
        ListBox2.Items.Clear()
        numasif = 0
        Dim numero As Integer = 0
        For i3 = 1 To 1000
            nm = 1000 + i3
            mod2 = "./moduli/moduli3/mod" & nm & "/1protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                numero = numero + 1
                Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox2.Items.Add(sr)
                Masif2(numasif) = nm
                numasif = numasif + 1
            End If
        Next i3
        If numero > 0 Then
            ListBox2.SelectedIndex = 0
        End If
        PictureBox10.Location = New Point(0, 0)
        PictureBox10.Size = New System.Drawing.Size(0, 0)
        PictureBox9.Size = New System.Drawing.Size(0, 0)
        ListBox2.Location = New Point(104, 84)
        ListBox2.Size = New System.Drawing.Size(336, 238)

        GroupBox3.Location = New Point(441, 195)
        GroupBox3.Size = New System.Drawing.Size(540, 119)


        Panel2.Visible = False
        haccp.GroupBox3.Visible = True
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        Call pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)


        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        Label18.Text = ListBox2.SelectedItem

    End Sub

    ''' <summary>
    ''' Renames the chosen 1protokol.haccp back to protokol.haccp, then rescans both lists so the
    ''' entry leaves ListBox2 and reappears in ListBox1 at its number's position. With no selection
    ''' it only closes the dialog.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

        Call pb_vkl()
        Dim pusk As Integer = ListBox2.SelectedIndex

        If pusk > -1 Then
            Dim nomer_is As String = Masif2(pusk)
            Dim url As String = "./moduli/moduli3/mod" & nomer_is & "/1protokol.haccp"
            Dim url2 As String = ("protokol.haccp")
            My.Computer.FileSystem.RenameFile(url, url2)
            ListBox2.Items.Clear()
            numasif = 0
            Dim numero As Integer = 0
            For i3 = 1 To 1000
                nm = 1000 + i3
                mod2 = "./moduli/moduli3/mod" & nm & "/1protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists Then
                    numero = numero + 1
                    Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox2.Items.Add(sr)
                    Masif2(numasif) = nm
                    numasif = numasif + 1
                End If
            Next i3
            If numero > 0 Then
                ListBox2.SelectedIndex = 0
            End If

            Me.WindowState = FormWindowState.Maximized
            ListBox1.Items.Clear()
            posl_mon = 0
            opus = "3"
            numasif = 0

            For i3 = 1 To 1000
                nm = 1000 + i3
                mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists Then
                    f39.numerato = nm
                    Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox1.Items.Add(sr)
                    Masif(numasif) = nm
                    posl_mon = nm
                    numasif = numasif + 1
                End If
            Next i3
            If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
            Call pola()
        End If


        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)


        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)

    End Sub
    ''' <summary>
    ''' Opens f39 for the folder in nmm outside the timer walk, with gorn2 set to 1, and reloads the
    ''' fields afterwards because the dialog may have changed the folder's files.
    ''' </summary>
    Public Sub okna2()
        gorn = 1
        f39.numerato = nmm
        f39.gorn2 = gorn
        gorn = 0
        f39.WindowState = FormWindowState.Normal
        f39.ShowDialog()
        Call pola()
    End Sub


    ''' <summary>
    ''' haccp.baga38 equal to 7 closes this form and re-enables haccp.PictureBox11, which forma
    ''' disabled. The obn flags from f7 and f9 are consumed and trigger one reload each.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If haccp.baga38 = 7 Then
            Timer1.Stop()
            haccp.PictureBox11.Enabled = True
            Me.Close()
        End If
        If f7.obn = 1 Then
            f7.obn = 0
            Call pola()
        End If

        If f9.obn = 1 Then
            f9.obn = 0
            Call pola()
        End If

    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Call pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    ''' <summary>
    ''' Opens the rename dialog under the same sapr_sohr gate as the copy and new-entry dialogs.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Call pb_vik()
            GroupBox4.Location = New Point(441, 195)
            GroupBox4.Size = New System.Drawing.Size(540, 119)
            PictureBox10.Location = New Point(0, 0)
            PictureBox10.Size = New System.Drawing.Size(0, 0)
            PictureBox9.Size = New System.Drawing.Size(0, 0)
            Panel2.Visible = False
            haccp.GroupBox3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the selected folder's protokol.haccp with the trimmed TextBox2 text and rescans,
    ''' so the new name shows in the list. The selection returns to the first entry.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        Call pb_vkl()
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)


        Dim nomer_is, nomer_protocol As String
        Dim novaa As String
        Dim mist, shlyah, nomer_is2 As String
        Dim result1 As Boolean
        Dim nomer_nov As Integer
        novaa = TextBox2.Text
        novaa = Trim(novaa)
        nomer_nov = ListBox1.SelectedIndex
        nomer_protocol = Masif(nomer_nov)
        shlyah = "./moduli/moduli3/mod" & nomer_protocol & "/protokol.haccp"
        My.Computer.FileSystem.WriteAllText(shlyah, novaa, False)

        Me.WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = "3"
        numasif = 0
        For i3 = 1 To 1000
            nm = 1000 + i3
            mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then

                Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(sr)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i3
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Call pola()

        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub
    ''' <summary>
    ''' Disables the commands and hides the two form texts while a dialog box is open. Each close
    ''' path calls pb_vkl to undo exactly these changes.
    ''' </summary>
    Public Sub pb_vik()
        PictureBox7.Enabled = False
        PictureBox8.Enabled = False
        PictureBox9.Enabled = False
        PictureBox10.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button10.Enabled = False

        Label2.Visible = False
        Label5.Visible = False

        RichTextBox4.Visible = False
        RichTextBox5.Visible = False
    End Sub

    Public Sub pb_vkl()
        PictureBox7.Enabled = True
        PictureBox8.Enabled = True
        PictureBox9.Enabled = True
        PictureBox10.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button10.Enabled = True

        Label2.Visible = True
        Label5.Visible = True
        RichTextBox4.Visible = True
        RichTextBox5.Visible = True
    End Sub

    Private Sub Label16_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub GroupBox6_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox11_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label24_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label25_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Panel2.Visible = False
        haccp.GroupBox3.Visible = True
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Call pb_vkl()
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)

    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Call pb_vkl()
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
        Call vostanovfile()
    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Call pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)


        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Call pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(447, 286)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    Private Sub Button13_Click_1(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Timer2.Stop()
        nmm = Masif(ListBox1.SelectedIndex)
        Call okna2()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Keeps mod1001 enabled. If its protokol.haccp is missing but 1protokol.haccp exists, the file
    ''' is renamed back. If both are missing, nothing changes.
    ''' </summary>
    Private Sub vostanovfile()
        Dim sr As Boolean
        If Not My.Computer.FileSystem.FileExists(".\moduli\moduli3\mod1001\protokol.haccp") Then
            sr = My.Computer.FileSystem.FileExists(".\moduli\moduli3\mod1001\1protokol.haccp")
            If sr Then 'есть отключённый в обором разделе 
                My.Computer.FileSystem.RenameFile(".\moduli\moduli3\mod1001\1protokol.haccp", "protokol.haccp")
            End If
        End If
    End Sub


    Private Sub ListBox1_SelectedIndexChanged2(sender As System.Object, e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        Timer2.Stop()
        nmm = Masif(ListBox1.SelectedIndex)
        Call okna2()
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Opens f7 with the file path and its last loaded text. The other label and text-box click
    ''' handlers below do the same for their own files.
    ''' </summary>
    Private Sub RichTextBox4_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox4.Click
        f7.otkr_file = file_lebel3
        f7.tekst_file = Lab3
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    Private Sub RichTextBox5_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox5.Click
        f7.otkr_file = file_lebel4
        f7.tekst_file = Lab4
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens f8 on the selected folder. Timer3 is started after the modal dialog returns, so its
    ''' tick reads the values f8 left behind.
    ''' </summary>
    Private Sub Label11_Click(sender As System.Object, e As System.EventArgs) Handles Label11.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        file_lebel11 = "./moduli/moduli3/mod" & Masif(ListBox1.SelectedIndex)
        f8.otkr_dir = file_lebel11
        f8.WindowState = FormWindowState.Normal
        f8.ShowDialog()
        Timer3.Start()
    End Sub

    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Label7.Click
        f7.otkr_file = file_lebel7
        f7.tekst_file = Lab7
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    Private Sub RichTextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox3.Click
        f7.otkr_file = file_RichTextBox3
        f7.tekst_file = Rich3
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.Click
        f7.otkr_file = file_RichTextBox1
        f7.tekst_file = Rich1
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub
    ''' <summary>
    ''' Webr fills these label and content pairs. Monit2a, Monit10a and Monit11a, set in pola, keep
    ''' the raw file markup used in the report.
    ''' </summary>
    Dim Galia1, Galia2, Galia3, Galia4, Galia5, Galia6, Galia7, Galia8, Galia9, Galia10, Galia11 As String
    Dim Monit1, Monit2, Monit3, Monit4, Monit5, Monit6, Monit7, Monit8, Monit9, Monit10, Monit11, Monit9a, Monit2a, Monit10a, Monit11a As String
    Dim sapis As String

    Dim file_RichTextBox6 As String
    Dim Rich6 As String
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

        Dim f As New Form43
        f.WindowState = FormWindowState.Normal
        f.ShowDialog()

    End Sub
    ''' <summary>
    ''' Builds an HTML page with a two-column table of label and content for the selection, writes
    ''' it to moduli\monit.htm and shows it in WebBrowser1. The page is also kept in sapis for
    ''' saving and for opening in Word.
    ''' </summary>
    Public Sub Webr()

        Dim html1, html2, html3, html4, html5, html6, html7, html8, html9, html10 As String
        Dim hlop, html0, navi As String

        html0 = "<b>" & haccp.Licensia & "<br>код - " & haccp.ikod & "</b><br>" & Label21.Text

        html1 = "<html><head><title>Untitled Document</title>" & Chr(32) & "<META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" & html0
        html2 = "<p>&nbsp;</p></body></html>"
        html3 = "<table width='700'border='1' cellspacing='0' bordercolor='#000000'>  <tr>    <td><b>Розділ </b></td> <td><b>Зміст </b></td></tr>"
        html9 = "</table>"
        html4 = "<tr><td>"
        html5 = "</td><td>"
        html6 = "</td></tr>"

        sapis = html1 & html3
        Galia1 = Label1.Text
        Monit1 = ListBox1.Text
        sapis = sapis & html4 & Galia1 & html5 & Monit1 & html6

        Galia2 = Label8.Text
        Monit2 = RichTextBox1.Text
        ' The instruction and the later two text rows use the raw Monit*a copies, so their "<br>"
        ' and "<b>" markup renders in the page, while the other rows take the control text.
        sapis = sapis & html4 & Galia2 & html5 & Monit2a & html6

        Galia5 = Label10.Text
        Monit5 = Label11.Text
        sapis = sapis & html4 & Galia5 & html5 & Monit5 & html6

        Galia6 = Label12.Text
        Monit6 = Label13.Text
        sapis = sapis & html4 & Galia6 & html5 & Monit6 & html6

        Galia7 = Label6.Text
        Monit7 = Label7.Text
        sapis = sapis & html4 & Galia7 & html5 & Monit7 & html6

        Galia10 = Label26.Text
        Monit10 = RichTextBox3.Text
        sapis = sapis & html4 & Galia10 & html5 & Monit10a & html6

        Galia11 = Label29.Text
        Monit11 = RichTextBox6.Text
        sapis = sapis & html4 & Galia11 & html5 & Monit11a & html6 & html9 & html2

        ' Every remaining line break, including those from the label and RichTextBox texts,
        ' becomes "<br>" so that multi-line text keeps its breaks in the page.
        sapis = sapis.Replace(vbCrLf, "<br>")
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        Panel3.Visible = True
        ' The file is written relative to the current directory, and CurDir builds the absolute
        ' path the browser needs.
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        Panel3.Visible = False
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        MessageBox.Show("Для того щоб Роздрукувати документ, его нужно спочатку Відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")

    End Sub

    ''' <summary>
    ''' Lowers haccp from topmost so that Word's window can appear in front. doc writes the report
    ''' to a temp file, which Word opens through a late-bound COM object. The report exists in sapis
    ''' only after Webr has run.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        Call doc()
        Dim objApp As Object
        objApp = CreateObject("Word.Application", "")
        objApp.Visible = True
        objApp.Documents.Open(filename_tmp)


    End Sub

    Dim filename_tmp As String
    ''' <summary>
    ''' Writes sapis to a fresh temp file and keeps its path in filename_tmp for PictureBox3.
    ''' </summary>
    Public Sub doc()
        Dim vooo As String
        vooo = sapis
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, vooo, False)

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click

        Dim nameprotokol = "безіменний"
        SaveFileDialog1.FileName = nameprotokol + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Writes the HTML text of sapis into the chosen file, so the .doc file holds HTML markup.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim zzz As String = SaveFileDialog1.FileName
        Dim xxx As String
        xxx = sapis
        My.Computer.FileSystem.WriteAllText(zzz, xxx, False)

    End Sub


    ''' <summary>
    ''' Hides the new-entry command and the report button while the report panel is open. Button19
    ''' shows the report button again but not Button23.
    ''' </summary>
    Private Sub PictureBox5_Click_1(sender As System.Object, e As System.EventArgs) Handles PictureBox5.Click

        Button23.Visible = False
        Call Webr()
        PictureBox5.Visible = False
    End Sub

    Private Sub RichTextBox6_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox6.Click
        f7.otkr_file = file_RichTextBox6
        f7.tekst_file = Rich6
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' S_vkl is 0 unless setvkl.haccp holds a number. Only the value 1 opens Form55; any other
    ''' value shows the message instead.
    ''' </summary>
    Public Sub obnov()
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If S_vkl = 1 Then
            Dim f55 As New Form55
            f55.WindowState = FormWindowState.Normal
            f55.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" & vbCrLf & "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If

    End Sub
    ''' <summary>
    ''' Copies f39's visibility into okot so that Timer2_Tick skips its pass while the dialog is on
    ''' screen.
    ''' </summary>
    Private Sub Timer100_Tick(sender As System.Object, e As System.EventArgs) Handles Timer100.Tick
        If f39.Visible = True Then
            okot = 1
        Else
            okot = 0
        End If
    End Sub

    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Call pb_vik()
            GroupBox7.Location = New Point(441, 195)
            GroupBox7.Size = New System.Drawing.Size(540, 168)
            PictureBox10.Location = New Point(0, 0)
            PictureBox10.Size = New System.Drawing.Size(0, 0)
            PictureBox9.Size = New System.Drawing.Size(0, 0)
            Panel2.Visible = False
            haccp.GroupBox3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Creates a new folder from the mod_reserv template. A name shorter than two characters is
    ''' replaced by the default name. If the name is already listed, "2" is appended, checked up to
    ''' six times: "A" taken and "A2" taken gives "A22".
    ''' </summary>
    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        Call pb_vkl()
        PictureBox10.Location = New Point(442, 301)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
        Dim nomer_is, nomer_protocol As String
        Dim novaa As String
        Dim mist, shlyah, nomer_is2, shlyah2 As String
        Dim result1 As Boolean
        Dim nomer_nov As Integer
        Dim tmp As String
        novaa = TextBox3.Text
        novaa = Trim(novaa)
        If novaa.Length < 2 Then
            novaa = "Новий захід"
        End If
        nomer_nov = ListBox1.SelectedIndex
        If nomer_nov >= 0 Then nomer_protocol = Masif(nomer_nov)
        ' Taken before the rescan. The new folder gets a number above every listed one, so after
        ' the rescan it sorts last and this old count is its index, as long as its number stays
        ' within 2000.
        Dim protok = ListBox1.Items.Count


        shlyah = "./moduli/moduli3/mod_reserv"
        ' With no enabled activity posl_mon is 0: numbering starts at 1001.
        nomer_is = Math.Max(posl_mon + 1, 1001)
NOMER_IS:
        shlyah2 = "./moduli/moduli3/mod" & nomer_is
        result1 = My.Computer.FileSystem.DirectoryExists(shlyah2)
        If result1 = True Then
            nomer_is = nomer_is + 1
            GoTo NOMER_IS
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If
        If ListBox1.Items.Contains(novaa) Then
            novaa = novaa + "2"
        End If


        ' The same copy rule as Button4 applies, and the written protokol.haccp replaces any
        ' copied from the template.
        My.Computer.FileSystem.CreateDirectory(shlyah2)
        Dim xfiles As ReadOnlyCollection(Of String)
        xfiles = My.Computer.FileSystem.GetFiles(shlyah, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
        Dim i As Integer
        Dim Fn As String
        Dim bcf_name As String
        For i = 0 To xfiles.Count - 1
            Fn = xfiles(i)
            bcf_name = My.Computer.FileSystem.GetName(Fn)
            If My.Computer.FileSystem.FileExists(shlyah & "/" & bcf_name) Then
                My.Computer.FileSystem.CopyFile(shlyah & "/" & bcf_name, shlyah2 & "/" & bcf_name)
            End If
        Next
        My.Computer.FileSystem.WriteAllText(shlyah2 + "\protokol.haccp", novaa, False)
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)

        Me.WindowState = FormWindowState.Maximized
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = "3"
        numasif = 0

        For i3 = 1 To 1000
            nm = 1000 + i3
            mod2 = "./moduli/moduli3/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)

            If fileExists Then
                f39.numerato = nm
                Dim sr As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(sr)
                Masif(numasif) = nm
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next i3
        ListBox1.SelectedIndex = protok
        Call pola()
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)

        PictureBox10.Location = New Point(442, 301)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)

    End Sub

    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        Call pb_vkl()
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(442, 301)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        Call pb_vkl()
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New Point(442, 301)
        PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub
End Class
End Namespace
