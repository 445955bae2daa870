Namespace WindowsApplication1
''' <summary>
''' Management of the prerequisite programmes, part 1. Each programme is a folder ./moduli/modNNNN
''' (1001 to 2000) whose protokol.haccp holds its name (1protokol.haccp when switched off). A run
''' writes the record Form3 reads: &lt;folder&gt;/&lt;yy&gt;/&lt;yyMMddHHmm&gt;.haccp with its .n / .holod side files,
''' and the stamp of the last run in 1.haccp; otlog.haccp holds a postponement. Timer2 opens the run
''' of a programme that is due by the rules of Module1.Mhrono.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Masif(i) holds the folder number text (for example "1005") of ListBox1 item i; only its
    ''' first numasif slots are current after spisok.
    ''' </summary>
    Dim Masif(1000) As String
    ''' <summary>
    ''' Masif2 works the same way for the switched-off programmes in ListBox2, filled by
    ''' vikl_spisok.
    ''' </summary>
    Dim Masif2(1000) As String
    Dim numasif As Integer
    ''' <summary>
    ''' The highest active folder number found by the last scan, or 0 if none was found; Button10
    ''' looks for a free folder above it.
    ''' </summary>
    Dim posl_mon As Integer
    ''' <summary>What GroupBox1 does with the name: 1 create from the template, 2 copy, 3 rename.</summary>
    Dim rezhim As Integer
    ''' <summary>
    ''' The folder of the selected programme, or "" when nothing is selected; the editing and run
    ''' handlers exit early on "".
    ''' </summary>
    Dim papka As String = ""
    ''' <summary>
    ''' The files behind RichTextBox1 and RichTextBox2, passed to f7 when those boxes are clicked.
    ''' </summary>
    Dim file_rich1, file_rich2 As String
    ''' <summary>
    ''' Field terminator used in every record and schedule file; each field ends with it, including
    ''' the last.
    ''' </summary>
    Const razd As String = "#12131415161718#"
    ''' <summary>
    ''' These dialogs are created once with Form1 and reused; Timer1 polls the obn flags of f7 and
    ''' f9.
    ''' </summary>
    Public f7 As New Form7
    Public f8 As New Form8
    Public f9 As New Form9

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        forma()
    End Sub

    Public Sub forma()
        Me.WindowState = FormWindowState.Maximized
        haccp.Label12.Text = "Управління програмами передумов ч.1"
        haccp.GroupBox3.Visible = False
        haccp.Panel1.Size = New Size(0, 0)
        ' While this form is open the main form's menu entries stay disabled; Form1_FormClosed
        ' enables them again.
        haccp.Timer1.Stop()
        haccp.PictureBox1.Enabled = False
        haccp.ToolStripButton1.Enabled = False
        haccp.ХронологическимиМониторингамиToolStripMenuItem.Enabled = False
        haccp.УправлениеХронологическимиМониторингамиToolStripMenuItem.Enabled = False
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        ' Index 0 sets the default number of hours that Button16 reads for a postponement.
        ComboBox1.SelectedIndex = 0
        spisok("")
        Timer1.Start()
        ' The callers that found a programme due set Interval to 1 before Show.
        Timer2.Start()
    End Sub

    ''' <summary>Rescans the active programmes and selects the one in folder vibor, else the first.</summary>
    Sub spisok(vibor As String)
        ListBox1.Items.Clear()
        numasif = 0
        posl_mon = 0
        Dim nm As String
        ' Folders are scanned in ascending order from mod1001 to mod2000, so ListBox1 is sorted by
        ' folder number and posl_mon ends at the highest one.
        For i = 1 To 1000
            nm = CStr(1000 + i)
            Dim fle As String = "./moduli/mod" & nm & "/protokol.haccp"
            If My.Computer.FileSystem.FileExists(fle) Then
                ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(fle))
                Masif(numasif) = nm
                numasif = numasif + 1
                posl_mon = 1000 + i
            End If
        Next
        ' The search covers only the first numasif slots, so a leftover entry from an earlier,
        ' longer scan cannot match.
        Dim ind As Integer = Array.IndexOf(Masif, vibor, 0, numasif)
        If ind < 0 AndAlso numasif > 0 Then ind = 0
        ListBox1.SelectedIndex = ind
        ' Setting -1 on a list that is already cleared does not change the index, so no
        ' SelectedIndexChanged fires; pola is therefore called directly to clear the details.
        If ind < 0 Then pola()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        pola()
    End Sub

    Function chitat(fle As String) As String
        ' A missing file reads as "", so every caller treats an absent file like an empty one.
        If Not My.Computer.FileSystem.FileExists(fle) Then Return ""
        ' Stored text keeps its line breaks as "<br>" (see br), and they are turned back into line
        ' breaks here.
        Return My.Computer.FileSystem.ReadAllText(fle).Replace("<br>", vbNewLine)
    End Function

    ''' <summary>Shows the details of the selected programme.</summary>
    Sub pola()
        Dim est As Boolean = ListBox1.SelectedIndex > -1
        ' The buttons that act on a programme are usable only while one is selected.
        For Each b As Control In {Button2, Button3, Button4, Button5, Button6}
            b.Enabled = est
        Next
        RichTextBox1.Text = "" : RichTextBox2.Text = "" : RichTextBox3.Text = ""
        Label7.Text = "" : Label9.Text = "" : Label10.Text = ""
        If Not est Then
            papka = ""
            Label10.Text = "Немає жодної програми. Створіть її з шаблону."
            Exit Sub
        End If
        papka = "./moduli/mod" & Masif(ListBox1.SelectedIndex)
        file_rich1 = papka & "/instrukcia.haccp"
        file_rich2 = papka & "/cto.haccp"
        RichTextBox1.Text = chitat(file_rich1)
        RichTextBox2.Text = chitat(file_rich2)
        ' tabl.haccp: nonconformity / action pairs, each field ending with the delimiter.
        Dim tabl As String = ""
        Dim polja() As String = chitat(papka & "/tabl.haccp").Split({razd}, StringSplitOptions.None)
        ' Fields are taken in pairs. "a#b#c#d#" (with # as the separator) splits into a, b, c, d,
        ' "" and gives i = 0 and 2; an unpaired last field is dropped.
        For i = 0 To polja.Length - 2 Step 2
            tabl = tabl & "НЕВІДПОВІДНІСТЬ:" & vbNewLine & Trim(polja(i)) & vbNewLine & "ЗАХОДИ:" & vbNewLine & Trim(polja(i + 1)) & vbNewLine & vbNewLine
        Next
        RichTextBox3.Text = tabl
        Label7.Text = grafik_text()
        Label9.Text = "Моніторинг не проводився"
        Dim ost As String = Trim(chitat(papka & "/1.haccp"))
        ' A stamp shorter than 10 characters, such as the empty 1.haccp of a new programme, counts
        ' as no run.
        If ost.Length >= 10 Then Label9.Text = data_text(ost)
        Dim otlog As String = Trim(chitat(papka & "/otlog.haccp"))
        If otlog.Length >= 10 Then Label10.Text = "Моніторинг відкладено до " & data_text(otlog)
    End Sub

    ''' <summary>yyMMddHHmm as dd.MM.yy HH:mm.</summary>
    Function data_text(s As String) As String
        ' For example "2403151230" becomes "15.03.24 12:30". The input needs at least 10
        ' characters, which the callers check first.
        Return s.Substring(4, 2) & "." & s.Substring(2, 2) & "." & s.Substring(0, 2) & " " & s.Substring(6, 2) & ":" & s.Substring(8, 2)
    End Function

    Function grafik_text() As String
        Dim t As String = "Не задано"
        Dim s As String
        ' The files are read in this order and each non-empty one overwrites t, so 1plan wins over
        ' 1grafik, then 1mes, 1den and 1cas.
        s = Trim(chitat(papka & "/1cas.haccp")) : If s <> "" Then t = "Інтервал: " & s & " год."
        s = Trim(chitat(papka & "/1den.haccp")) : If s <> "" Then t = "Інтервал: " & s & " дн."
        s = Trim(chitat(papka & "/1mes.haccp")) : If s <> "" Then t = "Інтервал: " & s & " міс."
        ' The count is the field count minus one because every date ends with the separator: two
        ' dates split into three pieces.
        s = Trim(chitat(papka & "/1grafik.haccp")) : If s <> "" Then t = "Річний графік, дат: " & (s.Split({razd}, StringSplitOptions.None).Length - 1)
        s = Trim(chitat(papka & "/1plan.haccp")) : If s <> "" Then t = "Денний план, разів: " & (s.Split({razd}, StringSplitOptions.None).Length - 1)
        Return t
    End Function

    ''' <summary>
    ''' Module1.Mhrono's rule for one programme: due when the time since the last run (packed
    ''' yyMMddHHmm digits) exceeds 1cas x100 / 1den x10000 / 1mes x1000000, or when a date of
    ''' 1grafik (dd.MM) or a time of 1plan (HH.mm) today falls after the last run; not while
    ''' otlog.haccp postpones it. A folder without 1.haccp is never due.
    ''' </summary>
    Function srok(nomer As String) As Boolean
        Dim p As String = "./moduli/mod" & nomer
        If Not My.Computer.FileSystem.FileExists(p & "/1.haccp") Then Return False
        Dim vd As String = Data_cas()
        ' Data_cas text is read by position: 8-9 year, 3-4 month, 0-1 day, 11-12 hour, 14-15
        ' minute, so "15.03.2024 12:30" packs to 2403151230.
        Dim teper As Long = CLng(vd.Substring(8, 2) & vd.Substring(3, 2) & vd.Substring(0, 2) & vd.Substring(11, 2) & vd.Substring(14, 2))
        ' Val of an empty 1.haccp gives 0, so a programme that has never run is due as soon as its
        ' interval is below the current stamp.
        Dim ostan As Long = CLng(Val(chitat(p & "/1.haccp")))
        Dim inter As Long = 0
        Dim s As String
        ' The interval is in packed units: 1cas "3" gives 300. With a last run of 2403151030 and
        ' now 2403151331, the difference is 301, which is over 300, so the programme is due.
        s = Trim(chitat(p & "/1cas.haccp")) : If s <> "" Then inter = CLng(Val(s) * 100)
        s = Trim(chitat(p & "/1den.haccp")) : If s <> "" Then inter = CLng(Val(s) * 10000)
        s = Trim(chitat(p & "/1mes.haccp")) : If s <> "" Then inter = CLng(Val(s) * 1000000)
        Dim pusk As Boolean = False
        For Each vid As String In {"1grafik", "1plan"}
            s = Trim(chitat(p & "/" & vid & ".haccp"))
            If s = "" Then Continue For
            ' Once a date list or time list exists, the interval is set beyond any possible
            ' difference, so only its entries can make the programme due.
            inter = 1000000000000000000
            For Each z As String In s.Split({razd}, StringSplitOptions.None)
                z = Trim(z)
                ' Entries shorter than 5 characters, such as the empty piece after the final
                ' separator, are skipped.
                If z.Length < 5 Then Continue For
                Dim znac As Long
                If vid = "1grafik" Then
                    ' A dd.MM entry "15.06" in year 24 becomes 2406150000, which is midnight of
                    ' that day.
                    znac = CLng(Val(vd.Substring(8, 2) & z.Substring(3, 2) & z.Substring(0, 2) & "0000"))
                Else
                    ' An HH.mm entry "08.30" on 15.03.24 becomes 2403150830.
                    znac = CLng(Val(vd.Substring(8, 2) & vd.Substring(3, 2) & vd.Substring(0, 2) & z.Replace(".", "")))
                End If
                ' An entry counts only if it lies strictly between the last run and now; after a
                ' run, ostan passes that entry, so each entry triggers once.
                If znac < teper AndAlso znac > ostan Then pusk = True
            Next
        Next
        If Not (teper - ostan > inter OrElse pusk) Then Return False
        ' A postponement stamp later than now blocks the run; an empty otlog.haccp gives 0 and
        ' never blocks.
        If Val(chitat(p & "/otlog.haccp")) > teper Then Return False
        Return True
    End Function

    ''' <summary>Looks for a due programme and opens its run; then every minute (10 with minut10).</summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' The timer is stopped so the new Interval takes effect and no tick overlaps the check; it
        ' is restarted at the end unless baga is 7.
        Timer2.Stop()
        Timer2.Interval = If(haccp.minut10 = 1, 600000, 60000)
        ' In that case Timer2 stays stopped and Timer1 closes the form.
        If haccp.baga = 7 Then Exit Sub
        ' Nothing is opened while a run or a name/switch panel is showing, so open input is not
        ' replaced.
        If Not GroupBox3.Visible AndAlso Not GroupBox1.Visible AndAlso Not GroupBox2.Visible Then
            For i = 0 To numasif - 1
                If srok(Masif(i)) Then
                    ' Selecting the item raises pola, which sets papka; zapusk needs papka before
                    ' it can open the run.
                    ListBox1.SelectedIndex = i
                    zapusk()
                    Label11.Text = "Настав час провести моніторинг: " & CStr(ListBox1.SelectedItem)
                    ' Only the first due programme in list order opens on a tick; the others wait
                    ' for later ticks.
                    Exit For
                End If
            Next
        End If
        Timer2.Start()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If haccp.baga = 7 Then
            Timer1.Stop()
            Timer2.Stop()
            haccp.PictureBox1.Enabled = True
            Me.Close()
            Exit Sub
        End If
        ' A flag of 1 is cleared before the details are reread, so each change is shown once.
        If f7.obn = 1 Then
            f7.obn = 0
            pola()
        End If
        If f9.obn = 1 Then
            f9.obn = 0
            pola()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        Timer2.Stop()
        haccp.PictureBox1.Enabled = True
        haccp.ToolStripButton1.Enabled = True
        haccp.ХронологическимиМониторингамиToolStripMenuItem.Enabled = True
        haccp.УправлениеХронологическимиМониторингамиToolStripMenuItem.Enabled = True
    End Sub

    '----------------------------- editing the texts and the schedule -----------------------------
    Sub redakt(fle As String, tekst As String)
        If papka = "" Then Exit Sub
        f7.otkr_file = fle
        f7.tekst_file = tekst
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    Private Sub RichTextBox1_Click(sender As Object, e As EventArgs) Handles RichTextBox1.Click
        redakt(file_rich1, RichTextBox1.Text)
    End Sub

    Private Sub RichTextBox2_Click(sender As Object, e As EventArgs) Handles RichTextBox2.Click
        redakt(file_rich2, RichTextBox2.Text)
    End Sub

    Private Sub RichTextBox3_Click(sender As Object, e As EventArgs) Handles RichTextBox3.Click
        If papka = "" Then Exit Sub
        ' The folder number is passed as an integer, for example 1005.
        f9.numerato = CInt(Masif(ListBox1.SelectedIndex))
        f9.numerato2 = 2
        f9.WindowState = FormWindowState.Normal
        f9.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click, Label7.Click
        If papka = "" Then Exit Sub
        f8.otkr_dir = papka
        f8.WindowState = FormWindowState.Normal
        f8.ShowDialog()
        ' pola rereads the schedule after the modal f8 closes.
        pola()
    End Sub

    '----------------------------- the run of a monitoring -----------------------------
    Sub zapusk()
        If papka = "" Then Exit Sub
        Label11.Text = "Моніторинг: " & CStr(ListBox1.SelectedItem)
        ' The run's what/how field starts from the programme's instruction text.
        TextBox2.Text = RichTextBox1.Text
        TextBox3.Text = ""
        TextBox5.Text = ""
        RadioButton1.Checked = True
        DataGridView1.Rows.Clear()
        GroupBox3.Visible = True
        GroupBox3.BringToFront()
    End Sub

    ''' <summary>While a run is open its programme stays selected.</summary>
    Private Sub GroupBox3_VisibleChanged(sender As Object, e As EventArgs) Handles GroupBox3.VisibleChanged
        ListBox1.Enabled = Not GroupBox3.Visible
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        zapusk()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim f11 As New Form11
        f11.WindowState = FormWindowState.Normal
        f11.ShowDialog()
        ' Only a result longer than one character after trimming replaces TextBox4.
        If Trim(f11.f11oper & "").Length > 1 Then TextBox4.Text = f11.f11oper
    End Sub

    Function br(s As String) As String
        ' s & "" turns Nothing into "". CRLF is replaced first so that it becomes one "<br>", and
        ' a lone CR is dropped: "a" CRLF "b" gives "a<br>b".
        Return Trim(s & "").Replace(vbCrLf, "<br>").Replace(vbLf, "<br>").Replace(vbCr, "")
    End Function

    ''' <summary>
    ''' Writes the record: fields 0 kind, 1 date, 2 what/how, 3 "-", 4 paper-file code, 5 who; the
    ''' measurements as .holod (place, lower, upper, reading), a nonconformity as .n (also when a
    ''' reading is out of its limits, by Form5's rule), the stamp in 1.haccp, and ends a
    ''' postponement.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim hto As String = br(TextBox4.Text)
        If hto = "" Then
            MessageBox.Show("Вкажіть, хто проводив перевірку", "Повідомлення")
            Exit Sub
        End If
        Dim vd As String = Data_cas()
        ' This is the same packed form as srok's teper; it names the record file and becomes the
        ' last-run stamp.
        Dim stamp As String = vd.Substring(8, 2) & vd.Substring(3, 2) & vd.Substring(0, 2) & vd.Substring(11, 2) & vd.Substring(14, 2)
        ' Records are grouped in a two-digit year subfolder, for example
        ' ./moduli/mod1001/24/2403151230.haccp.
        Dim god As String = papka & "/" & vd.Substring(8, 2)
        My.Computer.FileSystem.CreateDirectory(god)
        Dim zapis As String = br(CStr(ListBox1.SelectedItem)) & razd & vd & razd & br(TextBox2.Text) & razd & "-" & razd & br(TextBox3.Text) & razd & hto & razd
        My.Computer.FileSystem.WriteAllText(god & "/" & stamp & ".haccp", zapis, False)
        Dim holod As String = ""
        Dim poza As Boolean = False
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' The grid's placeholder new row and rows with an empty place are not written.
            If r.IsNewRow OrElse br(CStr(r.Cells(0).Value)) = "" Then Continue For
            Dim niz As String = br(CStr(r.Cells(1).Value)), verh As String = br(CStr(r.Cells(2).Value)), pok As String = br(CStr(r.Cells(3).Value))
            holod = holod & br(CStr(r.Cells(0).Value)) & razd & niz & razd & verh & razd & pok & razd
            ' A single row outside its limits is enough to write a nonconformity.
            If poza_norm(pok, niz, verh) Then poza = True
        Next
        If holod <> "" Then My.Computer.FileSystem.WriteAllText(god & "/" & stamp & ".holod", holod, False)
        Dim opis As String = Trim(TextBox5.Text)
        If RadioButton2.Checked OrElse poza Then
            If opis = "" Then opis = "Параметри не відповідають заданим нормам"
            My.Computer.FileSystem.WriteAllText(god & "/" & stamp & ".n", opis, False)
        End If
        ' The stamp is written after the record files, so srok then treats this run as the last
        ' one.
        My.Computer.FileSystem.WriteAllText(papka & "/1.haccp", stamp, False)
        ' The postponement is emptied only if the file exists; none is created here.
        If My.Computer.FileSystem.FileExists(papka & "/otlog.haccp") Then My.Computer.FileSystem.WriteAllText(papka & "/otlog.haccp", "", False)
        GroupBox3.Visible = False
        pola()
    End Sub

    ''' <summary>Postpones the run by the hours chosen in ComboBox1 (otlog.haccp = yyMMddHHmm).</summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim godin As Integer = CInt(Val(ComboBox1.Text))
        ' Val reads only a leading number, so non-numeric text gives 0, which is raised to one
        ' hour.
        If godin < 1 Then godin = 1
        ' The stamp uses the same yyMMddHHmm form that srok compares with the current time.
        My.Computer.FileSystem.WriteAllText(papka & "/otlog.haccp", Date.Now.AddHours(godin).ToString("yyMMddHHmm"), False)
        GroupBox3.Visible = False
        pola()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox3.Visible = False
    End Sub

    '----------------------------- create, copy, rename -----------------------------
    Sub nazva_vikno(r As Integer, tekst As String, zagolovok As String)
        rezhim = r
        GroupBox1.Text = zagolovok
        TextBox1.Text = tekst
        GroupBox1.Visible = True
        GroupBox1.BringToFront()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        nazva_vikno(1, "Нова програма", "Створення програми з шаблону")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The suggested name for a copy is the original name followed by "2".
        nazva_vikno(2, CStr(ListBox1.SelectedItem) & "2", "Копіювання програми")
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        nazva_vikno(3, CStr(ListBox1.SelectedItem), "Перейменування програми")
    End Sub

    ''' <summary>
    ''' Creates a programme from ./moduli/mod_reserv or copies the selected one (its top-level files,
    ''' not its records) into the next free folder, or renames the selected one.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim nazva As String = br(TextBox1.Text)
        If nazva.Length < 2 Then
            MessageBox.Show("Введіть назву програми", "Повідомлення")
            Exit Sub
        End If
        ' A rename may keep its own name; any other name must not already appear in ListBox1.
        If ListBox1.Items.Contains(nazva) AndAlso Not (rezhim = 3 AndAlso nazva = CStr(ListBox1.SelectedItem)) Then
            MessageBox.Show("Моніторинг з такою назвою вже існує." & vbNewLine & "Змініть назву.", "Повідомлення")
            Exit Sub
        End If
        Dim vibor As String
        If rezhim = 3 Then
            vibor = Masif(ListBox1.SelectedIndex)
        Else
            Dim dzherelo As String = If(rezhim = 1, "./moduli/mod_reserv", papka)
            ' The search starts above the highest active folder and at least at 1001, and skips
            ' any existing folder, including switched-off ones.
            Dim n As Integer = Math.Max(posl_mon, 1000) + 1
            While My.Computer.FileSystem.DirectoryExists("./moduli/mod" & n)
                n = n + 1
            End While
            ' Folders above 2000 are never scanned, so creation stops there.
            If n > 2000 Then
                MessageBox.Show("Більше програм створити не можна", "Повідомлення")
                Exit Sub
            End If
            vibor = CStr(n)
            Dim kuda As String = "./moduli/mod" & vibor
            My.Computer.FileSystem.CreateDirectory(kuda)
            ' GetFiles is top-level only, so the year subfolders holding records are not copied.
            For Each fle As String In My.Computer.FileSystem.GetFiles(dzherelo)
                My.Computer.FileSystem.CopyFile(fle, kuda & "/" & My.Computer.FileSystem.GetName(fle))
            Next
            ' A new programme has not been run yet and is not postponed.
            My.Computer.FileSystem.WriteAllText(kuda & "/1.haccp", "", False)
            My.Computer.FileSystem.WriteAllText(kuda & "/otlog.haccp", "", False)
        End If
        ' For a rename only this file changes; the folder and its records stay as they are.
        My.Computer.FileSystem.WriteAllText("./moduli/mod" & vibor & "/protokol.haccp", nazva, False)
        GroupBox1.Visible = False
        spisok(vibor)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        GroupBox1.Visible = False
    End Sub

    '----------------------------- switch off / on -----------------------------
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If papka = "" Then Exit Sub
        Dim dr As New Form45
        dr.Label1.Text = "Відключити програму «" & CStr(ListBox1.SelectedItem) & "»?"
        dr.ShowDialog()
        If dr.Dialog <> 1 Then Exit Sub
        ' spisok looks only for protokol.haccp, so the renamed programme drops out of the list
        ' while all its files remain.
        My.Computer.FileSystem.RenameFile(papka & "/protokol.haccp", "1protokol.haccp")
        spisok("")
    End Sub

    Sub vikl_spisok()
        ListBox2.Items.Clear()
        Dim k As Integer = 0
        For i = 1 To 1000
            Dim fle As String = "./moduli/mod" & (1000 + i) & "/1protokol.haccp"
            If My.Computer.FileSystem.FileExists(fle) Then
                ListBox2.Items.Add(My.Computer.FileSystem.ReadAllText(fle))
                ' Masif2 is kept parallel to ListBox2, in the same way Masif is kept parallel to
                ' ListBox1.
                Masif2(k) = CStr(1000 + i)
                k = k + 1
            End If
        Next
        If k > 0 Then ListBox2.SelectedIndex = 0
        Button12.Enabled = k > 0
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        vikl_spisok()
        GroupBox2.Visible = True
        GroupBox2.BringToFront()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        Dim nomer As String = Masif2(ListBox2.SelectedIndex)
        ' This reverses Button6's rename; both lists are then rebuilt and the restored programme
        ' is selected.
        My.Computer.FileSystem.RenameFile("./moduli/mod" & nomer & "/1protokol.haccp", "protokol.haccp")
        vikl_spisok()
        spisok(nomer)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        GroupBox2.Visible = False
    End Sub

End Class
End Namespace
