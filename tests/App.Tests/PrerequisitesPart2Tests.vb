''' <summary>Part 2 of the prerequisite programmes: Form14 with Form16/Form7/Form9/Form6, and Form15.</summary>
Public Class PrerequisitesPart2Tests
    ''' <summary>
    ''' Field separator that the record files use. Expected file contents are built with it and the
    ''' Form15 test splits on it, so it must match the separator the forms write exactly, character
    ''' for character.
    ''' </summary>
    Private Const Razd As String = "#12131415161718#"

    ''' <summary>The main window behind the activation check with Form14 opened as PictureBox3 does.</summary>
    Private Shared Function OpenForm14() As Form14
        ' Each test starts from a fresh main window that is then taken through vhod before
        ' PictureBox_3 opens the programme list as an MDI child.
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        main.PictureBox_3()
        ' Lets the queued window messages run so the Form14 child is created and loaded before it
        ' is searched for. Single then fails the test at once if PictureBox_3 opened no Form14 or
        ' more than one.
        Pump()
        Return main.MdiChildren.OfType(Of Form14)().Single()
    End Function

    ''' <summary>Answers every message box shown meanwhile with OK and keeps its text.</summary>
    Private Shared Function AnswerMessages() As List(Of String)
        Dim texts As New List(Of String)
        ' A WinForms timer ticks on the UI thread. It therefore also fires inside the message loop
        ' of a modal box, which is the only way to close a box that blocks the test code that
        ' raised it.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        ' The timer is handed to AfterTest instead of being stopped here, because it has to keep
        ' ticking after this function returns, through every call the test makes next.
        AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied with ToList first, so closing one
                                   ' does not change the collection being walked.
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' The match is on part of the type name, so any visible
                                       ' message-box form is caught whatever its exact class is.
                                       If f.Visible AndAlso f.GetType().Name.Contains("MessageBox") Then
                                           ' Mono's message box draws its text itself: it is kept in a String field.
                                           texts.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        ' The list is empty when returned and fills on later ticks. Callers read it only after the
        ' actions that raise boxes have run.
        Return texts
    End Function

    ''' <summary>Runs the selected monitoring through Form16 as operator "Іваненко" (password 7).</summary>
    Private Shared Sub RunMonitoring(f14 As Form14, answer As Action(Of Form16))
        ' Handlers must be registered before Button13 is clicked, because that click shows Form16.
        ' The Form11 handler is nested inside so it waits for the Form11 that Button4 opens, not
        ' for an earlier one.
        WhenShown(Of Form16)(Sub(f)
                                 WhenShown(Of Form11)(Sub(g)
                                                          ' Setting f11oper and f11parol and then closing is
                                                          ' how the test answers Form11's operator choice
                                                          ' without a user.
                                                          g.f11oper = "Іваненко"
                                                          g.f11parol = "7"
                                                          g.Close()
                                                      End Sub)
                                 f.Button4.PerformClick()
                                 ' "7" matches the password handed back by Form11, so Button5
                                 ' unlocks the entry panel. The wrong-password test types "8" here
                                 ' instead.
                                 f.TextBox1.Text = "7"
                                 f.Button5.PerformClick()
                                 ' The caller's answer runs only after the unlock, so it can fill
                                 ' the grid and save.
                                 answer(f)
                             End Sub)
        ' Clicking last is required: everything above only registers handlers, and this click is
        ' what starts the chain.
        f14.Button13.PerformClick()
    End Sub

    <Fact>
    Public Sub ListsTheShippedMonitoringWithItsTexts()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' Relies on the shipped programme folder mod1001 being present in the working
                ' directory and listed first.
                Assert.Equal("Програма передумов 1", f14.ListBox1.Items(0))
                ' The module number appears bracketed inside Label20, so only containment is
                ' checked.
                Assert.Contains("[P 1001]", f14.Label20.Text)
                Assert.Equal("Вкажіть етап виробництва", f14.Label3.Text)
                Assert.Contains("Опишіть невідповідність", f14.RichTextBox2.Text)
                ' The shipped programme has no run recorded yet, so this fixed text is expected
                ' instead of a date.
                Assert.Equal("Моніторинг не проводився", f14.Label13.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreatesAMonitoringFromTheMeasurementTemplate()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' Button23 opens creation. RadioButton2 picks the measurement template, which is
                ' what makes sameri.haccp appear in the new folder.
                f14.Button23.PerformClick()
                f14.RadioButton2.Checked = True
                f14.TextBox3.Text = "Холодильники"
                f14.Button22.PerformClick()
                Assert.Equal("Холодильники", f14.ListBox1.SelectedItem)
                ' With mod1001 already present, the new programme lands in mod1002. Its name is
                ' the whole content of protokol.haccp.
                Assert.Equal("Холодильники", File.ReadAllText("moduli/moduli/mod1002/protokol.haccp"))
                Assert.True(File.Exists("moduli/moduli/mod1002/sameri.haccp"))
                ' The new entry is selected right away, so its run and limits buttons are already
                ' usable.
                Assert.True(f14.Button24.Enabled)
                Assert.True(f14.Button13.CanSelect)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditsATextInForm7AndReloads()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' Form7 opens filled with the current stage text. The handler types a two-line
                ' text and saves it with Button1.
                WhenShown(Of Form7)(Sub(f)
                                        Assert.Equal("Вкажіть етап виробництва", f.TextBox1.Text)
                                        f.TextBox1.Text = "Приймання" & vbCrLf & "сировини"
                                        f.Button1.PerformClick()
                                    End Sub)
                ' The private click handler is called through reflection, in the same way a click
                ' on the label would call it.
                Invoke(f14, "Label3_Click", Nothing, EventArgs.Empty)
                ' The line break is stored as the literal "<br>", so "Приймання" CRLF "сировини"
                ' becomes "Приймання<br>сировини" and the text stays on one line of the file.
                Assert.Equal("Приймання<br>сировини", File.ReadAllText("moduli/moduli/mod1001/etap.haccp"))
                ' The file is written before Invoke returns, but the label is refreshed only
                ' later, hence the wait before checking it.
                Pump(400)
                Assert.Equal("Приймання<br>сировини", f14.Label3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditsTheTableInForm9()
        Run(Sub()
                Dim f14 = OpenForm14()
                WhenShown(Of Form9)(Sub(f)
                                        Assert.Equal("Опишіть невідповідність", f.DataGridView1.Rows(0).Cells(0).Value)
                                        ' Row 0 is edited and a second row is appended, so the
                                        ' file must hold two rows.
                                        f.DataGridView1.Rows(0).Cells(0).Value = "Брудно" & vbCrLf & "на підлозі"
                                        f.DataGridView1.Rows.Add("Пил", "Прибрати")
                                        f.Button2.PerformClick()
                                    End Sub)
                ' Form9 is opened by the text-changed handler of the table box, called here
                ' through reflection.
                Invoke(f14, "RichTextBox2_TextChanged", Nothing, EventArgs.Empty)
                ' The grid is flattened row by row with each cell followed by Razd. So 2 rows × 2
                ' cells give 4 cells and a trailing separator, and row 0's second cell keeps its
                ' template text.
                Assert.Equal("Брудно<br>на підлозі" & Razd & "Опишіть заходи" & Razd & "Пил" & Razd & "Прибрати" & Razd,
                             File.ReadAllText("moduli/moduli/mod1001/tabl.haccp"))
                Pump(400)
                Assert.Contains("Прибрати", f14.RichTextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetsTheLimitsOfAPointInForm6()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' sameri.haccp set to "1" makes mod1001 a measurement programme. pola then reloads
                ' Form14 from the files so Button24 takes that into account.
                File.WriteAllText("moduli/moduli/mod1001/sameri.haccp", "1")
                f14.pola()
                WhenShown(Of Form6)(Sub(f)
                                        ' The point fields stay disabled until Button2 switches
                                        ' the point on, after which the button offers "Вимкнути".
                                        Assert.False(f.TextBox3.Enabled)
                                        f.Button2.PerformClick()
                                        Assert.Equal("Вимкнути", f.Button2.Text)
                                        f.TextBox3.Text = "Камера 1" : f.TextBox2.Text = "2" : f.TextBox1.Text = "6"
                                        f.Button1.PerformClick()
                                        f.Close()
                                    End Sub)
                f14.Button24.PerformClick()
                Dim dir = "moduli/moduli/mod1001/"
                ' Each point's values go to files suffixed with its number. TextBox1's "6" ends up
                ' in both t1 and kv1, and TextBox2's "2" in kn1.
                Assert.Equal("6", File.ReadAllText(dir & "t1.haccp"))
                Assert.Equal("Камера 1", File.ReadAllText(dir & "k1.haccp"))
                Assert.Equal("2", File.ReadAllText(dir & "kn1.haccp"))
                Assert.Equal("6", File.ReadAllText(dir & "kv1.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARunWritesTheRecordForm15Reads()
        Run(Sub()
                Dim f14 = OpenForm14()
                Dim dir = "moduli/moduli/mod1001/"
                ' The point files are seeded as Form6 would leave them, so Form16's grid shows one
                ' measurement row.
                File.WriteAllText(dir & "sameri.haccp", "1")
                File.WriteAllText(dir & "t1.haccp", "6") : File.WriteAllText(dir & "k1.haccp", "Камера 1")
                File.WriteAllText(dir & "kn1.haccp", "2") : File.WriteAllText(dir & "kv1.haccp", "6")
                ' otlog.haccp holds a postponement stamp here, so the test can see that a
                ' completed run empties it.
                File.WriteAllText(dir & "otlog.haccp", "2601011200")
                RunMonitoring(f14, Sub(f)
                                       Assert.True(f.Panel1.Enabled)
                                       ' Column 3 takes the reading. 9 lies outside 2 to 6, so the
                                       ' run must record a nonconformity in the .n file.
                                       f.DataGridView1.Rows(0).Cells(3).Value = "9"
                                       f.TextBox3.Text = "Відрегульовано"
                                       f.TextBox5.Text = "П-7"
                                       f.Button2.PerformClick()
                                   End Sub)
                ' 1.haccp holds the stamp of the last run, ten digits laid out yyMMddHHmm, as the
                ' date field check below takes it apart.
                Dim stamp = File.ReadAllText(dir & "1.haccp")
                Assert.Matches("^\d{10}$", stamp)
                Assert.Equal("", File.ReadAllText(dir & "otlog.haccp"))
                ' A run is filed in a folder named by the stamp's two-digit year and named by the
                ' full stamp. For example, "2603051430" goes to 26/2603051430.
                Dim rec = dir & stamp.Substring(0, 2) & "/" & stamp
                Dim fields = File.ReadAllText(rec & ".haccp").Split({Razd}, StringSplitOptions.None)
                ' Nine elements because every field ends with Razd: seven written fields, two of
                ' them empty, and the empty string after the last separator.
                Assert.Equal(9, fields.Length)
                Assert.Equal("Візуальний контроль", fields(0))
                ' The date field rearranges the stamp to dd.MM.yy plus the time. For example,
                ' "2603051430" gives "05.03.26   в 14:30".
                Assert.Equal(stamp.Substring(4, 2) & "." & stamp.Substring(2, 2) & "." & stamp.Substring(0, 2) & "   в " & stamp.Substring(6, 2) & ":" & stamp.Substring(8, 2), fields(1))
                Assert.Equal("Опишіть, що і як перевіряється", fields(2))
                Assert.Equal({"-", "П-7", "Іваненко", "Примітка:", "", ""}, fields.Skip(3))
                ' The .holod file repeats each point as name, lower limit, upper limit and
                ' reading, every value followed by Razd.
                Assert.Equal("Камера 1" & Razd & "2" & Razd & "6" & Razd & "9" & Razd, File.ReadAllText(rec & ".holod"))
                Assert.Contains("Камера 1: 9", File.ReadAllText(rec & ".n"))
                Assert.Equal("Відрегульовано", File.ReadAllText(rec & ".r"))
                Assert.Equal("Програма передумов 1", File.ReadAllText(rec & ".detal"))
                Assert.NotEqual("Моніторинг не проводився", f14.Label13.Text)

                ' The protocols screen shows it: year, month count, grid, measurements.
                Dim f15 As New Form15 With {.MdiParent = Main}
                f15.Show()
                Pump()
                ' The month digits of the stamp pick the per-month labels. For example, month 03
                ' makes LabelB3 count the record and LabelC3 count its nonconformity, while
                ' LabelB13 holds the year total.
                Dim month = CInt(stamp.Substring(2, 2))
                Assert.Equal(1, f15.ListBox2.Items.Count)
                Assert.Equal("1", f15.Controls.Find("LabelB" & month, True)(0).Text)
                Assert.Equal("1", f15.Controls.Find("LabelC" & month, True)(0).Text)
                Assert.Equal("1", f15.LabelB13.Text)
                Assert.Equal("Іваненко", f15.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "Хто проводив перевірку:").Cells(1).Value)
                ' A positive width is the check used here that the button has been laid out and
                ' shown.
                Assert.True(f15.Button1.Width > 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub ARunJudgesEachReadingAsForm5Does()
        Run(Sub()
                Dim f14 = OpenForm14()
                Dim dir = "moduli/moduli/mod1001/"
                File.WriteAllText(dir & "sameri.haccp", "1")
                ' Three points share the limits 0 to 4 and get distinct names, because the
                ' verdicts below are keyed by point name and ToDictionary throws on duplicates.
                For n = 1 To 3
                    File.WriteAllText(dir & "t" & n & ".haccp", "6") : File.WriteAllText(dir & "k" & n & ".haccp", "Камера " & n)
                    File.WriteAllText(dir & "kn" & n & ".haccp", "0") : File.WriteAllText(dir & "kv" & n & ".haccp", "4")
                Next
                RunMonitoring(f14, Sub(f)
                                       ' 3.5 lies inside 0 to 4; 4 is on the upper limit, which counts as a nonconformity.
                                       Dim pok = {"3.5", "2", "4"}
                                       For i = 0 To 2
                                           f.DataGridView1.Rows(i).Cells(3).Value = pok(i)
                                       Next
                                       f.Button2.PerformClick()
                                   End Sub)
                Dim stamp = File.ReadAllText(dir & "1.haccp")
                Dim rec = dir & stamp.Substring(0, 2) & "/" & stamp
                Dim nevid = File.ReadAllText(rec & ".n")
                ' Form5 is pointed at the .holod file the run just wrote, so its verdict column
                ' judges the same numbers.
                Dim f5 As New Form5 With {.holod_file = rec & ".holod"}
                f5.Show()
                Dim verdicts = f5.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(x) Not x.IsNewRow).ToDictionary(Function(x) CStr(x.Cells(0).Value), Function(x) CStr(x.Cells(4).Value))
                Assert.Equal({"Норма", "Норма", "Невідповідність"}, verdicts.Values)
                For Each v In verdicts
                    ' A point name followed by ":" appears in the .n file exactly when Form5 calls
                    ' its reading a nonconformity. Here that is only "Камера 3".
                    Assert.Equal(v.Value = "Невідповідність", nevid.Contains(v.Key & ":"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOperatorWithAWrongPasswordCannotEnterAResult()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' Capture starts before the run, so the password warning is closed and its text
                ' recorded instead of blocking the test.
                Dim texts = AnswerMessages()
                WhenShown(Of Form16)(Sub(f)
                                         WhenShown(Of Form11)(Sub(g)
                                                                  g.f11oper = "Іваненко" : g.f11parol = "7" : g.Close()
                                                              End Sub)
                                         f.Button4.PerformClick()
                                         ' "8" does not match the "7" returned by Form11, so
                                         ' Panel1 stays locked and Button1 leaves without saving.
                                         f.TextBox1.Text = "8"
                                         f.Button5.PerformClick()
                                         Assert.False(f.Panel1.Enabled)
                                         f.Button1.PerformClick()
                                     End Sub)
                f14.Button13.PerformClick()
                Assert.Contains(texts, Function(t) t.Contains("пароль"))
                ' The shipped folder has no subfolders, so an empty list proves that no year
                ' folder and no record were created.
                Assert.Empty(Directory.GetDirectories("moduli/moduli/mod1001"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PostponingWritesOtlogAndForm14ShowsIt()
        Run(Sub()
                Dim f14 = OpenForm14()
                WhenShown(Of Form16)(Sub(f)
                                         ' The postponement is "2" hours, and Button3 confirms it.
                                         f.ComboBox1.Text = "2"
                                         f.Button3.PerformClick()
                                     End Sub)
                f14.Button3.PerformClick()
                ' Only the first eight characters (yyMMddHH) are compared, so the minutes never
                ' matter. For example, a click at 11:40 on 1 January 2026 expects "26010113".
                Assert.Equal(Date.Now.AddHours(2).ToString("yyMMddHH", Globalization.CultureInfo.InvariantCulture), File.ReadAllText("moduli/moduli/mod1001/otlog.haccp").Substring(0, 8))
                Assert.StartsWith("Моніторинг був відкладений", f14.Label20.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopiesRenamesAndErasesTheLastRun()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' A seeded last-run stamp "2601021030" must show as the date "02.01.26" once row 0
                ' is selected again.
                File.WriteAllText("moduli/moduli/mod1001/1.haccp", "2601021030")
                Invoke(f14, "PictureBox8_Click_1", Nothing, EventArgs.Empty)
                f14.TextBox1.Text = "Копія"
                ' Button4 copies the selected programme under the name typed in TextBox1. The copy
                ' goes to mod1002 and carries the template files such as etap.haccp.
                f14.Button4.PerformClick()
                Assert.Equal({"Програма передумов 1", "Копія"}, f14.ListBox1.Items.Cast(Of String)())
                Assert.Equal("Вкажіть етап виробництва", File.ReadAllText("moduli/moduli/mod1002/etap.haccp"))
                f14.ListBox1.SelectedIndex = 1
                f14.Button10.PerformClick()
                f14.TextBox2.Text = "Нова назва"
                ' Renaming rewrites protokol.haccp of the selected programme only.
                f14.Button12.PerformClick()
                Assert.Equal("Нова назва", File.ReadAllText("moduli/moduli/mod1002/protokol.haccp"))
                f14.ListBox1.SelectedIndex = 0
                Assert.Equal("02.01.26", f14.Label13.Text)
                ' Erasing the last run empties 1.haccp; the file itself is kept.
                f14.Button17.PerformClick()
                Assert.Equal("", File.ReadAllText("moduli/moduli/mod1001/1.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SwitchesOffAndOnButNeverTheFirstRow()
        Run(Sub()
                Dim f14 = OpenForm14()
                Invoke(f14, "PictureBox8_Click_1", Nothing, EventArgs.Empty)
                f14.TextBox1.Text = "Друга"
                f14.Button4.PerformClick()
                ' Capture starts just before the forbidden action, so the refusal box is recorded.
                Dim texts = AnswerMessages()
                f14.ListBox1.SelectedIndex = 0
                ' Row 0 is the one programme that may not be switched off. The attempt leaves its
                ' protokol.haccp in place and shows a box containing "заборонено".
                Invoke(f14, "PictureBox9_Click_1", Nothing, EventArgs.Empty)
                f14.Button7.PerformClick()
                Pump()
                Assert.Contains(texts, Function(t) t.Contains("заборонено"))
                Assert.True(File.Exists("moduli/moduli/mod1001/protokol.haccp"))

                f14.ListBox1.SelectedIndex = 1
                f14.Button7.PerformClick()
                ' Switching off renames protokol.haccp to 1protokol.haccp, and the list then shows
                ' only folders that still have protokol.haccp.
                Assert.True(File.Exists("moduli/moduli/mod1002/1protokol.haccp"))
                Assert.Equal({"Програма передумов 1"}, f14.ListBox1.Items.Cast(Of String)())

                ' This handler lists the switched-off programmes in ListBox2 with the first one
                ' selected, and Button9 brings the selected one back into ListBox1.
                Invoke(f14, "PictureBox10_Click_1", Nothing, EventArgs.Empty)
                Assert.Equal("Друга", f14.ListBox2.SelectedItem)
                f14.Button9.PerformClick()
                Assert.Equal({"Програма передумов 1", "Друга"}, f14.ListBox1.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportsTheTableView()
        Run(Sub()
                Dim f14 = OpenForm14()
                ' The export writes the table as HTML rows to moduli/monit.htm and shows Panel3,
                ' which Button19 hides again.
                Invoke(f14, "PictureBox1_Click", Nothing, EventArgs.Empty)
                Dim html = File.ReadAllText("moduli/monit.htm")
                Assert.Contains("<td>Найменування програми</td><td>Програма передумов 1</td>", html)
                Assert.True(f14.Panel3.Visible)
                f14.Button19.PerformClick()
                Assert.False(f14.Panel3.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form15CountsTheYearsRecordsAfterTheCutOff()
        Run(Sub()
                Dim dir = "moduli/moduli/mod1001/21/"
                Directory.CreateDirectory(dir)
                ' The stamps are 1 February, 1 April, 15 April and 30 November 2021. Each record
                ' has eight Razd-terminated fields.
                For Each n In {"2102011000", "2104011000", "2104151200", "2111301800"}
                    File.WriteAllText(dir & n & ".haccp", "Вид" & Razd & "x" & Razd & "i" & Razd & "-" & Razd & "" & Razd & "Оп" & Razd & "" & Razd & "" & Razd)
                Next
                ' Only the 15 April record has a .n file, so it is the year's only nonconformity.
                File.WriteAllText(dir & "2104151200.n", "Брудно")
                ' The cut-off stamp 2103010000 excludes the February record. So February shows an
                ' empty label rather than "0", April shows 2, November shows 1 and the total is 3.
                File.WriteAllText("moduli/obnul.haccp", "2103010000")
                MainWindowTests.StartMain()
                Dim f15 As New Form15 With {.MdiParent = Main}
                f15.Show()
                Pump()
                ' Choosing the year reloads the screen. The Pump lets the reload finish before the
                ' labels are read.
                f15.ComboBox1.Text = "2021"
                Pump()
                Assert.Equal("", f15.LabelB2.Text)
                Assert.Equal("2", f15.LabelB4.Text)
                Assert.Equal("1", f15.LabelB11.Text)
                Assert.Equal("3", f15.LabelB13.Text)
                Assert.Equal("1", f15.LabelC4.Text)
                ' Only the three records after the cut-off are listed, each stamp formatted
                ' dd.MM.yy, four spaces, then the time.
                Assert.Equal({"01.04.21    в 10:00", "15.04.21    в 12:00", "30.11.21    в 18:00"}, f15.ListBox2.Items.Cast(Of String)())
                Assert.Equal(0, f15.ListBox2.SelectedIndex)
                ' A decision for the nonconformity lands in its .r.
                f15.ListBox2.SelectedIndex = 1
                Assert.True(f15.Button2.Width > 0)
                f15.Button2.PerformClick()
                f15.TextBox1.Text = "Прибрано та перевірено"
                f15.Button4.PerformClick()
                Assert.Equal("Прибрано та перевірено", File.ReadAllText(dir & "2104151200.r"))
                f15.ListBox2.Items.Clear()
            End Sub)
    End Sub
End Class
