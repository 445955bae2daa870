' Browses the monitoring protocol records kept as files under
' ./moduli/moduli3/mod<object>/<two-digit year>, shows how many there are per month, displays one
' record as grid rows and as HTML, and exports that HTML. On load, forma prepares the HTML
' fragments and the year and then calls monia. monia lists the object folders into ListBox1 and
' Masif and selects the first one, so ListBox1_SelectedIndexChanged counts files per month and
' fills ListBox2; selecting a ListBox2 entry rebuilds the record's file names and assembles A3.
' The month labels re-filter ListBox2 through statis. The button and picture handlers read fields
' set by those handlers (katalog_rab, A3, tb1, vibor3r, holod) or by PictureBox4 (sapis), so they
' depend on a prior selection or on PictureBox4 having run.
Namespace WindowsApplication1
Public Class Form40
    Public baga3 As Integer
    Private vd As String
    Private nm As Integer
    Private a_god As String
    Private a_den As String
    Private a_cas As String
    Private a_min As String
    Private a_min2 As String
    Private papka_god As String
    Private mod3 As String
    Private katalog_rab As String
    Private instru As String
    Private protolab As String
    Private vibor3r As String
    Private vibor3n As String
    Private holod As String
    Public holod_file As String
    ''' <summary>
    ''' Object numbers in ListBox1 order, written by monia from index 0, with numasif holding how
    ''' many slots are in use. monia probes at most 1000 objects, so indexes 0 to 999 fit the 1001
    ''' slots.
    ''' </summary>
    Private Masif() As String = New String(1000) {}
    Private numasif As Integer
    Private sss As Integer
    ''' <summary>
    ''' Created once with the form and reused: each record selection sets its nnn_file, and
    ''' Button1_Click fills its labels and holod_file before showing it modally.
    ''' </summary>
    Public f5 As New Form5
    Public f7 As New Form7
    Private L1 As String
    Private L2 As String
    Private L3 As String
    Private L9 As String
    Private L13 As String
    Private L15 As String
    Private L17 As String
    Private L18 As String
    Private Ln As String
    ''' <summary>
    ''' Set to 1 when the .r decision text has been read into L15 and must appear as section 2;
    ''' otherwise 0.
    ''' </summary>
    Private L15_pusk As Integer
    ''' <summary>
    ''' Set to 1 when the selected record has a .n file; together with the .r check it decides
    ''' nstrok.
    ''' </summary>
    Private sufric As Integer
    ''' <summary>
    ''' Month picked by a LabelA click: values 1 to 12 filter statis to that month, and 13 lists the
    ''' whole year.
    ''' </summary>
    Private Mes As Integer
    Private kolon1 As String
    Private kolon2 As String
    ''' <summary>
    ''' HTML pieces for the record document: fr1 is the header built in forma from template files
    ''' and haccp.Licensia, fr2 is the footer, and the frp and fro pieces open, split and close one
    ''' two-column table row.
    ''' </summary>
    Private fr1 As String
    Private fr0 As String
    Private fr01 As String
    Private fr2 As String
    Private frp1 As String
    Private frp2 As String
    Private frp3 As String
    Private fro1 As String
    Private fro2 As String
    Private fro3 As String
    Private detal As String
    ''' <summary>
    ''' Plain values of the selected record. tb1 holds its .haccp file name and drives both the
    ''' export file name and the GroupBox3 enable check.
    ''' </summary>
    Private tb1 As String
    Private tb2 As String
    Private tb3 As String
    Private tb4 As String
    Private tb5 As String
    Private tb6 As String
    Private tb7 As String
    Private tb8 As String
    Private tb9 As String
    Private tb10 As String
    ''' <summary>
    ''' Path of the latest temp file written by doc or PictureBox7_Click and then opened through the
    ''' automation object.
    ''' </summary>
    Private filename_tmp As String
    ''' <summary>
    ''' Full paths of the .haccp (Masif2), .n (Masif3) and .r (Masif4) files that passed the obnul
    ''' threshold, refilled on each object selection.
    ''' </summary>
    Private Masif3 As New List(Of String)
    Private Masif2 As New List(Of String)
    Private Masif4 As New List(Of String)
    Private Masif5 As New List(Of String)
    Private Masif6 As New List(Of String)
    ''' <summary>
    ''' Threshold loaded by obnulfile; ListBox1_SelectedIndexChanged counts a record file only when
    ''' its numeric name is greater than this value.
    ''' </summary>
    Public obnul As Long
    ''' <summary>
    ''' Numeric value of a record file name without its extension, compared against obnul.
    ''' </summary>
    Private datfil As Long
    ''' <summary>
    ''' A3 is the full HTML of the selected record and AO its header part, both rebuilt on every
    ''' ListBox2 selection; sapis is the HTML statistics page built by PictureBox4.
    ''' </summary>
    Private AO As String
    Private A3 As String
    Private sapis As String


    ''' <summary>
    ''' Both are read in Load, so a caller must set them before showing the form. A positive
    ''' akt_vibor fixes the object number and hides ListBox1; a positive woswr_vibor shows Button6,
    ''' and the value 206 makes Button6 call haccp.fo206.
    ''' </summary>
    Public akt_vibor As String
    Public woswr_vibor As String

    Private Sub Form40_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If woswr_vibor > 0 Then
            Button6.Visible = True
        Else
            Button6.Visible = False
        End If

        If akt_vibor > 0 Then
            ListBox1.Visible = False
        End If


        ' Shared folder settings: the moduli3 folder and the mod prefix match the paths this form
        ' builds, and 1000 is the same base that monia adds to each object index. S_vkl starts at
        ' 0, so a missing flag file leaves the network step off.
        S_katalog = "moduli\moduli3"
        S_prefix = "mod"
        S_koren = 1000
        S_vkl = 0 ' параметр сетевого взаимодействия
        ' Val reads the leading number of the file text, and text starting with anything else
        ' gives 0. Only exactly 1 runs obnov, whose modal dialog must close before forma fills the
        ' form.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then
            obnov()
        End If


        forma()

    End Sub
    ''' <summary>
    ''' Sets the form up each time it opens: layout, timers, the obnul threshold, the HTML templates
    ''' and the current year, and then it lists objects through monia. The four template files are
    ''' read with ReadAllText, which throws if any of them is missing.
    ''' </summary>
    Public Sub forma()
        ' Panel7 is the full-area preview panel holding WebBrowser1; it stays hidden until
        ' PictureBox6 or PictureBox4 shows it.
        Panel7.Location = New Point(0, 0)
        Panel7.Size = New Size(1024 - 136, 768 - 16)
        Panel7.Visible = False
        Me.WindowState = FormWindowState.Maximized
        haccp.Timer1.Start()
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        haccp.Label12.Text = "Результати процесуального моніторингу"
        haccp.GroupBox3.Visible = True
        haccp.РезультатыПротоколированияМероприятийToolStripMenuItem.Enabled = False
        haccp.Panel1.Size = New Size(0, 0)
        ' Timer1 polls haccp.baga40 and closes this form when the value becomes 7; PictureBox10,
        ' disabled below, is re-enabled there.
        Timer1.Start()
        obnulfile()
        haccp.PictureBox10.Enabled = False
        haccp.ToolStripButton15.Enabled = False
        ' Placeholder values that stand until a record is selected.
        tb1 = "--------"
        tb2 = "--------"
        tb3 = "--------"
        tb4 = "--------"
        tb5 = "--------"
        tb6 = "--------"
        tb7 = "--------"
        tb8 = "--------"
        tb9 = "--------"

        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/protokol/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/protokol/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/protokol/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/protokol/fr01.txt")
        ' Header order: fr0, the first column text, haccp.Licensia, the second column text, then
        ' fr01.
        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli3/protokol/fr2.txt")
        frp1 = "<tr> <td width='28%'><b><font face='Times New Roman, Times, serif' size='2'>"
        frp2 = "</font></b></td><td width='72%'><font size='2' face='Times New Roman, Times, serif'>"
        frp3 = "</font></td></tr>"
        fro1 = " <tr><td width='28%' height='36'><b><font face='Times New Roman, Times, serif' size='2'>"
        fro2 = "</font></b></td><td width='72%' height='36'><font size='2' face='Times New Roman, Times, serif'>"
        fro3 = "</font></td></tr>"
        numasif = 0

        papka_god = ComboBox1.Text
        vd = Data_cas()

        ' Two-character fields are taken at offsets 0, 3, 8, 11 and 14 of the Data_cas text; a
        ' string shorter than 16 characters makes Substring throw ArgumentOutOfRangeException.
        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)

        ' Turns the two-digit year into four digits, e.g. "24" gives "2024"; later handlers
        ' subtract 2000 again to get the folder name.
        ComboBox1.Text = "20" + a_god
        ' monia also runs from ComboBox1_SelectedIndexChanged whenever the year selection changes.
        monia()
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' GroupBox4, the decision entry box, is hidden by giving it zero size; Button2 enlarges
        ' it.
        GroupBox4.Size = New Size(0, 0)

    End Sub

    ''' <summary>
    ''' Runs when an object is chosen. It resolves the object's folder for the selected year, lists
    ''' its .haccp records in ListBox2, gathers the .n and .r paths, and fills the month count
    ''' labels. Each file's month comes from characters 2-3 of its name, and only files whose
    ''' numeric name exceeds obnul are counted or listed.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' GroupBox3 stays disabled until a loaded record re-enables it at the end of
        ' ListBox2_SelectedIndexChanged.
        GroupBox3.Enabled = False
        obnulfile()
        Masif3.Clear()
        Masif2.Clear()
        Masif4.Clear()
        Masif5.Clear()
        Masif6.Clear()
        Dim vkl As Boolean
        Dim fle As String
        Dim file As String
        Dim file1 As String
        Dim yr As String
        Dim mon As String
        Dim dt As String
        Dim kol As Integer = 0
        Dim janvar As Integer = 0 ' январь
        Dim fevral As Integer = 0 ' февраль
        Dim mart As Integer = 0 ' март
        Dim aprel As Integer = 0 ' апрель
        Dim may As Integer = 0 ' май
        Dim iun As Integer = 0 ' июнь
        Dim iul As Integer = 0 ' июль
        Dim avg As Integer = 0 ' август
        Dim sentr As Integer = 0 ' сентябрь
        Dim okt As Integer = 0 ' октябрь
        Dim nojbr As Integer = 0 ' ноябрь
        Dim dekabr As Integer = 0 ' декабрь
        Dim Ml As String
        Dim kolo As Integer

        Dim kol3 As Integer = 0
        Dim janvar3 As Integer = 0 ' январь
        Dim fevral3 As Integer = 0 ' февраль
        Dim mart3 As Integer = 0 ' март
        Dim aprel3 As Integer = 0 ' апрель
        Dim may3 As Integer = 0 ' май
        Dim iun3 As Integer = 0 ' июнь
        Dim iul3 As Integer = 0 ' июль
        Dim avg3 As Integer = 0 ' август
        Dim sentr3 As Integer = 0 ' сентябрь
        Dim okt3 As Integer = 0 ' октябрь
        Dim nojbr3 As Integer = 0 ' ноябрь
        Dim dekabr3 As Integer = 0 ' декабрь
        Dim mona3 As Integer

        Dim kol4 As Integer = 0
        Dim janvar4 As Integer = 0 ' январь
        Dim fevral4 As Integer = 0 ' февраль
        Dim mart4 As Integer = 0 ' март
        Dim aprel4 As Integer = 0 ' апрель
        Dim may4 As Integer = 0 ' май
        Dim iun4 As Integer = 0 ' июнь
        Dim iul4 As Integer = 0 ' июль
        Dim avg4 As Integer = 0 ' август
        Dim sentr4 As Integer = 0 ' сентябрь
        Dim okt4 As Integer = 0 ' октябрь
        Dim nojbr4 As Integer = 0 ' ноябрь
        Dim dekabr4 As Integer = 0 ' декабрь
        Dim mona4 As Integer

        kol3 = 0
        kol4 = 0


        Label4.Text = "0"
        ListBox2.Items.Clear()
        DataGridView1.Rows.Clear()
        L1 = ""
        L2 = ""
        instru = ""
        L3 = ""
        protolab = ""
        L9 = ""
        Dim obj_akt As Integer
        ' Masif is filled in ListBox1 order by monia, so row i gives the object number at
        ' Masif(i). Every monia run refills it from index 0.
        obj_akt = Masif(ListBox1.SelectedIndex)

        ' A positive akt_vibor overrides the list choice, both here and in statis.
        If akt_vibor > 0 Then
            obj_akt = akt_vibor
        End If

        Dim godd As String
        godd = ComboBox1.Text
        ' Subtracting 2000 converts the text to a number and back: "2024" becomes "24", but "2005"
        ' becomes "5", so folder names carry no leading zero.
        godd = godd - 2000
        ' For example, object 1003 in 2024 gives ./moduli/moduli3/mod1003/24; katalog_rab keeps
        ' this folder for the record handlers.
        mod3 = "./moduli/moduli3/mod" + CStr(obj_akt) + "/" + godd
        katalog_rab = mod3
        vkl = My.Computer.FileSystem.DirectoryExists(mod3)
        If vkl = True Then
            Dim filescollection As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            ' Subfolders of the year folder are searched as well.
            filescollection = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
            ListBox2.Items.Clear()
            Dim i As Integer = 0
            For i = 0 To filescollection.Count - 1
                fle = filescollection(i)
                file = My.Computer.FileSystem.GetName(fle)

                ' The substrings below read characters 0-1 as the day, 2-3 as the month, 4-5 as
                ' the year, 6-7 as the hour and 8-9 as the minute. For example, 1503241030.haccp
                ' is the 15th, month 03, year 24, at 10:30, and Val gives 1503241030, which is
                ' beyond Integer range and needs Long.
                datfil = Val(file.Replace(".haccp", ""))

                If datfil > obnul Then
                    Masif2.Add(fle)
                    yr = file.Substring(4, 2)
                    mon = file.Substring(2, 2)
                    dt = file.Substring(0, 2)
                    Dim hod = file.Substring(6, 2)
                    Dim min = file.Substring(8, 2)
                    kolo = Val(mon)
                    If kolo = 1 Then janvar = janvar + 1
                    If kolo = 2 Then fevral = fevral + 1
                    If kolo = 3 Then mart = mart + 1
                    If kolo = 4 Then aprel = aprel + 1
                    If kolo = 5 Then may = may + 1
                    If kolo = 6 Then iun = iun + 1
                    If kolo = 7 Then iul = iul + 1
                    If kolo = 8 Then avg = avg + 1
                    If kolo = 9 Then sentr = sentr + 1
                    If kolo = 10 Then okt = okt + 1
                    If kolo = 11 Then nojbr = nojbr + 1
                    If kolo = 12 Then dekabr = dekabr + 1
                    Dim naimen As String
                    ' The list text puts the year first, e.g. "24.03.15    в 10:30";
                    ' ListBox2_SelectedIndexChanged depends on this exact layout to rebuild the
                    ' file name.
                    naimen = yr + "." + mon + "." + dt + "    в " + hod + ":" + min
                    ListBox2.Items.Add(naimen)
                    ' Label4 shows the count of all .haccp files found, including those not above
                    ' obnul.
                    Label4.Text = filescollection.Count
                    If filescollection.Count > -1 Then
                        ' The first accepted file selects entry 0, which loads that record through
                        ' ListBox2_SelectedIndexChanged.
                        ListBox2.SelectedIndex = 0
                    End If
                End If
            Next i

            'n
            filescollection = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")
            ' The .n and .r files follow the same name layout and threshold; their month counts go
            ' to separate counters and their paths to Masif3 and Masif4.
            For i = 0 To filescollection.Count - 1
                fle = filescollection(i)
                file1 = My.Computer.FileSystem.GetName(fle)

                datfil = Val(file1.Replace(".n", ""))

                If datfil > obnul Then
                    Masif3.Add(fle)
                    Ml = file1.Substring(2, 2)
                    mona3 = Val(Ml)
                    If mona3 = 1 Then janvar3 = janvar3 + 1
                    If mona3 = 2 Then fevral3 = fevral3 + 1
                    If mona3 = 3 Then mart3 = mart3 + 1
                    If mona3 = 4 Then aprel3 = aprel3 + 1
                    If mona3 = 5 Then may3 = may3 + 1
                    If mona3 = 6 Then iun3 = iun3 + 1
                    If mona3 = 7 Then iul3 = iul3 + 1
                    If mona3 = 8 Then avg3 = avg3 + 1
                    If mona3 = 9 Then sentr3 = sentr3 + 1
                    If mona3 = 10 Then okt3 = okt3 + 1
                    If mona3 = 11 Then nojbr3 = nojbr3 + 1
                    If mona3 = 12 Then dekabr3 = dekabr3 + 1
                End If
            Next i

            filescollection = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.r")
            For i = 0 To filescollection.Count - 1
                fle = filescollection(i)
                file1 = My.Computer.FileSystem.GetName(fle)
                datfil = Val(file1.Replace(".r", ""))
                If datfil > obnul Then
                    Masif4.Add(fle)
                    Ml = file1.Substring(2, 2)
                    mona4 = Val(Ml)
                    If mona4 = 1 Then janvar4 = janvar4 + 1
                    If mona4 = 2 Then fevral4 = fevral4 + 1
                    If mona4 = 3 Then mart4 = mart4 + 1
                    If mona4 = 4 Then aprel4 = aprel4 + 1
                    If mona4 = 5 Then may4 = may4 + 1
                    If mona4 = 6 Then iun4 = iun4 + 1
                    If mona4 = 7 Then iul4 = iul4 + 1
                    If mona4 = 8 Then avg4 = avg4 + 1
                    If mona4 = 9 Then sentr4 = sentr4 + 1
                    If mona4 = 10 Then okt4 = okt4 + 1
                    If mona4 = 11 Then nojbr4 = nojbr4 + 1
                    If mona4 = 12 Then dekabr4 = dekabr4 + 1
                End If
            Next i
        Else
            file = ""
        End If

        ' Months with zero files show blank labels; for example, three March files set LabelB3 to
        ' 3. A month value outside 1 to 12 is still listed but is counted in no label.
        If janvar = 0 Then
            LabelB1.Text = ""
        Else
            LabelB1.Text = janvar
        End If
        ' fevral
        If fevral = 0 Then
            LabelB2.Text = ""
        Else
            LabelB2.Text = fevral
        End If
        ' mart
        If mart = 0 Then
            LabelB3.Text = ""
        Else
            LabelB3.Text = mart
        End If
        ' aprel
        If aprel = 0 Then
            LabelB4.Text = ""
        Else
            LabelB4.Text = aprel
        End If
        ' may
        If may = 0 Then
            LabelB5.Text = ""
        Else
            LabelB5.Text = may
        End If
        ' iun
        If iun = 0 Then
            LabelB6.Text = ""
        Else
            LabelB6.Text = iun
        End If
        ' iul
        If iul = 0 Then
            LabelB7.Text = ""
        Else
            LabelB7.Text = iul
        End If
        ' avg
        If avg = 0 Then
            LabelB8.Text = ""
        Else
            LabelB8.Text = avg
        End If
        ' sentr
        If sentr = 0 Then
            LabelB9.Text = ""
        Else
            LabelB9.Text = sentr
        End If
        ' okt
        If okt = 0 Then
            LabelB10.Text = ""
        Else
            LabelB10.Text = okt
        End If
        ' nojbr
        If nojbr = 0 Then
            LabelB11.Text = ""
        Else
            LabelB11.Text = nojbr
        End If
        ' dec
        If dekabr = 0 Then
            LabelB12.Text = ""
        Else
            LabelB12.Text = dekabr
        End If
        ' LabelB13 holds the year total and is blank when it is zero.
        kol = janvar + fevral + mart + aprel + may + iun + iul + avg + sentr + okt + nojbr + dekabr
        LabelB13.Text = kol
        If kol = 0 Then LabelB13.Text = ""

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        papka_god = ComboBox1.Text
        monia()

    End Sub
    ''' <summary>
    ''' Probes objects 1001 to 2000 for a protokol.haccp file. Each file found supplies its text as
    ''' a ListBox1 entry, and its object number goes into Masif at the same index. For example, i =
    ''' 3 checks ./moduli/moduli3/mod1003/protokol.haccp.
    ''' </summary>
    Public Sub monia()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        Dim vkl As Boolean
        Dim fle As String
        Dim i As Integer
        Dim objekt As String
        numasif = 0
        i = 1
        Do
            ' An Integer sum assigned to a String, so objekt holds digits such as "1003" for the
            ' path concatenation.
            objekt = 1000 + i
            fle = "./moduli/moduli3/mod" + objekt + "/protokol.haccp"
            vkl = My.Computer.FileSystem.FileExists(fle)
            If vkl = True Then
                Dim st As String
                st = My.Computer.FileSystem.ReadAllText(fle)
                ListBox1.Items.Add(st)
                Masif(numasif) = objekt
                numasif = numasif + 1
            End If
            i = i + 1
        Loop Until i > 1000
        ' With no object folder ListBox1 stays empty. Otherwise the index moves from -1 to 0,
        ' which runs ListBox1_SelectedIndexChanged.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the selected record's file names from the ListBox2 text and reads its .haccp,
    ''' .detal, .n, .r and .holod files. It then writes the same rows to DataGridView1 and, as HTML
    ''' table rows, to A3. Each optional section appears only when its file exists.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        GroupBox3.Enabled = False
        obnulfile()
        doc()
        Dim rt As String
        Dim mn As String
        Dim hod As String
        Dim min As String
        Dim nstrok As Integer
        Dim fln As String
        Dim dln As Integer
        Dim vkln As Boolean
        Dim vklr As Boolean
        Dim fln2 As String
        Dim tabl As String
        Dim tabl2 As String

        Dim i4 As Integer
        i4 = ListBox2.SelectedIndex
        Dim stri As String

        stri = ListBox2.Items(i4)
        ' Worked example: "24.03.15    в 10:30" loses its dots, colons and separator to become
        ' "2403151030". The pieces then read mn=24, rt=03, hod=15, min=10 and fln2=30, and
        ' hod&rt&mn&min&fln2 restores the file name stem "1503241030".
        stri = stri.Replace(".", "")
        stri = stri.Replace(":", "")
        stri = stri.Replace("    в ", "")
        mn = stri.Substring(0, 2)
        rt = stri.Substring(2, 2)
        hod = stri.Substring(4, 2)
        min = stri.Substring(6, 2)
        fln2 = stri.Substring(8, 2)
        stri = hod & rt & mn & min & fln2 + ".haccp"
        vibor3n = hod & rt & mn & min & fln2 + ".n"
        vibor3r = hod & rt & mn & min & fln2 + ".r"
        holod = hod & rt & mn & min & fln2 + ".holod"
        fln = hod & rt & mn & min & fln2 + ".detal"
        nstrok = 0
        L15_pusk = 0

        L1 = ""
        L2 = ""
        L3 = ""
        L9 = ""
        L13 = ""
        L15 = ""
        Ln = ""


        ' When a .detal file is present, its text is appended to the name after a line break.
        tabl = katalog_rab + "/" + fln
        vklr = My.Computer.FileSystem.FileExists(tabl)
        If vklr = True Then
            detal = My.Computer.FileSystem.ReadAllText(tabl)
            detal = ControlChars.NewLine + detal
        Else
            detal = ""
        End If

        tabl2 = katalog_rab + "/" + stri
        ' Fields are split on this literal delimiter. Each line needs at least eight fields or
        ' indexing throws IndexOutOfRangeException, and with several lines the last one wins.
        ' Stored <br> marks become line breaks for the grid.
        Dim lin0 As String = "#12131415161718#"
        vkln = My.Computer.FileSystem.FileExists(tabl2)
        If vkln = True Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(tabl2)
                MyReader.SetDelimiters(lin0)
                While Not MyReader.EndOfData
                    Dim currentRow As String()
                    currentRow = MyReader.ReadFields()
                    L1 = currentRow(0)
                    L1 = L1.Replace("<br>", ControlChars.NewLine)
                    L2 = currentRow(1)
                    L2 = L2.Replace("<br>", ControlChars.NewLine)
                    instru = currentRow(2)
                    instru = instru.Replace("<br>", ControlChars.NewLine)
                    L3 = currentRow(3)
                    protolab = currentRow(4)
                    protolab = protolab.Replace("<br>", ControlChars.NewLine)
                    L9 = currentRow(5)
                    L9 = L9.Replace("<br>", ControlChars.NewLine)
                    L17 = currentRow(6)
                    L18 = currentRow(7)
                End While
            End Using
        Else
            ListBox2.Items.Clear()
            L1 = ""
            L2 = ""
            instru = ""
            L3 = ""
            protolab = ""
            L9 = ""
        End If

        '
        vibor3n = katalog_rab + "/" + vibor3n
        vkln = My.Computer.FileSystem.FileExists(vibor3n)
        If vkln = True Then
            sufric = 1
            L13 = ""
            sss = 1
        Else
            sss = 0
            sufric = 0
            L13 = ""
        End If
        '
        vibor3r = katalog_rab + "/" + vibor3r
        holod = katalog_rab + "/" + holod
        vklr = My.Computer.FileSystem.FileExists(vibor3r)
        ' nstrok becomes 1 only for a nonconformity (.n present) that has no decision (.r
        ' missing).
        If sufric = 1 Then
            If vklr = True Then
                nstrok = 0
            Else
                nstrok = 1
            End If
        Else
            nstrok = 0
        End If
        ' As in Form15: the decision button only for a nonconformity without a decision, the
        ' measurement table only when a .holod file exists.
        If nstrok = 1 Then Button2.Size = New Size(297, 23) Else Button2.Size = New Size(0, 0)
        If My.Computer.FileSystem.FileExists(holod) Then Button1.Size = New Size(217, 23) Else Button1.Size = New Size(0, 0)

        ' With both .n and .r present, the .r text becomes section 2. Without .n, L15 gets a
        ' placeholder, but L15_pusk 0 keeps it out of both outputs.
        If vkln = True Then
            If vklr = True Then
                L15 = My.Computer.FileSystem.ReadAllText(vibor3r)
                L15_pusk = 1
            End If
        Else
            L15_pusk = 0
            L15 = "Невідповідність не зафіксовано"
        End If

        AO = ""
        A3 = ""
        DataGridView1.Rows.Clear()
        ' Each row below goes to the grid and, wrapped in fro1/fro2/fro3, to A3, so both views
        ' list the same fields in the same order.
        DataGridView1.Rows.Add("Протоколювання подій №", stri)
        AO = fr1 + frp1 + "Протокол №" + frp2 + stri + frp3

        ' f5.nnn_file receives the record file name, e.g. 1503241030.haccp.
        f5.nnn_file = stri

        tb1 = stri

        ' In the HTML the .detal text follows a <br>; in the grid and in tb2 it follows the
        ' newline added when it was read.
        tb10 = L1 + "<br>" + detal
        L1 = L1 + detal
        DataGridView1.Rows.Add("Найменування:", L1)
        A3 = AO + fro1 + "Найменування:" + fro2 + tb10 + fro3
        tb2 = L1
        DataGridView1.Rows.Add("Дата і час проведення:", L2)
        A3 = A3 + fro1 + "Дата і час проведення:" + fro2 + L2 + fro3
        tb3 = L2
        DataGridView1.Rows.Add("Хто складав протокол:", L9)
        A3 = A3 + fro1 + "Хто складав протокол:" + fro2 + L9 + fro3
        tb4 = L9
        DataGridView1.Rows.Add("Що фіксується:", instru)
        A3 = A3 + fro1 + "Що фіксується:" + fro2 + instru + fro3
        tb5 = instru

        ' The file-location row and the L17/L18 row appear only when the trimmed location text has
        ' at least two characters.
        protolab = Trim(protolab)
        dln = protolab.Length
        If dln > 1 Then
            DataGridView1.Rows.Add("Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:", protolab)
            A3 = A3 + fro1 + "Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:" + fro2 + protolab + fro3
            tb6 = protolab
            DataGridView1.Rows.Add(L17, L18)
            A3 = A3 + fro1 + L17 + fro2 + L18 + fro3

        End If

        ' L13 is empty on every path through this handler, so this row is a blank spacer.
        DataGridView1.Rows.Add(" ", L13)
        tb7 = L13
        vkln = My.Computer.FileSystem.FileExists(vibor3n)
        If vkln = True Then
            Ln = My.Computer.FileSystem.ReadAllText(vibor3n)
            DataGridView1.Rows.Add("Розділ № 1:", Ln)
            Dim Ln1 As String
            ' Each newline becomes <br><br> in the HTML, while the grid keeps the raw text.
            Ln1 = Replace(Ln, ControlChars.NewLine, "<br><br>", 1, , CompareMethod.Binary)
            A3 = A3 + fro1 + "Розділ № 1:" + fro2 + Ln1 + fro3
            tb8 = Ln
        End If

        If L15_pusk = 1 Then
            DataGridView1.Rows.Add("Розділ № 2:", L15)
            Dim L151 As String
            L151 = Replace(L15, ControlChars.NewLine, "<br><br>", 1, , CompareMethod.Binary)
            A3 = A3 + fro1 + "Розділ № 2:" + fro2 + L151 + fro3
            tb9 = L15
        Else
            ' A nonconformity without a decision gets an explicit "no decision" row in both views.
            If nstrok = 1 Then
                DataGridView1.Rows.Add("Рішення по невідповідності:", "Немає рішення по невідповідності")
                A3 = A3 + fro1 + "Рішення по невідповідності:" + fro2 + "Немає рішення по невідповідності" + fro3
            End If
        End If

        ' fr2 closes the document after the table.
        A3 = A3 + "</table><br>" + fr2
        ' tb1 is the rebuilt file name, e.g. 1503241030.haccp at 16 characters, which passes the
        ' length check and enables GroupBox3.
        dln = Trim(tb1).Length
        If dln > 6 Then
            GroupBox3.Enabled = True
        End If

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs)
    End Sub
    ''' <summary>
    ''' Opens the measurement dialog only when the .holod path built by the last ListBox2 selection
    ''' exists; otherwise Button1 has zero size.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim vkl As Boolean
        vkl = My.Computer.FileSystem.FileExists(holod)
        If vkl = True Then
            f5.Label2.Text = tb2
            f5.holod_file = holod
            f5.WindowState = FormWindowState.Normal
            f5.Label1.Text = "Зафіксовані показання приладів " + tb3 + " № " + tb1
            f5.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Refills ListBox2 for the month in Mes from the selected object's year folder. It reads the
    ''' month and time from each .haccp name as ListBox1_SelectedIndexChanged does, but applies no
    ''' obnul threshold. It returns at once when no object is selected.
    ''' </summary>
    Public Sub statis()
        Dim vkl As Boolean
        Dim fle As String
        Dim file As String
        Dim yr As String
        Dim mon As String
        Dim dt As String
        Dim hod As String
        Dim min As String
        Dim godd As String
        Dim naimen As String
        Dim obj_akt As Integer
        Dim kolo As Integer
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        obj_akt = Masif(ListBox1.SelectedIndex)
        If akt_vibor > 0 Then
            obj_akt = akt_vibor
        End If
        godd = ComboBox1.Text
        godd = godd - 2000
        mod3 = "./moduli/moduli3/mod" + CStr(obj_akt) + "/" + godd
        katalog_rab = mod3
        vkl = My.Computer.FileSystem.DirectoryExists(mod3)
        ListBox2.Items.Clear()
        ' Mes 13 keeps Label4's year count; any single month restarts it at 0.
        If Mes <> 13 Then Label4.Text = "0"
        If vkl = True Then
            Dim filescollection As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            filescollection = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
            Dim i As Integer = 0
            For i = 0 To filescollection.Count - 1
                fle = filescollection(i)
                file = My.Computer.FileSystem.GetName(fle)
                yr = file.Substring(4, 2)
                mon = file.Substring(2, 2)
                dt = file.Substring(0, 2)
                hod = file.Substring(6, 2)
                min = file.Substring(8, 2)
                kolo = Val(mon)
                naimen = yr + "." + mon + "." + dt + "    в " + hod + ":" + min

                If kolo = Mes Then
                    ListBox2.Items.Add(naimen)
                    ' Label4 counts the month's records; with Mes 13 it keeps the year's count.
                    Label4.Text = ListBox2.Items.Count
                End If
                If Mes = 13 Then
                    ListBox2.Items.Add(naimen)
                End If

                ' Selecting entry 0 after the first match loads that record into the grid and A3.
                If ListBox2.Items.Count > 0 Then
                    ListBox2.SelectedIndex = 0
                End If

            Next i
        Else
            file = ""
        End If

    End Sub

    ''' <summary>
    ''' LabelA1 to LabelA12 pick months 1 to 12 and LabelA13 picks the whole year; each handler sets
    ''' Mes before statis reads it.
    ''' </summary>
    Private Sub LabelA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA1.Click
        Mes = 1
        statis()
    End Sub
    Private Sub LabelA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA2.Click
        Mes = 2
        statis()
    End Sub
    Private Sub LabelA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA3.Click
        Mes = 3
        statis()
    End Sub
    Private Sub LabelA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA4.Click
        Mes = 4
        statis()
    End Sub
    Private Sub LabelA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA5.Click
        Mes = 5
        statis()
    End Sub
    Private Sub LabelA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA6.Click
        Mes = 6
        statis()
    End Sub
    Private Sub LabelA7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA7.Click
        Mes = 7
        statis()
    End Sub
    Private Sub LabelA8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA8.Click
        Mes = 8
        statis()
    End Sub
    Private Sub LabelA9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA9.Click
        Mes = 9
        statis()
    End Sub
    Private Sub LabelA10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA10.Click
        Mes = 10
        statis()
    End Sub
    Private Sub LabelA11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA11.Click
        Mes = 11
        statis()
    End Sub
    Private Sub LabelA12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA12.Click
        Mes = 12
        statis()
    End Sub
    Private Sub LabelA13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA13.Click
        Mes = 13
        statis()
    End Sub

    ''' <summary>
    ''' Writes the current A3 HTML to a new temp file from GetTempFileName and keeps its path in
    ''' filename_tmp for PictureBox2_Click.
    ''' </summary>
    Public Sub doc()
        Dim tx As String
        tx = A3
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, tx, False)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim fle As String
        ' The default name replaces dots, so 1503241030.haccp becomes 1503241030_haccp.doc;
        ' SaveFileDialog1_FileOk then saves the A3 HTML text under that name.
        fle = tb1.Replace(".", "_")
        SaveFileDialog1.FileName = fle + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim filename, texta3 As String
        filename = SaveFileDialog1.FileName
        texta3 = A3
        My.Computer.FileSystem.WriteAllText(filename, texta3, False)
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' haccp leaves its topmost and maximized state so that the opened document window can
        ' appear above it.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal

        ' doc refreshes the temp file from A3; the late-bound Word.Application object then opens
        ' that HTML file and is made visible.
        doc()
        Dim object1 As Object

        object1 = CreateObject("Word.Application")


        object1.Visible = True

        object1.Documents.Open(filename_tmp)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word. ", "Як роздрукувати протокол.")


    End Sub

    Public Sub obnulfile()
        obnul = 0
        Dim vkl As Boolean
        vkl = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")
        If vkl = True Then
            ' The text is converted to Long (stamps pass Integer range), and text that is not a
            ' number throws InvalidCastException. Without the file, obnul stays 0 and any file with a positive
            ' numeric name passes.
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp")
            obnul = Trim(obnul)
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' baga40 is read on every tick; the value 7 ends this form and re-enables
        ' haccp.PictureBox10, which forma disabled.
        If haccp.baga40 = 7 Then
            Timer1.Stop()
            haccp.PictureBox10.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Shows the decision entry box over the grid area; Button2 itself has nonzero size only
        ' when nstrok was 1.
        GroupBox4.Size = New Size(866, 176)
        GroupBox4.Location = New Point(96, 168)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Ln3 As String
        ' Line breaks become two spaces so the decision stays on one line. Input with fewer than
        ' six characters after trimming, such as "ok", is rejected.
        Ln3 = Trim(TextBox1.Text)
        Ln3 = Ln3.Replace(ControlChars.NewLine, "  ")
        Dim fl1 As Integer
        fl1 = Ln3.Length
        If fl1 < 6 Then
            MessageBox.Show("Введіть рішення по невідповідності", "Повідомлення")
        Else
            ' The file is opened in append mode, so a later decision is added on a new line at the
            ' end of the existing .r text. vibor3r must already hold the full path set in
            ' ListBox2_SelectedIndexChanged.
            If My.Computer.FileSystem.FileExists(vibor3r) Then Ln3 = vbCrLf & Ln3
            My.Computer.FileSystem.WriteAllText(vibor3r, Ln3, True)
            GroupBox4.Size = New Size(0, 0)
            GroupBox4.Location = New Point(0, 0)
            TextBox1.Text = ""
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Cancel: hides the box and discards the typed text without writing anything.
        GroupBox4.Size = New Size(0, 0)
        GroupBox4.Location = New Point(0, 0)
        TextBox1.Text = ""
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Closes the preview and restores the two preview buttons that were hidden while it was
        ' open.
        Panel7.Visible = False
        PictureBox6.Visible = True
        PictureBox4.Visible = True
    End Sub
    Private Sub PictureBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox7.Visible = False
        PictureBox8.Visible = False
        Dim tl As String
        tl = A3
        ' The record HTML is written to moduli\monit.htm relative to the current directory, and
        ' CurDir builds the absolute path for WebBrowser1, so both depend on the same working
        ' folder.
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", tl, False)
        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")

    End Sub

    ''' <summary>
    ''' Builds an HTML page of the monthly statistics from the LabelA and LabelB texts. It starts
    ''' with a heading holding haccp.Licensia, haccp.ikod, the selected object and the year, then
    ''' adds a two-row table of 14 cells per row with the last cell shaded. The result stays in
    ''' sapis for PictureBox7 and SaveFileDialog2, whose buttons become visible only here.
    ''' </summary>
    Private Sub PictureBox4_Click_1(sender As Object, e As EventArgs) Handles PictureBox4.Click
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = True
        PictureBox7.Visible = True
        PictureBox8.Visible = True

        Dim sapis1, sapis2, tabs, tr, td1, td2, trk As String

        sapis1 = "<b>" + haccp.Licensia + "<br>код - " + haccp.ikod + "<br><br>" & ListBox1.SelectedItem & " " & ComboBox1.Text & " год</b><br><br>"
        sapis = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" + sapis1
        sapis2 = "<p>&nbsp;</p></body></html>"
        tabs = "<table width='660'border='1' cellspacing='0' bordercolor='#000000'>  "


        trk = "</table>"
        tr = "<tr><td>"
        td1 = "&nbsp;</td><td>"
        td2 = "</td></tr>"

        sapis = sapis + tabs
        '1
        sapis = sapis + tr + Label2.Text + td1 + LabelA1.Text + td1 + LabelA2.Text + td1 + LabelA3.Text + td1 + _
            LabelA4.Text + td1 + LabelA5.Text + td1 + LabelA6.Text + td1 + LabelA7.Text + td1 + LabelA8.Text + td1 + _
            LabelA9.Text + td1 + LabelA10.Text + td1 + LabelA11.Text + td1 + LabelA12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelA13.Text + td2

        '2
        sapis = sapis + tr + Label5.Text + td1 + LabelB1.Text + td1 + LabelB2.Text + td1 + LabelB3.Text + td1 + _
            LabelB4.Text + td1 + LabelB5.Text + td1 + LabelB6.Text + td1 + LabelB7.Text + td1 + LabelB8.Text + td1 + _
            LabelB9.Text + td1 + LabelB10.Text + td1 + LabelB11.Text + td1 + LabelB12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelB13.Text + td2 + trk + sapis2

        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word.    Для этого кликните соседний значок  -W-   ,   далее для вызова печати используйте интерфейс  Microsoft Word. ", "Как распечатать протокол.")
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        ' Same sequence as PictureBox2_Click, but for the statistics HTML in sapis.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal

        Dim tx2 As String = sapis

        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, tx2, False)

        Dim object1 As Object

        object1 = CreateObject("Word.Application")


        object1.Visible = True

        object1.Documents.Open(filename_tmp)
    End Sub

    Private Sub SaveFileDialog2_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        Dim fileas, texts As String
        fileas = SaveFileDialog2.FileName
        texts = sapis
        My.Computer.FileSystem.WriteAllText(fileas, texts, False)
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        ' Default name for the statistics export; SaveFileDialog2_FileOk writes sapis as it is.
        SaveFileDialog2.FileName = "безіменний.doc"
        SaveFileDialog2.DefaultExt = ".doc"
        SaveFileDialog2.Filter = "(*.doc)|*.doc"
        SaveFileDialog2.ShowDialog()

    End Sub
    ''' <summary>
    ''' Re-reads the network flag. The value 1 opens Form66 modally; any other value shows a message
    ''' that the update is not possible until the network settings are changed.
    ''' </summary>
    Public Sub obnov()
        S_vkl = 0 ' параметр сетевого взаимодействия
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then
            Dim fnn As New Form66
            fnn.WindowState = FormWindowState.Normal
            fnn.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" + ControlChars.NewLine + "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The value 206 sets haccp.baga206 to 1 before calling haccp.fo206; the form closes in
        ' every case.
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If
        Me.Close()
    End Sub
End Class
End Namespace
