''' <summary>
''' HACCP plan: charts (Form43, Form44, Form47), control points (Form49, Form50, Form51,
''' Form46), checks (Form52 with Form11 and Form109) and their results (Form53).
''' </summary>
Public Class HaccpPlanTests

    ''' <summary>
    ''' Field separator written between the operator's name and password in oper.haccp and used to
    ''' split each check record; a note that contains it must not add fields, so the expected first
    ''' field of a record shows the note without the separator.
    ''' </summary>
    Const Razd As String = "#12131415161718#"

    ''' <summary>
    ''' Chart n with steps 1 to points (name, hazard) as Form44 writes them, and a KTK in each of
    ''' slots 1 to points linked to its step.
    ''' </summary>
    Friend Shared Sub Chart(Optional n As Integer = 1, Optional ktk As Boolean = True, Optional points As Integer = 1)
        ' Collects the 401 fields of a chart file: 100 steps of four fields each (a step name,
        ' then three hazard fields), followed by the chart title at index 400.
        Dim f As New List(Of String)
        For i = 1 To 100
            ' Each step name carries a 26-character prefix, 20 zeros and then the step number in
            ' six digits; for step 1 that is "00000000000000000000000001". Step 1 is always named,
            ' even when points is 0, while steps 2 to points get "n. Охолодження" and later steps
            ' keep only the prefix.
            f.Add(String.Format("{0:D20}{1:D6}", 0, i) & If(i = 1, "1. Приймання сировини", If(i <= points, i & ". Охолодження", "")))
            ' Only steps up to points get hazard texts; every later step still writes three empty
            ' fields, so the field count stays at 401 for any points.
            f.AddRange(If(i <= points, {"Мікробіологічна", "Аналіз", "Контроль"}, {"", "", ""}))
        Next
        ' The last field is the title that Form43 lists and that Form47 shows in Label1.
        f.Add("Схема " & n)
        ' Fields are joined by "########", the delimiter that Fields parses, and no line breaks
        ' are written, so the whole chart is a single record.
        File.WriteAllText($"moduli/shem/{n}.blok", String.Join("########", f))
        ' An empty control-point file has 270 fields of two spaces, which is 30 slots of 9 fields.
        ' Fields reads the spaces back as "" because TextFieldParser trims white space by default.
        Dim k = String.Concat(Enumerable.Repeat("  ######## ", 270))
        ' Each filled slot has 9 fields, the last of which links the slot to step i of chart n ("1
        ' 1.blok"). With points = 2 there are 18 filled fields and 270 - 18 = 252 padding fields,
        ' so field 9 is the first field of slot 2.
        If ktk Then k = String.Concat(Enumerable.Range(1, points).Select(Function(i) "t≤5°C ######## Автоматизований протокол ######## Утилізація ######## Перевірка ######## Температура ######## Термометр ######## х ######## Технолог ######## " & i & "  " & n & ".blok ######## ")) & String.Concat(Enumerable.Repeat("  ######## ", 270 - 9 * points))
        File.WriteAllText($"moduli/shem/{n}.blok_ktk", k)
        ' Copies the rezerv folder as this chart's record folder, overwriting anything left there,
        ' so later checks and postponements for chart n have their slot folders.
        My.Computer.FileSystem.CopyDirectory("moduli/shem/rezerv", $"moduli/shem/{n}blok", True)
        ' Slot 1 gets a 1cas.haccp holding "1"; deleting that control point in Form50 is expected
        ' to empty this file.
        File.WriteAllText($"moduli/shem/{n}blok/1/1cas.haccp", "1")
    End Sub

    Private Shared Sub Oper()
        Directory.CreateDirectory("moduli/oper")
        ' Writes the operator name and the password "123" that Check picks in Form11 and types
        ' into Form52, each followed by the separator.
        File.WriteAllText("moduli/oper/oper.haccp", "Іван Петренко" & Razd & "123" & Razd)
    End Sub

    Friend Shared Function Plan(main As haccp) As Form50
        ' Form50 is opened as an MDI child of the main window, as the app opens it.
        Dim f As New Form50 With {.MdiParent = main}
        f.Show()
        ' Stops the periodic scan, so Timer2_Tick runs only when a test invokes it.
        f.Timer2.Stop()
        ' Selects the first chart and then its first control point, which fills the detail boxes.
        ' The second selection needs at least one slot with a control point.
        f.ListBox1.SelectedIndex = 0
        f.ListBox2.SelectedIndex = 0
        Return f
    End Function

    Private Shared Function Fields(path As String) As String()
        ' Reads only the first record. This works for files with no line breaks inside fields,
        ' because Form44 and Form50 store line breaks as <br>, as asserted below.
        Using p As New FileIO.TextFieldParser(path)
            p.SetDelimiters("########")
            Return p.ReadFields()
        End Using
    End Function

    <Fact>
    Public Sub Form43CreatesAChartAndSelectsASingleOne()
        Run(Sub()
                MainWindowTests.StartMain().vhod()
                Dim f As New Form43
                f.Show()
                Assert.Equal(0, f.ListBox1.Items.Count)
                ' The create handler is invoked directly. It is expected to make the .blok_ktk
                ' file and a record folder that reaches slot 30.
                Invoke(f, "Button2_Click", f, EventArgs.Empty)
                Assert.True(File.Exists("moduli/shem/1.blok_ktk"))
                Assert.True(File.Exists("moduli/shem/1blok/30/1.haccp"))
                ' Form43 refills its list later rather than at once, so messages are pumped for
                ' 2.3 s before the list is read.
                Pump(2300)
                Assert.Equal({"Нова технологічна схема"}, f.ListBox1.Items.Cast(Of String)())
                Dim g As New Form43
                g.Show()
                ' A fresh Form43 with exactly one chart selects it by itself and enables Button1.
                Assert.Equal(0, g.ListBox1.SelectedIndex)
                Assert.True(g.Button1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form43CopiesDeletesAndOpensTheTableOfAChart()
        Run(Sub()
                MainWindowTests.StartMain().vhod()
                Chart()
                Dim f As New Form43
                f.Show()
                ' Copies the selected chart, which is the only one, into chart 2. Both files must
                ' match byte for byte, and the slot 1 record file must come along with them.
                f.Button4.PerformClick()
                Assert.Equal(File.ReadAllText("moduli/shem/1.blok"), File.ReadAllText("moduli/shem/2.blok"))
                Assert.Equal(File.ReadAllText("moduli/shem/1.blok_ktk"), File.ReadAllText("moduli/shem/2.blok_ktk"))
                Assert.True(File.Exists("moduli/shem/2blok/1/1cas.haccp"))
                Pump(2300)
                Assert.Equal(2, f.ListBox1.Items.Count)
                f.ListBox1.SelectedIndex = 1
                ' Index 1 is the copy. Its table in Form47 shows the copied title and, in row 1 of
                ' column 0, step 1's name without the 26-character prefix.
                WhenShown(Of Form47)(Sub(t)
                                         Assert.Equal("Схема 1", t.Label1.Text)
                                         Assert.Equal("1. Приймання сировини", t.DataGridView1(0, 1).Value)
                                         t.Close()
                                     End Sub)
                f.Button6.PerformClick()
                f.ListBox1.SelectedIndex = 0
                ' Deleting chart 1 empties its .blok file but leaves the file in place, and it
                ' removes the whole record folder. After the refresh, only the copy is listed.
                f.Button3.PerformClick()
                Assert.Equal("", File.ReadAllText("moduli/shem/1.blok"))
                Assert.False(Directory.Exists("moduli/shem/1blok"))
                Pump(2300)
                Assert.Equal(1, f.ListBox1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form44EditsAChartThatForm43AndForm47Read()
        Run(Sub()
                MainWindowTests.StartMain().vhod()
                ' Starts from the template chart 0.blok, so Form44 edits a file that has the full
                ' field layout.
                File.Copy("moduli/shem/0.blok", "moduli/shem/1.blok")
                Dim f As New Form43
                f.Show()
                WhenShown(Of Form44)(Sub(g)
                                         g.TextBox1.Text = "Виробництво хліба"
                                         ' A step name with a line break is expected to be stored
                                         ' as <br> and shown again in Form47 as CRLF.
                                         g.DataGridView1(1, 0).Value = "1. Приймання" & vbCrLf & "борошна"
                                         g.DataGridView1(2, 0).Value = "Домішки"
                                         g.ComboBox1.SelectedIndex = 1
                                         g.DataGridView1(1, 1).Value = "2. Просіювання"
                                         g.Button1.PerformClick()
                                     End Sub)
                ' Button1 of Form43 opens the Form44 editor, whose handler fills it in and saves.
                f.Button1.PerformClick()
                Dim p = Fields("moduli/shem/1.blok")
                ' 100 steps × 4 fields + 1 title = 401.
                Assert.Equal(401, p.Length)
                Assert.Equal("00000000000000000000000001" & "1. Приймання<br>борошна", p(0))
                Assert.Equal("Домішки", p(1))
                Assert.Equal("Виробництво хліба", p(400))
                ' Saving also writes a second file, 1.blok1, with the same title. Field 4 is step
                ' 2's name, matched with EndsWith because of the numeric prefix.
                Assert.Equal("Виробництво хліба", Fields("moduli/shem/1.blok1")(400))
                Assert.EndsWith("2. Просіювання", Fields("moduli/shem/1.blok1")(4))
                Pump(2300)
                Assert.Equal("Виробництво хліба", f.ListBox1.Items(0))
                Dim t As New Form47 With {.fileshem = "1"}
                t.Show()
                Dim rows = t.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
                Assert.Contains("1. Приймання" & vbCrLf & "борошна", rows)
                Assert.Contains("2. Просіювання", rows)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form44MakesAStepAControlPointWithForm49ThatForm50Shows()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart(ktk:=False)
                ' Form44 opens chart 1 directly, and the current cell picks step 1's name column
                ' as the step to turn into a control point.
                Dim e As New Form44 With {.fileshem = 1}
                e.Show()
                e.DataGridView1.CurrentCell = e.DataGridView1(1, 0)
                WhenShown(Of Form49)(Sub(w)
                                         Assert.Equal("1. Приймання сировини", w.TextBox1.Text)
                                         Assert.Equal("Мікробіологічна", w.TextBox4.Text)
                                         For Each b In {w.TextBox3, w.TextBox5, w.TextBox6, w.TextBox7, w.TextBox8, w.TextBox9, w.TextBox11}
                                             b.Text = "значення " & b.Name
                                         Next
                                         ' Saved at once, before Form49's timer has copied the boxes.
                                         w.Button1.PerformClick()
                                     End Sub)
                ' Button3 opens Form49 with the selected step's name and its first hazard.
                e.Button3.PerformClick()
                Dim k = Fields("moduli/shem/1.blok_ktk")
                ' TextBox3 lands in field 0 of slot 1, and field 8 links the slot back to step 1
                ' of chart 1.
                Assert.Equal("значення TextBox3", k(0))
                Assert.Equal("1  1.blok", k(8))
                ' Plan selects slot 1, so Form50's boxes must show what Form49 saved.
                Dim f = Plan(main)
                Assert.Equal("КТК № 1", f.ListBox2.Items(0))
                Assert.Equal("1. Приймання сировини", f.TextBox1.Text)
                Assert.Equal("Мікробіологічна", f.TextBox4.Text)
                Assert.Equal("значення TextBox3", f.TextBox3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form50EditsDeletesAndTablesControlPoints()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart()
                Dim f = Plan(main)
                ' The big editor hands back what the user typed, line breaks as Form46 returns them.
                f.TextBox3.Focus()
                ' With TextBox3 focused, its TextChanged handler opens the Form46 editor.
                Invoke(f, "TextBox3_TextChanged", f.TextBox3, EventArgs.Empty)
                WhenShown(Of Form46)(Sub(g)
                                         ' The editor returns a bare LF, which Form50 shows as
                                         ' CRLF and saves as <br>.
                                         g.RichTextBox1.Text = "t≤4°C" & vbLf & "не вище"
                                         g.Button1.PerformClick()
                                     End Sub)
                Invoke(f, "PictureBox202_Click", f, EventArgs.Empty)
                Assert.Equal("t≤4°C" & vbCrLf & "не вище", f.TextBox3.Text)
                f.Button1.PerformClick()
                Assert.Equal("t≤4°C<br>не вище", Fields("moduli/shem/1.blok_ktk")(0))
                f.ListBox2.SelectedIndex = 0
                f.Button3.PerformClick()
                ' Button3 writes the plan table to moduli/monit.htm. The table spells KTK in Latin
                ' letters, while ListBox2 uses Cyrillic КТК, so the two sets of assertions differ
                ' on purpose.
                Dim html = File.ReadAllText("moduli/monit.htm")
                Assert.Contains("План  HACCP<br><br>Схема 1", html)
                Assert.Contains("1. Приймання сировини", html)
                Assert.Contains("KTK № 1", html)
                Assert.Contains("Інтервал між моніторингом: 1    година", html)
                f.SaveFileDialog1.FileName = Path.GetFullPath("plan.doc")
                ' Exporting copies the table to the chosen file unchanged, so the whole file
                ' content must be equal.
                Invoke(f, "SaveFileDialog1_FileOk", f, New ComponentModel.CancelEventArgs())
                Assert.Equal(html, File.ReadAllText("plan.doc"))
                ' Button19_Click leaves the table view. The card from PictureBox1 must keep the
                ' stored <br> form of the limit.
                Invoke(f, "Button19_Click", f, EventArgs.Empty)
                f.PictureBox1.Visible = True
                Invoke(f, "PictureBox1_Click", f, EventArgs.Empty)
                Dim card = File.ReadAllText("moduli/monit.htm")
                Assert.Contains("План контролю КТК", card)
                Assert.Contains("t≤4°C<br>не вище", card)
                Invoke(f, "Button19_Click", f, EventArgs.Empty)
                f.ListBox2.SelectedIndex = 0
                ' Deleting the only control point clears its slot and empties the slot's
                ' 1cas.haccp.
                f.Button2.PerformClick()
                Assert.Equal(0, f.ListBox2.Items.Count)
                Assert.Equal("", Fields("moduli/shem/1.blok_ktk")(0))
                Assert.Equal(String.Empty, File.ReadAllText("moduli/shem/1blok/1/1cas.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form50TablesAPlanOfTwoControlPointsAndHandsItToWord()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart(points:=2)
                Dim f = Plan(main)
                ' With two control points, both slots and the name of step 2 appear in one table.
                f.Button3.PerformClick()
                Dim html = File.ReadAllText("moduli/monit.htm")
                Assert.Contains("KTK № 1", html)
                Assert.Contains("2. Охолодження", html)
                Assert.Contains("KTK № 2", html)
                Invoke(f, "PictureBox3_Click", f, EventArgs.Empty)
                ' The hand-off is found as an open form of exactly type Form, not a subclass.
                ' Single fails if none or more than one is open, and its first control must hold
                ' the table text.
                Dim word = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.GetType() Is GetType(Form))
                Assert.Contains("KTK № 2", word.Controls(0).Text)
                ' Back from the plan, an edit is saved into the control point still shown, not the last one tabled.
                Invoke(f, "Button19_Click", f, EventArgs.Empty)
                f.TextBox3.Text = "t≤3°C"
                Invoke(f, "Button1_Click", f, EventArgs.Empty)
                Dim k = Fields("moduli/shem/1.blok_ktk")
                Assert.Equal("t≤3°C", k(0))
                ' Field 9 is the first field of slot 2, which must keep the value Chart wrote.
                Assert.Equal("t≤5°C", k(9))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form51SetsTheFrequencyOfAControlPointWithoutAPostponementFile()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart()
                ' Removing the record folder checks that setting the frequency does not recreate
                ' it.
                Directory.Delete("moduli/shem/1blok", True)
                Dim f = Plan(main)
                WhenShown(Of Form51)(Sub(g)
                                         g.RadioButton1.Checked = True
                                         ' Index 3 of the frequency list is expected to give an
                                         ' interval of 4.
                                         g.ComboBox1.SelectedIndex = 3
                                         g.Button1.PerformClick()
                                     End Sub)
                ' The frequency box's TextChanged handler opens Form51.
                Invoke(f, "TextBox10_TextChanged", f.TextBox10, EventArgs.Empty)
                Assert.False(File.Exists("moduli/shem/1blok/1/otlog.haccp"))
                ' Reloading the chart and then the control point shows the saved interval, with
                ' Label1 left empty.
                Invoke(f, "ListBox1_SelectedIndexChanged", f, EventArgs.Empty)
                f.ListBox2.SelectedIndex = 0
                Assert.Equal("", f.Label1.Text)
                Assert.StartsWith("Інтервал між моніторингом: 4", f.TextBox10.Text)
            End Sub)
    End Sub

    ''' <summary>Runs a check of KTK 1 from Form50 (Button6) as operator Іван Петренко; answer acts once signed in.</summary>
    Friend Shared Sub Check(f As Form50, answer As Action(Of Form52))
        ' The operator file must exist before Form52 lists operators.
        Oper()
        WhenShown(Of Form52)(Sub(c)
                                 ' This handler is nested so that it is registered before Button8
                                 ' opens Form11. It picks the first operator by firing the
                                 ' cell-content click that a mouse click would raise.
                                 WhenShown(Of Form11)(Sub(o)
                                                          o.DataGridView1.CurrentCell = o.DataGridView1(0, 0)
                                                          Invoke(o, "DataGridView1_CellContentClick", o.DataGridView1, New DataGridViewCellEventArgs(0, 0))
                                                      End Sub)
                                 c.Button8.PerformClick()
                                 Assert.Equal("Оператор HACCP - Іван Петренко", c.Label2.Text)
                                 c.TextBox1.Text = "123"
                                 ' The password matches oper.haccp, and a successful sign-in hides
                                 ' Panel3 before answer runs.
                                 Invoke(c, "Button6_Click", c, EventArgs.Empty)
                                 Assert.False(c.Panel3.Visible)
                                 answer(c)
                             End Sub)
        f.Button6.PerformClick()
    End Sub

    <Fact>
    Public Sub Form52RecordsACheckWithItsNoteThatForm53Shows()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart()
                Dim f = Plan(main)
                Check(f, Sub(c)
                             WhenShown(Of Form109)(Sub(n)
                                                       ' The note ends with a line break and the separator.
                                                       ' The record is expected to turn the line break into
                                                       ' two spaces and to drop the separator.
                                                       n.TextBox1.Text = "партія 7" & vbCrLf & Razd
                                                       n.Button1.PerformClick()
                                                   End Sub)
                             ' Button1 records a check with no violations found.
                             c.Button1.PerformClick()
                         End Sub)
                Dim yy = Date.Now.ToString("yy")
                ' Records are grouped under a folder named for the two-digit year, with one file
                ' per check. Single fails if the check wrote none or more than one.
                Dim rec = Directory.GetFiles("moduli/shem/1blok/1/" & yy, "*.haccp").Single()
                Dim p = File.ReadAllText(rec).Split({Razd}, StringSplitOptions.None)
                Assert.Equal("КТК №1партія 7  ", p(0))
                Assert.Equal("Іван Петренко", p(5))
                ' 1.haccp of the slot holds the name of the latest record, which is its yyMMddHHmm
                ' stamp.
                Assert.Equal(Path.GetFileNameWithoutExtension(rec), File.ReadAllText("moduli/shem/1blok/1/1.haccp"))

                Dim r As New Form53 With {.MdiParent = main}
                r.Show()
                Assert.Equal(Date.Now.Year.ToString, r.ComboBox1.Text)
                r.ListBox1.SelectedIndex = 0
                Assert.Equal("КТК № 1", r.ListBox2.Items(0))
                r.ListBox2.SelectedIndex = 0
                ' LabelB13 and the label of the current month each count the one check.
                Assert.Equal("1", r.LabelB13.Text)
                Assert.Equal("1", r.Controls.Find("LabelB" & Date.Now.Month, True)(0).Text)
                Assert.Equal(1, r.ListBox3.Items.Count)
                r.ListBox3.SelectedIndex = 0
                Assert.True(r.DataGridView1.Visible)
                ' The grid pairs a caption in column 0 with its value in column 1. The editing row
                ' is skipped, and duplicate captions would make ToDictionary fail.
                Dim grid = r.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).ToDictionary(Function(x) CStr(x.Cells(0).Value), Function(x) CStr(x.Cells(1).Value))
                Assert.Equal("Іван Петренко", grid("Оператор HACCP"))
                Assert.Equal("Порушень не виявлено", grid("Результат"))
                r.SaveFileDialog1.FileName = Path.GetFullPath("record.doc")
                Invoke(r, "SaveFileDialog1_FileOk", r, New ComponentModel.CancelEventArgs())
                Assert.Contains("Іван Петренко", File.ReadAllText("record.doc"))
                Assert.Equal("Результати моніторингу КТК", r.Text)
                ' Date.Now.Month Mod 12 + 1 is next month, and it wraps December to January (12
                ' Mod 12 + 1 = 1), a month with no checks.
                Invoke(r, "LabelA" & (Date.Now.Month Mod 12 + 1) & "_Click", r, EventArgs.Empty)
                Assert.Equal(0, r.ListBox3.Items.Count)
                ' Label click handlers are reached through the protected OnClick, found by the
                ' label's name for the current month.
                Invoke(r.Controls.Find("LabelA" & Date.Now.Month, True)(0), "OnClick", EventArgs.Empty)
                Assert.Equal(1, r.ListBox3.Items.Count)
                Invoke(r, "PictureBox4_Click", r, EventArgs.Empty)
                r.SaveFileDialog2.FileName = Path.GetFullPath("year.doc")
                Invoke(r, "SaveFileDialog2_FileOk", r, New ComponentModel.CancelEventArgs())
                Assert.Contains("Кількість проведених моніторингів", File.ReadAllText("year.doc"))
                ' PictureBox15 stays disabled while Form53 is open.
                Assert.False(main.PictureBox15.Enabled)
                ' sakr tells open screens to close. The launcher is disabled again by hand, so
                ' that after pumping, its being enabled can only come from Form53 closing.
                main.sakr()
                main.PictureBox15.Enabled = False
                Pump(1300)
                Assert.False(r.Visible)
                Assert.True(main.PictureBox15.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub PictureBox15OpensForm53WithTheChecksOfBothControlPointsPastACutOff()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart(points:=2)
                ' A cut-off stamp of yesterday, past Integer range as every stamp is.
                File.WriteAllText("moduli/obnul.haccp", Date.Now.AddDays(-1).ToString("yyMMddHHmm"))
                ' Each slot gets one record from now and one from two days ago. Only the newer one
                ' is past yesterday's cut-off, so each slot must count 1.
                For k = 1 To 2
                    Dim dir = $"moduli/shem/1blok/{k}/" & Date.Now.ToString("yy")
                    Directory.CreateDirectory(dir)
                    File.WriteAllText(dir & "/" & Date.Now.ToString("yyMMddHHmm") & ".haccp", "КТК №" & k & Razd)
                    File.WriteAllText(dir & "/" & Date.Now.AddDays(-2).ToString("yyMMddHHmm") & ".haccp", "КТК №" & k & Razd)
                Next
                Invoke(main.PictureBox15, "OnClick", EventArgs.Empty)
                ' With AutoSize and AutoScroll together, Mono's MDI layout never returned here.
                Pump()
                Dim r = main.MdiChildren.OfType(Of Form53)().Single()
                r.ListBox1.SelectedIndex = 0
                Assert.Equal({"КТК № 1", "КТК № 2"}, r.ListBox2.Items.Cast(Of String)())
                For k = 0 To 1
                    r.ListBox2.SelectedIndex = k
                    Assert.Equal("1", r.LabelB13.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Form52RecordsADeviationAndForm53TakesItsDecision()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart()
                Dim f = Plan(main)
                Check(f, Sub(c)
                             ' Button3 chooses a recorded deviation, and Button4 saves it with its
                             ' description and measures.
                             c.Button3.PerformClick()
                             c.TextBox2.Text = "Характер виявлених порушень: t=9°C у камері"
                             c.TextBox3.Text = "Заходи вжиті з метою усунення виявлених порушень:"
                             c.Button4.PerformClick()
                         End Sub)
                Dim yy = Date.Now.ToString("yy")
                ' A deviation is stored in a .n file in the year folder.
                Dim n = Directory.GetFiles("moduli/shem/1blok/1/" & yy, "*.n").Single()
                Assert.Contains("t=9°C", File.ReadAllText(n))
                Dim r As New Form53 With {.MdiParent = main}
                r.Show()
                r.ListBox1.SelectedIndex = 0
                r.ListBox2.SelectedIndex = 0
                ' LabelC13 counts deviations. Button3 in Form53 shows only for a record that has a
                ' deviation.
                Assert.Equal("1", r.LabelC13.Text)
                r.ListBox3.SelectedIndex = 0
                Assert.True(r.Button3.Visible)
                r.Button3.PerformClick()
                r.TextBox1.Text = "Партію утилізовано"
                r.Button4.PerformClick()
                ' The decision is written next to the .n file, with the same name and a .r
                ' extension.
                Assert.Equal("Партію утилізовано", File.ReadAllText(Path.ChangeExtension(n, ".r")))
                r.ListBox1.SelectedIndex = 0
                r.ListBox2.SelectedIndex = 0
                ' After reloading, LabelD13 counts the deviation whose decision has been taken.
                Assert.Equal("1", r.LabelD13.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form52PostponesByTheChosenHoursPastMidnight()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart()
                Dim f = Plan(main)
                ' Uses the Form52 instance that Form50 holds and sets its slot number,
                ' control-point file and record folder as Form50 would.
                Dim c = f.f52
                c.numerato = 1
                c.fktk = ".\moduli\shem\1.blok_ktk"
                c.otdir = ".\moduli\shem\1blok\1\"
                c.Show()
                ' The radio buttons give 1, 2, 3, 6, 12 or 23 hours; 24 - hour lands exactly on midnight.
                For Each h In {1, 2, 3, 6, 12, 23, 24 - Date.Now.Hour}
                    ' b_min is private, so the chosen hours are set through reflection instead of
                    ' the radio buttons.
                    c.GetType().GetField("b_min", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(c, h)
                    Dim before = Date.Now.AddHours(h).ToString("yyMMddHHmm")
                    Invoke(c, "Button2_Click", c, EventArgs.Empty)
                    ' The stamp is taken both before and after the click, so a minute boundary
                    ' passed during the click still matches.
                    Assert.Contains(File.ReadAllText("moduli/shem/1blok/1/otlog.haccp"), {before, Date.Now.AddHours(h).ToString("yyMMddHHmm")})
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Form50ScanOpensADueControlPointAndGoesOnAfterATenMinutePostponement()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Chart(1)
                Chart(2)
                ' A file must exist at moduli/1.wav before the scan runs.
                File.WriteAllBytes("moduli/1.wav", {82, 73, 70, 70, 36, 0, 0, 0, 87, 65, 86, 69, 102, 109, 116, 32, 16, 0, 0, 0, 1, 0, 1, 0, 64, 31, 0, 0, 64, 31, 0, 0, 1, 0, 8, 0, 100, 97, 116, 97, 0, 0, 0, 0})
                Dim f = Plan(main)
                Dim shown As New List(Of String)
                Dim answer As Action(Of Form52) = Nothing
                ' answer logs each Form52's record folder. It registers itself again before
                ' clicking, up to three forms, because the click can lead straight to the next
                ' Form52.
                answer = Sub(c)
                             shown.Add(c.otdir)
                             If shown.Count < 3 Then WhenShown(answer)
                             ' The first form is postponed by ten minutes with Button7, and every
                             ' later one is answered with Button5.
                             If shown.Count = 1 Then c.Button7.PerformClick() Else c.Button5.PerformClick()
                         End Sub
                WhenShown(answer)
                Pump(300)
                Invoke(f, "Timer2_Tick", f, EventArgs.Empty)

                ' After the postponement, the first scan shows no other control point.
                Assert.Equal({".\moduli\shem\1blok\1\"}, shown)
                Pump(300)
                Invoke(f, "Timer2_Tick", f, EventArgs.Empty)
                ' The next scan brings chart 1's slot again. Once that is answered with Button5,
                ' it goes on to chart 2.
                Assert.Equal({".\moduli\shem\1blok\1\", ".\moduli\shem\1blok\1\", ".\moduli\shem\2blok\1\"}, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form109StartsEmptyOnEachShowAndCancelLeavesNoNote()
        Run(Sub()
                Dim n As New Form109
                WhenShown(Of Form109)(Sub(g)
                                          g.TextBox1.Text = "a" & vbCrLf & "b"
                                          g.Button1.PerformClick()
                                      End Sub)
                ' The same Form109 instance is shown twice, and buka keeps the note of the last
                ' showing.
                n.ShowDialog()
                ' A CRLF in the note becomes two spaces.
                Assert.Equal("a  b", n.buka)
                WhenShown(Of Form109)(Sub(g)
                                          Assert.Equal("", g.TextBox1.Text)
                                          g.TextBox1.Text = "x"
                                          g.Button2.PerformClick()
                                      End Sub)
                n.ShowDialog()
                ' Cancel must leave buka empty even though text was typed.
                Assert.Equal("", n.buka)
            End Sub)
    End Sub
End Class
