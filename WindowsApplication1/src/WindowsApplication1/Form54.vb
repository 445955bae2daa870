' Builds an HTML activity report for the current year and the two years before it, saves it as
' moduli\otcet.htm, shows it in WebBrowser1, and offers it for Word, for saving as .doc, and for
' web publishing. Form54_Load drives the work: it sets shared HTML fragments, then for each year
' calls dni (monthly day grids into MT) and sagrus (count tables into GLTABL through analis,
' analis1 and analis2); prosrocka's timeliness table is added for the current year only. The
' helpers pass data only through class fields such as god, put, bukf, files, Masif, FRAGMENT, numo
' and gugaus, so each caller must set those fields before every call, and the call order in
' Form54_Load matters. Timer1 later turns the saved report into a publishing page with a post
' form, and the picture-box handlers reuse the same saved file.
Namespace WindowsApplication1
Public Class Form54

    ''' <summary>
    ''' Full report prefix: BODI_ud followed by the year heading SAGOLOV. Form54_Load places every
    ''' year section between BODI and BODI2 before saving.
    ''' </summary>
    Dim BODI As String

    ''' <summary>
    ''' HTML head and body opening. Timer1_Tick removes this exact text from the saved report, so
    ''' the value must be the same when the report is built and when it is stripped.
    ''' </summary>
    Dim BODI_ud As String
    ''' <summary>
    ''' Closing tail of the report. Timer1_Tick also strips it by exact match before embedding the
    ''' body in the publishing form.
    ''' </summary>
    Dim BODI2 As String
    Dim hacsagolj As String
    Dim NASVMONIT1 As String
    Dim NASVMONIT2 As String
    ''' <summary>
    ''' Header rows for the count tables. TABL1 has four titled columns and is used by analis and
    ''' analis2. TABL1a leaves the last two headers blank for analis1, whose rows hold &amp;nbsp; in
    ''' those cells.
    ''' </summary>
    Dim TABL1 As String
    Dim TABL1a As String
    Dim TABL2 As String
    ''' <summary>
    ''' Tables from one sagrus pass. sagrus clears GLTABL at its start, so Form54_Load copies it
    ''' into GLTABL1, GLTABL2 or GLTABL3 before it starts the next year's pass.
    ''' </summary>
    Dim GLTABL As String
    Dim GLTABL1 As String
    Dim GLTABL2 As String
    Dim GLTABL3 As String
    ''' <summary>
    ''' Timeliness table built by prosrocka. It is placed only in GLTABL1, so it appears in the
    ''' current-year section alone.
    ''' </summary>
    Dim GLTABLp As String
    ''' <summary>
    ''' Rows of the table currently being built. analis and analis1 reset it on each call, and
    ''' analis2 resets it for each block folder.
    ''' </summary>
    Dim FRAGMENT As String
    Dim SAGOLOV As String
    Dim REESTR As String
    Dim shem As String
    Dim zit1 As String
    Dim TR1 As String
    Dim TR2 As String
    Dim TD As String
    Dim T As String
    ''' <summary>
    ''' Cell openings with widths 68%, 13%, 11% and 8%, matching the header rows, so each data row
    ''' sits under the name, quantity, nonconformity and decision columns.
    ''' </summary>
    Dim TD1 As String
    Dim TD2 As String
    Dim TD3 As String
    Dim TD4 As String
    Dim A As String
    Dim nasvamon As String
    Dim nasv As String
    ''' <summary>
    ''' Counts for one folder, reset on each loop turn. kolvo comes from *.haccp files, nesootv from
    ''' *.n files and risenie from *.r files. Each is Masif.Count after obnule has kept only names
    ''' above obnul.
    ''' </summary>
    Dim kolvo As Long
    Dim nesootv As Long
    Dim risenie As Long
    ''' <summary>
    ''' Set to 1 by analis, analis1 or analis2 when any folder has at least one counted *.haccp
    ''' file. Form54_Load clears it before each earlier year and adds that year's section only when
    ''' it is set again.
    ''' </summary>
    Dim gugaus As Long
    Dim nm As Long
    ''' <summary>
    ''' Row style chosen by sagrus: 0 fills all four cells, 1 leaves the last two cells as
    ''' &amp;nbsp;.
    ''' </summary>
    Dim bukf As Long
    Dim dv As Long
    Dim sapis As String
    Dim mod2 As String
    Dim mod3 As String
    ''' <summary>
    ''' File list shared by analis, analis1, analis2 and obnule. Each caller assigns it right before
    ''' calling obnule, which reads it.
    ''' </summary>
    Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    ''' <summary>
    ''' Two-character year text used in folder paths and headings. Form54_Load lowers it by one
    ''' twice, so after loading it holds the earliest of the three years.
    ''' </summary>
    Dim god As String
    Dim god2 As String
    ''' <summary>
    ''' Folder prefix for analis and analis1, set by sagrus. The loop appends numbers 1001 to 2000
    ''' to it.
    ''' </summary>
    Dim put As String
    Dim vd As String
    Dim filename_tmp As String
    Dim Tex As String
    Dim fields3() As String
    Dim perenos As String
    Dim fields2() As String
    Dim fields_graf() As String
    Dim fields_ktk() As String
    Dim fields_ktk2() As String
    ''' <summary>
    ''' Paths kept by obnule from files. The counts are read as its Count right after each obnule
    ''' call.
    ''' </summary>
    Dim Masif As New List(Of String)
    Dim op1 As String
    Dim sele As String
    ''' <summary>
    ''' Monthly day grids added by robota across a dni pass. Form54_Load clears it before each
    ''' earlier year, because robota only appends.
    ''' </summary>
    Dim MT As String
    ''' <summary>
    ''' Rows counted in the current table. A zero count makes analis and analis1 add a blank row,
    ''' and analis2 skips the block table.
    ''' </summary>
    Dim numo As Long
    ''' <summary>
    ''' Threshold from moduli/obnul.haccp. obnule counts only files whose first ten name characters
    ''' give a number above it, so 0 counts every file whose name starts with a positive number.
    ''' </summary>
    Public obnul As Long
    ''' <summary>
    ''' Z1 to Z31 hold "01" to "31" when that day appears in a registry record, otherwise "--". Z is
    ''' the field currently being tested.
    ''' </summary>
    Dim Z As String
    Dim Z1 As String
    Dim Z2 As String
    Dim Z3 As String
    Dim Z4 As String
    Dim Z5 As String
    Dim Z6 As String
    Dim Z7 As String
    Dim Z8 As String
    Dim Z9 As String
    Dim Z10 As String
    Dim Z11 As String
    Dim Z12 As String
    Dim Z13 As String
    Dim Z14 As String
    Dim Z15 As String
    Dim Z16 As String
    Dim Z17 As String
    Dim Z18 As String
    Dim Z19 As String
    Dim Z20 As String
    Dim Z21 As String
    Dim Z22 As String
    Dim Z23 As String
    Dim Z24 As String
    Dim Z25 As String
    Dim Z26 As String
    Dim Z27 As String
    Dim Z28 As String
    Dim Z29 As String
    Dim Z30 As String
    Dim Z31 As String
    ''' <summary>
    ''' Month number 1 to 12, set by dni before each robota call and used both in the registry path
    ''' and for the month name.
    ''' </summary>
    Dim mmes As String
    Dim filip As String
    Private Sub Form54_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Visible = True
        ' The two characters at offset 8 of Data_cas2's text become god. "20" & god forms the
        ' printed year, and god also names the per-year folders that are searched.
        vd = Data_cas2()
        god = vd.Substring(8, 2)

        vd = Data_cas2()


        ' Fills MT with the current year's day grids. It must run before god changes, because
        ' GLTABL1 below takes the MT from this pass.
        Call dni()

        ' Timer3 polls the page after publishing. It stays stopped until PictureBox61_Click starts
        ' it.
        Timer3.Stop()

        Dim g As Boolean
        g = My.Computer.FileSystem.FileExists("moduli\pereno.haccp")
        ' perenos is inserted after the year heading and before and after each count table.
        perenos = My.Computer.FileSystem.ReadAllText("moduli\pereno.haccp")
        ' Must run before the first sagrus, since obnule compares every file-name prefix against
        ' obnul.
        Call obnulfile()

        ' Heading for the current year, followed by perenos. Example: god "24" prints "Отчет за
        ' 2024 год."
        SAGOLOV = "<p style='font-size: 13pt'><font color='#0000FF'><b><br>Отчет за 20" & god & " год. </b></font></p>" & perenos
        hacsagolj = "<br><table width='96%' border='0' cellspacing='0'><tr><td bgcolor='#6699CC'><font color='#FFFFFF'><p style='font-size: 16pt'> Аналіз функціонування СМБПП електронним додатком HACCP-TRADING</p></font></td></tr></table>"

        ' Registration block from the haccp form's values. It appears only in the published copy
        ' that Timer1_Tick builds, not in otcet.htm.
        REESTR = "<p style='font-size: 13pt'><font color='#666666'><b>Суб'єкт господарювання - " & haccp.Licensia & "<br><br>Підприємство - " & haccp.Predpriatie & "<br><br>Зареєстровано в реєстрі за  №  " & haccp.ikod & "</b></p></font>"


        BODI_ud = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>"

        BODI = BODI_ud & SAGOLOV
        BODI2 = "<p>&nbsp;</p></body></html>"

        NASVMONIT1 = "<p style='font-size: 13pt'><strong>"
        NASVMONIT2 = "</strong></p>"

        ' Both header variants begin and end with perenos, so that text also appears between each
        ' section heading and its table and after the header row.
        TABL1 = perenos & "<table width='96%' border='1' bordercolor='#000000' cellspacing='0'><tr><td width='68%'><p style='font-size: 13pt'>Найменування заходу</font></td><td width='13%'><p style='font-size: 13pt'>Кількість</font></td><td width='11%'><p style='font-size: 13pt'>Невідповідності</font></td>    <td width='8%'><p style='font-size: 13pt'>Рішення</font></td></tr>" & perenos
        TABL1a = perenos & "<table width='96%' border='1' bordercolor='#000000' cellspacing='0'><tr><td width='68%'><p style='font-size: 13pt'>Найменування заходу</font></td><td width='13%'><p style='font-size: 13pt'>Кількість</font></td><td width='11%'><p style='font-size: 13pt'>&nbsp;</font></td>    <td width='8%'><p style='font-size: 13pt'>&nbsp;</font></td></tr>" & perenos
        TABL2 = "</table>" & perenos

        TR1 = "<tr>"
        TR2 = "</tr>"

        T = "<td>"
        TD = "</td>"
        TD1 = " <td width='68%'><p style='font-size: 13pt'>"
        TD2 = " <td width='13%'><p style='font-size: 13pt'>"
        TD3 = " <td width='11%'><p style='font-size: 13pt'>"
        TD4 = " <td width='8%'><p style='font-size: 13pt'>"


        Me.WindowState = FormWindowState.Maximized


        ' A static page is shown while the report is built. PictureBox1 stays visible until
        ' Timer1_Tick loads the finished report and hides it.
        WebBrowser1.Navigate(Application.StartupPath & "\" & "moduli\1.htm")
        ' sagrus uses TR1, TD1 to TD4, TABL1, TABL1a and TABL2, so those fields must be set before
        ' this first call.
        Call sagrus()

        Call prosrocka()
        ' Current-year section: timeliness table, then count tables, then the monthly day grids.
        GLTABL1 = GLTABLp & GLTABL & MT
        ' With Option Strict off, the subtraction gives a number that is converted back to text.
        ' For example "24" becomes "23". A value such as "10" becomes "9", without a leading zero.
        god = god - 1
        MT = ""

        ' Cleared so that only the coming pass over the earlier year can set it.
        gugaus = 0

        Call dni()
        Call sagrus()

        ' The previous year's section is added only when that year had counted entries. Otherwise
        ' GLTABL2 stays Nothing and adds nothing to the page.
        If gugaus > 0 Then
            GLTABL2 = "<br><br><p style='font-size: 13pt'><font color='#0000FF'><b>" & haccp.Licensia & "<br>Звіт за 20" & god & " год. </b></font></p>" & perenos & GLTABL & MT
        End If


        ' Second step back, to two years before the current year. The same pattern follows: clear
        ' MT and gugaus, then rebuild both.
        god = god - 1
        MT = ""

        gugaus = 0

        Call dni()
        Call sagrus()

        If gugaus > 0 Then
            GLTABL3 = "<br><br><p style='font-size: 13pt'><font color='#0000FF'><b>" & haccp.Licensia & "<br>Звіт за 20" & god & " рік. </b></font></p>" & perenos & GLTABL & MT
        End If


        ' Sections that were never assigned are Nothing, and & treats Nothing as an empty string,
        ' so missing years simply drop out.
        sapis = BODI & GLTABL1 & GLTABL2 & GLTABL3 & BODI2

        ' otcet.htm is the source read by Timer1_Tick, doc and SaveFileDialog1_FileOk.
        My.Computer.FileSystem.WriteAllText(("moduli\otcet.htm"), sapis, False)

        ' Timer1 builds the publishing page on its first tick and then stops itself.
        Timer1.Start()
        Timer2.Start()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim put1 As String

        put1 = "moduli\otcet.htm"


        ' Only the first line of setinter_otcet.txt, trimmed, is kept as the base address, and
        ' svit.php is appended to it in the form. Without the file, put_internet_otcet keeps
        ' whatever value it already had.
        If My.Computer.FileSystem.FileExists("moduli\setinter_otcet.txt") Then
            If My.Computer.FileSystem.FileExists("moduli\setinter_otcet.txt") Then
                put_internet_otcet = Trim(My.Computer.FileSystem.ReadAllText("moduli\setinter_otcet.txt"))
                If put_internet_otcet.IndexOf(vbCrLf) > -1 Then
                    put_internet_otcet = Trim(put_internet_otcet.Substring(0, put_internet_otcet.IndexOf(vbCrLf)))
                End If

            End If
        End If

        ' Reads back the saved report rather than sapis, so the published text matches the file on
        ' disk.
        Tex = My.Computer.FileSystem.ReadAllText(put1)

        ' Removing the exact head and tail strings leaves only the body content. The registration
        ' block and title bar are then placed in front of it.
        Dim tx As String = Tex.Replace(BODI_ud, "")
        tx = tx.Replace(BODI2, "")

        tx = REESTR & hacsagolj & tx
        ' The text goes into a value attribute quoted with ', so each ' is turned into the marker
        ' ######*###### so that it cannot end the attribute early.
        tx = tx.Replace("'", "######*######")

        Dim tx2 As String
        ' The page holds one submit button and two hidden fields: kod with haccp.ikod and zap with
        ' the whole prepared report. Submitting posts them to the configured address.
        tx2 = "<html><head> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'><form name='form1' method='post' action=' " & put_internet_otcet & "svit.php'><input type='submit' name='Submit' value='Опублікувати в інтернеті'><input type='hidden' name='kod' value='" & haccp.ikod & "'><input type='hidden' name='zap' value='" & tx & "'></form></body></html>"

        My.Computer.FileSystem.WriteAllText((".\moduli\otcet_publik.htm"), tx2, False)


        PictureBox1.Visible = False
        ' Relative paths such as moduli\ are resolved against the current directory here and
        ' throughout, so the current directory must be the application folder.
        WebBrowser1.Navigate(CurDir() & "\" & "moduli\otcet.htm")
        ' Stopping here makes this handler run once per load.
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Builds one section table for the numbered folders under put. A folder is listed only if it
    ''' holds protokol.haccp, and its row holds that file's text and the filtered counts of files
    ''' under its god subfolder.
    ''' </summary>
    Sub analis()
        FRAGMENT = " "
        A = ""
        numo = 0


        ' Example: bh 1 gives nm 1001, so with put "./moduli/mod" and god "24" the paths are
        ' "./moduli/mod1001/protokol.haccp" and "./moduli/mod1001/24".
        For bh As Long = 1 To 1000

            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"

            nm = 1000 + bh

            mod2 = put & nm & "/protokol.haccp"
            mod3 = put & nm & "/" & god

            ' Folders without protokol.haccp are skipped entirely. The file's full text becomes
            ' the row label.
            Dim e As Boolean = My.Computer.FileSystem.FileExists(mod2)
            If e = True Then
                Dim tx1 As String
                tx1 = My.Computer.FileSystem.ReadAllText(mod2)

                Dim g As Boolean = My.Computer.FileSystem.DirectoryExists(mod3)
                If g = True Then
                    ' Each search covers all subfolders of the year folder. obnule then keeps only
                    ' names above obnul, and the kept count replaces the zero set at the top of
                    ' the loop.
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                    If files.Count > 0 Then
                        obnule()
                        nesootv = Masif.Count
                    End If
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                    If files.Count > 0 Then
                        obnule()
                        risenie = Masif.Count
                    End If
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                    If files.Count > 0 Then
                        obnule()
                        kolvo = Masif.Count
                        ' A folder counts toward numo and gugaus only through its *.haccp files.
                        ' *.n or *.r files alone do not make it count.
                        If kolvo > 0 Then
                            numo = numo + 1
                            gugaus = 1
                        End If
                    End If
                End If


                ' Rows are written only when kolvo is positive, so a folder holding only .n or .r
                ' files adds no row.
                If kolvo > 0 Then
                    nasv = tx1

                    If bukf = 0 Then
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2
                    Else
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
                    End If

                End If
            End If
        Next

        ' Keeps the table from being empty: when no folder produced a row, one row of &nbsp; cells
        ' is added.
        If numo < 1 Then
            FRAGMENT = FRAGMENT & TR1 & TD1 & "&nbsp;" & TD & TD2 & "&nbsp;" & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
        End If

        ' Appends heading, header row, rows and closing tag to GLTABL, which sagrus cleared at its
        ' start.
        GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1 & FRAGMENT & TABL2 & "<br><br>"

    End Sub
    ''' <summary>
    ''' Runs one year's pass. It clears GLTABL, then adds four folder sections in a fixed order,
    ''' each with its own put prefix, heading and bukf, and finally the block tables from analis2.
    ''' god must already hold the wanted year.
    ''' </summary>
    Sub sagrus()
        GLTABL = ""

        bukf = 0
        nasvamon = "Хронологічні моніторинги:"
        put = "./moduli/mod"
        Call analis()


        bukf = 0
        nasvamon = "Процесуальні моніторинги:"
        put = "./moduli/moduli/mod"
        Call analis()

        bukf = 1
        nasvamon = "Протоколювання заходів:"
        put = "./moduli/moduli3/mod"
        Call analis1()

        bukf = 1
        nasvamon = "Протоколювання подій:"
        put = "./moduli/moduli2/mod"
        Call analis1()

        Call analis2()

    End Sub
    ''' <summary>
    ''' Same scan as analis, but the header is TABL1a. sagrus always sets bukf to 1 before calling
    ''' it, so rows leave the nonconformity and decision cells blank.
    ''' </summary>
    Sub analis1()
        FRAGMENT = " "
        A = ""

        numo = 0

        For bh As Long = 1 To 1000

            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"

            nm = 1000 + bh

            mod2 = put & nm & "/protokol.haccp"
            mod3 = put & nm & "/" & god

            Dim d As Boolean = My.Computer.FileSystem.FileExists(mod2)
            If d = True Then
                Dim tx1 As String
                tx1 = My.Computer.FileSystem.ReadAllText(mod2)

                Dim g As Boolean = My.Computer.FileSystem.DirectoryExists(mod3)
                If g = True Then
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                    If files.Count > 0 Then
                        obnule()
                        nesootv = Masif.Count
                    End If
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                    If files.Count > 0 Then
                        obnule()
                        risenie = Masif.Count
                    End If
                    files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                    If files.Count > 0 Then
                        obnule()
                        kolvo = Masif.Count
                        If kolvo > 0 Then
                            numo = numo + 1
                            gugaus = 1
                        End If
                    End If

                End If


                If kolvo > 0 Then
                    nasv = tx1

                    If bukf = 0 Then
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2
                    Else
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
                    End If

                End If
            End If
        Next

        If numo < 1 Then
            FRAGMENT = FRAGMENT & TR1 & TD1 & "&nbsp;" & TD & TD2 & "&nbsp;" & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
        End If

        ' TABL1a pairs with the blank cells written when bukf is 1.
        GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1a & FRAGMENT & TABL2 & "<br><br>"


    End Sub

    ''' <summary>
    ''' Adds one table per block folder .\moduli\shem\{n}blok\ for n from 1 to 1000. Each table has
    ''' a row for every numbered subfolder 1 to 30 that has a god subfolder. The heading and the row
    ''' labels come from the block's .blok description files through shema and nasvktk.
    ''' </summary>
    Sub analis2()
        For bh As Long = 1 To 1000
            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"

            ' Example: bh 3 checks ".\moduli\shem\3blok\". Its description file is
            ' ".\moduli\shem\3.blok", with a dot and no trailing folder separator.
            Dim mog As String = ".\moduli\shem\" & bh & "blok\"

            Dim e As Boolean = My.Computer.FileSystem.DirectoryExists(mog)
            If e = True Then
                ' Rows and the row count restart for each block, so each block gets a separate
                ' table.
                FRAGMENT = " "
                numo = 0

                For hg As Long = 1 To 30

                    ' Example: bh 3, hg 2 and god "24" give ".\moduli\shem\3blok\2\24". Only
                    ' folders that exist add a row.
                    Dim zi2 As String = ".\moduli\shem\" & bh & "blok\" & hg & "\" & god
                    kolvo = "0"
                    nesootv = "0"
                    risenie = "0"

                    shem = ".\moduli\shem\" & bh & ".blok"

                    Dim d As Boolean = My.Computer.FileSystem.DirectoryExists(zi2)
                    If d = True Then
                        ' shema must run before nasvktk, because nasvktk reads the fields2 record
                        ' that shema loads. Without the .blok file, both the heading and the label
                        ' text are empty.
                        Dim k As Boolean = My.Computer.FileSystem.FileExists(shem)
                        If k = True Then
                            Call shema()
                            sele = hg
                            op1 = ""
                            Call nasvktk()
                        Else
                            zit1 = ""
                            op1 = ""
                        End If


                        ' The block heading is field 400 of the .blok record, read by shema. It is
                        ' the same for every hg of one block.
                        nasvamon = zit1


                        ' Example: hg 2 with op1 "Mixing" gives the label "KTK2 (Mixing)". An
                        ' empty op1 leaves "KTK2 ()".
                        nasv = "KTK" & hg & " (" & op1 & ")"

                        files = My.Computer.FileSystem.GetFiles(zi2, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                        If files.Count > 0 Then
                            obnule()
                            kolvo = Masif.Count
                            If kolvo > 0 Then
                                numo = numo + 1
                                gugaus = 1
                            End If
                        End If
                        files = My.Computer.FileSystem.GetFiles(zi2, FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                        If files.Count > 0 Then
                            obnule()
                            nesootv = Masif.Count
                        End If
                        files = My.Computer.FileSystem.GetFiles(zi2, FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                        If files.Count > 0 Then
                            obnule()
                            risenie = Masif.Count
                        End If


                        ' Unlike analis, a row is written for every existing year folder, even
                        ' when all three counts are zero.
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2

                    End If

                Next



                ' A block's table is added when at least one of its KTK folders had counted
                ' entries.
                If numo > 0 Then
                    numo = 0

                    ' The block's heading precedes a TABL1 header, and every cell is filled.
                    GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1 & FRAGMENT & TABL2 & "<br><br>"
                End If



            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads the block description named by shem. zit1 gets field 400 of its last record. fields2
    ''' ends up holding the last record of the "_ktk" companion file when that file exists,
    ''' otherwise the last record of the .blok file itself.
    ''' </summary>
    Sub shema()
        zit1 = ""
        Dim k As Boolean

        Dim put = shem

        Dim zn As String
        zn = "########"


        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(put)
            MyReader.SetDelimiters(zn)
            Dim bm() As String

            While Not MyReader.EndOfData

                bm = MyReader.ReadFields()
                fields2 = bm

                ' Each record overwrites the one before, so only the last record counts. A record
                ' with fewer than 401 fields makes this index throw.
                zit1 = bm(400)

            End While
        End Using

        ' The companion name is shem with "_ktk" added, for example ".\moduli\shem\3.blok_ktk".
        k = My.Computer.FileSystem.FileExists(put & "_ktk")
        If k = True Then
            Dim put2 = put & "_ktk"
            Dim zn2 As String
            zn2 = "########"

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(put2)
                MyReader.SetDelimiters(zn2)

                While Not MyReader.EndOfData

                    fields2 = MyReader.ReadFields()

                End While
            End Using

        End If


    End Sub

    ''' <summary>
    ''' Shows instructions that printing is done by first opening the report in Word with the
    ''' neighbouring icon.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word.    Для цього клікніть сусідній значок  -W-   ,   далі для виклику друку використовуйте інтерфейс  Microsoft Word. ", "Як роздрукувати протокол.")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Clearing TopMost and restoring the haccp form lets the Word window come up above it.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal


        ' doc copies the saved report to a new temp file and sets filename_tmp to it. If otcet.htm
        ' is absent, filename_tmp keeps its earlier value.
        Call doc()

        ' Word is started through late-bound COM, so Word must be installed. Opening the temp file
        ' shows the report's HTML in Word.
        Dim WDapp = CreateObject("Word.Application")
        WDapp.Visible = True

        WDapp.Documents.Open(filename_tmp)
    End Sub

    ''' <summary>
    ''' Copies moduli\otcet.htm into a new temp file and stores that file's path in filename_tmp for
    ''' PictureBox2_Click.
    ''' </summary>
    Sub doc()
        Dim put1 As String
        put1 = "moduli\otcet.htm"
        Dim e As Boolean
        e = My.Computer.FileSystem.FileExists(put1)

        If e = True Then
            Tex = My.Computer.FileSystem.ReadAllText(put1)

            filename_tmp = My.Computer.FileSystem.GetTempFileName()

            My.Computer.FileSystem.WriteAllText(filename_tmp, Tex, False)


        End If
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim filena As String
        ' god holds the earliest year after loading, so adding 2 gives the current year again.
        ' Example: "24" was lowered to "22", and "22" + 2 is numeric 24, giving
        ' "звіт_за_2024_рік".
        filena = "звіт_за_20" & god + 2 & "_рік"

        SaveFileDialog1.FileName = filena & ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        ' The file is written in SaveFileDialog1_FileOk, which runs only when the user confirms a
        ' name.
        SaveFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Writes the saved report's HTML text unchanged to the chosen path under the .doc name. If
    ''' otcet.htm is missing, nothing is written. It also makes a new temp copy and points
    ''' filename_tmp at it.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim f As String = SaveFileDialog1.FileName

        Dim put1 As String
        put1 = "moduli\otcet.htm"

        Dim e1 As Boolean
        e1 = My.Computer.FileSystem.FileExists(put1)

        If e1 = True Then

            Tex = My.Computer.FileSystem.ReadAllText(put1)

            filename_tmp = My.Computer.FileSystem.GetTempFileName()

            My.Computer.FileSystem.WriteAllText(filename_tmp, Tex, False)

            My.Computer.FileSystem.WriteAllText(f, Tex, False)

        End If



    End Sub
    ''' <summary>
    ''' Finds the text for numbered subfolder sele from the record fields2 that shema loaded. One
    ''' field of that record names a file and an entry number, and op1 becomes the text of that
    ''' entry with its first 26 characters removed and &lt;br&gt; turned into line breaks.
    ''' </summary>
    Sub nasvktk()
        op1 = ""

        If sele > 0 Then
            Dim poz As Long
            Dim kt As Long
            Dim tx1 As String
            ' Example: sele "2" gives poz 18, so fields2(17) is read. Each step of sele moves nine
            ' fields further.
            poz = Val(sele)
            poz = poz * 9

            tx1 = fields2(poz - 1)
            ' Text longer than six characters is split: the first three characters give the number
            ' and the rest gives the file name. Example: "012abcfile" gives kt 12 and the file
            ' ".\moduli\shem\abcfile". Shorter text is taken whole as the number, with no file
            ' name.
            If tx1.Length > 6 Then
                kt = Trim(tx1.Substring(0, 3))
                tx1 = Trim(tx1.Substring(3))
            Else
                kt = Trim(tx1)
                tx1 = ""
            End If

            ' kt is multiplied by 4 and the field read is kt - 4. Example: kt 12 gives 48, so
            ' fields3(44) is used. Entry 1 maps to field 0.
            kt = kt * 4
            tx1 = ".\moduli\shem\" & tx1
            Dim zn As Boolean = My.Computer.FileSystem.FileExists(tx1)
            If zn = True Then
                Dim ast As String
                ast = My.Computer.FileSystem.ReadAllText(tx1)
                ' Files of 100 characters or fewer are ignored and op1 stays empty. In longer
                ' files only the last record is kept in fields3.
                If ast.Length > 100 Then

                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(tx1)
                        Dim zn2 As String
                        zn2 = "########"
                        MyReader.SetDelimiters(zn2)
                        Dim bm2() As String
                        While Not MyReader.EndOfData
                            bm2 = MyReader.ReadFields()
                            fields3 = bm2
                        End While
                    End Using
                    ' The chosen field must hold more than 26 characters after trimming, otherwise
                    ' Substring(26) throws.
                    op1 = Trim(fields3(kt - 4))
                    op1 = op1.Substring(26)
                    op1 = Replace(op1, "<br>", vbCrLf)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the count threshold obnul. A missing file leaves 0, and the file's text is converted
    ''' to Long, so it must hold a number.
    ''' </summary>
    Sub obnulfile()
        obnul = 0
        Dim k As Boolean
        k = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")
        If k = True Then
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp")
            obnul = Trim(obnul)
        End If
    End Sub
    ''' <summary>
    ''' Fills Masif with the entries of files whose names pass the obnul threshold. The callers then
    ''' read Masif.Count as the count.
    ''' </summary>
    Sub obnule()

        Masif.Clear()

        For qw As Long = 0 To files.Count - 1
            ' Val reads the first ten name characters up to the first non-digit. Example:
            ' "2405130930ab.haccp" gives 2405130930, and "24051309ab" gives 24051309. Names
            ' shorter than ten characters make Substring throw.
            dv = Val(My.Computer.FileSystem.GetName(files(qw)).Substring(0, 10))
            If dv > obnul Then
                Masif.Add(files(qw))
            End If
        Next

    End Sub

    ''' <summary>
    ''' For month mmes of year god, turns each record of moduli\registr\{god}\{mmes}\1.haccp into a
    ''' day table with a heading and appends it to MT. A missing file adds nothing for that month.
    ''' </summary>
    Sub robota()
        filip = "moduli\registr\" & god & "\" & mmes & "\1.haccp"
        Dim d As Boolean
        d = My.Computer.FileSystem.FileExists(filip)

        If d = True Then

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filip)
                Dim zn2 As String
                zn2 = "########"
                MyReader.SetDelimiters(zn2)
                Dim bm() As String
                While Not MyReader.EndOfData
                    bm = MyReader.ReadFields()


                    ' Reset for every record, so days marked in one record do not carry into the
                    ' next.
                    Z1 = "--"
                    Z2 = "--"
                    Z3 = "--"
                    Z4 = "--"
                    Z5 = "--"
                    Z6 = "--"
                    Z7 = "--"
                    Z8 = "--"
                    Z9 = "--"
                    Z10 = "--"
                    Z11 = "--"
                    Z12 = "--"
                    Z13 = "--"
                    Z14 = "--"
                    Z15 = "--"
                    Z16 = "--"
                    Z17 = "--"
                    Z18 = "--"
                    Z19 = "--"
                    Z20 = "--"
                    Z21 = "--"
                    Z22 = "--"
                    Z23 = "--"
                    Z24 = "--"
                    Z25 = "--"
                    Z26 = "--"
                    Z27 = "--"
                    Z28 = "--"
                    Z29 = "--"
                    Z30 = "--"
                    Z31 = "--"

                    ' A day is marked only when a trimmed field equals its two-digit form exactly.
                    ' "5" does not mark day 5, but "05" does.
                    For my As Long = 0 To bm.Length - 1
                        Z = Trim(bm(my))
                        If Z = "01" Then Z1 = "01"
                        If Z = "02" Then Z2 = "02"
                        If Z = "03" Then Z3 = "03"
                        If Z = "04" Then Z4 = "04"
                        If Z = "05" Then Z5 = "05"
                        If Z = "06" Then Z6 = "06"
                        If Z = "07" Then Z7 = "07"
                        If Z = "08" Then Z8 = "08"
                        If Z = "09" Then Z9 = "09"
                        If Z = "10" Then Z10 = "10"
                        If Z = "11" Then Z11 = "11"
                        If Z = "12" Then Z12 = "12"
                        If Z = "13" Then Z13 = "13"
                        If Z = "14" Then Z14 = "14"
                        If Z = "15" Then Z15 = "15"
                        If Z = "16" Then Z16 = "16"
                        If Z = "17" Then Z17 = "17"
                        If Z = "18" Then Z18 = "18"
                        If Z = "19" Then Z19 = "19"
                        If Z = "20" Then Z20 = "20"
                        If Z = "21" Then Z21 = "21"
                        If Z = "22" Then Z22 = "22"
                        If Z = "23" Then Z23 = "23"
                        If Z = "24" Then Z24 = "24"
                        If Z = "25" Then Z25 = "25"
                        If Z = "26" Then Z26 = "26"
                        If Z = "27" Then Z27 = "27"
                        If Z = "28" Then Z28 = "28"
                        If Z = "29" Then Z29 = "29"
                        If Z = "30" Then Z30 = "30"
                        If Z = "31" Then Z31 = "31"

                    Next

                    Dim tbl As String
                    Dim tbl_end As String
                    Dim tra_end As String
                    Dim ina As String


                    tbl = "<table width='96%' border='1' cellspacing='0' bordercolor='#000000'><tr>"
                    tbl_end = "</tr></table>"

                    T = "<td>"
                    TD = "</td>"

                    ' Days 1 to 16 fill the first row and days 17 to 31 the second, followed by
                    ' one &nbsp; cell so both rows have 16 cells.
                    tra_end = T & Z1 & TD & T & Z2 & TD & T & Z3 & TD & T & Z4 & TD & T & Z5 & TD & T & Z6 & TD & T & Z7 & TD & T & Z8 & TD & T & Z9 & TD & T & Z10 & TD & T & Z11 & TD & T & Z12 & TD & T & Z13 & TD & T & Z14 & TD & T & Z15 & TD & T & Z16 & TD & "</tr><tr>" & T & Z17 & TD & T & Z18 & TD & T & Z19 & TD & T & Z20 & TD & T & Z21 & TD & T & Z22 & TD & T & Z23 & TD & T & Z24 & TD & T & Z25 & TD & T & Z26 & TD & T & Z27 & TD & T & Z28 & TD & T & Z29 & TD & T & Z30 & TD & T & Z31 & TD & T & "&nbsp;</td>"

                    ' mmes is text and the comparisons rely on Option Strict off. A value outside
                    ' 1 to 12 leaves the month name empty.
                    ina = ""
                    If mmes = 1 Then ina = "Січень"
                    If mmes = 2 Then ina = "Лютий"
                    If mmes = 3 Then ina = "Березень"
                    If mmes = 4 Then ina = "Квітень"
                    If mmes = 5 Then ina = "Травень"
                    If mmes = 6 Then ina = "Червень"
                    If mmes = 7 Then ina = "Липень"
                    If mmes = 8 Then ina = "Серпень"
                    If mmes = 9 Then ina = "Вересень"
                    If mmes = 10 Then ina = "Жовтень"
                    If mmes = 11 Then ina = "Листопад"
                    If mmes = 12 Then ina = "Грудень"


                    ' The day count is the number of fields minus one. Example: the record
                    ' "01########05########" parses into "01", "05" and an empty last field, so
                    ' "(2 дн.)" is shown.
                    MT = MT & "<b>Дні роботи з системою за " & ina & " 20" & god & "р. (" & bm.Length - 1 & " дн.)</b>" & tbl & tra_end & tbl_end & "<br>"

                End While
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Runs robota for months 1 to 12 in order, so MT lists months in ascending order. It does not
    ''' clear MT.
    ''' </summary>
    Sub dni()

        mmes = 1
        Call robota()

        mmes = 2
        Call robota()

        mmes = 3
        Call robota()

        mmes = 4
        Call robota()

        mmes = 5
        Call robota()

        mmes = 6
        Call robota()

        mmes = 7
        Call robota()

        mmes = 8
        Call robota()

        mmes = 9
        Call robota()

        mmes = 10
        Call robota()

        mmes = 11
        Call robota()

        mmes = 12
        Call robota()

    End Sub
    ''' <summary>
    ''' Builds the timeliness table GLTABLp. It checks monitored folders under .\moduli and numbered
    ''' subfolders of shem blocks, compares each last-run stamp from 1.haccp with a current stamp,
    ''' and marks entries as "Скоро" (soon), "Щодня" (daily) or "Прострочено" (overdue). The
    ''' interval comes from the first non-empty file among 1cas, 1den, 1mes, 1plan and 1grafik.
    ''' </summary>
    Sub prosrocka()
        ' прострочки мониторинги
        Dim bk1 As Long
        Dim bh1 As Long

        Dim nm As String

        Dim gg1 As String
        Dim gg2 As String
        Dim dg As Long

        Dim folder1 As String
        Dim zagl As String
        Dim reco As String
        Dim reco2 As String

        Dim polnd As Long ' полное значение даты


        Dim den0 As String
        Dim mes0 As String
        Dim god0 As String
        Dim hh1 As String
        Dim mm1 As String
        Dim vd As String
        Dim vsego As Long


        ' Pieces at offsets 8, 3, 0, 11 and 14 of Data_cas's text are joined into one number.
        ' Example: "24", "05", "13", "09" and "30" give polnd 2405130930.
        vd = Data_cas()

        den0 = vd.Substring(8, 2)
        mes0 = vd.Substring(3, 2)
        god0 = vd.Substring(0, 2)
        hh1 = vd.Substring(11, 2)
        mm1 = vd.Substring(14, 2)

        polnd = den0 & mes0 & god0 & hh1 & mm1


        zagl = "Річний графік "

        GLTABLp = ""

        Dim TABL1p As String

        TABL1p = "<table width='96%' border='1' bordercolor='#000000' cellspacing='0'><tr><td><p style='font-size: 10pt'><b>Найменування заходу</b></font></td><td><p style='font-size: 10pt'><b>Дата останнього<br> проведення</b></td><td><p style='font-size: 10pt'><b>Коли проводиться</b></font></td><td><p style='font-size: 10pt'><b>Примітка</b></font></td></tr>"
        Dim nasv As String
        Dim dnii As String
        Dim skoroo As String
        Dim pepe As String
        nasv = "-"
        dnii = "-"
        skoroo = "-"

        Dim tabl2p As String
        tabl2p = ""

        If My.Computer.FileSystem.DirectoryExists(".\moduli") Then
            ' All folders at any depth below .\moduli are checked, including shem block folders,
            ' but only those with protokol.haccp go on to the checks.
            Dim Dir2 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(".\moduli", FileIO.SearchOption.SearchAllSubDirectories)
            Dim countFile2 As Long = Dir2.Count
            vsego = Dir2.Count

            For i2 As Long = 0 To countFile2 - 1


                Dim polnd_grafik As Long
                Dim stoplo As Long
                Dim novodn As Long
                Dim todn As Long
                Dim tomes As Long

                Dim tx_todn As String
                Dim tx_tomes As String
                Dim tx_today As String
                Dim tx_tocas As String
                Dim tx_tomin As String

                Dim c2 As String

                Dim text1 As String
                Dim text2 As String

                Dim minn As Long
                Dim otstoit As Long
                Dim inter2 As String
                ' Every per-folder value is reset here, so stamps, intervals and schedules from
                ' one folder do not reach the next.
                stoplo = 0 ' # остановки
                bk1 = 0
                text1 = 0
                bh1 = 0 '# найденного графика
                novodn = 0 ' # проверки в номер дня
                todn = 0 ' # проверки в течение дня
                tomes = 0 ' # проверки в течение дня
                tx_todn = 0
                tx_tomes = 0
                tx_today = "0"
                tx_tocas = "0"
                tx_tomin = "0"
                polnd_grafik = 0

                zagl = "Годовой график "
                folder1 = ""
                reco = ""
                text2 = ""
                reco2 = ""
                inter2 = ""
                minn = 0
                otstoit = 0

                c2 = Dir2.Item(i2)

                folder1 = c2


                ' Folders whose path contains "mod_reserv" are left out.
                If InStrRev(c2, "mod_reserv") <= 0 Then

                    If My.Computer.FileSystem.FileExists(c2 & "\" & "protokol.haccp") Then

                        If My.Computer.FileSystem.FileExists(c2 & "\" & "1.haccp") Then


                            ' The text is cut into two-character pieces for the printed date. Text
                            ' of 8 or 9 characters passes the length check but is too short for
                            ' Substring(8, 2).
                            text1 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1.haccp")
                            ' An empty stamp becomes "0", so Val gives 0 and the row later shows
                            ' "Жодного разу не проводилося" (never carried out).
                            If text1 = "" Then text1 = 0
                            If text1.Length > 7 Then
                                tx_todn = text1.Substring(0, 2)
                                tx_tomes = text1.Substring(2, 2)
                                tx_today = text1.Substring(4, 2)
                                tx_tocas = text1.Substring(6, 2)
                                tx_tomin = text1.Substring(8, 2)
                            End If

                            ' Difference between the current stamp and the last-run stamp, both in
                            ' polnd's digit layout. It stays 0 when 1.haccp is missing.
                            otstoit = polnd - Val(text1)


                        End If

                        ' Each later interval file is checked only when the earlier one exists but
                        ' is empty. When 1cas.haccp is missing, none of the others is read.
                        If My.Computer.FileSystem.FileExists(c2 & "\" & "1cas.haccp") Then

                            text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1cas.haccp")

                            If text2.Length > 0 Then
                                nasv = My.Computer.FileSystem.ReadAllText(c2 & "\" & "protokol.haccp")
                                inter2 = "З інтервалом " & text2 & "г."

                                ' Scaling moves the interval onto the matching digit pair of
                                ' polnd: ×100 reaches the hh1 pair, ×10000 the god0 pair and
                                ' ×1000000 the mes0 pair. Example: 3 in 1cas gives minn 300.
                                minn = Val(text2) * 100
                                todn = Val(text2)


                            Else
                                If My.Computer.FileSystem.FileExists(c2 & "\" & "1den.haccp") Then

                                    text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1den.haccp")

                                    If text2.Length > 0 Then
                                        nasv = My.Computer.FileSystem.ReadAllText(c2 & "\" & "protokol.haccp")
                                        inter2 = "З інтервалом " & text2 & "дн."

                                        minn = Val(text2) * 10000
                                        novodn = Val(text2)

                                    Else
                                        If My.Computer.FileSystem.FileExists(c2 & "\" & "1mes.haccp") Then

                                            text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1mes.haccp")

                                            If text2.Length > 0 Then
                                                nasv = My.Computer.FileSystem.ReadAllText(c2 & "\" & "protokol.haccp")
                                                inter2 = "З інтервалом " & text2 & "міс."

                                                minn = Val(text2) * 1000000
                                                tomes = Val(text2)

                                            Else
                                                If My.Computer.FileSystem.FileExists(c2 & "\" & "1plan.haccp") Then

                                                    ''''' проверка по плану


                                                    text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1plan.haccp")

                                                    If text2.Length > 0 Then
                                                        nasv = My.Computer.FileSystem.ReadAllText(c2 & "\" & "protokol.haccp")
                                                        ' Daily plan entries are joined with <br>. minn is
                                                        ' fixed at 10000 and stoplo marks the row "Щодня"
                                                        ' instead of "Скоро".
                                                        inter2 = "Щодня в <br>" & text2.Replace("#12131415161718#", "<br>")

                                                        minn = 10000
                                                        stoplo = 1

                                                    Else
                                                        If My.Computer.FileSystem.FileExists(c2 & "\" & "1grafik.haccp") Then

                                                            ' A dated schedule: 1grafik.haccp is split on its
                                                            ' own delimiter, and only the last record's fields
                                                            ' are used.
                                                            reco2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1grafik.haccp")

                                                            If reco2.Length > 0 Then
                                                                nasv = My.Computer.FileSystem.ReadAllText(c2 & "\" & "protokol.haccp")

                                                                Dim bel As String
                                                                Dim bel1 As String
                                                                bel1 = "#12131415161718#"

                                                                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(c2 & "\" & "1grafik.haccp")
                                                                    MyReader.SetDelimiters(bel1)
                                                                    Dim bm() As String
                                                                    While Not MyReader.EndOfData
                                                                        bm = MyReader.ReadFields()
                                                                        fields_graf = bm
                                                                    End While
                                                                End Using

                                                                Dim gf As Long = fields_graf.Length

                                                                For sx As Long = 0 To gf - 1
                                                                    bel = Trim(fields_graf(sx))
                                                                    If bel.Length > 4 Then
                                                                        gg1 = bel.Substring(0, 2)
                                                                        gg2 = bel.Substring(3, 2)
                                                                        ' Entries longer than four characters give gg1 from
                                                                        ' characters 0 to 1 and gg2 from characters 3 to 4.
                                                                        ' Example: den0 "24" and "15.06" give dg 2406150000,
                                                                        ' which sits in polnd's layout with zeros in the
                                                                        ' last four digits.
                                                                        dg = Val(den0 & gg2 & gg1 & "0000")

                                                                        ' Keeps the first schedule entry, in file order,
                                                                        ' that is later than the last-run stamp. bk1 blocks
                                                                        ' any later match. When none matches, polnd_grafik
                                                                        ' stays 0.
                                                                        If dg > Val(text1) AndAlso bk1 < 1 Then

                                                                            polnd_grafik = dg
                                                                            bk1 = 1

                                                                        End If

                                                                        ' Every valid entry is listed in the schedule
                                                                        ' column, whether or not it was matched. Example:
                                                                        ' "<br>2024.06.15".
                                                                        zagl = zagl & "<br>20" & den0 & "." & gg2 & "." & gg1

                                                                    End If

                                                                Next

                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If


                        ' The label check for "\moduli\moduli3\" comes second, so it overrides the
                        ' first label for those folders.
                        If folder1.IndexOf("\moduli\") > -1 Then
                            reco = "<br><i>(Хронологічні моніторинги)</i>"
                        End If
                        Dim perv As Long
                        perv = 0
                        ' Folders under "\moduli\moduli\" are checked but never add a row, because
                        ' both row writes require perv = 0.
                        If folder1.IndexOf("\moduli\moduli\") > -1 Then
                            perv = 1
                        Else
                            perv = 0
                        End If
                        If folder1.IndexOf("\moduli\moduli3\") > -1 Then
                            reco = "<br><i>(Протоколювання заходів)</i>"
                        End If
                        ' A row is added only when the current stamp is within 20000 of the
                        ' interval or past it. Example: 7 in 1den gives minn 70000; otstoit 60000
                        ' shows "Скоро" and 80000 shows "Прострочено".
                        If text2.Length > 0 Then

                            If otstoit > minn - 20000 Then
                                skoroo = "Скоро"
                                If stoplo = 1 Then skoroo = "Щодня"
                                If otstoit > minn Then skoroo = "<font color='#FF0000'>Прострочено</font>"

                                If Val(text1) > 0 Then
                                    ' The numeric sum is only used to test length. When it has
                                    ' more than six digits, the cell shows the last-run stamp as
                                    ' "20" followed by its pieces, otherwise the sum itself.
                                    dnii = minn + Val(text1)

                                    If dnii.Length > 6 Then
                                        dnii = tx_todn & "." & tx_tomes & "." & tx_today & " в " & tx_tocas & ":" & tx_tomin
                                        dnii = "20" & dnii
                                    End If

                                Else

                                    dnii = "Жодного разу не проводилося"
                                    skoroo = "&nbsp;"
                                End If


                                If perv = 0 Then
                                    tabl2p = tabl2p & "<tr><td><p style='font-size: 10pt'><b>" & nasv & "</b>" & reco & "</font></td><td><p style='font-size: 10pt'>" & dnii & "</font></td><td><p style='font-size: 10pt'>" & inter2 & "</font></td><td><p style='font-size: 10pt'>" & skoroo & "</font></td></tr>"
                                End If
                            End If

                        End If

                        ' Schedule rows compare polnd with the matched date instead of using
                        ' otstoit. When no entry matched, polnd_grafik is 0, so any positive polnd
                        ' shows "Прострочено".
                        If reco2.Length > 0 Then
                            If polnd > polnd_grafik - 20000 Then

                                skoroo = "Скоро"

                                If polnd > polnd_grafik Then skoroo = "<font color='#FF0000'>Прострочено</font>"

                                If Val(text1) <= 0 Then

                                    dnii = "Жодного разу не проводилося"
                                    skoroo = "&nbsp;"

                                Else
                                    dnii = "20" & tx_todn & "." & tx_tomes & "." & tx_today & " в " & tx_tocas & ":" & tx_tomin
                                End If


                                If perv = 0 Then
                                    tabl2p = tabl2p & "<tr><td><p style='font-size: 10pt'><b>" & nasv & "</b>" & reco & "</font></td><td><p style='font-size: 10pt'>" & dnii & "</font></td><td><p style='font-size: 10pt'>" & zagl & "</font></td><td><p style='font-size: 10pt'>" & skoroo & "</font></td></tr>"
                                End If


                            End If
                        End If

                    End If
                End If

            Next


        End If

        'на этом папка мони закончилась

        ' shema
        reco = ""
        ' Second part: blocks described by .blok files in shem, with one possible row per numbered
        ' subfolder.
        If My.Computer.FileSystem.DirectoryExists(".\moduli\shem") Then
            Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(".\moduli\shem", FileIO.SearchOption.SearchAllSubDirectories, "*.blok")
            Dim countFile As Long = files.Count

            For x As Long = 0 To countFile - 1

                Dim put2 As String
                Dim zit0 As String
                Dim c2 As String
                zit0 = ""
                c2 = ""
                pepe = ""
                put2 = ""
                nasv = ""


                put2 = files.Item(x)

                ' Only the file name is kept and it is looked up directly in .\moduli\shem, so a
                ' .blok found in a deeper folder is used only if a file of the same name sits at
                ' the top level.
                put2 = My.Computer.FileSystem.GetName(put2)

                'определение кол-во ктк в шеме

                If My.Computer.FileSystem.FileExists(".\moduli\shem\" & put2) Then


                    ' Description files of 100 characters or fewer are skipped, as in nasvktk.
                    If My.Computer.FileSystem.ReadAllText(".\moduli\shem\" & put2).Length > 100 Then


                        Dim put3 As String
                        put3 = ".\moduli\shem\" & put2


                        Dim zn As String
                        zn = "########"


                        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(put3)
                            MyReader.SetDelimiters(zn)
                            Dim bm() As String


                            While Not MyReader.EndOfData

                                bm = MyReader.ReadFields()
                                fields_ktk = bm

                            End While

                        End Using


                        ' Field 400 of the last record is the block title. It prefixes every row
                        ' label, and a title of one character or less skips the block.
                        zit0 = fields_ktk(400)

                        If Trim(zit0).Length > 1 Then

                            ' Removing dots gives the block folder name. Example: "3.blok" gives
                            ' "3blok", the same folder analis2 scans.
                            pepe = put2.Replace(".", "")

                            ' The "_ktk" companion is opened directly, so it must exist whenever
                            ' the block title is filled in.
                            put3 = ".\moduli\shem\" & put2 & "_ktk"
                            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(put3)
                                MyReader.SetDelimiters(zn)


                                While Not MyReader.EndOfData

                                    fields_ktk2 = MyReader.ReadFields()

                                End While

                            End Using


                            ' The description must have more than 239 fields, otherwise the block
                            ' adds no rows.
                            If fields_ktk.Length > 239 Then

                                Dim ind As Long
                                ind = 0

                                ' Slots 1 to 30 read companion fields 0, 9, 18 and so on up to
                                ' 261. A slot is used only when its trimmed field is longer than
                                ' two characters.
                                For ktk As Long = 1 To 30
                                    Dim polnd_grafik As Long
                                    Dim stoplo As Long
                                    Dim novodn As Long
                                    Dim todn As Long
                                    Dim tomes As Long

                                    Dim tx_todn As String
                                    Dim tx_tomes As String
                                    Dim tx_today As String
                                    Dim tx_tocas As String
                                    Dim tx_tomin As String

                                    Dim c3 As String


                                    Dim text1 As String
                                    Dim text2 As String
                                    Dim minn As Long
                                    Dim otstoit As Long
                                    Dim inter2 As String
                                    stoplo = 0 ' # остановки
                                    bk1 = 0
                                    text1 = 0
                                    bh1 = 0 '# найденного графика
                                    novodn = 0 ' # проверки в номер дня
                                    todn = 0 ' # проверки в течение дня
                                    tomes = 0 ' # проверки в течение дня
                                    tx_todn = 0
                                    tx_tomes = 0
                                    tx_today = "0"
                                    tx_tocas = "0"
                                    tx_tomin = "0"
                                    polnd_grafik = 0
                                    zagl = "Річний графік "
                                    folder1 = ""
                                    reco = ""
                                    text2 = ""
                                    reco2 = ""
                                    inter2 = ""
                                    minn = 0
                                    c3 = ""

                                    ' This nm is the local String, not the Long field of the same
                                    ' name used by analis.
                                    nm = Trim(fields_ktk2(ind))

                                    If nm.Length > 2 Then

                                        c3 = ktk

                                        ' Example: pepe "3blok" and slot 2 give
                                        ' ".\moduli\shem\3blok\2".
                                        c2 = ".\moduli\shem\" & pepe & "\" & c3


                                        ' Here every check, including the interval files, sits
                                        ' inside the 1.haccp check, so a slot with no last-run
                                        ' stamp adds no row.
                                        If My.Computer.FileSystem.FileExists(c2 & "\" & "1.haccp") Then

                                            text1 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1.haccp")
                                            If text1 = "" Then text1 = 0
                                            If text1.Length > 7 Then
                                                tx_todn = text1.Substring(0, 2)
                                                tx_tomes = text1.Substring(2, 2)
                                                tx_today = text1.Substring(4, 2)
                                                tx_tocas = text1.Substring(6, 2)
                                                tx_tomin = text1.Substring(8, 2)
                                            End If

                                            otstoit = polnd - Val(text1)


                                            If My.Computer.FileSystem.FileExists(c2 & "\" & "1cas.haccp") Then

                                                text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1cas.haccp")

                                                If text2.Length > 0 Then

                                                    inter2 = "З інтервалом " & text2 & "г."

                                                    minn = Val(text2) * 100
                                                    todn = Val(text2)


                                                Else
                                                    If My.Computer.FileSystem.FileExists(c2 & "\" & "1den.haccp") Then
                                                        text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1den.haccp")
                                                        If text2.Length > 0 Then
                                                            inter2 = "З інтервалом " & text2 & "дн."

                                                            minn = Val(text2) * 10000
                                                            novodn = Val(text2)

                                                        Else
                                                            If My.Computer.FileSystem.FileExists(c2 & "\" & "1mes.haccp") Then

                                                                text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1mes.haccp")

                                                                If text2.Length > 0 Then
                                                                    inter2 = "З інтервалом " & text2 & "міс."

                                                                    minn = Val(text2) * 1000000
                                                                    tomes = Val(text2)

                                                                Else
                                                                    If My.Computer.FileSystem.FileExists(c2 & "\" & "1plan.haccp") Then

                                                                        ''''' проверка по плану


                                                                        text2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1plan.haccp")

                                                                        If text2.Length > 0 Then

                                                                            inter2 = "Щодня в <br>" & text2.Replace("#12131415161718#", "<br>")

                                                                            minn = 10000
                                                                            stoplo = 1

                                                                        Else
                                                                            If My.Computer.FileSystem.FileExists(c2 & "\" & "1grafik.haccp") Then

                                                                                reco2 = My.Computer.FileSystem.ReadAllText(c2 & "\" & "1grafik.haccp")

                                                                                If reco2.Length > 0 Then

                                                                                    Dim bel As String
                                                                                    Dim bel1 As String
                                                                                    bel1 = "#12131415161718#"

                                                                                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(c2 & "\" & "1grafik.haccp")
                                                                                        MyReader.SetDelimiters(bel1)
                                                                                        Dim bm() As String
                                                                                        While Not MyReader.EndOfData
                                                                                            bm = MyReader.ReadFields()
                                                                                            fields_graf = bm
                                                                                        End While
                                                                                    End Using

                                                                                    Dim gf As Long = fields_graf.Length

                                                                                    For sx As Long = 0 To gf - 1
                                                                                        bel = Trim(fields_graf(sx))
                                                                                        If bel.Length > 4 Then
                                                                                            gg1 = bel.Substring(0, 2)
                                                                                            gg2 = bel.Substring(3, 2)
                                                                                            dg = Val(den0 & gg2 & gg1 & "0000")

                                                                                            If dg > Val(text1) AndAlso bk1 < 1 Then

                                                                                                polnd_grafik = dg
                                                                                                bk1 = 1

                                                                                            End If

                                                                                            zagl = zagl & "<br>20" & den0 & "." & gg2 & "." & gg1

                                                                                        End If

                                                                                    Next


                                                                                End If


                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If

                                            End If


                                            If text2.Length > 0 Then


                                                ' Example label: the block title, then "КТК № 2" in
                                                ' bold.
                                                nasv = zit0 & "<br><b> КТК № " & c3 & "</b>"

                                                If otstoit > minn - 20000 Then
                                                    skoroo = "Скоро"
                                                    If stoplo = 1 Then skoroo = "Щодня"
                                                    If otstoit > minn Then skoroo = "<font color='#FF0000'>Просрочено</font>"

                                                    If Val(text1) > 0 Then
                                                        dnii = minn + Val(text1)

                                                        If dnii.Length > 6 Then
                                                            dnii = tx_todn & "." & tx_tomes & "." & tx_today & " в " & tx_tocas & ":" & tx_tomin
                                                            dnii = "20" & dnii
                                                        End If

                                                    Else

                                                        dnii = "Жодного разу не проводилося"
                                                        skoroo = "&nbsp;"
                                                    End If

                                                    ' Block rows have no perv filter, and reco was reset
                                                    ' to empty for each slot.
                                                    tabl2p = tabl2p & "<tr><td><p style='font-size: 10pt'>" & nasv & reco & "</font></td><td><p style='font-size: 10pt'>" & dnii & "</font></td><td><p style='font-size: 10pt'>" & inter2 & "</font></td><td><p style='font-size: 10pt'>" & skoroo & "</font></td></tr>"

                                                End If
                                            End If

                                            If reco2.Length > 0 Then

                                                nasv = zit0 & "<br><b> КТК № " & c3 & "</b>"
                                                If polnd > polnd_grafik - 20000 Then

                                                    skoroo = "Скоро"

                                                    If polnd > polnd_grafik Then skoroo = "<font color='#FF0000'>Прострочено</font>"
                                                    If Val(text1) <= 0 Then

                                                        dnii = "Жодного разу не проводилося"
                                                        skoroo = "&nbsp;"

                                                    Else
                                                        dnii = "20" & tx_todn & "." & tx_tomes & "." & tx_today & " в " & tx_tocas & ":" & tx_tomin
                                                    End If

                                                    tabl2p = tabl2p & "<tr><td><p style='font-size: 10pt'>" & nasv & reco & "</font></td><td><p style='font-size: 10pt'>" & dnii & "</font></td><td><p style='font-size: 10pt'>" & zagl & "</font></td><td><p style='font-size: 10pt'>" & skoroo & "</font></td></tr>"


                                                End If
                                            End If
                                        End If
                                    End If

                                    ' Moves to the next slot's field whether or not this slot was
                                    ' used.
                                    ind = ind + 9

                                Next
                            End If
                        End If

                    End If
                End If


            Next


        End If

        ' Heading, header row and every collected row, closed with TABL2, which also appends
        ' perenos.
        GLTABLp = GLTABLp & "<p style='font-size: 13pt'><b>Своєчасність виконання заходів</b></font><br><br>" & TABL1p & tabl2p & TABL2 & "<br><br>"

    End Sub


    ''' <summary>
    ''' Publishing: shows the page with the post form when a network is available, then starts
    ''' Timer3 to watch the page shown after the user submits it.
    ''' </summary>
    Private Sub PictureBox61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If My.Computer.Network.IsAvailable Then
            WebBrowser1.Navigate(CurDir() & "\" & "moduli\otcet_publik.htm")

            Timer3.Start()

        Else
            MessageBox.Show(" Нет сети", "Сообщение")
            Exit Sub
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stops itself on its first tick and does nothing else.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()

    End Sub

    ''' <summary>
    ''' Checks the page shown after posting. On the browser's error text, or a page title with
    ''' "502", it returns to the publishing page so the report can be sent again.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        If WebBrowser1.DocumentText.IndexOf("не может отобразить эту веб-страницу") > -1 Then
            WebBrowser1.Navigate(CurDir() & "\" & "moduli\otcet_publik.htm")
            MessageBox.Show("Операция не выполнена, проблемы на сервере", "Сообщение")
        End If

        ' Only a 502 title stops Timer3. After the error-text branch the timer keeps polling the
        ' reloaded page.
        If WebBrowser1.DocumentTitle.IndexOf("502") > -1 Then
            Timer3.Stop()
            WebBrowser1.Navigate(CurDir() & "\" & "moduli\otcet_publik.htm")
            MessageBox.Show("Сервер перегружен, повторите отправку отчета", "Сообщение")
        End If

    End Sub
End Class
End Namespace
