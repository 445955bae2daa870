''' <summary>
''' Activities (Form38 with Form39, results in Form40) and events (Form24, results in Form35).
''' </summary>
Public Class ActivitiesTests

    ''' <summary>
    ''' Field separator of record files. Zapis ends each of its eight fields with it, so splitting
    ''' gives nine parts with an empty last one. That is the count asserted for records the dialog
    ''' writes.
    ''' </summary>
    Private Const Razd As String = "#12131415161718#"

    ''' <summary>Opens Form38 as haccp.PictureBox_11 does and returns it.</summary>
    Private Shared Function OpenForm38(main As haccp) As Form38
        ' Timer100 keeps okot (1 while a reminder shows); an earlier test may have left it at 1.
        okot = 0
        ' Calls the same routine as the toolbar picture box. Pump(50) then lets the new MDI child
        ' finish showing before it is looked up.
        main.PictureBox_11()
        Pump(50)
        ' Single fails if no Form38 is open or if more than one is, so a duplicate window would be
        ' caught here.
        Return main.MdiChildren.OfType(Of Form38)().Single()
    End Function

    ''' <summary>
    ''' The name goes into TextBox3 before the private handler is invoked by name. On a fresh start
    ''' the first activity gets folder mod1001, with the name in protokol.haccp.
    ''' </summary>
    Private Shared Sub CreateActivity(f38 As Form38, name As String)
        f38.TextBox3.Text = name
        Invoke(f38, "Button22_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Answers every show of the reused dialog f39 with otvet (run once the dialog is up) and
    ''' counts the shows.
    ''' </summary>
    Private Shared Function Answer(f39 As Form39, otvet As Action(Of Form39)) As Func(Of Integer)
        ' Both lambdas capture shows, so the returned function reads the live count after later
        ' ticks, not a value taken now.
        Dim shows As Integer = 0
        AddHandler f39.VisibleChanged, Sub()
                                           ' VisibleChanged also fires when the dialog hides, so
                                           ' this early return counts only shows.
                                           If Not f39.Visible Then Return
                                           shows += 1
                                           ' BeginInvoke lets this handler return first. The show
                                           ' completes, and for a modal show the answer runs
                                           ' inside the dialog's own message loop.
                                           f39.BeginInvoke(Sub() otvet(f39))
                                       End Sub
        Return Function() shows
    End Function

    ''' <summary>
    ''' Takes the operator through Form11 and the password, then fills the record; a what of
    ''' Nothing leaves "Що зроблено" as the dialog prefilled it.
    ''' </summary>
    Private Shared Sub Record(d As Form39, what As String, Optional nonconformity As String = "", Optional measures As String = "")
        ' Registered before Button8 opens Form11, so the operator and password fields are filled
        ' and Form11 closes as soon as it shows.
        WhenShown(Of Form11)(Sub(o)
                                 o.f11oper = "Іваненко І.І."
                                 o.f11parol = "77"
                                 o.Close()
                             End Sub)
        Invoke(d, "Button8_Click", Nothing, EventArgs.Empty)
        ' The password typed here is the same "77" given to Form11. Button6 must then enable
        ' Panel1 before any record field is filled.
        d.TextBox1.Text = "77"
        Invoke(d, "Button6_Click", Nothing, EventArgs.Empty)
        Assert.True(d.Panel1.Enabled)
        ' Nothing skips the assignment altogether, unlike an empty string, so the caller can see
        ' what the dialog prefilled.
        If what IsNot Nothing Then d.TextBox2.Text = what
        d.TextBox3.Text = "П-7"
        d.TextBox5.Text = nonconformity
        d.TextBox6.Text = measures
        ' Button4 saves the record; the calling test then reads the files it wrote.
        Invoke(d, "Button4_Click", Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Form38OpensWithNoActivityAndCreatesOneFromTheTemplate()
        Run(Sub()
                Dim f38 = OpenForm38(MainWindowTests.StartMain())
                ' A fresh start lists no activity; Button22 creates the first one from the
                ' template files.
                Assert.Equal(0, f38.ListBox1.Items.Count)
                CreateActivity(f38, "Прибирання складу")
                Assert.Equal("Прибирання складу", File.ReadAllText("moduli/moduli3/mod1001/protokol.haccp"))
                Assert.True(File.Exists("moduli/moduli3/mod1001/instrukcia.haccp"))
                Assert.Equal("Прибирання складу", f38.ListBox1.SelectedItem)
                ' Label13 shows this text while the activity has no record; the next test checks
                ' that it changes after recording.
                Assert.Equal("Протоколювання не проводилося", f38.Label13.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RecordByHandWritesTheLayoutForm40Reads()
        Run(Sub()
                Dim f38 = OpenForm38(MainWindowTests.StartMain())
                CreateActivity(f38, "Дезінфекція")
                ' A pending postponement is written first so the test can show that recording
                ' empties otlog.haccp.
                File.WriteAllText("moduli/moduli3/mod1001/otlog.haccp", "9912312359")
                Answer(f38.f39, Sub(d) Record(d, "Вимито" & vbCrLf & "і висушено", "Пляма", "Перемито"))
                f38.Button13.PerformClick()
                ' 1.haccp holds the stamp of the latest record, ten digits in yyMMddHHmm form,
                ' whose first six must be today.
                Dim stamp = File.ReadAllText("moduli/moduli3/mod1001/1.haccp")
                Assert.Matches("^\d{10}$", stamp)
                Assert.Equal(Date.Now.ToString("yyMMdd"), stamp.Substring(0, 6))
                Assert.Equal("", File.ReadAllText("moduli/moduli3/mod1001/otlog.haccp"))
                ' Records are filed under a folder named by the stamp's two-digit year, e.g.
                ' mod1001/25/2503050800.haccp, with .n and .r files beside it.
                Dim osn = "moduli/moduli3/mod1001/" & stamp.Substring(0, 2) & "/" & stamp
                Dim pola = File.ReadAllText(osn & ".haccp").Split({Razd}, StringSplitOptions.None)
                Assert.Equal(9, pola.Length)
                Assert.Equal("Дезінфекція", pola(0))
                ' Field 1 is the date rebuilt from the stamp. For 2503050800 it reads "05.03.25
                ' в 08:00".
                Assert.Equal(stamp.Substring(4, 2) & "." & stamp.Substring(2, 2) & "." & stamp.Substring(0, 2) & "   в " & stamp.Substring(6, 2) & ":" & stamp.Substring(8, 2), pola(1))
                ' The line break typed into "what was done" is stored as <br>, so the field stays
                ' between two separators on one line.
                Assert.Equal("Вимито<br>і висушено", pola(2))
                Assert.Equal("П-7", pola(4))
                Assert.Equal("Іваненко І.І.", pola(5))
                ' Field 7 holds the activity number taken from the folder name mod1001.
                Assert.Equal("1001", pola(7))
                Assert.Equal("Пляма", File.ReadAllText(osn & ".n"))
                Assert.Equal("Перемито", File.ReadAllText(osn & ".r"))
                Assert.NotEqual("Протоколювання не проводилося", f38.Label13.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUntouchedWhatWasDoneOfEmptyTemplatesIsRecordedEmpty()
        Run(Sub()
                Dim f38 = OpenForm38(MainWindowTests.StartMain())
                CreateActivity(f38, "Дезінфекція")
                ' With Nothing, TextBox2 keeps the dialog's prefill, which the empty template
                ' turns into an empty field 2.
                Answer(f38.f39, Sub(d) Record(d, Nothing))
                f38.Button13.PerformClick()
                Dim stamp = File.ReadAllText("moduli/moduli3/mod1001/1.haccp")
                Dim pola = File.ReadAllText("moduli/moduli3/mod1001/" & stamp.Substring(0, 2) & "/" & stamp & ".haccp").Split({Razd}, StringSplitOptions.None)
                Assert.Equal("", pola(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub Timer2OpensADueActivityAndSkipsPostponedAndRecordedOnes()
        Run(Sub()
                Dim f38 = OpenForm38(MainWindowTests.StartMain())
                CreateActivity(f38, "Перевірка")
                ' Fresh from the template: 1.haccp is empty, so the activity is due at once. The
                ' first reminder postpones it by an hour.
                Dim shows = Answer(f38.f39, Sub(d) d.Button2.PerformClick())
                ' Timer2_Tick is private, so it is invoked directly instead of waiting for the
                ' timer.
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(1, shows())
                Dim otlog = File.ReadAllText("moduli/moduli3/mod1001/otlog.haccp")
                ' Button2 postpones by one hour. Only the first eight digits of otlog are
                ' compared, so the minutes are left out.
                Assert.Equal(Date.Now.AddHours(1).ToString("yyMMddHH"), otlog.Substring(0, 8))
                ' Postponed into the future: no reminder.
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(1, shows())
                ' A postponement that has passed makes it due again.
                File.WriteAllText("moduli/moduli3/mod1001/otlog.haccp", Date.Now.AddHours(-1).ToString("yyMMddHHmm"))
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(2, shows())
                ' Recorded just now with a one-day interval (1den.haccp of the template): not due.
                File.WriteAllText("moduli/moduli3/mod1001/1.haccp", Date.Now.ToString("yyMMddHHmm"))
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(2, shows())
                ' These passes leave the timer at one minute (60000 ms); the ten-minute choice in
                ' the next test raises it to 600000.
                Assert.Equal(60000, f38.Timer2.Interval)
            End Sub)
    End Sub

    <Fact>
    Public Sub PostponingTenMinutesEndsThePassAndSlowsTheTimer()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                Dim f38 = OpenForm38(main)
                CreateActivity(f38, "Перше")
                CreateActivity(f38, "Друге")
                ' Button7 is the ten-minute postponement. Both activities are due because both
                ' start with an empty 1.haccp.
                Dim shows = Answer(f38.f39, Sub(d) d.Button7.PerformClick())
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                ' Both are due, but the pass ends after the first reminder.
                Assert.Equal(1, shows())
                ' These asserts pin the state the choice leaves in the dialog and in the main
                ' window. The timer then waits 600000 ms, ten minutes.
                Assert.Equal(1, f38.f39.dm)
                Assert.Equal(0, f38.f39.nmm3)
                Assert.Equal(1, main.minut10)
                Assert.Equal(600000, f38.Timer2.Interval)
                ' Shown again, the dialog clears dm.
                Invoke(f38, "Timer2_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(2, shows())
            End Sub)
    End Sub

    ''' <summary>Writes an empty-bodied record of activity 1001 with the given stamp.</summary>
    Private Shared Sub Zapis(stamp As String, Optional folder As String = "moduli3")
        ' The folder comes from the stamp's first two digits, as the dialog files records. folder
        ' lets the same record go under another list.
        Dim d = "moduli/" & folder & "/mod1001/" & stamp.Substring(0, 2)
        Directory.CreateDirectory(d)
        ' Eight fields, each followed by the separator: name, date, what was done, a dash, the
        ' place, operator, code and the activity number 1001.
        File.WriteAllText(d & "/" & stamp & ".haccp", "Захід " & stamp & Razd & "дата" & Razd & "зроблено" & Razd & "-" & Razd & "П-1" & Razd & "Оператор" & Razd & "Код" & Razd & "1001" & Razd)
    End Sub

    <Fact>
    Public Sub Form40CountsByMonthAboveTheCutOffAndFiltersByMonth()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                ' The activity is made by hand here, without Form38: a folder and its name file
                ' are enough for Form40.
                Directory.CreateDirectory("moduli/moduli3/mod1001")
                File.WriteAllText("moduli/moduli3/mod1001/protokol.haccp", "Захід")
                ' The stamps give three records in 2025 (10 and 20 January, 5 March) and one in
                ' 2024 (5 January).
                Zapis("2501100900") : Zapis("2501200900") : Zapis("2503050800") : Zapis("2401050800")
                ' A cut-off past Integer range hides the first record.
                File.WriteAllText("moduli/obnul.haccp", "2501150000")
                main.fo40()
                Pump(50)
                Dim f40 = main.MdiChildren.OfType(Of Form40)().Single()
                ' Setting 2024 and then 2025 makes the year text change, so the labels below are
                ' built for 2025.
                f40.ComboBox1.Text = "2024"
                f40.ComboBox1.Text = "2025"
                ' numasif is private and is read by reflection. With the cut-off 2501150000,
                ' January counts only the record of the 20th, February is empty, March has one,
                ' and the year total is 2.
                Assert.Equal(1, CInt(f40.GetType().GetField("numasif", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f40)))
                Assert.Equal("1", f40.LabelB1.Text)
                Assert.Equal("", f40.LabelB2.Text)
                Assert.Equal("1", f40.LabelB3.Text)
                Assert.Equal("2", f40.LabelB13.Text)
                Assert.Equal(2, f40.ListBox2.Items.Count)
                ' LabelA3 filters the list to March, leaving the 05.03.25 record, which is
                ' selected.
                Invoke(f40, "LabelA3_Click", Nothing, EventArgs.Empty)
                Assert.Equal({"05.03.25    в 08:00"}, f40.ListBox2.Items.Cast(Of String)().ToArray())
                Assert.Equal(0, f40.ListBox2.SelectedIndex)
                ' The year list reaches at least 2031 and holds no entry twice.
                Assert.Contains("2031", f40.ComboBox1.Items.Cast(Of String)())
                Assert.Equal(f40.ComboBox1.Items.Count, f40.ComboBox1.Items.Cast(Of String)().Distinct().Count())
            End Sub)
    End Sub

    <Fact>
    Public Sub Form40ShowsAndExportsARecordAndTakesTheDecision()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                Directory.CreateDirectory("moduli/moduli3/mod1001")
                File.WriteAllText("moduli/moduli3/mod1001/protokol.haccp", "Захід")
                ' The stamp is built from today so the record falls in the year and month Form40
                ' opens on.
                Dim stamp = Date.Now.ToString("yyMMdd") & "0930"
                Zapis(stamp)
                Dim osn = "moduli/moduli3/mod1001/" & stamp.Substring(0, 2) & "/" & stamp
                File.WriteAllText(osn & ".n", "Пляма на підлозі")
                main.fo40()
                Pump(50)
                Dim f40 = main.MdiChildren.OfType(Of Form40)().Single()
                Assert.Equal(1, f40.ListBox2.Items.Count)
                ' Row 1, cell 1 of the grid shows the record's first field, the activity name.
                Assert.Equal("Захід " & stamp, f40.DataGridView1.Rows(1).Cells(1).Value)
                ' Nonconformity without a decision: the decision button shows, the table one not.
                Assert.True(f40.Button2.Width > 0)
                Assert.True(f40.Button1.Width < 2)
                ' Button2 opens decision entry; Button4 saves TextBox1 into the .r file beside the
                ' record.
                f40.Button2.PerformClick()
                f40.TextBox1.Text = "Прибрати негайно"
                f40.Button4.PerformClick()
                Assert.Equal("Прибрати негайно", File.ReadAllText(osn & ".r"))
                ' PictureBox6 writes moduli/monit.htm. The FileOk handler is then invoked with a
                ' path already set, so no dialog shows and protokol.doc is written with the
                ' nonconformity.
                Invoke(f40, "PictureBox6_Click", Nothing, EventArgs.Empty)
                Assert.Contains("Захід " & stamp, File.ReadAllText("moduli/monit.htm"))
                f40.SaveFileDialog1.FileName = Path.GetFullPath("protokol.doc")
                Invoke(f40, "SaveFileDialog1_FileOk", Nothing, New ComponentModel.CancelEventArgs())
                Assert.Contains("Пляма на підлозі", File.ReadAllText("protokol.doc"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form24CreatesAKindAndRecordsAnEvent()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                ' Opens the events screen, which sets the title in Label12 and disables
                ' PictureBox8 while it is open.
                main.PictureBox_8()
                Pump(50)
                Dim f24 = main.MdiChildren.OfType(Of Form24)().Single()
                Assert.Equal("Протоколювання подій", main.Label12.Text)
                Assert.False(main.PictureBox8.Enabled)
                f24.TextBox2.Text = "Відключення води"
                f24.Button3.PerformClick()
                ' Events use moduli2 with the same mod1001 layout that activities use under
                ' moduli3.
                Assert.Equal("Відключення води", File.ReadAllText("moduli/moduli2/mod1001/protokol.haccp"))
                Assert.Equal("Відключення води", f24.ListBox1.SelectedItem)
                Answer(f24.f39, Sub(d) Record(d, "Підвезли воду"))
                ' The reused Form39 is answered by the same Record steps, here reached through
                ' Form24's Button2.
                f24.Button2.PerformClick()
                Dim stamp = File.ReadAllText("moduli/moduli2/mod1001/1.haccp")
                Assert.True(File.Exists("moduli/moduli2/mod1001/" & stamp.Substring(0, 2) & "/" & stamp & ".haccp"))
                Assert.NotEqual("Протоколювання не проводилося", f24.Label6.Text)

                ' The results screen shows the event in its year and month.
                main.fo35()
                Pump(50)
                Dim f35 = main.MdiChildren.OfType(Of Form35)().Single()
                ' The event recorded above is the only one this month, and LabelB13 totals it for
                ' the year.
                Assert.Equal(1, f35.ListBox2.Items.Count)
                Assert.Equal("1", f35.LabelB13.Text)

                ' Another screen opening sets baga24 = 7: Form24 closes itself.
                main.sakr()
                ' The close happens after sakr returns, so messages are pumped for 1200 before
                ' IsDisposed is checked.
                Pump(1200)
                Assert.True(f24.IsDisposed)
            End Sub)
    End Sub
End Class
