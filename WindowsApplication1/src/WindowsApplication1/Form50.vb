' Lists the process charts stored as numbered .blok files under .\moduli\shem\, shows the CCPs
' kept for the chosen chart in its .blok_ktk file, and lets the user edit, clear, print or export
' them. pola fills ListBox1 and Masif, and ktkm fills ListBox2. Selecting a CCP loads its nine
' fields from fields2 into the text boxes, and zitanie copies all thirty field sets into the
' numbered A..H and fr fields, so bat1 and sohr can write one set back without losing the others.
' Separately, Timer2_Tick walks every chart folder through okna. okna compares each CCP's stored
' last-check value, interval files, yearly schedule and daily plan with the current time, and
' opens the shared f52 dialog for each CCP that is due. Timer100 keeps Module1.okot at 1 while
' that dialog is visible, so no new scan starts underneath it.
Imports System
Namespace WindowsApplication1
Public Class Form50
    ''' <summary>
    ''' Folder of the selected chart without a trailing backslash, for example .\moduli\shem\7blok
    ''' for chart 7. The per-CCP folders sit below it as katename\kt, and interval, udin and Form51
    ''' all rely on that layout.
    ''' </summary>
    Dim katename As String
    ''' <summary>
    ''' delegat holds the selected CCP's path flattened into one name, such as shem_7blok_12. okna
    ''' builds delegat2 the same way under C:\iso\shem\ and checks whether that file exists.
    ''' </summary>
    Dim delegat, delegat2 As String
    Dim fileExists As String
    Dim filestr As String
    Dim Tstr1, Tstr2 As String
    Dim Tstr As String
    Dim sele As String
    Dim mod2 As String
    ''' <summary>
    ''' Serves as the loop counter in pola, ktkm and Timer2_Tick, and as the step offset set in
    ''' ListBox2_SelectedIndexChanged and plan.
    ''' </summary>
    Dim Zstr As Integer
    ''' <summary>
    ''' Step added to the field index in zitanie. forma sets it to 1, so the thirty sets are read
    ''' from consecutive fields.
    ''' </summary>
    Dim odin As Integer
    ''' <summary>
    ''' kt is the CCP number from 1 to 30 that the edit, save, clear and interval methods act on.
    ''' ktk is the number that ktkm and Button3_Click_1 are currently listing.
    ''' </summary>
    Dim ktk, kt As Integer
    Dim zit1, zit2 As String
    Dim numerato As Integer
    Dim nm As Integer
    Dim nK As Integer
    Dim tekst_file As String
    ''' <summary>
    ''' Maps a ListBox1 index to the number of its .blok file. pola adds entries in the same order
    ''' as the list items, so Masif(ListBox1.SelectedIndex) gives the selected chart's file number.
    ''' Every method that builds a chart path from it needs a chart to be selected.
    ''' </summary>
    Dim Masif As New List(Of String)
    Dim Masif2 As New List(Of String)
    Dim Masif3 As New List(Of String)
    Public f11oper As String
    Public f11parol As String
    ''' <summary>
    ''' Fields of the selected chart's .blok_ktk file, nine per CCP. CCP n sits at indices 9*(n-1)
    ''' to 9*n-1, in the order A, B, C, D, E, F, G, H, then fr.
    ''' </summary>
    Dim fields2() As String
    ''' <summary>
    ''' Fields of the chart file a CCP links to. Step s uses indices 4*s-4 to 4*s-2, and fields3 is
    ''' not cleared between CCPs.
    ''' </summary>
    Dim fields3() As String
    ''' <summary>
    ''' Text read from moduli\pereno.haccp in forma. PictureBox202_Click replaces every occurrence
    ''' of it in edited text with a line break.
    ''' </summary>
    Dim perenos As String
    Dim Oper As String
    Dim Parol As String
    ''' <summary>
    ''' Last parsed record of a .blok file. pola takes the chart title from index 400.
    ''' </summary>
    Dim fields() As String
    ''' <summary>
    ''' Chart folder with a trailing backslash, used by okna and Button6_Click, for example
    ''' .\moduli\shem\7blok\. The files of CCP n are then found at danal + n + "/...".
    ''' </summary>
    Dim danal As String
    Dim filename_tmp As String
    ''' <summary>
    ''' Number of the text box last clicked for editing: 3, 5, 6, 7, 8, 9 or 11. PictureBox202_Click
    ''' uses it to choose which box to load into Form46 and which box to write back.
    ''' </summary>
    Dim TB As Integer
    ''' <summary>
    ''' Staging values for one CCP. Button1_Click fills them from the text boxes and Button2_Click
    ''' sets them to single spaces, then bat1 copies them into the set numbered kt. Em stands in the
    ''' fifth position.
    ''' </summary>
    Dim A, B, C, D, Em, F, G, H As String
    ''' <summary>
    ''' The thirty numbered sets mirror fields2 after zitanie, and sohr writes all of them back in
    ''' the same order. fr1 to fr30 hold each CCP's chart link, which bat1 leaves unchanged.
    ''' </summary>
    Dim A1, B1, C1, D1, E1, F1, G1, H1 As String
    Dim A2, B2, C2, D2, E2, F2, G2, H2 As String
    Dim A3, B3, C3, D3, E3, F3, G3, H3 As String
    Dim A4, B4, C4, D4, E4, F4, G4, H4 As String
    Dim A5, B5, C5, D5, E5, F5, G5, H5 As String
    Dim A6, B6, C6, D6, E6, F6, G6, H6 As String
    Dim A7, B7, C7, D7, E7, F7, G7, H7 As String
    Dim A8, B8, C8, D8, E8, F8, G8, H8 As String
    Dim A9, B9, C9, D9, E9, F9, G9, H9 As String
    Dim A10, B10, C10, D10, E10, F10, G10, H10 As String
    Dim A11, B11, C11, D11, E11, F11, G11, H11 As String
    Dim A12, B12, C12, D12, E12, F12, G12, H12 As String
    Dim A13, B13, C13, D13, E13, F13, G13, H13 As String
    Dim A14, B14, C14, D14, E14, F14, G14, H14 As String
    Dim A15, B15, C15, D15, E15, F15, G15, H15 As String
    Dim A16, B16, C16, D16, E16, F16, G16, H16 As String
    Dim A17, B17, C17, D17, E17, F17, G17, H17 As String
    Dim A18, B18, C18, D18, E18, F18, G18, H18 As String
    Dim A19, B19, C19, D19, E19, F19, G19, H19 As String
    Dim A20, B20, C20, D20, E20, F20, G20, H20 As String
    Dim A21, B21, C21, D21, E21, F21, G21, H21 As String
    Dim A22, B22, C22, D22, E22, F22, G22, H22 As String
    Dim A23, B23, C23, D23, E23, F23, G23, H23 As String
    Dim A24, B24, C24, D24, E24, F24, G24, H24 As String
    Dim A25, B25, C25, D25, E25, F25, G25, H25 As String
    Dim A26, B26, C26, D26, E26, F26, G26, H26 As String
    Dim A27, B27, C27, D27, E27, F27, G27, H27 As String
    Dim A28, B28, C28, D28, E28, F28, G28, H28 As String
    Dim A29, B29, C29, D29, E29, F29, G29, H29 As String
    Dim A30, B30, C30, D30, E30, F30, G30, H30 As String
    Dim fr1, fr2, fr3, fr4, fr5, fr6, fr7, fr8, fr9, fr10, fr11, fr12, fr13, fr14, fr15, fr16, fr17, fr18, fr19, fr20, fr21, fr22, fr23, fr24, fr25, fr26, fr27, fr28, fr29, fr30 As String
    Dim mod3, mod6, mod7, mod8 As String
    Dim datamon As String
    Dim numasif As Integer
    Dim zmasif As Integer
    Dim dlina As Integer
    ''' <summary>
    ''' nmm is the CCP number okna is checking, kept as text so it can be appended straight onto the
    ''' folder path. When nmm2 holds a value above 100, it replaces nmm once and is then cleared.
    ''' </summary>
    Dim nmm, nmm2 As String
    Public nmm3 As String
    Dim file_lebel3 As String
    Dim file_lebel4 As String
    Dim file_lebel11 As String
    Dim file_lebel7 As String
    Dim file_lebel28 As String
    Dim file_RichTextBox2 As String
    Dim file_RichTextBox1 As String
    Dim file_RichTextBox3 As String
    ''' <summary>
    ''' Stop flag for the okna loop, reset to 0 before each chart. It is set to 6 when the CCP
    ''' number passes 30 or when a CCP folder has no 1.haccp, and the loop exits once it is 6 or
    ''' more.
    ''' </summary>
    Dim opus As String
    Dim vibor, vibor2 As Integer
    Dim vos As Integer
    ''' <summary>
    ''' When pusm is 1, okna treats the current CCP as due and resets pusm to 0.
    ''' </summary>
    Dim pusm As Integer
    ''' <summary>
    ''' Allowed gap between tek and the stored last-check value for the current CCP, in the same
    ''' digit scale as tek.
    ''' </summary>
    Dim inter As Long
    ''' <summary>
    ''' grafik_min and grafik_max form an exclusive window for schedule entries: the stored
    ''' last-check value and the current stamp.
    ''' </summary>
    Dim grafik_min As Long
    Dim grafik_max As Long
    Dim grafik_data As String
    Dim grafik_data2 As Long
    Dim grafik_file As String
    ''' <summary>
    ''' Set to 1 by grafik_orna, plan_orna or pusm when a schedule entry falls inside the window.
    ''' okna then treats the CCP as due regardless of inter.
    ''' </summary>
    Dim monitorang_pusk As Integer
    ''' <summary>
    ''' Two-character slice from position 8 of the current Data_cas text. grafik_orna puts it in
    ''' front of each yearly-schedule entry.
    ''' </summary>
    Dim grafik_god As String
    Dim buba As Integer
    Public adreso As String
    Public sm As Integer
    Public t10 As String
    Public t11 As String
    ''' <summary>
    ''' These slices of the current Data_cas text, set in okna, are placed by plan_orna in front of
    ''' each daily-plan entry.
    ''' </summary>
    Dim a_god_public As String
    Dim S_filename As String
    Dim a_den_public As String
    Dim a_cas_public As String
    Dim posl_mon As Integer
    ''' <summary>
    ''' Lets okna pass one postponed CCP. At 1 or more, the postponement is ignored once and grom
    ''' goes back to 0.
    ''' </summary>
    Dim grom As Integer
    Dim Rich1 As String
    Dim Rich2 As String
    Dim Rich3 As String
    Dim Lab3 As String
    Dim Lab4 As String
    Dim Lab7 As String
    Dim Lab28 As String
    Dim labuh As String
    ''' <summary>
    ''' Stored last-check values at or below obnulen count as 0 in okna.
    ''' </summary>
    Dim obnulen As Integer
    ''' <summary>
    ''' okna sets this to 1 at the start of each call and passes it to f52.gorn2 for the first due
    ''' CCP. It is then cleared, so later CCPs in the same call pass 0.
    ''' </summary>
    Dim gorn As Integer
    ''' <summary>
    ''' Single Form52 instance reused for every due CCP and for Button6_Click. Timer100 watches its
    ''' Visible state.
    ''' </summary>
    Public f52 As New Form52
    ''' <summary>
    ''' Cell separator that linel places between plan columns; forma sets it. Webr declares a local
    ''' of the same name, so it does not use this one.
    ''' </summary>
    Dim tdclas As String
    ''' <summary>
    ''' HTML text last built by Webr or Button3_Click_1. doc and SaveFileDialog1_FileOk write it out
    ''' as it is.
    ''' </summary>
    Dim sapis As String
    Dim plan1 As String
    Dim plan2 As String
    Dim pl As String
    ''' <summary>
    ''' Column values of one plan row. plan and interval2 fill them, and linel writes pl1 to pl11.
    ''' </summary>
    Dim pl1, pl2, pl3, pl4, pl5, pl6, pl7, pl8, pl9, pl10, pl11, pl12 As String
    ''' <summary>
    ''' Set by the caller before the form loads. A numeric value above 0 shows Button4, and the
    ''' value 206 makes Button4 call haccp.fo206 before closing.
    ''' </summary>
    Public woswr_vibor As String
    ''' <summary>
    ''' Maximizes the form and decides whether Button4 is shown. forma then builds the initial
    ''' state, and Timer100 is started last so okot tracks the f52 dialog from the first scan on.
    ''' </summary>
    Private Sub Form50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized

        ' woswr_vibor is text, and the comparison with 0 converts it to a number.
        If woswr_vibor > 0 Then
            Button4.Visible = True
        Else
            Button4.Visible = False
        End If


        PictureBox202.Visible = False
        forma()
        Timer100.Start()
    End Sub
    ''' <summary>
    ''' Resets the layout and stops haccp.Timer1. It then loads perenos, fills the chart list, and
    ''' starts Timer1 and Timer2. perenos must be read before any edit through PictureBox202, and
    ''' pola must run before any ListBox1 selection, because that is where Masif is filled.
    ''' </summary>
    Public Sub forma()

        Label2.Visible = False
        Label2.Location = New System.Drawing.Point(786, 13)
        Label2.Size = New System.Drawing.Size(65, 129)

        PictureBox5.Location = New System.Drawing.Point(206, 160)
        PictureBox5.Size = New System.Drawing.Size(540, 360)


        Label1.Text = ""
        Panel3.Location = New System.Drawing.Point(0, 0)
        Panel3.Size = New System.Drawing.Size(1200, 600)
        Panel3.Visible = False
        Button3.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        ' Separator with a styled, non-breaking cell start. linel uses it between the eleven plan
        ' columns.
        tdclas = "</td><td class='стиль13'>&nbsp;"
        PictureBox1.Visible = False
        haccp.Timer1.Stop()
        haccp.Panel1.Size = New System.Drawing.Size(0, 0)
        haccp.GroupBox3.Visible = False
        ' zitanie steps by odin, so it must be 1 before any CCP is loaded.
        odin = 1
        otkl()
        Timer2.Start()
        Button6.Visible = False
        ' ReadAllText throws when moduli\pereno.haccp is missing, so the file must exist for the
        ' form to finish loading.
        perenos = My.Computer.FileSystem.ReadAllText(".\moduli\pereno.haccp")
        ' haccp.PictureBox14 stays disabled while this form is open. Timer1_Tick enables it again
        ' just before closing.
        haccp.PictureBox14.Enabled = False
        Timer1.Start()
        pola()
        ' With haccp.minut10 at 1, the monitoring scan runs every 600000 ms (ten minutes) instead
        ' of the designer interval.
        If haccp.minut10 = 1 Then
            Timer2.Interval = 600000
        End If
    End Sub
    ''' <summary>
    ''' Closes this form within a second after haccp.baga50 becomes 7, and re-enables
    ''' haccp.PictureBox14.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If haccp.baga50 = 7 Then
            Timer1.Stop()
            haccp.PictureBox14.Enabled = True
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Scans .\moduli\shem\1.blok to 1000.blok and lists each chart whose last record has a trimmed
    ''' field 400 longer than one character; nK counts them. Files of 100 characters or less are
    ''' skipped without parsing. Example: if only 3.blok and 8.blok qualify, ListBox1 gets their two
    ''' titles and Masif becomes {"3", "8"}, so list index 1 maps back to 8.blok. A parsed file
    ''' needs at least 401 fields in its last record.
    ''' </summary>
    Public Sub pola()
        nm = 0
        nK = 0
        ListBox1.Items.Clear()
        Masif.Clear()
        For Zstr = 1 To 1000
            nm = Zstr
            mod2 = ".\moduli\shem\" + nm.ToString + ".blok"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                Tstr = My.Computer.FileSystem.ReadAllText(mod2)
                If Tstr.Length > 100 Then
                    ' Each ReadFields overwrites fields, so only the last record is kept. For a
                    ' multi-line file the title comes from the final line.
                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod2)
                        MyReader.SetDelimiters("########")
                        Dim currentRow As String()
                        While Not MyReader.EndOfData
                            currentRow = MyReader.ReadFields()
                            fields = currentRow
                        End While
                    End Using
                    zit1 = fields(400)
                    zit1 = Trim(zit1)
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
    ''' Switching charts hides the CCP fields and buttons until a CCP is picked. ktkm refills
    ''' ListBox2 from the new chart's .blok_ktk file, and otkl runs after it so the boxes stay
    ''' hidden.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Label2.Visible = True


        PictureBox5.Visible = True

        PictureBox1.Visible = False
        Button6.Visible = False
        Button3.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        ktkm()
        otkl()
    End Sub
    ''' <summary>
    ''' Lists the CCPs stored in the selected chart's .blok_ktk file and sets katename to the
    ''' chart's folder. The file is parsed only if it is longer than 1000 characters and has more
    ''' than 270 separator hits by the count below. A file written by sohr always has 270
    ''' separators, for 30 CCPs of 9 fields each. CCP n is listed as "КТК № n" when the trimmed
    ''' first field of its block, at index 9*(n-1), is longer than two characters.
    ''' </summary>
    Public Sub ktkm()
        Dim leng As String
        Label1.Text = ""
        ListBox2.Items.Clear()
        Dim qq As Integer = 0

        Dim file_kt As String
        file_kt = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok_ktk"
        ' There is no dot before blok here. The path names the chart's folder, such as
        ' .\moduli\shem\7blok, not a file.
        katename = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + "blok"
        Dim fileExists2 As String

        tekst_file = "########"
        fileExists2 = My.Computer.FileSystem.FileExists(file_kt)
        If fileExists2 Then
            Tstr = My.Computer.FileSystem.ReadAllText(file_kt)
            If Tstr.Length > 1000 Then
                Dim pozig, selyo As Integer
                Dim xstr As String
                xstr = My.Computer.FileSystem.ReadAllText(file_kt)
                Dim iStr As String = " ######## "
                selyo = 0
                pozig = 1
                ' selyo ends one above the number of separators found, because the final failed
                ' search still increments it. A file from sohr gives 271. The search starts at
                ' position 2, so a separator at the very first character is not counted.
                Do While pozig > 0
                    pozig = InStr(pozig + 1, xstr, iStr)

                    selyo += 1
                Loop
                If selyo > 270 Then
                    ' Only the last parsed record is kept. sohr writes one line, because it turns
                    ' newlines into <br>.
                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(file_kt)
                        MyReader.SetDelimiters(tekst_file)
                        Dim currentRow As String()
                        While Not MyReader.EndOfData
                            currentRow = MyReader.ReadFields()
                            fields2 = currentRow
                        End While
                    End Using
                    If fields2.Length > 239 Then
                        ' qq moves nine fields per CCP, so the loop reads indices 0, 9, ..., 261.
                        For Zstr = 1 To 30
                            leng = Trim(fields2(qq))
                            ' A cleared CCP holds a single space from Button2_Click. It trims to
                            ' empty and so is not listed.
                            If leng.Length > 2 Then
                                ktk = Zstr
                                ListBox2.Items.Add("КТК № " + ktk.ToString)
                                Label2.Visible = False
                            End If
                            qq = qq + 9
                        Next
                    End If
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Shows the selected CCP: its eight editable fields from fields2, any postponement from
    ''' otlog.haccp, the linked chart step from fields3, and the interval summary. It also sets kt,
    ''' which bat1, Button6_Click and the Form51 edit use. A CCP must therefore be chosen here
    ''' before saving, clearing or opening f52.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim otlog As String
        Dim dtOt As String
        Dim mesot As String
        Dim godot As String
        Dim denot As String
        Dim casot As String
        Dim k As Integer
        Dim richt As String
        Dim Tstr6 As String

        ' The event can arrive with no selection after ktkm clears the list. Leaving here keeps
        ' the fields hidden.
        If ListBox2.SelectedItem Is Nothing Then
            Exit Sub
        End If
        PictureBox5.Visible = False
        PictureBox1.Visible = True
        Button1.Visible = False
        Button2.Visible = True
        Button3.Visible = True
        Button6.Visible = True
        sele = ListBox2.SelectedItem
        If sele.Length > 0 Then
            vkl()
        End If
        ' Items read "КТК № n". Dropping the first five characters leaves " n", and Val ignores
        ' the leading space. Example: "КТК № 12" gives k = 12.
        sele = sele.Substring(5)


        k = Val(sele)
        kt = k
        ' For CCP 12, k becomes 108, so k-9 to k-1 cover fields2(99) to fields2(107). They map to
        ' TextBox3, 6, 5, 7, 8, 9, 10 and 11, then the chart link. This is the same order in which
        ' Button1_Click fills A to H.
        k = (k * 9)

        ' Stored line breaks are <br>, because sohr converts newlines to keep the file on one
        ' line. They are turned back into newlines here.
        TextBox3.Text = fields2(k - 9).Replace("<br>", vbNewLine)
        TextBox6.Text = fields2(k - 8).Replace("<br>", vbNewLine)
        TextBox5.Text = fields2(k - 7).Replace("<br>", vbNewLine)
        TextBox7.Text = fields2(k - 6).Replace("<br>", vbNewLine)
        TextBox8.Text = fields2(k - 5).Replace("<br>", vbNewLine)
        TextBox9.Text = fields2(k - 4).Replace("<br>", vbNewLine)
        TextBox10.Text = fields2(k - 3).Replace("<br>", vbNewLine)
        TextBox11.Text = fields2(k - 2).Replace("<br>", vbNewLine)
        ' A CCP folder made by Form51 has no otlog.haccp: that reads as no postponement.
        S_filename = katename + "\" + Trim(sele) + "\otlog.haccp"
        otlog = ""
        If My.Computer.FileSystem.FileExists(S_filename) Then otlog = My.Computer.FileSystem.ReadAllText(S_filename)
        otlog = Trim(otlog)
        If otlog.Length > 3 Then
            ' The text is read as five two-character pairs at positions 0, 2, 4, 6 and 8, and
            ' shown as pair 6-pair 8, then pair 4.pair 2.pair 0. Example: "0102030405" shows
            ' "Отложено на 04-05   03.02.01". A non-empty value needs at least ten characters.
            godot = otlog.Substring(4, 2)
            mesot = otlog.Substring(2, 2)
            denot = otlog.Substring(0, 2)
            godot = otlog.Substring(4, 2)
            casot = otlog.Substring(6, 2)
            dtOt = otlog.Substring(8, 2)
            richt = ("Отложено на " + casot + "-" + dtOt + "   " + godot + "." + mesot + "." + denot)
            Label1.Text = richt
        Else
            Label1.Text = ""
        End If


        ' The ninth field links the CCP to a chart step. If it is longer than six characters, the
        ' first three hold the step number and the rest names another chart file under
        ' .\moduli\shem\; an empty rest means the selected chart's own file. Otherwise the whole
        ' field is the step number. "005 7.blok" points to step 5 of 7.blok.
        filestr = fields2(k - 1)

        If filestr.Length > 6 Then
            Zstr = Trim(filestr.Substring(0, 3))
            filestr = Trim(filestr.Substring(3))
            ' Each chart step occupies four fields, so step s starts at index 4*s-4. For step 5,
            ' Zstr is 20 and fields3(16) to fields3(18) are read below.
            Zstr = Zstr * 4
            If filestr = "" Then
                ' An empty rest reuses the selected chart's own file through Form44.polja.
                fields3 = Form44.polja(".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok")
            Else

                filestr = ".\moduli\shem\" + filestr

                fileExists = My.Computer.FileSystem.FileExists(filestr)
                If fileExists Then
                    Tstr = My.Computer.FileSystem.ReadAllText(filestr)
                    ' When the linked file is missing or has 100 characters or less, fields3 keeps
                    ' whatever the previous CCP loaded.
                    If Tstr.Length > 100 Then
                        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filestr)
                            MyReader.SetDelimiters("########")
                            Dim currentRow As String()
                            While Not MyReader.EndOfData
                                currentRow = MyReader.ReadFields()
                                fields3 = currentRow
                            End While
                        End Using
                    End If
                End If
            End If
        Else
            Zstr = Trim(filestr)
            Zstr = Zstr * 4
            filestr = ""
            fields3 = Form44.polja(".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok")
        End If
        Tstr1 = Trim(fields3(Zstr - 4))
        ' The first 26 characters of the trimmed step field are dropped before display.
        Tstr1 = Tstr1.Substring(26)
        Tstr1 = Replace(Tstr1, "<br>", vbNewLine)
        TextBox1.Text = Tstr1
        Tstr2 = Trim(fields3(Zstr - 3))
        Tstr2 = Replace(Tstr2, "<br>", vbNewLine)
        Tstr6 = Trim(fields3(Zstr - 2))
        Tstr6 = Replace(Tstr6, "<br>", vbNewLine)
        TextBox4.Text = Tstr2
        ' zitanie refreshes all thirty sets from fields2, so a later bat1 and sohr write the other
        ' CCPs back unchanged. interval then replaces TextBox10 with the schedule summary,
        ' overwriting the stored seventh field on screen.
        zitanie()
        interval()

        ' Example: katename .\moduli\shem\7blok with kt 12 becomes shem_7blok_12.
        delegat = katename + "\" + kt.ToString
        delegat = Replace(delegat, ".\moduli\", "")
        delegat = Replace(delegat, "\", "_")
    End Sub

    ''' <summary>
    ''' The Handles clause binds Click, not TextChanged. Clicking an editable box records its number
    ''' in TB and shows the PictureBox202 edit button. The handlers below follow the same pattern.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Click
        TB = 3
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.Click
        TB = 6
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Click
        TB = 5
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.Click
        TB = 7
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.Click
        TB = 8
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.Click
        TB = 9
        PictureBox202.Visible = True
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.Click
        TB = 11
        PictureBox202.Visible = True
    End Sub

    ''' <summary>
    ''' The interval box is edited in Form51, not Form46. Form51 receives the chart folder and the
    ''' CCP number, and afterwards zitanie and interval reload the sets and the schedule text.
    ''' Button1 is shown so the result can be saved.
    ''' </summary>
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.Click
        PictureBox202.Visible = False
        Dim Forma51 As New Form51
        Button1.Visible = True
        Forma51.WindowState = FormWindowState.Normal
        Forma51.katename = katename
        Forma51.kt = kt
        Forma51.ShowDialog()
        zitanie()
        interval()
    End Sub

    ''' <summary>
    ''' TextBox1 and TextBox4 come from the chart file, so clicking them only shows a notice and
    ''' hides the edit button.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        PictureBox202.Visible = False
        MessageBox.Show("Зміна змісту даного поля можливо тільки безпосередньо на блок-схемі технологічного процесу", "Повідомлення")
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Click
        PictureBox202.Visible = False
        MessageBox.Show("Зміна змісту даного поля можливо тільки безпосередньо на блок-схемі технологічного процесу", "Повідомлення")
    End Sub
    ''' <summary>
    ''' Hides the CCP boxes and their captions; vkl shows the same set. The two lists have to change
    ''' together whenever a field is added.
    ''' </summary>
    Public Sub otkl()
        TextBox1.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        TextBox5.Visible = False
        TextBox6.Visible = False
        TextBox7.Visible = False
        TextBox8.Visible = False
        TextBox9.Visible = False
        TextBox10.Visible = False
        TextBox11.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label13.Visible = False
        Label5.Visible = False
        Label7.Visible = False
        Label6.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        Label11a.Visible = False
    End Sub
    Public Sub vkl()
        TextBox1.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        TextBox5.Visible = True
        TextBox6.Visible = True
        TextBox7.Visible = True
        TextBox8.Visible = True
        TextBox9.Visible = True
        TextBox10.Visible = True
        TextBox11.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label13.Visible = True
        Label5.Visible = True
        Label7.Visible = True
        Label6.Visible = True
        Label8.Visible = True
        Label9.Visible = True
        Label10.Visible = True
        Label11a.Visible = True
    End Sub

    ''' <summary>
    ''' Copies fields2 into the thirty sets in file order, nine values per CCP: A to H, then fr.
    ''' With odin at 1 it reads indices 0 to 269, so fields2 must hold at least 270 entries. Only
    ''' the A values are trimmed.
    ''' </summary>
    Public Sub zitanie()
        Dim k As Integer
        k = 0
        A1 = Trim(fields2(k))
        k = k + odin
        B1 = fields2(k)
        k = k + odin
        C1 = fields2(k)
        k = k + odin
        D1 = fields2(k)
        k = k + odin
        E1 = fields2(k)
        k = k + odin
        F1 = fields2(k)
        k = k + odin
        G1 = fields2(k)
        k = k + odin
        H1 = fields2(k)
        k = k + odin
        fr1 = fields2(k)
        k = k + odin
        A2 = Trim(fields2(k))
        k = k + odin
        B2 = fields2(k)
        k = k + odin
        C2 = fields2(k)
        k = k + odin
        D2 = fields2(k)
        k = k + odin
        E2 = fields2(k)
        k = k + odin
        F2 = fields2(k)
        k = k + odin
        G2 = fields2(k)
        k = k + odin
        H2 = fields2(k)
        k = k + odin
        fr2 = fields2(k)
        k = k + odin
        A3 = Trim(fields2(k))
        k = k + odin
        B3 = fields2(k)
        k = k + odin
        C3 = fields2(k)
        k = k + odin
        D3 = fields2(k)
        k = k + odin
        E3 = fields2(k)
        k = k + odin
        F3 = fields2(k)
        k = k + odin
        G3 = fields2(k)
        k = k + odin
        H3 = fields2(k)
        k = k + odin
        fr3 = fields2(k)

        k = k + odin
        A4 = Trim(fields2(k))
        k = k + odin
        B4 = fields2(k)
        k = k + odin
        C4 = fields2(k)
        k = k + odin
        D4 = fields2(k)
        k = k + odin
        E4 = fields2(k)
        k = k + odin
        F4 = fields2(k)
        k = k + odin
        G4 = fields2(k)
        k = k + odin
        H4 = fields2(k)
        k = k + odin
        fr4 = fields2(k)
        k = k + odin
        A5 = Trim(fields2(k))
        k = k + odin
        B5 = fields2(k)
        k = k + odin
        C5 = fields2(k)
        k = k + odin
        D5 = fields2(k)
        k = k + odin
        E5 = fields2(k)
        k = k + odin
        F5 = fields2(k)
        k = k + odin
        G5 = fields2(k)
        k = k + odin
        H5 = fields2(k)
        k = k + odin
        fr5 = fields2(k)
        k = k + odin
        A6 = Trim(fields2(k))
        k = k + odin
        B6 = fields2(k)
        k = k + odin
        C6 = fields2(k)
        k = k + odin
        D6 = fields2(k)
        k = k + odin
        E6 = fields2(k)
        k = k + odin
        F6 = fields2(k)
        k = k + odin
        G6 = fields2(k)
        k = k + odin
        H6 = fields2(k)
        k = k + odin
        fr6 = fields2(k)

        k = k + odin
        A7 = Trim(fields2(k))
        k = k + odin
        B7 = fields2(k)
        k = k + odin
        C7 = fields2(k)
        k = k + odin
        D7 = fields2(k)
        k = k + odin
        E7 = fields2(k)
        k = k + odin
        F7 = fields2(k)
        k = k + odin
        G7 = fields2(k)
        k = k + odin
        H7 = fields2(k)
        k = k + odin
        fr7 = fields2(k)

        k = k + odin
        A8 = Trim(fields2(k))
        k = k + odin
        B8 = fields2(k)
        k = k + odin
        C8 = fields2(k)
        k = k + odin
        D8 = fields2(k)
        k = k + odin
        E8 = fields2(k)
        k = k + odin
        F8 = fields2(k)
        k = k + odin
        G8 = fields2(k)
        k = k + odin
        H8 = fields2(k)
        k = k + odin
        fr8 = fields2(k)

        k = k + odin
        A9 = Trim(fields2(k))
        k = k + odin
        B9 = fields2(k)
        k = k + odin
        C9 = fields2(k)
        k = k + odin
        D9 = fields2(k)
        k = k + odin
        E9 = fields2(k)
        k = k + odin
        F9 = fields2(k)
        k = k + odin
        G9 = fields2(k)
        k = k + odin
        H9 = fields2(k)
        k = k + odin
        fr9 = fields2(k)
        k = k + odin
        A10 = Trim(fields2(k))
        k = k + odin
        B10 = fields2(k)
        k = k + odin
        C10 = fields2(k)
        k = k + odin
        D10 = fields2(k)
        k = k + odin
        E10 = fields2(k)
        k = k + odin
        F10 = fields2(k)
        k = k + odin
        G10 = fields2(k)
        k = k + odin
        H10 = fields2(k)
        k = k + odin
        fr10 = fields2(k)
        k = k + odin
        A11 = Trim(fields2(k))
        k = k + odin
        B11 = fields2(k)
        k = k + odin
        C11 = fields2(k)
        k = k + odin
        D11 = fields2(k)
        k = k + odin
        E11 = fields2(k)
        k = k + odin
        F11 = fields2(k)
        k = k + odin
        G11 = fields2(k)
        k = k + odin
        H11 = fields2(k)
        k = k + odin
        fr11 = fields2(k)
        k = k + odin
        A12 = Trim(fields2(k))
        k = k + odin
        B12 = fields2(k)
        k = k + odin
        C12 = fields2(k)
        k = k + odin
        D12 = fields2(k)
        k = k + odin
        E12 = fields2(k)
        k = k + odin
        F12 = fields2(k)
        k = k + odin
        G12 = fields2(k)
        k = k + odin
        H12 = fields2(k)
        k = k + odin
        fr12 = fields2(k)
        k = k + odin
        A13 = Trim(fields2(k))
        k = k + odin
        B13 = fields2(k)
        k = k + odin
        C13 = fields2(k)
        k = k + odin
        D13 = fields2(k)
        k = k + odin
        E13 = fields2(k)
        k = k + odin
        F13 = fields2(k)
        k = k + odin
        G13 = fields2(k)
        k = k + odin
        H13 = fields2(k)
        k = k + odin
        fr13 = fields2(k)
        k = k + odin
        A14 = Trim(fields2(k))
        k = k + odin
        B14 = fields2(k)
        k = k + odin
        C14 = fields2(k)
        k = k + odin
        D14 = fields2(k)
        k = k + odin
        E14 = fields2(k)
        k = k + odin
        F14 = fields2(k)
        k = k + odin
        G14 = fields2(k)
        k = k + odin
        H14 = fields2(k)
        k = k + odin
        fr14 = fields2(k)
        k = k + odin
        A15 = Trim(fields2(k))
        k = k + odin
        B15 = fields2(k)
        k = k + odin
        C15 = fields2(k)
        k = k + odin
        D15 = fields2(k)
        k = k + odin
        E15 = fields2(k)
        k = k + odin
        F15 = fields2(k)
        k = k + odin
        G15 = fields2(k)
        k = k + odin
        H15 = fields2(k)
        k = k + odin
        fr15 = fields2(k)
        k = k + odin
        A16 = Trim(fields2(k))
        k = k + odin
        B16 = fields2(k)
        k = k + odin
        C16 = fields2(k)
        k = k + odin
        D16 = fields2(k)
        k = k + odin
        E16 = fields2(k)
        k = k + odin
        F16 = fields2(k)
        k = k + odin
        G16 = fields2(k)
        k = k + odin
        H16 = fields2(k)
        k = k + odin
        fr16 = fields2(k)
        k = k + odin
        A17 = Trim(fields2(k))
        k = k + odin
        B17 = fields2(k)
        k = k + odin
        C17 = fields2(k)
        k = k + odin
        D17 = fields2(k)
        k = k + odin
        E17 = fields2(k)
        k = k + odin
        F17 = fields2(k)
        k = k + odin
        G17 = fields2(k)
        k = k + odin
        H17 = fields2(k)
        k = k + odin
        fr17 = fields2(k)
        k = k + odin
        A18 = Trim(fields2(k))
        k = k + odin
        B18 = fields2(k)
        k = k + odin
        C18 = fields2(k)
        k = k + odin
        D18 = fields2(k)
        k = k + odin
        E18 = fields2(k)
        k = k + odin
        F18 = fields2(k)
        k = k + odin
        G18 = fields2(k)
        k = k + odin
        H18 = fields2(k)
        k = k + odin
        fr18 = fields2(k)
        k = k + odin
        A19 = Trim(fields2(k))
        k = k + odin
        B19 = fields2(k)
        k = k + odin
        C19 = fields2(k)
        k = k + odin
        D19 = fields2(k)
        k = k + odin
        E19 = fields2(k)
        k = k + odin
        F19 = fields2(k)
        k = k + odin
        G19 = fields2(k)
        k = k + odin
        H19 = fields2(k)
        k = k + odin
        fr19 = fields2(k)
        k = k + odin
        A20 = Trim(fields2(k))
        k = k + odin
        B20 = fields2(k)
        k = k + odin
        C20 = fields2(k)
        k = k + odin
        D20 = fields2(k)
        k = k + odin
        E20 = fields2(k)
        k = k + odin
        F20 = fields2(k)
        k = k + odin
        G20 = fields2(k)
        k = k + odin
        H20 = fields2(k)
        k = k + odin
        fr20 = fields2(k)
        k = k + odin
        A21 = Trim(fields2(k))
        k = k + odin
        B21 = fields2(k)
        k = k + odin
        C21 = fields2(k)
        k = k + odin
        D21 = fields2(k)
        k = k + odin
        E21 = fields2(k)
        k = k + odin
        F21 = fields2(k)
        k = k + odin
        G21 = fields2(k)
        k = k + odin
        H21 = fields2(k)
        k = k + odin
        fr21 = fields2(k)
        k = k + odin
        A22 = Trim(fields2(k))
        k = k + odin
        B22 = fields2(k)
        k = k + odin
        C22 = fields2(k)
        k = k + odin
        D22 = fields2(k)
        k = k + odin
        E22 = fields2(k)
        k = k + odin
        F22 = fields2(k)
        k = k + odin
        G22 = fields2(k)
        k = k + odin
        H22 = fields2(k)
        k = k + odin
        fr22 = fields2(k)
        k = k + odin
        A23 = Trim(fields2(k))
        k = k + odin
        B23 = fields2(k)
        k = k + odin
        C23 = fields2(k)
        k = k + odin
        D23 = fields2(k)
        k = k + odin
        E23 = fields2(k)
        k = k + odin
        F23 = fields2(k)
        k = k + odin
        G23 = fields2(k)
        k = k + odin
        H23 = fields2(k)
        k = k + odin
        fr23 = fields2(k)
        k = k + odin
        A24 = Trim(fields2(k))
        k = k + odin
        B24 = fields2(k)
        k = k + odin
        C24 = fields2(k)
        k = k + odin
        D24 = fields2(k)
        k = k + odin
        E24 = fields2(k)
        k = k + odin
        F24 = fields2(k)
        k = k + odin
        G24 = fields2(k)
        k = k + odin
        H24 = fields2(k)
        k = k + odin
        fr24 = fields2(k)
        k = k + odin
        A25 = Trim(fields2(k))
        k = k + odin
        B25 = fields2(k)
        k = k + odin
        C25 = fields2(k)
        k = k + odin
        D25 = fields2(k)
        k = k + odin
        E25 = fields2(k)
        k = k + odin
        F25 = fields2(k)
        k = k + odin
        G25 = fields2(k)
        k = k + odin
        H25 = fields2(k)
        k = k + odin
        fr25 = fields2(k)
        k = k + odin
        A26 = Trim(fields2(k))
        k = k + odin
        B26 = fields2(k)
        k = k + odin
        C26 = fields2(k)
        k = k + odin
        D26 = fields2(k)
        k = k + odin
        E26 = fields2(k)
        k = k + odin
        F26 = fields2(k)
        k = k + odin
        G26 = fields2(k)
        k = k + odin
        H26 = fields2(k)
        k = k + odin
        fr26 = fields2(k)
        k = k + odin
        A27 = Trim(fields2(k))
        k = k + odin
        B27 = fields2(k)
        k = k + odin
        C27 = fields2(k)
        k = k + odin
        D27 = fields2(k)
        k = k + odin
        E27 = fields2(k)
        k = k + odin
        F27 = fields2(k)
        k = k + odin
        G27 = fields2(k)
        k = k + odin
        H27 = fields2(k)
        k = k + odin
        fr27 = fields2(k)
        k = k + odin
        A28 = Trim(fields2(k))
        k = k + odin
        B28 = fields2(k)
        k = k + odin
        C28 = fields2(k)
        k = k + odin
        D28 = fields2(k)
        k = k + odin
        E28 = fields2(k)
        k = k + odin
        F28 = fields2(k)
        k = k + odin
        G28 = fields2(k)
        k = k + odin
        H28 = fields2(k)
        k = k + odin
        fr28 = fields2(k)
        k = k + odin
        A29 = Trim(fields2(k))
        k = k + odin
        B29 = fields2(k)
        k = k + odin
        C29 = fields2(k)
        k = k + odin
        D29 = fields2(k)
        k = k + odin
        E29 = fields2(k)
        k = k + odin
        F29 = fields2(k)
        k = k + odin
        G29 = fields2(k)
        k = k + odin
        H29 = fields2(k)
        k = k + odin
        fr29 = fields2(k)
        k = k + odin
        A30 = Trim(fields2(k))
        k = k + odin
        B30 = fields2(k)
        k = k + odin
        C30 = fields2(k)

        k = k + odin
        D30 = fields2(k)
        k = k + odin
        E30 = fields2(k)
        k = k + odin
        F30 = fields2(k)
        k = k + odin
        G30 = fields2(k)
        k = k + odin
        H30 = fields2(k)
        k = k + odin
        fr30 = fields2(k)
        k = k + odin
    End Sub
    ''' <summary>
    ''' Writes all thirty sets back to the selected chart's .blok_ktk as 270 values, each followed
    ''' by " ######## ". zitanie must have run on the current file first, otherwise unfilled sets
    ''' are written as empty text. ListBox1 must have a selection, because the file name comes from
    ''' Masif(ListBox1.SelectedIndex).
    ''' </summary>
    Public Sub sohr()
        Dim data43 As String
        data43 = A1 + " ######## " + B1 + " ######## " + C1 + " ######## " + D1 + " ######## " + E1 + " ######## " + F1 + " ######## " + G1 + " ######## " + H1 + " ######## " + fr1 + " ######## "
        data43 = data43 + A2 + " ######## " + B2 + " ######## " + C2 + " ######## " + D2 + " ######## " + E2 + " ######## " + F2 + " ######## " + G2 + " ######## " + H2 + " ######## " + fr2 + " ######## "
        data43 = data43 + A3 + " ######## " + B3 + " ######## " + C3 + " ######## " + D3 + " ######## " + E3 + " ######## " + F3 + " ######## " + G3 + " ######## " + H3 + " ######## " + fr3 + " ######## "
        data43 = data43 + A4 + " ######## " + B4 + " ######## " + C4 + " ######## " + D4 + " ######## " + E4 + " ######## " + F4 + " ######## " + G4 + " ######## " + H4 + " ######## " + fr4 + " ######## "
        data43 = data43 + A5 + " ######## " + B5 + " ######## " + C5 + " ######## " + D5 + " ######## " + E5 + " ######## " + F5 + " ######## " + G5 + " ######## " + H5 + " ######## " + fr5 + " ######## "
        data43 = data43 + A6 + " ######## " + B6 + " ######## " + C6 + " ######## " + D6 + " ######## " + E6 + " ######## " + F6 + " ######## " + G6 + " ######## " + H6 + " ######## " + fr6 + " ######## "
        data43 = data43 + A7 + " ######## " + B7 + " ######## " + C7 + " ######## " + D7 + " ######## " + E7 + " ######## " + F7 + " ######## " + G7 + " ######## " + H7 + " ######## " + fr7 + " ######## "
        data43 = data43 + A8 + " ######## " + B8 + " ######## " + C8 + " ######## " + D8 + " ######## " + E8 + " ######## " + F8 + " ######## " + G8 + " ######## " + H8 + " ######## " + fr8 + " ######## "
        data43 = data43 + A9 + " ######## " + B9 + " ######## " + C9 + " ######## " + D9 + " ######## " + E9 + " ######## " + F9 + " ######## " + G9 + " ######## " + H9 + " ######## " + fr9 + " ######## "
        data43 = data43 + A10 + " ######## " + B10 + " ######## " + C10 + " ######## " + D10 + " ######## " + E10 + " ######## " + F10 + " ######## " + G10 + " ######## " + H10 + " ######## " + fr10 + " ######## "
        data43 = data43 + A11 + " ######## " + B11 + " ######## " + C11 + " ######## " + D11 + " ######## " + E11 + " ######## " + F11 + " ######## " + G11 + " ######## " + H11 + " ######## " + fr11 + " ######## "
        data43 = data43 + A12 + " ######## " + B12 + " ######## " + C12 + " ######## " + D12 + " ######## " + E12 + " ######## " + F12 + " ######## " + G12 + " ######## " + H12 + " ######## " + fr12 + " ######## "
        data43 = data43 + A13 + " ######## " + B13 + " ######## " + C13 + " ######## " + D13 + " ######## " + E13 + " ######## " + F13 + " ######## " + G13 + " ######## " + H13 + " ######## " + fr13 + " ######## "
        data43 = data43 + A14 + " ######## " + B14 + " ######## " + C14 + " ######## " + D14 + " ######## " + E14 + " ######## " + F14 + " ######## " + G14 + " ######## " + H14 + " ######## " + fr14 + " ######## "
        data43 = data43 + A15 + " ######## " + B15 + " ######## " + C15 + " ######## " + D15 + " ######## " + E15 + " ######## " + F15 + " ######## " + G15 + " ######## " + H15 + " ######## " + fr15 + " ######## "
        data43 = data43 + A16 + " ######## " + B16 + " ######## " + C16 + " ######## " + D16 + " ######## " + E16 + " ######## " + F16 + " ######## " + G16 + " ######## " + H16 + " ######## " + fr16 + " ######## "
        data43 = data43 + A17 + " ######## " + B17 + " ######## " + C17 + " ######## " + D17 + " ######## " + E17 + " ######## " + F17 + " ######## " + G17 + " ######## " + H17 + " ######## " + fr17 + " ######## "
        data43 = data43 + A18 + " ######## " + B18 + " ######## " + C18 + " ######## " + D18 + " ######## " + E18 + " ######## " + F18 + " ######## " + G18 + " ######## " + H18 + " ######## " + fr18 + " ######## "
        data43 = data43 + A19 + " ######## " + B19 + " ######## " + C19 + " ######## " + D19 + " ######## " + E19 + " ######## " + F19 + " ######## " + G19 + " ######## " + H19 + " ######## " + fr19 + " ######## "
        data43 = data43 + A20 + " ######## " + B20 + " ######## " + C20 + " ######## " + D20 + " ######## " + E20 + " ######## " + F20 + " ######## " + G20 + " ######## " + H20 + " ######## " + fr20 + " ######## "
        data43 = data43 + A21 + " ######## " + B21 + " ######## " + C21 + " ######## " + D21 + " ######## " + E21 + " ######## " + F21 + " ######## " + G21 + " ######## " + H21 + " ######## " + fr21 + " ######## "
        data43 = data43 + A22 + " ######## " + B22 + " ######## " + C22 + " ######## " + D22 + " ######## " + E22 + " ######## " + F22 + " ######## " + G22 + " ######## " + H22 + " ######## " + fr22 + " ######## "
        data43 = data43 + A23 + " ######## " + B23 + " ######## " + C23 + " ######## " + D23 + " ######## " + E23 + " ######## " + F23 + " ######## " + G23 + " ######## " + H23 + " ######## " + fr23 + " ######## "
        data43 = data43 + A24 + " ######## " + B24 + " ######## " + C24 + " ######## " + D24 + " ######## " + E24 + " ######## " + F24 + " ######## " + G24 + " ######## " + H24 + " ######## " + fr24 + " ######## "
        data43 = data43 + A25 + " ######## " + B25 + " ######## " + C25 + " ######## " + D25 + " ######## " + E25 + " ######## " + F25 + " ######## " + G25 + " ######## " + H25 + " ######## " + fr25 + " ######## "
        data43 = data43 + A26 + " ######## " + B26 + " ######## " + C26 + " ######## " + D26 + " ######## " + E26 + " ######## " + F26 + " ######## " + G26 + " ######## " + H26 + " ######## " + fr26 + " ######## "
        data43 = data43 + A27 + " ######## " + B27 + " ######## " + C27 + " ######## " + D27 + " ######## " + E27 + " ######## " + F27 + " ######## " + G27 + " ######## " + H27 + " ######## " + fr27 + " ######## "
        data43 = data43 + A28 + " ######## " + B28 + " ######## " + C28 + " ######## " + D28 + " ######## " + E28 + " ######## " + F28 + " ######## " + G28 + " ######## " + H28 + " ######## " + fr28 + " ######## "
        data43 = data43 + A29 + " ######## " + B29 + " ######## " + C29 + " ######## " + D29 + " ######## " + E29 + " ######## " + F29 + " ######## " + G29 + " ######## " + H29 + " ######## " + fr29 + " ######## "
        data43 = data43 + A30 + " ######## " + B30 + " ######## " + C30 + " ######## " + D30 + " ######## " + E30 + " ######## " + F30 + " ######## " + G30 + " ######## " + H30 + " ######## " + fr30 + " ######## "
        ' Turning newlines into <br> keeps the file on one line. TextFieldParser then returns it
        ' as a single record, which ktkm and ListBox2 rely on.
        data43 = Replace(data43, vbNewLine, "<br>")
        ' False overwrites the whole file rather than appending.
        My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok_ktk", data43, False)
    End Sub

    ''' <summary>
    ''' Runs only when sapr_sohr leaves S_sapr_sohr at 1. The eight boxes go through A..H and bat1
    ''' into set kt, and sohr writes the file. ktkm then rebuilds ListBox2, which drops the
    ''' selection, so otkl hides the fields again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button1.Visible = False
            A = TextBox3.Text
            B = TextBox6.Text
            C = TextBox5.Text
            D = TextBox7.Text
            Em = TextBox8.Text
            F = TextBox9.Text
            G = TextBox10.Text
            H = TextBox11.Text
            bat1()
            sohr()
            ktkm()
            otkl()
        End If
    End Sub
    ''' <summary>
    ''' Sets TextBox10 to the schedule of CCP kt from the files in katename/kt, keeping the default
    ''' text when none has content. The files are read in the order 1cas, 1mes, 1den, 1grafik,
    ''' 1plan. Each non-empty one overwrites the text, so the last one with content wins.
    ''' </summary>
    Public Sub interval()
        Dim dline As String
        Dim sost As String
        Dim freme As Integer
        Dim grafik As String
        Dim den As String
        dline = katename + "/" + kt.ToString
        TextBox10.Text = "У випадки виникнення необхідності"
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1cas.haccp")
        If fileExists Then
            sost = My.Computer.FileSystem.ReadAllText(dline + "/1cas.haccp")
            sost = Trim(sost)
            freme = sost.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                ' Only the exact text "1" takes the singular word. Anything else, "01" included,
                ' takes the plural.
                If sost = "1" Then
                    TextBox10.Text = grafik + " " + sost + "    година"
                Else
                    TextBox10.Text = grafik + " " + sost + "    годин"
                End If
                sost = ""
            End If
        End If

        fileExists = My.Computer.FileSystem.FileExists(dline + "/1mes.haccp")
        If fileExists Then
            den = My.Computer.FileSystem.ReadAllText(dline + "/1mes.haccp")
            den = Trim(den)
            freme = den.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                If den = "1" Then
                    TextBox10.Text = grafik + " " + den + "  місяць"
                Else
                    TextBox10.Text = grafik + " " + den + "  місяців"
                End If
                den = ""
            End If
        End If
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1den.haccp")
        If fileExists Then
            den = My.Computer.FileSystem.ReadAllText(dline + "/1den.haccp")
            den = Trim(den)
            freme = den.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                If den = "1" Then
                    TextBox10.Text = grafik + " " + den + "  день"
                Else
                    TextBox10.Text = grafik + " " + den + "  днів"
                End If
                den = ""
            End If
        End If
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1grafik.haccp")
        If fileExists Then
            Dim GetGra As String
            Dim godrafik() As String
            GetGra = My.Computer.FileSystem.ReadAllText(dline + "/1grafik.haccp")
            GetGra = Trim(GetGra)
            freme = GetGra.Length
            If freme > 0 Then
                grafik = "Річний графік:"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dline + "/1grafik.haccp")
                    ' The count shown is the field count of the last record minus one. Example: a
                    ' file written as x#12131415161718#y#12131415161718# splits into "x", "y" and
                    ' an empty field after the final separator, so it shows 2.
                    MyReader.SetDelimiters("#12131415161718#")
                    Dim currentRow As String()
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        godrafik = currentRow
                        TextBox10.Text = (grafik + " кількість -  " + (godrafik.Length - 1).ToString)
                    End While
                End Using
            End If
        End If

        fileExists = My.Computer.FileSystem.FileExists(dline + "/1plan.haccp")
        If fileExists Then
            Dim GetGra As String
            Dim godrafik() As String
            GetGra = My.Computer.FileSystem.ReadAllText(dline + "/1plan.haccp")
            GetGra = Trim(GetGra)
            freme = GetGra.Length
            If freme > 0 Then
                grafik = "Денний план:"


                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dline + "/1plan.haccp")
                    MyReader.SetDelimiters("#12131415161718#")
                    Dim currentRow As String()
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        godrafik = currentRow
                        TextBox10.Text = (grafik + " кількість -  " + (godrafik.Length - 1).ToString)
                    End While
                End Using
            End If
        End If

    End Sub
    ''' <summary>
    ''' Empties the five schedule files of CCP kt when its folder exists; a missing folder is left
    ''' alone. Afterwards interval shows the default text, and okna no longer opens the dialog for
    ''' this CCP, since row stays 0.
    ''' </summary>
    Public Sub udin()
        Dim randash As Boolean
        Dim stro As String
        stro = katename + "\" + kt.ToString + "\"

        randash = My.Computer.FileSystem.DirectoryExists(stro)
        If randash Then
            My.Computer.FileSystem.WriteAllText(stro + "1cas.haccp", "", False)
            My.Computer.FileSystem.WriteAllText(stro + "1den.haccp", "", False)
            My.Computer.FileSystem.WriteAllText(stro + "1grafik.haccp", "", False)
            My.Computer.FileSystem.WriteAllText(stro + "1mes.haccp", "", False)
            My.Computer.FileSystem.WriteAllText(stro + "1plan.haccp", "", False)
        End If

    End Sub
    ''' <summary>
    ''' Clears CCP kt. Its eight values become single spaces, which ktkm treats as unused, and udin
    ''' empties its schedule files. Its chart link in fr is kept. The order matters: bat1 must come
    ''' before sohr so the cleared set is what gets written.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            A = " "
            B = " "
            C = " "
            D = " "
            Em = " "
            F = " "
            G = " "
            H = " "
            bat1()
            udin()
            sohr()
            ktkm()
            otkl()
        End If
    End Sub
    ''' <summary>
    ''' Copies the staging values A..H into set kt, with Em for the fifth. A kt outside 1 to 30
    ''' changes nothing. The set's fr value is never touched, so the chart link survives both saving
    ''' and clearing.
    ''' </summary>
    Public Sub bat1()
        If kt = 1 Then
            A1 = A
            B1 = B
            C1 = C
            D1 = D
            E1 = Em
            F1 = F
            G1 = G
            H1 = H
        End If
        If kt = 2 Then
            A2 = A
            B2 = B
            C2 = C
            D2 = D
            E2 = Em
            F2 = F
            G2 = G
            H2 = H
        End If
        If kt = 3 Then
            A3 = A
            B3 = B
            C3 = C
            D3 = D
            E3 = Em
            F3 = F
            G3 = G
            H3 = H
        End If
        If kt = 4 Then
            A4 = A
            B4 = B
            C4 = C
            D4 = D
            E4 = Em
            F4 = F
            G4 = G
            H4 = H
        End If
        If kt = 5 Then
            A5 = A
            B5 = B
            C5 = C
            D5 = D
            E5 = Em
            F5 = F
            G5 = G
            H5 = H
        End If
        If kt = 6 Then
            A6 = A
            B6 = B
            C6 = C
            D6 = D
            E6 = Em
            F6 = F
            G6 = G
            H6 = H
        End If
        If kt = 7 Then
            A7 = A
            B7 = B
            C7 = C
            D7 = D
            E7 = Em
            F7 = F
            G7 = G
            H7 = H
        End If
        If kt = 8 Then
            A8 = A
            B8 = B
            C8 = C
            D8 = D
            E8 = Em
            F8 = F
            G8 = G
            H8 = H
        End If
        If kt = 9 Then
            A9 = A
            B9 = B
            C9 = C
            D9 = D
            E9 = Em
            F9 = F
            G9 = G
            H9 = H
        End If
        If kt = 10 Then
            A10 = A
            B10 = B
            C10 = C
            D10 = D
            E10 = Em
            F10 = F
            G10 = G
            H10 = H
        End If
        If kt = 11 Then
            A11 = A
            B11 = B
            C11 = C
            D11 = D
            E11 = Em
            F11 = F
            G11 = G
            H11 = H
        End If
        If kt = 12 Then
            A12 = A
            B12 = B
            C12 = C
            D12 = D
            E12 = Em
            F12 = F
            G12 = G
            H12 = H
        End If
        If kt = 13 Then
            A13 = A
            B13 = B
            C13 = C
            D13 = D
            E13 = Em
            F13 = F
            G13 = G
            H13 = H
        End If
        If kt = 14 Then
            A14 = A
            B14 = B
            C14 = C
            D14 = D
            E14 = Em
            F14 = F
            G14 = G
            H14 = H
        End If
        If kt = 15 Then
            A15 = A
            B15 = B
            C15 = C
            D15 = D
            E15 = Em
            F15 = F
            G15 = G
            H15 = H
        End If
        If kt = 16 Then
            A16 = A
            B16 = B
            C16 = C
            D16 = D
            E16 = Em
            F16 = F
            G16 = G
            H16 = H
        End If
        If kt = 17 Then
            A17 = A
            B17 = B
            C17 = C
            D17 = D
            E17 = Em
            F17 = F
            G17 = G
            H17 = H
        End If
        If kt = 18 Then
            A18 = A
            B18 = B
            C18 = C
            D18 = D
            E18 = Em
            F18 = F
            G18 = G
            H18 = H
        End If
        If kt = 19 Then
            A19 = A
            B19 = B
            C19 = C
            D19 = D
            E19 = Em
            F19 = F
            G19 = G
            H19 = H
        End If
        If kt = 20 Then
            A20 = A
            B20 = B
            C20 = C
            D20 = D
            E20 = Em
            F20 = F
            G20 = G
            H20 = H
        End If
        If kt = 21 Then
            A21 = A
            B21 = B
            C21 = C
            D21 = D
            E21 = Em
            F21 = F
            G21 = G
            H21 = H
        End If
        If kt = 22 Then
            A22 = A
            B22 = B
            C22 = C
            D22 = D
            E22 = Em
            F22 = F
            G22 = G
            H22 = H
        End If
        If kt = 23 Then
            A23 = A
            B23 = B
            C23 = C
            D23 = D
            E23 = Em
            F23 = F
            G23 = G
            H23 = H
        End If
        If kt = 24 Then
            A24 = A
            B24 = B
            C24 = C
            D24 = D
            E24 = Em
            F24 = F
            G24 = G
            H24 = H
        End If
        If kt = 25 Then
            A25 = A
            B25 = B
            C25 = C
            D25 = D
            E25 = Em
            F25 = F
            G25 = G
            H25 = H
        End If
        If kt = 26 Then
            A26 = A
            B26 = B
            C26 = C
            D26 = D
            E26 = Em
            F26 = F
            G26 = G
            H26 = H
        End If
        If kt = 27 Then
            A27 = A
            B27 = B
            C27 = C
            D27 = D
            E27 = Em
            F27 = F
            G27 = G
            H27 = H
        End If
        If kt = 28 Then
            A28 = A
            B28 = B
            C28 = C
            D28 = D
            E28 = Em
            F28 = F
            G28 = G
            H28 = H
        End If
        If kt = 29 Then
            A29 = A
            B29 = B
            C29 = C
            D29 = D
            E29 = Em
            F29 = F
            G29 = G
            H29 = H
        End If
        If kt = 30 Then
            A30 = A
            B30 = B
            C30 = C
            D30 = D
            E30 = Em
            F30 = F
            G30 = G
            H30 = H
        End If
    End Sub

    ''' <summary>
    ''' Checks CCP folders 1, 2, ... of the chart in danal and opens f52 for each one that is due.
    ''' tek is the current time as a ten-digit number built from Module1.Data_cas. A CCP is due when
    ''' tek minus its 1.haccp value exceeds inter, or when a schedule entry falls between the two.
    ''' Its otlog.haccp can hold it back, and an existing file under C:\iso\shem\ suppresses its
    ''' dialog.
    ''' </summary>
    Public Sub okna()
        gorn = 1
        nmm = 0
        nmm = 0
        Dim proot As Integer
        Dim gll As String
        proot = 0
        Dim xx As Long
        Dim stra As String
        Dim blu As Long
        Dim fileExists2 As Boolean
        Dim fileExists3 As Boolean
        Dim stro As String
        Dim proba, proba2, proba3 As String
        Dim rot As String
        Dim tek As Long
        Dim row As Integer
        datamon = Module1.Data_cas()
        tek = 0
        row = 0
        Dim godd, denn, casus, etap, minut As String
        godd = datamon.Substring(8, 2)
        denn = datamon.Substring(3, 2)
        casus = datamon.Substring(0, 2)
        etap = datamon.Substring(11, 2)
        minut = datamon.Substring(14, 2)
        grafik_god = godd
        ' Example: slices "24", "03", "05", "14", "30" taken from positions 8, 3, 0, 11 and 14
        ' give tek = 2403051430. The scale factors below follow this layout. 1cas is multiplied by
        ' 100 to count in the pair from position 11, 1den by 10000 for the pair from position 0,
        ' and 1mes by 1000000 for the pair from position 3.
        tek = CLng(godd + denn + casus + etap + minut)
        Do
            row = 0

            ' f52.nmm3 at 2000 ends this chart's walk. nmm jumps to 2001, and the limit test right
            ' below sets opus in the same pass.
            If f52.nmm3 = 2000 Then
                f52.nmm3 = 0
                nmm = 2001
            End If

            ' The limit is tested before the increment, so CCP 31 is still checked. The loop
            ' leaves after reading CCP 32's files, without showing a dialog for it.
            If nmm > 30 Then

                opus = 6

            End If
            inter = 0
            nmm += 1
            If Val(nmm2) > 100 Then
                nmm = nmm2
                nmm2 = ""
            End If
            mod2 = danal + nmm + "/1.haccp"

            fileExists2 = My.Computer.FileSystem.FileExists(mod2)
            stra = danal + nmm + "/1cas.haccp"
            fileExists3 = My.Computer.FileSystem.FileExists(stra)
            ' Later files win: 1den overrides 1cas, and 1mes overrides both. row = 1 records that
            ' this CCP has some schedule; without it, a due CCP gets no dialog.
            If fileExists3 Then
                proba = My.Computer.FileSystem.ReadAllText(stra)
                proba = Trim(proba)
                dlina = proba.Length
                If dlina > 0 Then
                    row = 1
                    ' Example: "2" in 1cas gives inter = 200. With tek = 2403051430 and a stored
                    ' 2403051200, blu is 230, which exceeds 200, so the CCP is due.
                    inter = Val(proba) * 100
                End If
            End If
            stra = danal + nmm + "/1den.haccp"
            fileExists3 = My.Computer.FileSystem.FileExists(stra)
            If fileExists3 Then
                proba2 = My.Computer.FileSystem.ReadAllText(stra)
                proba2 = Trim(proba2)
                dlina = proba2.Length
                If dlina > 0 Then
                    row = 1
                    inter = Val(proba2) * 10000
                End If
            End If
            stra = danal + nmm + "/1mes.haccp"
            fileExists3 = My.Computer.FileSystem.FileExists(stra)
            If fileExists3 Then
                proba3 = My.Computer.FileSystem.ReadAllText(stra)
                proba3 = Trim(proba3)
                dlina = proba3.Length
                If dlina > 0 Then
                    row = 1
                    inter = Val(proba3) * 1000000
                End If
            End If
            ' gll is text. An empty 1.haccp, or a value not above obnulen, counts as 0, which
            ' makes blu equal to tek.
            gll = 0
            If fileExists2 Then
                gll = My.Computer.FileSystem.ReadAllText(mod2)
                If gll = "" Then
                    gll = 0
                End If
                xx = Val(gll)
                If xx = obnulen Then
                    gll = 0
                End If
                If xx < obnulen Then
                    gll = 0
                End If
                blu = tek - Val(gll)
            End If
            ' A CCP number without 1.haccp ends the walk for this chart once the schedule checks
            ' below have run. Numbering therefore has to stay contiguous from 1.
            If fileExists2 = False Then
                opus = 6
                buba = 6
            End If
            ' Reset for each CCP before the schedule checks, so a hit from the previous CCP does
            ' not carry over.
            monitorang_pusk = 0


            stro = danal + nmm + "/1grafik.haccp"

            fileExists3 = My.Computer.FileSystem.FileExists(stro)
            If fileExists3 Then
                rot = My.Computer.FileSystem.ReadAllText(stro)
                rot = Trim(rot)
                dlina = rot.Length
                If dlina > 0 Then
                    row = 1
                    grafik_file = stro
                    grafik_min = gll
                    grafik_max = tek
                    ' inter becomes 10^18, which fits in a Long and is larger than any ten-digit
                    ' blu. With a schedule, only monitorang_pusk from grafik_orna can make the CCP
                    ' due.
                    inter = 1000000000000000000
                    grafik_orna()
                End If
            End If
            stro = danal + nmm + "/1plan.haccp"

            fileExists3 = My.Computer.FileSystem.FileExists(stro)
            If fileExists3 Then
                rot = My.Computer.FileSystem.ReadAllText(stro)
                rot = Trim(rot)
                dlina = rot.Length
                If dlina > 0 Then
                    row = 1
                    grafik_file = stro
                    grafik_min = gll
                    grafik_max = tek
                    inter = 1000000000000000000
                    ' Same treatment as the yearly schedule. The current slices are handed to
                    ' plan_orna as the prefix for each plan entry.
                    a_god_public = godd
                    a_den_public = denn
                    a_cas_public = casus
                    plan_orna()
                End If
            End If
            If pusm = 1 Then
                monitorang_pusk = 1
                pusm = 0
            End If
            ' The exit comes after the schedule files have been read, so the CCP that set opus is
            ' never shown.
            If opus >= 6 Then
                Exit Do
            End If
            Dim olgot As String
            Dim exitotlog As String
            Dim ooooot As Boolean
            ' When the comparison finds otlog.haccp later than tek, the CCP is skipped. If grom is
            ' 1 or more, the postponement is ignored once and grom resets to 0. An empty file
            ' counts as 0.
            If blu > inter Or monitorang_pusk = 1 Then
                olgot = danal + nmm + "/otlog.haccp"
                ooooot = My.Computer.FileSystem.FileExists(olgot)
                If ooooot Then
                    exitotlog = My.Computer.FileSystem.ReadAllText(olgot)
                    exitotlog = Trim(exitotlog)
                    If exitotlog = "" Then
                        exitotlog = 0
                    End If
                    If Val(exitotlog > Val(tek)) <> 0 Then
                        If grom < 1 Then
                            Continue Do
                        Else
                            grom = 0
                        End If
                    End If
                End If
                ' row is an Integer used as a condition. Only CCPs with at least one non-empty
                ' schedule file reach the dialog.
                If row Then
                    row = 0
                    f52.numerato = nmm
                    f52.WindowState = FormWindowState.Normal
                    f52.gorn2 = gorn
                    ' Turns danal .\moduli\shem\7blok\ into .\moduli\shem\7.blok_ktk, the chart's
                    ' CCP file, for f52.
                    f52.fktk = Replace(danal, "blok\", ".blok_ktk")
                    f52.otdir = danal + nmm + "\"
                    gorn = 0

                    delegat2 = danal + nmm
                    delegat2 = Replace(delegat2, ".\moduli\", "")
                    delegat2 = Replace(delegat2, "\", "_")
                    ' Example: danal .\moduli\shem\7blok\ with nmm 12 gives
                    ' C:\iso\shem\shem_7blok_12. When that file exists, the dialog is not opened
                    ' for this CCP.
                    delegat2 = "C:\iso\shem\" + delegat2
                    fileExists3 = My.Computer.FileSystem.FileExists(delegat2)
                    If fileExists3 = False Then
                        ' proot limits the sound to once per okna call. WaitToComplete blocks
                        ' until playback ends.
                        If proot <> 1 Then
                            My.Computer.Audio.Play(".\moduli\1.wav", AudioPlayMode.WaitToComplete)
                            proot = 1
                        End If
                        ' ShowDialog holds the walk until f52 closes. Meanwhile Timer100 keeps
                        ' okot at 1, so Timer2_Tick does nothing.
                        f52.ShowDialog()
                    End If
                End If
            End If

        Loop
        f52.Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Sets monitorang_pusk when any yearly-schedule entry of grafik_file lies strictly between
    ''' grafik_min and grafik_max. Each field supplies pairs at positions 0 and 3, which form
    ''' grafik_god + pair 3 + pair 0 + "0000". Example: grafik_god "24" and field "15.06" give
    ''' 2406150000. The last field of each record is skipped, because it follows the final
    ''' separator.
    ''' </summary>
    Public Sub grafik_orna()
        Dim counter, ii As Integer
        Dim ind As Integer = 0
        Dim godrafik() As String
        counter = 0



        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(grafik_file)
            MyReader.SetDelimiters("#12131415161718#")
            Dim godg As String
            Dim goda As String
            Dim currentRow As String()
            While Not MyReader.EndOfData
                currentRow = MyReader.ReadFields()
                godrafik = currentRow
                ind = 0
                counter = godrafik.Length
                counter = counter - 1
                For ii = 1 To counter
                    grafik_data = godrafik(ind)
                    ind = ind + 1
                    grafik_data = Trim(grafik_data)
                    godg = grafik_data.Substring(3, 2)
                    goda = grafik_data.Substring(0, 2)
                    grafik_data2 = CLng(grafik_god + godg + goda + "0000")
                    If grafik_data2 < grafik_max Then
                        If grafik_data2 > grafik_min Then
                            monitorang_pusk = 1
                        End If
                    End If
                Next
            End While
        End Using
    End Sub
    ''' <summary>
    ''' Same window test for daily-plan entries. Each field, with its dots removed, is appended to
    ''' the six-digit prefix of the current slices. Example: prefix 240305 and field "14.30" give
    ''' 2403051430. A field with other non-digit characters makes CLng throw.
    ''' </summary>
    Public Sub plan_orna()
        Dim counter, ii As Integer
        Dim ind As Integer = 0
        Dim godrafik() As String
        counter = 0
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(grafik_file)
            MyReader.SetDelimiters("#12131415161718#")
            Dim currentRow As String()
            While Not MyReader.EndOfData
                currentRow = MyReader.ReadFields()
                godrafik = currentRow
                ind = 0
                counter = godrafik.Length
                counter = counter - 1
                For ii = 1 To counter
                    grafik_data = godrafik(ind)
                    ind = ind + 1
                    grafik_data = Trim(grafik_data)
                    grafik_data2 = CLng(a_god_public + a_den_public + a_cas_public + grafik_data.Replace(".", ""))
                    If grafik_data2 < grafik_max Then
                        If grafik_data2 > grafik_min Then
                            monitorang_pusk = 1
                        End If
                    End If
                Next
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Runs okna over chart folders 1 to 1000. It has neither the okot check nor the f52.dm early
    ''' exit of Timer2_Tick.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nomerK As Boolean
        For Zstr = 1 To 1000
            danal = ".\moduli\shem\" + Zstr.ToString + "blok\"

            nomerK = My.Computer.FileSystem.DirectoryExists(danal)
            If nomerK Then
                opus = 0
                okna()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens f52 for the CCP on screen directly. Timer2 is paused while the dialog is open, so no
    ''' scan starts at the same time. nomer ends up as the selected chart's file number from Masif.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim nomer As Integer
        Timer2.Stop()
        nomer = ListBox1.SelectedIndex + 1
        nomer = Masif(ListBox1.SelectedIndex)

        danal = ".\moduli\shem\" + nomer.ToString + "blok\"
        f52.numerato = kt
        f52.WindowState = FormWindowState.Normal
        ' Replace turns katename .\moduli\shem\7blok into .\moduli\shem\7.blok_ktk.
        f52.fktk = Replace(katename, "blok", ".blok_ktk")
        f52.otdir = danal + kt.ToString + "\"
        gorn = 0
        f52.ShowDialog()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Runs only while okot is 0 and stops itself, then scans chart folders 1 to 1000 with okna.
    ''' The scan leaves early when a 10-minute postponement sets f52.dm to 1 during this pass, and
    ''' only a full pass goes on to Mhrono and Mmerop.
    ''' The interval is 6000 ms, or 600000 ms when haccp.minut10 is 1.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim exist As Boolean
        Dim exi As Integer
        If Module1.okot = 0 Then
            ' The timer stays stopped for the whole pass, including any modal f52 dialogs. This
            ' method does not start it again; Button6_Click does.
            Timer2.Stop()
            exi = 1
            f52.dm = 0
            For Zstr = 1 To 1000
                danal = ".\moduli\shem\" + Zstr.ToString + "blok\"

                exist = My.Computer.FileSystem.DirectoryExists(danal)
                If exist Then
                    opus = 0
                    okna()
                    If f52.dm = 1 Then
                        exi = 0
                        Exit For
                    End If
                End If
            Next
            If exi > 0 Then
                ' Form1 opens when Mhrono leaves Mhrono_A at 1. Otherwise Mmerop is tried, and
                ' Form38 opens when Mmerop_A is 1. Both branches set svotkl, start haccp.Timer3
                ' and haccp.Timer1, and call haccp.sakr before showing the child form inside
                ' haccp.
                Mhrono()
                If Mhrono_A = 1 Then
                    svotkl = 1
                    haccp.Timer3.Start()
                    Dim ForMa As New Form1
                    ForMa.MdiParent = haccp
                    ForMa.ShowIcon = True
                    ForMa.ShowInTaskbar = True
                    ForMa.Timer2.Interval = 1
                    haccp.sakr()
                    haccp.baga = 1
                    ForMa.Show()
                    haccp.Timer1.Start()
                Else
                    Mmerop()
                    If Mmerop_A = 1 Then
                        svotkl = 1
                        haccp.Timer3.Start()
                        Dim ForMa As New Form38
                        ForMa.MdiParent = haccp
                        ForMa.ShowIcon = True
                        ForMa.ShowInTaskbar = True
                        ForMa.Timer2.Interval = 1
                        haccp.sakr()
                        haccp.baga38 = 1
                        ForMa.Show()
                        haccp.Timer1.Start()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds an HTML page with the selected chart, the CCP, and each caption with its box text. It
    ''' saves the page as moduli\monit.htm relative to the current directory and shows it in
    ''' WebBrowser1 on Panel3. The page also stays in sapis for doc and the save dialog.
    ''' </summary>
    Public Sub Webr()
        Dim scs2, scs, konto, sard As String
        ' This local hides the form field of the same name, so these rows use plain cells.
        Dim tdclas As String
        Dim HTML As String
        Dim rowt1 As String
        Dim hdMon As String
        hdMon = haccp.Licensia + "<br>код - " + haccp.ikod + "<br><br><b> План контролю КТК</b>"


        scs2 = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" + hdMon
        konto = "<p>&nbsp;</p></body></html>"
        scs = "<table width='700'border='1' cellspacing='0' bordercolor='#000000'>  <tr>    <td><b>Розділ </b></td> <td><b>Зміст</b></td></tr>"
        HTML = "<tr><td>"
        tdclas = "</td><td>"
        rowt1 = "</td></tr>"
        sard = "</table>"
        sapis = (scs2) + (scs)
        sapis = sapis + (HTML) + "Технологічний процес" + (tdclas) & ListBox1.SelectedItem & rowt1
        sapis = sapis + (HTML) + "Критична точка контролю" + (tdclas) & ListBox2.SelectedItem & rowt1
        sapis = sapis + (HTML) + (Label3.Text) + (tdclas) + (TextBox1.Text) + rowt1
        sapis = sapis + (HTML) + (Label4.Text) + (tdclas) + (TextBox4.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label13.Text) + (tdclas) + (TextBox3.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label5.Text) + (tdclas) + (TextBox5.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label7.Text) + (tdclas) + (TextBox7.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label6.Text) + (tdclas) + (TextBox6.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label8.Text) + (tdclas) + (TextBox8.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label9.Text) + (tdclas) + (TextBox9.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label10.Text) + (tdclas) + (TextBox10.Text) + (rowt1)
        sapis = sapis + (HTML) + (Label11a.Text) + (tdclas) + (TextBox11.Text) + (rowt1) + (sard) + (konto)
        ' Box texts hold real newlines, which are turned into <br> so they show as line breaks in
        ' the page.
        sapis = sapis.Replace(vbNewLine, "<br>")


        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        Panel3.Visible = True
        ' CurDir() supplies the absolute path the browser needs. It points at the file written
        ' above only while the current directory is unchanged.
        WebBrowser1.Navigate(CurDir() + "\moduli\monit.htm")
    End Sub

    ''' <summary>
    ''' Shows the report for the one CCP and hides the controls that Button19_Click restores.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Label11.Visible = False
        Label12.Visible = False
        PictureBox202.Visible = False

        Webr()
        PictureBox1.Visible = False
        Button3.Visible = False
        Panel2.Visible = False
        PictureBox13.Visible = False
        Label1.Visible = False
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Panel3.Visible = False
        PictureBox1.Visible = True
        Button3.Visible = True
        Panel2.Visible = True
        PictureBox13.Visible = True
        Label1.Visible = True
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. " +
                   "   " +
                   "Для этого кликните соседний значок  -W-   ,   далее для вызова печати используйте интерфейс  Microsoft Word. ", "Как распечатать протокол.")
    End Sub

    ''' <summary>
    ''' doc writes sapis to a temp file, which is then opened in Word through late-bound COM. haccp
    ''' is taken off TopMost first so the editor window can appear in front.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()

        Dim Exw As Object
        Exw = CreateObject("Word.Application")
        Exw.Visible = True
        Dim Doct As Object
        Doct = Exw.Documents
        Doct.Open(filename_tmp)
    End Sub

    ''' <summary>
    ''' GetTempFileName creates a new empty temp file on each call, and the HTML overwrites it.
    ''' Nothing here deletes these files.
    ''' </summary>
    Public Sub doc()
        Dim filetemp As String
        filetemp = sapis
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, filetemp, False)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim zimia As String
        zimia = "безіменний"
        SaveFileDialog1.FileName = zimia + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the HTML in sapis under the chosen .doc name without converting it.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim compile_file As String
        Dim knopo As String
        compile_file = SaveFileDialog1.FileName
        knopo = sapis
        My.Computer.FileSystem.WriteAllText(compile_file, knopo, False)
    End Sub
    ''' <summary>
    ''' Same schedule lookup as interval, but the result goes into pl7 for the plan row. Unlike
    ''' interval it sets no default, so pl7 keeps the CCP's seventh field when no schedule file has
    ''' content.
    ''' </summary>
    Public Sub interval2()
        Dim dline As String
        Dim sost As String
        Dim freme As Integer
        Dim grafik As String
        Dim den As String
        dline = katename + "/" + kt.ToString
        TextBox10.Text = "У випадки виникнення необхідності"
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1cas.haccp")
        If fileExists Then
            sost = My.Computer.FileSystem.ReadAllText(dline + "/1cas.haccp")
            sost = Trim(sost)
            freme = sost.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                If sost = "1" Then
                    pl7 = grafik + " " + sost + "    година"
                Else
                    pl7 = grafik + " " + sost + "    годин"
                End If
                sost = ""
            End If
        End If

        fileExists = My.Computer.FileSystem.FileExists(dline + "/1mes.haccp")
        If fileExists Then
            den = My.Computer.FileSystem.ReadAllText(dline + "/1mes.haccp")
            den = Trim(den)
            freme = den.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                If den = "1" Then
                    pl7 = grafik + " " + den + "  місяць"
                Else
                    pl7 = grafik + " " + den + "  місяців"
                End If
                den = ""
            End If
        End If
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1den.haccp")
        If fileExists Then
            den = My.Computer.FileSystem.ReadAllText(dline + "/1den.haccp")
            den = Trim(den)
            freme = den.Length
            If freme > 0 Then
                grafik = "Інтервал між моніторингом:"
                If den = "1" Then
                    pl7 = grafik + " " + den + "  день"
                Else
                    pl7 = grafik + " " + den + "  днів"
                End If
                den = ""
            End If
        End If
        fileExists = My.Computer.FileSystem.FileExists(dline + "/1grafik.haccp")
        If fileExists Then
            Dim GetGra As String
            Dim godrafik() As String
            GetGra = My.Computer.FileSystem.ReadAllText(dline + "/1grafik.haccp")
            GetGra = Trim(GetGra)
            freme = GetGra.Length
            If freme > 0 Then
                grafik = "Годовой график:"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dline + "/1grafik.haccp")
                    MyReader.SetDelimiters("#12131415161718#")
                    Dim currentRow As String()
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        godrafik = currentRow
                        pl7 = (grafik + " кількість -  " + (godrafik.Length - 1).ToString)
                    End While
                End Using
            End If
        End If

        fileExists = My.Computer.FileSystem.FileExists(dline + "/1plan.haccp")
        If fileExists Then
            Dim GetGra As String
            Dim godrafik() As String
            GetGra = My.Computer.FileSystem.ReadAllText(dline + "/1plan.haccp")
            GetGra = Trim(GetGra)
            freme = GetGra.Length
            If freme > 0 Then
                grafik = "Денний план:"


                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dline + "/1plan.haccp")
                    MyReader.SetDelimiters("#12131415161718#")
                    Dim currentRow As String()
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        godrafik = currentRow
                        pl7 = (grafik + " кількість -  " + (godrafik.Length - 1).ToString)
                    End While
                End Using
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens Form55 only when moduli\setvkl.haccp holds 1. A missing file leaves S_vkl at 0, and
    ''' the message is shown instead.
    ''' </summary>
    Public Sub obnov()
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then
            Dim ForMa As New Form55
            ForMa.WindowState = FormWindowState.Normal
            ForMa.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" + vbNewLine + "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        Dim ForMa As New Form43
        ForMa.WindowState = FormWindowState.Normal
        ForMa.ShowDialog()
    End Sub

    ''' <summary>
    ''' Creates C:\iso\shem, the folder in which okna looks for per-CCP suppression files.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Computer.FileSystem.DirectoryExists("C:\iso\shem") = False Then
            My.Computer.FileSystem.CreateDirectory("C:\iso\shem")
        End If

    End Sub
    ''' <summary>
    ''' Edits the box chosen by TB in Form46. Its text goes in, and on return every perenos sequence
    ''' becomes a line break. Button1 is shown so the change can be saved; nothing is written until
    ''' then. A TB value not listed leaves both sides unchanged.
    ''' </summary>
    Private Sub PictureBox202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox202.Click
        PictureBox202.Visible = False
        Button1.Visible = True
        Dim forma46 As New Form46
        If TB = 3 Then
            forma46.RichTextBox1.Text = TextBox3.Text
        End If
        If TB = 6 Then
            forma46.RichTextBox1.Text = TextBox6.Text
        End If
        If TB = 5 Then
            forma46.RichTextBox1.Text = TextBox5.Text
        End If
        If TB = 7 Then
            forma46.RichTextBox1.Text = TextBox7.Text
        End If
        If TB = 8 Then
            forma46.RichTextBox1.Text = TextBox8.Text
        End If
        If TB = 9 Then
            forma46.RichTextBox1.Text = TextBox9.Text
        End If
        If TB = 11 Then
            forma46.RichTextBox1.Text = TextBox11.Text
        End If

        forma46.ShowDialog()
        If TB = 3 Then
            TextBox3.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 6 Then
            TextBox6.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 5 Then
            TextBox5.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 7 Then
            TextBox7.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 8 Then
            TextBox8.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 9 Then
            TextBox9.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 11 Then
            TextBox11.Text = Replace(forma46.RichTextBox1.Text, perenos, vbNewLine)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its text has been read.
        forma46.Dispose()
    End Sub


    ''' <summary>
    ''' okot mirrors f52's visibility. Timer2_Tick scans only while okot is 0, so no scan begins
    ''' while the dialog is on screen.
    ''' </summary>
    Private Sub Timer100_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer100.Tick
        If f52.Visible = True Then
            okot = 1
        Else
            okot = 0
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If

        Close()
    End Sub

    ''' <summary>
    ''' Builds the full plan for the selected chart: template text from moduli\pl\1.txt and 2.txt
    ''' around the chart title, then one row per listed CCP from plan and linel. It is shown the
    ''' same way as Webr's page. fields2 and katename are reloaded from the saved file, so edits
    ''' that have not been saved do not appear.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        PictureBox5.Visible = False
        PictureBox202.Visible = False

        Label11.Visible = False
        Label12.Visible = False
        Label1.Visible = False
        Panel2.Visible = False
        PictureBox13.Visible = False
        PictureBox1.Visible = False
        Button3.Visible = False
        ' Both template files must exist, because ReadAllText throws otherwise.
        plan1 = My.Computer.FileSystem.ReadAllText("moduli\pl\1.txt")
        plan2 = My.Computer.FileSystem.ReadAllText("moduli\pl\2.txt")
        sapis = plan1 + "<b>План  HACCP<br><br>" & (ListBox1.SelectedItem) & "</b><br><br>" & plan2
        Dim dannn As String
        Dim napis As String
        Dim fil_tk As Boolean
        Dim kone As Integer
        kone = 0
        dannn = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok_ktk"
        katename = ".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + "blok"

        tekst_file = "########"
        fil_tk = My.Computer.FileSystem.FileExists(dannn)
        If fil_tk Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dannn)
                MyReader.SetDelimiters(tekst_file)
                Dim currentRow As String()
                While Not MyReader.EndOfData
                    currentRow = MyReader.ReadFields()
                    fields2 = currentRow
                End While
            End Using
            If fields2.Length > 239 Then
                For nomer As Integer = 1 To 30
                    napis = Trim(fields2(kone))
                    ' Same test as ktkm: the trimmed first field of each nine-field block must be
                    ' longer than two characters.
                    If napis.Length > 2 Then
                        ktk = nomer
                        plan()
                        linel()
                    End If
                    kone = kone + 9
                Next
            End If
        End If

        ' A closing table tag is added once, after all rows.
        sapis = sapis & "</table>"
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        Panel3.Visible = True
        WebBrowser1.Navigate(CurDir() + "\moduli\monit.htm")

    End Sub
    ''' <summary>
    ''' Appends one table row of eleven cells, pl1 to pl11, joined with tdclas from forma.
    ''' </summary>
    Public Sub linel()
        sapis = sapis + "<tr><td class='стиль13'>&nbsp;" + (pl1) + (tdclas) + (pl2) + (tdclas) + (pl3) + (tdclas) + (pl4) + (tdclas) + (pl5) + (tdclas) + (pl6) + (tdclas) + (pl7) + (tdclas) + (pl8) + (tdclas) + (pl9) + (tdclas) + (pl10) + (tdclas) + (pl11) + "</td></tr>"

    End Sub

    ''' <summary>
    ''' Fills pl1 to pl11 for CCP ktk from fields2, with the same offsets as
    ''' ListBox2_SelectedIndexChanged but in plan column order. It sets kt for interval2 and then
    ''' restores the previous kt.
    ''' </summary>
    Public Sub plan()
        Dim priv As String
        Dim dro, rar As String
        Dim k As Integer
        Dim ktWas As Integer = kt
        k = Val(ktk)

        pl2 = "KTK № " + k.ToString
        kt = k
        k = (k * 9)
        ' Columns: pl4 gets the first field, pl10 the second, pl9 the third, pl11 the fourth, and
        ' pl5 to pl8 the fifth to eighth. Example: CCP 2 gives k = 18 and reads fields2(9) to
        ' fields2(17).
        pl4 = fields2(k - 9)
        pl10 = fields2(k - 8)
        pl9 = fields2(k - 7)
        pl11 = fields2(k - 6)
        pl5 = fields2(k - 5)
        pl6 = fields2(k - 4)
        pl7 = fields2(k - 3)
        pl8 = fields2(k - 2)
        ' The chart link is parsed exactly as in ListBox2_SelectedIndexChanged, with a
        ' three-character step number and an optional file name.
        filestr = fields2(k - 1)

        If filestr.Length > 6 Then
            Zstr = Trim(filestr.Substring(0, 3))
            filestr = Trim(filestr.Substring(3))
            Zstr = Zstr * 4
            If filestr = "" Then
                fields3 = Form44.polja(".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok")
            Else

                filestr = ".\moduli\shem\" + filestr

                fileExists = My.Computer.FileSystem.FileExists(filestr)
                If fileExists Then
                    Tstr = My.Computer.FileSystem.ReadAllText(filestr)
                    If Tstr.Length > 100 Then
                        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filestr)
                            MyReader.SetDelimiters("########")
                            Dim currentRow As String()
                            While Not MyReader.EndOfData
                                currentRow = MyReader.ReadFields()
                                fields3 = currentRow
                            End While
                        End Using
                    End If
                End If
            End If
        Else
            Zstr = Trim(filestr)
            Zstr = Zstr * 4
            filestr = ""
            fields3 = Form44.polja(".\moduli\shem\" + Masif(ListBox1.SelectedIndex).ToString + ".blok")
        End If

        priv = Trim(fields3(Zstr - 4))
        priv = priv.Substring(26)
        priv = Replace(priv, "<br>", vbNewLine)

        pl1 = priv
        dro = Trim(fields3(Zstr - 3))
        dro = Replace(dro, "<br>", vbNewLine)
        rar = Trim(fields3(Zstr - 2))
        rar = Replace(rar, "<br>", vbNewLine)
        ' pl3 joins the step's second and third fields with a blank line between them.
        pl3 = dro + vbNewLine + vbNewLine + rar
        ' interval2 reads the schedule files under katename\kt, which is why kt was switched to
        ' this CCP above.
        interval2()
        kt = ktWas

    End Sub


End Class
End Namespace
