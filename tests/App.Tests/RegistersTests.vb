Imports System.Reflection

''' <summary>Registers and reports: Form41, Form19, Form100, Form70, Form20, Form54, Form71, Form63.</summary>
Public Class RegistersTests
    ''' <summary>
    ''' Same separator as the record files, used to build and compare their expected contents.
    ''' </summary>
    Const Razd As String = "#12131415161718#"

    ''' <summary>Runs body while every message box that shows is closed at once; body gets their captions.</summary>
    Private Shared Sub WithMessages(body As Action(Of List(Of String)))
        ' The list is filled live on timer ticks while body runs, so body can assert on its count
        ' after pumping.
        Dim captions As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' Only the exact type name is matched, and the caption is
                                       ' kept rather than the message text.
                                       If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                                           captions.Add(f.Text)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            body(captions)
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    Private Shared Sub SetModule(name As String, value As Object)
        ' The module type is found through the assembly of haccp and a public shared field is set
        ' directly. Tests use this to put S_vkl back to 0 so that later tests run without network
        ' mode.
        GetType(haccp).Assembly.GetType("WindowsApplication1.Module1").GetField(name).SetValue(Nothing, value)
    End Sub

    Private Shared Function Records(grid As DataGridView) As Integer
        ' The placeholder row a DataGridView keeps for new input is skipped, so the count equals
        ' the data rows.
        Return grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
    End Function

    Private Shared Function Today() As String
        Return Date.Now.ToString("dd.MM.yyyy")
    End Function

    Private Shared Function Child(Of T As {Form, New})(main As haccp) As T
        ' The form becomes an MDI child of the given window. The 300 ms pump lets its Load work
        ' finish before the test reads it.
        Dim f As New T
        f.MdiParent = main
        f.Show()
        Pump(300)
        Return f
    End Function

    ' ---------- Form41: the operators' register ----------

    <Fact>
    Public Sub Form41KeepsTheOperatorsThatForm11OffersAndForm63Counts()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                ' ks opens Form41 inside the main window. While it is open PictureBox6 is
                ' disabled, and sakr must restore it.
                main.ks()
                Pump(300)
                Dim f = main.MdiChildren.OfType(Of Form41)().Single()
                Assert.False(main.PictureBox6.Enabled)
                f.TextBox1.Text = "Петренко Іван" & vbCrLf & "технолог"
                f.TextBox2.Text = "555"
                f.Button2.PerformClick()
                f.TextBox1.Text = "Коваль Олена"
                f.TextBox2.Text = "777"
                f.Button2.PerformClick()
                ' Operators are stored as name and password pairs in the order added, each value
                ' followed by Razd, with the line break kept as "<br>".
                Assert.Equal("Петренко Іван<br>технолог" & Razd & "555" & Razd & "Коваль Олена" & Razd & "777" & Razd,
                             File.ReadAllText("moduli/oper/oper.haccp"))

                Dim f11 As New Form11
                f11.Show()
                ' Form11 reads the same file, giving two rows, and turns "<br>" back into CRLF.
                Assert.Equal(2, f11.DataGridView1.Rows.Count)
                Assert.Equal("Петренко Іван" & vbCrLf & "технолог", f11.DataGridView1.Rows(0).Cells(0).Value)
                f11.Close()

                ' The shem folder is created before Form63 is shown, as that form reads from it.
                Directory.CreateDirectory("moduli/shem")
                Dim f63 As New Form63
                f63.Show()
                Dim html = File.ReadAllText("moduli/inspektor/1.html")
                Assert.Contains(" - Петренко Іван<br>технолог", html)
                Assert.Contains(" - Коваль Олена", html)
                f63.Close()

                main.sakr()
                ' Closing is delayed, so the test waits 1300 ms before checking that Form41 is
                ' disposed and the button is enabled again.
                Pump(1300)
                Assert.True(f.IsDisposed)
                Assert.True(main.PictureBox6.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form41ChangesOrRemovesAnOperatorOnlyWithItsPassword()
        Run(Sub()
                File.WriteAllText("moduli/oper/oper.haccp", "Коваль Олена" & Razd & "777" & Razd & "Петренко Іван" & Razd & "555" & Razd)
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim f = Child(Of Form41)(main)
                Assert.Equal(2, f.DataGridView1.Rows.Count)
                WithMessages(Sub(msgs)
                                 ' A cell click on row 1 is simulated through reflection and loads
                                 ' that operator into the text boxes.
                                 Invoke(f, "DataGridView1_CellClick", f.DataGridView1, New DataGridViewCellEventArgs(0, 1))
                                 Assert.Equal("Петренко Іван", f.TextBox1.Text)
                                 ' "000" is not Петренко's password, so removal is refused with
                                 ' one message and the record stays.
                                 f.TextBox3.Text = "000"
                                 f.Button4.PerformClick()
                                 Pump(300)
                                 Assert.Equal(1, msgs.Count)
                                 Assert.Contains("Петренко", File.ReadAllText("moduli/oper/oper.haccp"))

                                 f.TextBox1.Text = "Петренко Іван Петрович"
                                 f.TextBox2.Text = "556"
                                 f.TextBox3.Text = "555"
                                 ' With the old password "555", Button3 replaces name and password
                                 ' in place, and the record keeps its second position.
                                 f.Button3.PerformClick()
                                 Assert.Equal("Коваль Олена" & Razd & "777" & Razd & "Петренко Іван Петрович" & Razd & "556" & Razd,
                                              File.ReadAllText("moduli/oper/oper.haccp"))

                                 Invoke(f, "DataGridView1_CellClick", f.DataGridView1, New DataGridViewCellEventArgs(0, 0))
                                 f.TextBox3.Text = "777"
                                 ' Row 0's correct password "777" removes it without any message,
                                 ' so the count stays at 1.
                                 f.Button4.PerformClick()
                                 Assert.Equal("Петренко Іван Петрович" & Razd & "556" & Razd, File.ReadAllText("moduli/oper/oper.haccp"))
                                 Assert.Equal(1, msgs.Count)
                             End Sub)
            End Sub)
    End Sub

    ' ---------- Form19 / Form100: calibration and verification registers ----------

    <Fact>
    Public Sub Form19AddsARecordWithTheChosenOperatorAndMarksExpiredOnes()
        Run(Sub()
                ' The seeded record's validity ended 01.02.2021, so on load its end-date cell
                ' shows the expiry text and the row is painted gold.
                File.WriteAllText("moduli/power/power.haccp", "Температура" & Razd & "Термометр № 7" & Razd & "01.02.2020" & Razd & "01.02.2021" & Razd & "Коваль" & Razd)
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim f = Child(Of Form19)(main)
                Assert.Equal("Термін дії калібрування закінчився", f.DataGridView1.Rows(0).Cells(3).Value)
                Assert.Equal(Drawing.Color.Gold, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)

                ' Registered before Button8 so it catches the Form11 opened by the steps that
                ' follow, returning operator Петренко with password 555.
                WhenShown(Of Form11)(Sub(o)
                                         o.f11oper = "Петренко"
                                         o.f11parol = "555"
                                         o.Close()
                                     End Sub)
                f.Button8.PerformClick()
                Invoke(f, "Button7_Click", f.Button7, EventArgs.Empty)
                WithMessages(Sub(msgs)
                                 f.TextBox1.Text = "555"
                                 ' The password typed in TextBox1 has to match the one Form11
                                 ' returned before Button1 can add the record.
                                 f.Button6.PerformClick()
                                 f.TextBox4.Text = "Вологість зерна"
                                 f.TextBox3.Text = "Вологомір"
                                 f.TextBox5.Text = "12"
                                 f.Button1.PerformClick()
                                 Pump(200)
                                 ' Adding produces exactly one message box.
                                 Assert.Single(msgs)
                             End Sub)
                ' Next year's date comes from swapping the year digits in today's string. For
                ' example, "15.03.2026" becomes "15.03.2027".
                Dim nextYear = Today().Replace(Date.Now.Year.ToString(), (Date.Now.Year + 1).ToString())
                ' The new record is put in front of the old one: the number typed becomes "№ 12",
                ' the dates run from today to the same day next year, and the operator comes last.
                Assert.StartsWith("Вологість зерна" & Razd & "Вологомір № 12" & Razd & Today() & Razd & nextYear & Razd & "Петренко" & Razd & "Температура" & Razd,
                                  File.ReadAllText("moduli/power/power.haccp"))
                Assert.Equal(2, Records(f.DataGridView1))
                Assert.Equal(nextYear, f.DataGridView1.Rows(0).Cells(3).Value)
                ' The new row is first and still valid, so it is not gold.
                Assert.NotEqual(Drawing.Color.Gold, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form100AddsThenUpdatesAVerificationAndMarksExpiredOnes()
        Run(Sub()
                File.WriteAllText("moduli/power2/power.haccp", "ДП Стандарт" & Razd & "Ваги електронні № 3" & Razd & "01.02.2020" & Razd & "01.02.2021" & Razd & "Свідоцтво от 01.02.2020 № 5" & Razd)
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim f = Child(Of Form100)(main)
                Assert.Equal("Термін дії повірки закінчився", f.DataGridView1.Rows(0).Cells(3).Value)
                Assert.Equal(Drawing.Color.Gold, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)

                ' Update the expired row: the new record takes its place with a year of validity.
                WhenShown(Of Form11)(Sub(o)
                                         o.f11oper = "Петренко"
                                         o.f11parol = "555"
                                         o.Close()
                                     End Sub)
                ' Setting the current cell chooses row 0 as the record to update.
                f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(1)
                Invoke(f, "Button7_Click_1", f.Button7, EventArgs.Empty)
                WithMessages(Sub(msgs)
                                 f.TextBox1.Text = "555"
                                 f.Button6.PerformClick()
                                 f.TextBox6.Text = "Свідоцтво"
                                 f.TextBox7.Text = "9"
                                 f.Button1.PerformClick()
                                 ' The long pump covers the delayed work after saving, and the
                                 ' message capture stops only after that.
                                 Pump(1500)
                             End Sub)
                Dim nextYear = Today().Replace(Date.Now.Year.ToString(), (Date.Now.Year + 1).ToString())
                ' The update replaces the expired record rather than adding one. The certificate
                ' text is rebuilt from TextBox6, today's date and TextBox7.
                Assert.Equal("ДП Стандарт" & Razd & "Ваги електронні № 3" & Razd & Today() & Razd & nextYear & Razd & "Свідоцтво от " & Today() & " № 9" & Razd,
                             File.ReadAllText("moduli/power2/power.haccp"))
                ' The calibration register stays empty, showing that a verification update writes
                ' only power2.
                Assert.Equal("", File.ReadAllText("moduli/power/power.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form100UpdateInNetworkModeWritesTheVerificationRegisterOnTheServer()
        Run(Sub()
                ' A folder under the working directory stands in as the server path named in
                ' set.txt, and setvkl.haccp "1" turns network mode on.
                Dim server = Path.Combine(Environment.CurrentDirectory, "server")
                Directory.CreateDirectory(Path.Combine(server, "moduli", "power"))
                Directory.CreateDirectory(Path.Combine(server, "moduli", "power2"))
                Dim rec = "ДП Стандарт" & Razd & "Ваги електронні № 3" & Razd & "01.02.2020" & Razd & "01.02.2021" & Razd & "Свідоцтво" & Razd
                File.WriteAllText(Path.Combine(server, "moduli", "power2", "power.haccp"), rec)
                File.WriteAllText(Path.Combine(server, "moduli", "power", "power.haccp"), "")
                File.WriteAllText("moduli/set.txt", server)
                File.WriteAllText("moduli/setvkl.haccp", "1")
                Try
                    Dim main = MainWindowTests.StartMain()
                    main.vhod()
                    ' Without a network the test returns early and passes without checking
                    ' anything.
                    If Not My.Computer.Network.IsAvailable Then Return
                    Dim f = Child(Of Form100)(main)
                    ' Form70 brought the server's register.
                    Assert.Equal(rec, File.ReadAllText("moduli/power2/power.haccp"))
                    WhenShown(Of Form11)(Sub(o)
                                             o.f11oper = "Петренко"
                                             ' This run's operator password is "5", and the same
                                             ' value is typed into TextBox1 below.
                                             o.f11parol = "5"
                                             o.Close()
                                         End Sub)
                    f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(1)
                    Invoke(f, "Button7_Click_1", f.Button7, EventArgs.Empty)
                    WithMessages(Sub(msgs)
                                     f.TextBox1.Text = "5"
                                     f.Button6.PerformClick()
                                     f.TextBox6.Text = "Свідоцтво"
                                     f.TextBox7.Text = "9"
                                     f.Button1.PerformClick()
                                     Pump(1500)
                                 End Sub)
                    Assert.Equal("", File.ReadAllText(Path.Combine(server, "moduli", "power", "power.haccp")))
                    Dim onServer = File.ReadAllText(Path.Combine(server, "moduli", "power2", "power.haccp"))
                    ' The server copy now starts with the updated record dated today, and the
                    ' local copy must be identical to it.
                    Assert.StartsWith("ДП Стандарт" & Razd & "Ваги електронні № 3" & Razd & Today(), onServer)
                    Assert.Equal(onServer, File.ReadAllText("moduli/power2/power.haccp"))
                Finally
                    ' S_vkl is shared state in the process, so it is reset even when an assertion
                    ' fails.
                    SetModule("S_vkl", 0)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Form70RefreshesTheLocalRegistersFromTheServerCopiesThatExist()
        Run(Sub()
                Dim server = Path.Combine(Environment.CurrentDirectory, "server")
                Directory.CreateDirectory(Path.Combine(server, "moduli", "power2"))
                File.WriteAllText(Path.Combine(server, "moduli", "power2", "power.haccp"), "з сервера" & Razd)
                File.WriteAllText("moduli/power/power.haccp", "місцевий" & Razd)
                ' ShowDialog blocks until Form70 closes itself, so the files can be checked right
                ' after it returns.
                Dim f As New Form70 With {.S_put = server, .vibor_obnov = 2}
                f.ShowDialog()
                ' Only registers that exist on the server are copied. power2 is replaced, while
                ' power, which has no server copy, keeps its local content.
                Assert.Equal("з сервера" & Razd, File.ReadAllText("moduli/power2/power.haccp"))
                Assert.Equal("місцевий" & Razd, File.ReadAllText("moduli/power/power.haccp"))
            End Sub)
    End Sub

    ' ---------- Form20: nonconformities by year ----------

    Private Shared Sub Monitoring(root As String, yy As String, name As String)
        ' Builds one programme under root with a year folder holding a month folder 12. That
        ' folder gets a record with the fixed stamp 2412011200 and a .n file, so the programme has
        ' one record and one nonconformity whatever yy is.
        Directory.CreateDirectory($"{root}/mod1001/{yy}/12")
        File.WriteAllText($"{root}/mod1001/protokol.haccp", name)
        File.WriteAllText($"{root}/mod1001/{yy}/12/2412011200.haccp", "запис")
        File.WriteAllText($"{root}/mod1001/{yy}/12/2412011200.n", "невідповідність")
    End Sub

    <Fact>
    Public Sub Form20CountsTheNonconformitiesOfTheYearAndGivesBackItsLauncher()
        Run(Sub()
                ' The current two-digit year is used so the record falls in the year Form20 shows
                ' on opening.
                Dim yy = Date.Now.ToString("yy")
                Monitoring("moduli", yy, "Температура в холодильнику")
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim f = Child(Of Form20)(main)
                Pump(300)
                Assert.Equal(1, Records(f.DataGridView1))
                Assert.Equal("Температура в холодильнику", f.DataGridView1.Rows(0).Cells(0).Value)
                ' Column 3 holds the year's nonconformity count, 1 from the single .n file.
                Assert.Equal(1, CInt(f.DataGridView1.Rows(0).Cells(3).Value))

                ' The picture box is made visible before its handler is called. After the call the
                ' grid must hold no data rows.
                f.PictureBox4.Visible = True
                Invoke(f, "PictureBox4_Click", f.PictureBox4, EventArgs.Empty)
                Pump(300)
                Assert.Equal(0, Records(f.DataGridView1))

                WithMessages(Sub(msgs)
                                 Invoke(f, "PictureBox3_Click", f.PictureBox3, EventArgs.Empty)
                                 Assert.Equal({"Як роздрукувати протокол."}, msgs)
                             End Sub)

                main.sakr()
                ' PictureBox7 is disabled by hand so the test can see sakr enable it again when
                ' Form20 closes.
                main.PictureBox7.Enabled = False
                Pump(1300)
                Assert.True(f.IsDisposed)
                Assert.True(main.PictureBox7.Enabled)
            End Sub)
    End Sub

    ' ---------- Form54 / Form71: the electronic report ----------

    ''' <summary>A flow chart n.blok named name, with its KTK list; KTK folders get one record this year.</summary>
    Private Shared Sub Chart(n As Integer, name As String, ParamArray ktks As Integer())
        Directory.CreateDirectory("moduli/shem")
        ' The flow chart file has 402 values joined by "########", with index 8 set to "1" and
        ' index 400 holding the name.
        Dim blok = Enumerable.Repeat("-", 402).ToArray()
        blok(8) = "1"
        blok(400) = name
        File.WriteAllText($"moduli/shem/{n}.blok", String.Join("########", blok))
        ' In the KTK file every ninth index from 8 up to 269 is set to "1", one for each k from 1
        ' to 30, and all fit inside the 300 values.
        Dim ktk = Enumerable.Repeat("-", 300).ToArray()
        For k = 1 To 30
            ktk(9 * k - 1) = "1"
        Next
        File.WriteAllText($"moduli/shem/{n}.blok_ktk", String.Join("########", ktk))
        ' Only the listed KTK numbers get a folder with one record this year, so the count of KTK
        ' rows in a chart's table equals the number of arguments.
        For Each k In ktks
            Dim dir = $"moduli/shem/{n}blok/{k}/{Date.Now:yy}/12"
            Directory.CreateDirectory(dir)
            File.WriteAllText($"{dir}/2412011200.haccp", "запис")
        Next
    End Sub

    <Fact>
    Public Sub Form54ReportsEachChartInItsOwnTableAndTheMonitoringNonconformities()
        Run(Sub()
                Monitoring("moduli", Date.Now.ToString("yy"), "Температура в холодильнику")
                File.WriteAllText("moduli/mod1001/1.haccp", "")
                File.WriteAllText("moduli/mod1001/1cas.haccp", "1")
                Chart(1, "Схема випічки", 1)
                Chart(2, "Схема зберігання", 1, 2)
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                WhenShown(Of Form54)(Sub(x)
                                         ' Form54 is closed 1500 ms after it appears, so the menu
                                         ' click returns and the finished report file can be read.
                                         Dim t As New System.Windows.Forms.Timer With {.Interval = 1500}
                                         AddHandler t.Tick, Sub()
                                                                t.Stop()
                                                                x.Close()
                                                            End Sub
                                         t.Start()
                                     End Sub)
                main.ЭлектронныйОтчетToolStripMenuItem.PerformClick()
                Dim html = File.ReadAllText("moduli/otcet.htm")
                ' The monitoring: 1 record, 1 nonconformity.
                Assert.Contains("Температура в холодильнику</td> <td width='13%'><p style='font-size: 13pt'>1</td> <td width='11%'><p style='font-size: 13pt'>1</td>", html)
                ' The folder check of the timeliness table sees the "\moduli\" path.
                Assert.Contains("Температура в холодильнику</b><br><i>(Хронологічні моніторинги)</i>", html)
                ' Each chart, even one with a single KTK, has its own table with only its rows.
                Dim one = html.IndexOf("<strong>Схема випічки</strong>")
                Dim two = html.IndexOf("<strong>Схема зберігання</strong>")
                Assert.True(one > 0 AndAlso two > one)
                ' Between the two chart headings there must be exactly one KTK row. From the
                ' second heading to the end of its table there must be two, so rows do not leak
                ' from one chart's table into another.
                Assert.Equal(1, CountOf(html.Substring(one, two - one), ">KTK"))
                Assert.Equal(2, CountOf(html.Substring(two, html.IndexOf("</table>", two) - two), ">KTK"))
                Assert.True(File.Exists("moduli/otcet_publik.htm"))
            End Sub)
    End Sub

    Private Shared Function CountOf(text As String, part As String) As Integer
        ' Counts non-overlapping occurrences by the length removed. For example, "a>KTKb>KTK" is
        ' 10 long and 2 after removal, and (10 - 2) \ 4 gives 2.
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    <Fact>
    Public Sub InNetworkModeTheReportMenuShowsTheServerReportInForm71()
        Run(Sub()
                Dim server = Path.Combine(Environment.CurrentDirectory, "server")
                Directory.CreateDirectory(Path.Combine(server, "moduli"))
                File.WriteAllText(Path.Combine(server, "moduli", "otcet.htm"), "<html>звіт головного</html>")
                ' The first line of set.txt is the server path with a trailing backslash, and the
                ' second line is other text.
                File.WriteAllText("moduli/set.txt", server & "\" & vbCrLf & "інше")
                File.WriteAllText("moduli/setvkl.haccp", "1")
                Try
                    Dim main = MainWindowTests.StartMain()
                    main.vhod()
                    Dim label As String = Nothing
                    ' The menu first shows Form45, whose Button1 leads on to Form71. So the Form71
                    ' handler is registered inside the Form45 handler.
                    WhenShown(Of Form45)(Sub(q)
                                             Assert.Equal("Скачать отчет с сервера", q.Label1.Text)
                                             WhenShown(Of Form71)(Sub(r)
                                                                      label = r.Label1.Text
                                                                      r.SaveFileDialog1.FileName = Path.GetFullPath("звіт.doc")
                                                                      ' The save dialog is not shown. The file name is set
                                                                      ' and the FileOk handler is called through
                                                                      ' reflection, then Button1 writes the server report
                                                                      ' to that file.
                                                                      Invoke(r, "SaveFileDialog1_FileOk", r.SaveFileDialog1, New ComponentModel.CancelEventArgs())
                                                                      r.Button1.PerformClick()
                                                                  End Sub)
                                             q.Button1.PerformClick()
                                         End Sub)
                    WithMessages(Sub(msgs) main.ЭлектронныйОтчетToolStripMenuItem.PerformClick())
                    ' The label names the report path formed from the server folder in set.txt.
                    Assert.Contains(server & "\moduli\otcet.htm", label)
                    Assert.Equal("<html>звіт головного</html>", File.ReadAllText("звіт.doc"))
                Finally
                    SetModule("S_vkl", 0)
                End Try
            End Sub)
    End Sub

    ' ---------- Form63: the inspectors' certificate ----------

    <Fact>
    Public Sub Form63SummarisesChartsAndProgrammesAndInTrialShowsForm91()
        Run(Sub()
                Chart(1, "Схема випічки")
                ' The shipped programme folder is removed, so the programme count of 1 comes from
                ' the one Monitoring writes.
                Directory.Delete("moduli/moduli/mod1001", True)
                Monitoring("moduli", "24", "Температура")
                Dim main = MainWindowTests.StartMain()
                Dim f As New Form63
                f.Show()
                Dim html = File.ReadAllText("moduli/inspektor/1.html")
                ' The certificate is framed by the contents of n.txt at the start and k.txt at the
                ' end, with the counts in between.
                Assert.StartsWith(File.ReadAllText("moduli/inspektor/n.txt"), html)
                Assert.Contains("Складено блок схем  - 1", html)
                Assert.Contains("Розроблено програм передумов - 1", html)
                Assert.EndsWith(File.ReadAllText("moduli/inspektor/k.txt"), html)
                Dim shown = 0
                WhenShown(Of Form91)(Sub(n)
                                         shown += 1
                                         n.Button1.PerformClick()
                                     End Sub)
                ' dovidka_aktsvazia is set to 0 so PictureBox2 takes the trial path, where Form91
                ' must appear exactly once.
                main.dovidka_aktsvazia = 0
                WithMessages(Sub(msgs) Invoke(f, "PictureBox2_Click", f.PictureBox2, EventArgs.Empty))
                Assert.Equal(1, shown)
                f.Button1.PerformClick()
                ' Button1 makes the certificate's browser view visible.
                Assert.True(f.WebBrowser1.Visible)
            End Sub)
    End Sub
End Class
