''' <summary>Prerequisite programmes part 1: Form1 (manage and run), Form3 (protocols), Form5 (measurements).</summary>
Public Class PrerequisitesPart1Tests

    ''' <summary>
    ''' Timer1 is stopped so it cannot fire while the test runs. PictureBox_1 opens Form1, and the
    ''' first open Form1 is returned.
    ''' </summary>
    Private Shared Function OpenForm1() As Form1
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        main.Timer1.Stop()
        main.PictureBox_1()
        Return Application.OpenForms.OfType(Of Form1)().First()
    End Function

    ''' <summary>
    ''' Button8 starts from the template, TextBox1 takes the name, and Button10 saves. The first
    ''' programme saved this way lands in mod1001 with its name in protokol.haccp.
    ''' </summary>
    Private Shared Sub CreateFromTemplate(f As Form1, name As String)
        Invoke(f, "Button8_Click", Nothing, EventArgs.Empty)
        f.TextBox1.Text = name
        Invoke(f, "Button10_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Answers the window (e.g. a message box) with this caption once it shows.</summary>
    Private Shared Sub WhenCaption(caption As String, answer As Action(Of Form))
        ' A form is matched by caption rather than type, polling every 50 ms for a visible open
        ' form whose Text equals caption. The timer is stopped before answer runs, so the answer
        ' is given once.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50} : AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim m = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Text = caption)
                                   If m Is Nothing Then Return
                                   timer.Stop()
                                   answer(m)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Builds the stamp used in record names and side files, e.g. 5 March 2026 10:30 gives
    ''' 2603051030.
    ''' </summary>
    Private Shared Function Stamp(d As Date) As String
        Return d.ToString("yyMMddHHmm")
    End Function

    <Fact>
    Public Sub Form1OpensFromTheMainWindowAndCreatesAProgrammeFromTheTemplate()
        Run(Sub()
                Dim f = OpenForm1()
                ' While Form1 is open, its launchers are disabled and Label12 carries its title.
                Assert.False(Main.PictureBox1.Enabled)
                Assert.False(Main.ToolStripButton1.Enabled)
                Assert.Equal("Управління програмами передумов ч.1", Main.Label12.Text)
                Assert.Equal(0, f.ListBox1.Items.Count)
                CreateFromTemplate(f, "Температура холодильників")
                Assert.Equal("Температура холодильників", File.ReadAllText("moduli/mod1001/protokol.haccp"))
                Assert.Equal(New Object() {"Температура холодильників"}, f.ListBox1.Items.Cast(Of Object)().ToArray())
                Assert.Contains("Опишіть", f.RichTextBox1.Text)
                Assert.Equal("Інтервал: 1 дн.", f.Label7.Text)
                Assert.Equal("Моніторинг не проводився", f.Label9.Text)
                ' Another screen opening (sakr) closes it through Timer1.
                Main.sakr()
                ' Pump(1300) leaves Form1's Timer1 time to see the counters set by sakr and close
                ' the form.
                Pump(1300)
                Assert.False(f.Visible)
                Assert.True(Main.PictureBox1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyRenameSwitchOffAndOn()
        Run(Sub()
                Dim f = OpenForm1()
                CreateFromTemplate(f, "Миття рук")
                ' Button4 copies the programme, suggesting the name with 2 appended. Saving it
                ' creates mod1002, which becomes the second, selected entry.
                Invoke(f, "Button4_Click", Nothing, EventArgs.Empty)
                Assert.Equal("Миття рук2", f.TextBox1.Text)
                Invoke(f, "Button10_Click", Nothing, EventArgs.Empty)
                Assert.Equal("Миття рук2", File.ReadAllText("moduli/mod1002/protokol.haccp"))
                Assert.Equal(1, f.ListBox1.SelectedIndex)
                ' A taken name is refused.
                Invoke(f, "Button5_Click", Nothing, EventArgs.Empty)
                f.TextBox1.Text = "Миття рук"
                WhenCaption("Повідомлення", Sub(m) m.Close())
                Invoke(f, "Button10_Click", Nothing, EventArgs.Empty)
                Assert.Equal("Миття рук2", File.ReadAllText("moduli/mod1002/protokol.haccp"))
                f.TextBox1.Text = "Дезінфекція"
                Invoke(f, "Button10_Click", Nothing, EventArgs.Empty)
                Assert.Equal("Дезінфекція", File.ReadAllText("moduli/mod1002/protokol.haccp"))
                ' Button6 switches the programme off once Form45 is confirmed, renaming
                ' protokol.haccp to 1protokol.haccp and dropping the entry from ListBox1. Button7
                ' lists switched-off programmes in ListBox2, and Button12 switches the programme
                ' back on.
                WhenShown(Of Form45)(Sub(d) d.Button1.PerformClick())
                Invoke(f, "Button6_Click", Nothing, EventArgs.Empty)
                Assert.True(File.Exists("moduli/mod1002/1protokol.haccp"))
                Assert.Equal(1, f.ListBox1.Items.Count)
                Invoke(f, "Button7_Click", Nothing, EventArgs.Empty)
                Assert.Equal(New Object() {"Дезінфекція"}, f.ListBox2.Items.Cast(Of Object)().ToArray())
                Invoke(f, "Button12_Click", Nothing, EventArgs.Empty)
                Assert.True(File.Exists("moduli/mod1002/protokol.haccp"))
                Assert.Equal(2, f.ListBox1.Items.Count)
                Assert.Equal("Дезінфекція", f.ListBox1.SelectedItem)
            End Sub)
    End Sub

    <Fact>
    Public Sub ARunWritesTheRecordItsSideFilesAndTheStamp()
        Run(Sub()
                Dim f = OpenForm1()
                CreateFromTemplate(f, "Температура холодильників")
                ' otlog.haccp holds a postponement 3 hours ahead. A completed run empties it, as
                ' the last asserts check.
                File.WriteAllText("moduli/mod1001/otlog.haccp", Stamp(Date.Now.AddHours(3)))
                Invoke(f, "Button2_Click", Nothing, EventArgs.Empty)
                Assert.True(f.GroupBox3.Visible)
                ' The line break in TextBox2 is stored as <br> in the record.
                f.TextBox2.Text = "Термометром у кожній камері" & vbCrLf & "все в нормі"
                f.TextBox3.Text = "П-7"
                f.TextBox4.Text = "Петренко"
                ' The columns are name, lower limit, upper limit and reading. Chamber 2 reads 9
                ' against the 2 to 6 range.
                f.DataGridView1.Rows.Add("Камера 1", "2", "6", "4")
                f.DataGridView1.Rows.Add("Камера 2", "2", "6", "9")
                Invoke(f, "Button15_Click", Nothing, EventArgs.Empty)
                ' The only folder is the two-digit year. The record is named by the stamp that
                ' also goes into 1.haccp.
                Dim god = Directory.GetDirectories("moduli/mod1001").Single()
                Dim rec = Directory.GetFiles(god, "*.haccp").Single()
                Dim baseName = Path.GetFileNameWithoutExtension(rec)
                Assert.Equal(Date.Now.ToString("yy"), Path.GetFileName(god))
                Assert.Equal(baseName, File.ReadAllText("moduli/mod1001/1.haccp"))
                ' The record's fields are split on the separator, and field 3 is not checked here.
                Dim fields = File.ReadAllText(rec).Split({"#12131415161718#"}, StringSplitOptions.None)
                Assert.Equal("Температура холодильників", fields(0))
                Assert.Equal(Date.Today.ToString("dd.MM.yyyy"), fields(1).Substring(0, 10))
                Assert.Equal("Термометром у кожній камері<br>все в нормі", fields(2))
                Assert.Equal("П-7", fields(4))
                Assert.Equal("Петренко", fields(5))
                ' .holod stores every cell followed by the separator, row after row.
                Assert.Equal("Камера 1#12131415161718#2#12131415161718#6#12131415161718#4#12131415161718#Камера 2#12131415161718#2#12131415161718#6#12131415161718#9#12131415161718#",
                             File.ReadAllText(Path.Combine(god, baseName & ".holod")))
                ' The reading 9 is above its limit: the record has a nonconformity.
                Assert.Equal("Параметри не відповідають заданим нормам", File.ReadAllText(Path.Combine(god, baseName & ".n")))
                Assert.Equal("", File.ReadAllText("moduli/mod1001/otlog.haccp"))
                Assert.False(f.GroupBox3.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ARunCountsAReadingJustInsideALimitAsNormal()
        Run(Sub()
                Dim f = OpenForm1()
                CreateFromTemplate(f, "Холод")
                Invoke(f, "Button2_Click", Nothing, EventArgs.Empty)
                f.TextBox4.Text = "Петренко"
                ' 3.5 lies within 0 to 4, so no .n is written and Form5 marks the row Норма in its
                ' fifth column.
                f.DataGridView1.Rows.Add("Камера 1", "0", "4", "3.5")
                Invoke(f, "Button15_Click", Nothing, EventArgs.Empty)
                Dim rec = Directory.GetFiles(Directory.GetDirectories("moduli/mod1001").Single(), "*.haccp").Single()
                Assert.False(File.Exists(Path.ChangeExtension(rec, ".n")))
                Dim f5 As New Form5 With {.holod_file = Path.ChangeExtension(rec, ".holod")}
                f5.Show()
                Assert.Equal("Норма", f5.DataGridView1.Rows(0).Cells(4).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Timer2OpensTheRunOfADueProgrammeAsMhronoFindsIt()
        Run(Sub()
                Dim f = OpenForm1()
                CreateFromTemplate(f, "Прибирання")
                f.Close()
                ' Run an hour ago with a daily interval: not due; a postponed one neither.
                File.WriteAllText("moduli/mod1001/1.haccp", Stamp(Date.Now.AddHours(-1)))
                Mhrono()
                Assert.Equal(0, Mhrono_A)
                File.WriteAllText("moduli/mod1001/1.haccp", Stamp(Date.Now.AddDays(-3)))
                File.WriteAllText("moduli/mod1001/otlog.haccp", Stamp(Date.Now.AddHours(2)))
                Mhrono()
                Assert.Equal(0, Mhrono_A)
                Dim g As New Form1 With {.MdiParent = Main}
                ' An interval of 1 makes Timer2 fire right after Show. GroupBox3, the run panel,
                ' must stay hidden because nothing is due.
                g.Timer2.Interval = 1
                g.Show()
                Pump(300)
                Assert.False(g.GroupBox3.Visible)
                g.Close()
                ' A plan time of today that passed after the last run makes it due.
                File.WriteAllText("moduli/mod1001/otlog.haccp", "")
                File.WriteAllText("moduli/mod1001/1den.haccp", "")
                File.WriteAllText("moduli/mod1001/1.haccp", Stamp(Date.Today))
                File.WriteAllText("moduli/mod1001/1plan.haccp", Date.Now.AddMinutes(-2).ToString("HH.mm") & "#12131415161718#")
                Mhrono()
                Assert.Equal(1, Mhrono_A)
                Dim h As New Form1 With {.MdiParent = Main}
                h.Timer2.Interval = 1
                h.Show()
                Pump(300)
                ' Timer2 opens the run panel for the due programme, and Label11 names it.
                Assert.True(h.GroupBox3.Visible)
                Assert.Contains("Прибирання", h.Label11.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Writes a record in the field order Form1 uses: name, date and time, what was checked with
    ''' &lt;br&gt; for line breaks, a dash, code, and person. The .n and .holod side files are
    ''' written only when given.
    ''' </summary>
    Private Shared Sub WriteRecord(dir As String, name As String, Optional n As String = Nothing, Optional holod As String = Nothing)
        Directory.CreateDirectory(dir)
        Dim r = "#12131415161718#"
        File.WriteAllText(Path.Combine(dir, name & ".haccp"), "Прибирання" & r & "05.03.2026 10:30:00" & r & "Огляд<br>підлоги" & r & "-" & r & "П-1" & r & "Іваненко" & r)
        If n IsNot Nothing Then File.WriteAllText(Path.Combine(dir, name & ".n"), n)
        If holod IsNot Nothing Then File.WriteAllText(Path.Combine(dir, name & ".holod"), holod)
    End Sub

    Private Shared Function OpenForm3() As Form3
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        main.Timer1.Stop()
        Invoke(main, "ПротоколыХронологическихМониторинговToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Return Application.OpenForms.OfType(Of Form3)().First()
    End Function

    <Fact>
    Public Sub Form3CountsTheRecordsPerMonthAfterTheCutOffAndShowsTheFields()
        Run(Sub()
                Directory.CreateDirectory("moduli/mod1001")
                File.WriteAllText("moduli/mod1001/protokol.haccp", "Прибирання")
                ' Year folder 20 stands for 2020. The month is read from characters 3 and 4 of
                ' each name, so the records fall in January, March, March and January.
                Dim yy = "20"
                Dim dir = "moduli/mod1001/" & yy
                WriteRecord(dir, yy & "01051030")
                WriteRecord(dir, yy & "03051030")
                WriteRecord(dir, yy & "03201200", "Підлога брудна")
                ' At or below the cut-off: not counted.
                WriteRecord(dir, yy & "01010800")
                File.WriteAllText(dir & "/" & yy & "01051030.r", "Old")
                ' obnul.haccp holds the cut-off 2001010800, so the record with that exact name is
                ' not counted.
                File.WriteAllText("moduli/obnul.haccp", yy & "01010800")
                Dim f = OpenForm3()
                ' The combo starts on the current year, which has no records here, so ListBox2 is
                ' empty.
                Assert.Equal(Date.Now.ToString("yyyy"), f.ComboBox1.Text)
                Assert.Equal(0, f.ListBox2.Items.Count)
                f.ComboBox1.Text = "2020"
                Assert.Equal(New Object() {"Прибирання"}, f.ListBox1.Items.Cast(Of Object)().ToArray())
                ' January counts 1 (2001010800 is excluded), February shows blank rather than 0,
                ' March counts 2, and the total is 3. LabelC3 counts March's one .n, and LabelD1
                ' matches the one January record given an .r file.
                Assert.Equal("1", f.LabelB1.Text)
                Assert.Equal("", f.LabelB2.Text)
                Assert.Equal("2", f.LabelB3.Text)
                Assert.Equal("3", f.LabelB13.Text)
                Assert.Equal("3", f.Label4.Text)
                Assert.Equal("1", f.LabelC3.Text)
                Assert.Equal("1", f.LabelD1.Text)
                Assert.Equal(3, f.ListBox2.Items.Count)
                ' List items read dd.MM.yy, four spaces, в, then HH:mm.
                f.ListBox2.SelectedItem = "20.03." & yy & "    в 12:00"
                Dim rows = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) CStr(r.Cells(1).Value))
                Assert.Equal(yy & "03201200", rows("Протокол ХАССП №"))
                Assert.Equal("Прибирання", rows("Вид моніторингу:"))
                Assert.Equal("05.03.2026 10:30:00", rows("Дата та час проведення:"))
                ' <br> is turned back into a line break for display.
                Assert.Equal("Огляд" & vbNewLine & "підлоги", rows("Що і як перевірялося:"))
                Assert.Equal("Іваненко", rows("Хто проводив перевірку:"))
                Assert.Equal("П-1", rows.Single(Function(kv) kv.Key.StartsWith("Номер (код)")).Value)
                Assert.Equal("Підлога брудна", rows("Опис невідповідності:"))
                Assert.Equal("Немає рішення по невідповідності", rows("Рішення по невідповідності:"))
                ' Button1 opens the measurement table and is 0 wide because this record has no
                ' .holod. Button3 is shown because the record has a nonconformity.
                Assert.Equal(0, f.Button1.Width)
                ' The decision for the nonconformity lands in its .r.
                Assert.True(f.Button3.Width > 0)
                ' Button3 opens the decision entry, and Button4 saves TextBox1 to the .r beside
                ' the record.
                f.Button3.PerformClick()
                f.TextBox1.Text = "Прибрати повторно"
                f.Button4.PerformClick()
                Assert.Equal("Прибрати повторно", File.ReadAllText(dir & "/" & yy & "03201200.r"))
                ' The year list: another year has no records.
                f.ComboBox1.Text = "2013"
                Assert.Equal("", f.LabelB13.Text)
                Assert.Equal(0, f.ListBox2.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3ShowsTheMeasurementTableOfEachRecordInForm5()
        Run(Sub()
                Directory.CreateDirectory("moduli/mod1001")
                File.WriteAllText("moduli/mod1001/protokol.haccp", "Холод")
                Dim yy = Date.Now.ToString("yy")
                Dim dir = "moduli/mod1001/" & yy
                Dim r = "#12131415161718#"
                ' The first record holds a 9 against 2 to 6 and carries an .n. The second reads 3
                ' within 0 to 5 and has none.
                WriteRecord(dir, yy & "02011000", "Параметри не відповідають заданим нормам", "Камера 1" & r & "2" & r & "6" & r & "9" & r & "Камера 2" & r & "2" & r & "6" & r & "4" & r)
                WriteRecord(dir, yy & "02021000", Nothing, "Камера 3" & r & "0" & r & "5" & r & "3" & r)
                Dim f = OpenForm3()
                Dim seen As New List(Of String)
                ' look records name=status for each row, then closes Form5 so the next click can
                ' open it again.
                Dim look = Sub(g As Form5)
                               seen.Add(String.Join(";", g.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells(0).Value & "=" & x.Cells(4).Value)))
                               g.Close()
                           End Sub
                f.ListBox2.SelectedItem = "01.02." & yy & "    в 10:00"
                WhenShown(Of Form5)(look)
                f.Button1.PerformClick()
                f.ListBox2.SelectedItem = "02.02." & yy & "    в 10:00"
                WhenShown(Of Form5)(look)
                f.Button1.PerformClick()
                Assert.Equal({"Камера 1=Невідповідність;Камера 2=Норма", "Камера 3=Норма"}, seen.ToArray())
                ' Button2 shows the nonconformity text of the record.
                f.ListBox2.SelectedItem = "01.02." & yy & "    в 10:00"
                Dim shown As String = Nothing
                ' The message box text is not in a readable control, so it is gathered from the
                ' form's non-public string fields through reflection.
                WhenCaption("Опис невідповідності", Sub(m)
                                       ' The message box draws its text: read it from the form's string fields.
                                       shown = String.Join(" ", m.GetType().GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(m)))
                                       m.Close()
                                   End Sub)
                f.Button2.PerformClick()
                Assert.Contains("Параметри не відповідають заданим нормам", shown)
            End Sub)
    End Sub
End Class
