''' <summary>The launchers, menu items, panels and timers of the main window.</summary>
Public Class MainWindowJobsTests

    ''' <summary>The main window behind the activation check, menus and panels shown.</summary>
    Private Shared Function Opened() As haccp
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        Return main
    End Function

    ''' <summary>Clicks the control or menu item of the main window named so, as the user does.</summary>
    Private Shared Sub Click(main As haccp, name As String)
        ' Finds the control by name among the window's properties, since VB exposes designer
        ' controls declared WithEvents as properties. Non-public ones are included.
        Dim item = GetType(haccp).GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(main)
        If TypeOf item Is ToolStripItem Then
            DirectCast(item, ToolStripItem).PerformClick()
        Else
            ' Controls without PerformClick, such as picture boxes, are clicked through their
            ' protected OnClick.
            Invoke(item, "OnClick", EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Runs a launcher. Under Mono a fault in a screen's Load goes to Application.ThreadException;
    ''' screens whose data belong to other jobs may fault there: that is not the launcher's job.
    ''' </summary>
    Private Shared Sub Launch(action As Action)
        Dim tolerate As Threading.ThreadExceptionEventHandler = Sub(s, e) Console.WriteLine("screen fault: " & e.Exception.Message)
        AddHandler Application.ThreadException, tolerate
        Try
            action()
        Finally
            ' The handler is removed in Finally, so a fault in a later test is not swallowed even
            ' if the launcher throws.
            RemoveHandler Application.ThreadException, tolerate
        End Try
    End Sub

    Private Shared Function Children(main As haccp, screen As String) As Integer
        ' Counts open children by type name, since screens come in as strings from the test data.
        Return main.MdiChildren.Count(Function(f) f.GetType().Name = screen)
    End Function

    ''' <summary>Answers the next message box (Mono shows it as a form of its own) by closing it.</summary>
    Private Shared Sub WhenMessage(Optional seen As Action(Of String) = Nothing)
        ' Polls every 50 ms and stops at the first box it finds, so only one message box is
        ' answered. The caption is passed to seen before the box closes.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50} : AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm")
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   If seen IsNot Nothing Then seen(box.Text)
                                   box.Close()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next file dialog (a form of Mono's own) by closing it.</summary>
    Private Shared Sub WhenDialog(seen As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50} : AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   ' Matches any visible modal form whose type comes from the
                                   ' Windows Forms assembly itself, so none of the app's own forms
                                   ' is taken.
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso x.GetType().Assembly Is GetType(Form).Assembly)
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   ' seen runs before the box is closed, so the dialog's
                                   ' properties still hold what was offered.
                                   seen()
                                   box.Close()
                               End Sub
        timer.Start()
    End Sub

    Private Shared Function Stamp() As Long
        ' A yyMMddHHmm stamp is kept as Long because values such as 2601011200 exceed
        ' Integer.MaxValue (2147483647).
        Return CLng(DateTime.Now.ToString("yyMMddHHmm"))
    End Function

    <Theory>
    <InlineData("Form1", "PictureBox1 ToolStripButton1 УправлениеХронологическимиМониторингамиToolStripMenuItem ХронологическимиМониторингамиToolStripMenuItem")>
    <InlineData("Form3", "PictureBox2 ToolStripButton2 ПротоколToolStripMenuItem")>
    <InlineData("Form14", "PictureBox3 ToolStripButton3 УправлениеПроцессуальнымиМониторингамиToolStripMenuItem ПроцессуальнымиМониторингамиToolStripMenuItem")>
    <InlineData("Form15", "PictureBox4 ToolStripButton4 ПротоколыПроцToolStripMenuItem")>
    <InlineData("Form19", "PictureBox5 ToolStripButton5 КалибровкаИзмерительнойТехникиToolStripMenuItem")>
    <InlineData("Form41", "PictureBox6 ToolStripButton6 ОператорыХАССПToolStripMenuItem")>
    <InlineData("Form20", "PictureBox7 ToolStripButton7 КоличествоНесоответствийПоГодамToolStripMenuItem")>
    <InlineData("Form24", "PictureBox8 ToolStripButton16 ПротоколированиеСобытийToolStripMenuItem")>
    <InlineData("Form35", "PictureBox9 ToolStripButton17 РезультатыПротоколированияСобытийToolStripMenuItem")>
    <InlineData("Form40", "PictureBox10 ToolStripButton15 РезультатыПротоколированияМероприятийToolStripMenuItem")>
    <InlineData("Form38", "PictureBox11 ToolStripButton14 ПротоколированиеМероприятийToolStripMenuItem")>
    <InlineData("Form37", "PictureBox12 ToolStripButton18 ОсновныеХарактеристикиСистемыToolStripMenuItem")>
    <InlineData("Form50", "PictureBox14")>
    <InlineData("Form53", "PictureBox15")>
    Public Sub EachLauncherOpensItsScreenAndTellsTheOthersToClose(screen As String, launchers As String)
        Run(Sub()
                Dim main = Opened()
                ' Launchers are separated by single spaces, and each one is tried on its own.
                For Each name In launchers.Split(" "c)
                    ' baga206 and Timer1 are reset, so each launcher must set baga206 to 7 and
                    ' restart Timer1 by itself.
                    main.sakr() ' as when the screen is closed again: its launchers are enabled
                    main.baga206 = 1
                    main.Timer1.Stop()
                    Dim before = Children(main, screen)
                    Launch(Sub() Click(main, name))
                    ' Compares against the count taken before the click, because earlier launchers
                    ' in the loop leave their screens open.
                    Assert.True(before + 1 = Children(main, screen), name & " opens no " & screen)
                    Assert.Equal(7, main.baga206)
                    Assert.True(main.Timer1.Enabled, name)
                Next
            End Sub)
    End Sub

    <Theory>
    <InlineData("ВключитьВыключитьМониторингиToolStripMenuItem", "Form1")>
    <InlineData("ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem", "Form14")>
    <InlineData("ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem", "Form38")>
    <InlineData("ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem", "Form24")>
    Public Sub SwitchItemsOpenTheManagementScreenTheirTextNames(item As String, screen As String)
        Run(Sub()
                Dim main = Opened()
                Launch(Sub() Click(main, item))
                Assert.Equal(1, Children(main, screen))
            End Sub)
    End Sub

    <Theory>
    <InlineData("PictureBox13", "Form43")>
    <InlineData("ДеревоРешенийToolStripMenuItem", "Form59")>
    <InlineData("ДокументиHACCPToolStripMenuItem", "Form208")>
    <InlineData("ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem", "Form80")>
    Public Sub DialogLaunchersShowTheirWindowModally(launcher As String, dialog As String)
        Run(Sub()
                Dim main = Opened()
                Dim shown As Form = Nothing
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50} : AfterTest.Add(timer)
                AddHandler timer.Tick, Sub()
                                           ' The dialog is found by its type name while the
                                           ' launcher's modal loop pumps messages.
                                           Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = dialog)
                                           If f Is Nothing Then Return
                                           timer.Stop()
                                           shown = f
                                           Assert.True(f.Modal)
                                           f.Close()
                                       End Sub
                timer.Start()
                Click(main, launcher)
                ' Stays Nothing if the dialog never appeared, because the tick handler is the only
                ' place that sets it.
                Assert.NotNull(shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub PanelButtonsAndMenuItemsHideAndShowThePanels()
        Run(Sub()
                Dim main = Opened()
                ' The right-panel item shows GroupBox3, and Button8 hides it. Button15 and the
                ' left-panel item hide and toggle GroupBox1. Button13 shows both panels at once.
                Click(main, "ПраваяПанельИнструментовToolStripMenuItem")
                Assert.True(main.GroupBox3.Visible)
                Click(main, "Button8")
                Assert.False(main.GroupBox3.Visible)
                Click(main, "Button15")
                Assert.False(main.GroupBox1.Visible)
                Click(main, "ЛеваяПанельИнструментовToolStripMenuItem")
                Assert.True(main.GroupBox1.Visible)
                Click(main, "ЛеваяПанельИнструментовToolStripMenuItem")
                Assert.False(main.GroupBox1.Visible)
                Click(main, "Button13")
                Assert.True(main.GroupBox1.Visible)
                Assert.True(main.GroupBox3.Visible)
                Click(main, "Button1")
                ' Button1 shows GroupBox6, and Button2 hides it.
                Assert.True(main.GroupBox6.Visible)
                Click(main, "Button2")
                Assert.False(main.GroupBox6.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OkButtonsPutAwayTheirNotices()
        Run(Sub()
                Dim main = Opened()
                ' Puts both notices on screen first. Button16 must hide Panel6 and bring Label2
                ' back, while Button17 must hide GroupBox5 together with Label13.
                main.Panel6.Visible = True : main.Label2.Visible = False
                main.GroupBox5.Visible = True : main.Label13.Visible = True
                Click(main, "Button16")
                Assert.False(main.Panel6.Visible)
                Assert.True(main.Label2.Visible)
                Click(main, "Button17")
                Assert.False(main.GroupBox5.Visible)
                Assert.False(main.Label13.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheProgram()
        Run(Sub()
                Dim main = Opened()
                Click(main, "Button14")
                Pump()
                ' Either outcome counts, whether the window is disposed or only hidden.
                Assert.True(main.IsDisposed OrElse Not main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheRecordsWritesTheCutOffStampOnlyWhenConfirmed()
        Run(Sub()
                Dim main = Opened()
                ' Declining in Form45 must leave no cut-off file.
                WhenShown(Of Form45)(Sub(f) f.Button2.PerformClick())
                Click(main, "ОбнулитьТочкуОтчетаToolStripMenuItem")
                Assert.False(File.Exists("moduli/obnul.haccp"))

                WhenShown(Of Form45)(Sub(f) f.Button1.PerformClick())
                Dim before = Stamp()
                Click(main, "ОбнулитьТочкуОтчетаToolStripMenuItem")
                Dim written = CLng(File.ReadAllText("moduli/obnul.haccp"))
                ' The written stamp must fall between stamps taken before and after the click. The
                ' same value goes to moduli/moduli3.
                Assert.InRange(written, before, Stamp())
                Assert.Equal(written, CLng(File.ReadAllText("moduli/moduli3/obnul.haccp")))

                ' Today's stamps exceed Integer: the results screens must read them whole.
                Dim f3 As New Form3
                f3.obnulfile()
                Assert.Equal(written, f3.obnul)
                Dim f26 As New Form26
                f26.obnulfile()
                Assert.Equal(written, f26.obnul)
            End Sub)
    End Sub

    Private Shared Sub Dated(ParamArray folders As String())
        For Each d In folders
            Directory.CreateDirectory(d)
            ' Writes a past date stamp into the folder's 1.haccp, so that resetting is seen as
            ' emptying it.
            File.WriteAllText(d & "/1.haccp", "2601011200")
        Next
    End Sub

    <Fact>
    Public Sub ResettingTheDatesEmptiesEachFoldersOwnDateFile()
        Run(Sub()
                Dim main = Opened()
                Dated("moduli/mod1001", "moduli/moduli3/mod1001", "moduli/shem/1blok/1")
                Dim message = ""
                WhenShown(Of Form80)(Sub(f)
                                         ' Registered inside the Form80 handler, before Button1,
                                         ' so it catches the message that Button1 raises. The
                                         ' caption it reports must be "Повідомлення".
                                         WhenMessage(Sub(t) message = t)
                                         f.Button1.PerformClick()
                                         f.Close()
                                     End Sub)
                Click(main, "ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem")
                Assert.Equal("Повідомлення", message)
                ' Each of the three kinds of folder has its own 1.haccp, and each must be emptied.
                Assert.Equal("", File.ReadAllText("moduli/mod1001/1.haccp"))
                Assert.Equal("", File.ReadAllText("moduli/moduli3/mod1001/1.haccp"))
                Assert.Equal("", File.ReadAllText("moduli/shem/1blok/1/1.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub GeneralCleaningHidesTheRecordsAndResetsTheDates()
        Run(Sub()
                Dim main = Opened()
                Dated("moduli/mod1001")
                WhenShown(Of Form45)(Sub(f)
                                         ' General cleaning also raises a message, which is closed
                                         ' so the click can return.
                                         WhenMessage()
                                         f.Button1.PerformClick()
                                     End Sub)
                Click(main, "ГенеральнаяЧисткаToolStripMenuItem")
                ' Confirming writes both cut-off files and empties the date file.
                Assert.True(File.Exists("moduli/obnul.haccp"))
                Assert.True(File.Exists("moduli/moduli3/obnul.haccp"))
                Assert.Equal("", File.ReadAllText("moduli/mod1001/1.haccp"))
            End Sub)
    End Sub

    <Theory>
    <InlineData("ОбученияАтестацииToolStripMenuItem")>
    <InlineData("ПолитикаToolStripMenuItem")>
    <InlineData("ТехническаяСпецификацияToolStripMenuItem")>
    <InlineData("ToolStripButton11")>
    Public Sub HelpItemsShowTheirShippedDocumentInForm22(item As String)
        Run(Sub()
                Dim main = Opened()
                Dim fifa = ""
                WhenShown(Of Form22)(Sub(f)
                                         fifa = f.fifa
                                         Assert.NotEqual("", f.Label2.Text)
                                         f.Close()
                                     End Sub)
                Click(main, item)
                ' Paths use backslashes and are turned into slashes for File.Exists, so the check
                ' works where backslash is not a separator.
                Assert.StartsWith(".\moduli\doc\wrd\info\", fifa)
                Assert.True(File.Exists(fifa.Replace("\", "/")), fifa)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form22OpensTheDocumentInWordAndSavesACopy()
        Run(Sub()
                Dim f22 As New Form22 With {.fifa = ".\moduli\doc\wrd\info\obuc.doc", .fifa2 = "Теми для навчань"}
                File.WriteAllText("moduli/doc/wrd/info/obuc.doc", "теми")
                f22.Show()
                ' Button2 opens the document in a form whose caption is the document's path.
                f22.Button2.PerformClick()
                Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text = f22.fifa)

                Dim offered = ""
                WhenDialog(Sub() offered = f22.SaveFileDialog1.FileName)
                ' The save dialog suggests fifa2 with a .doc extension as the file name.
                Invoke(f22, "Button3_Click", Nothing, EventArgs.Empty)
                Assert.Equal("Теми для навчань.doc", Path.GetFileName(offered))
                Dim copy = Path.Combine(Environment.CurrentDirectory, "copy.doc")
                f22.SaveFileDialog1.FileName = copy
                ' Confirming the dialog copies the document's bytes to the chosen path.
                Invoke(f22, "SaveFileDialog1_FileOk", f22.SaveFileDialog1, New ComponentModel.CancelEventArgs())
                Assert.Equal("теми", File.ReadAllText(copy))
            End Sub)
    End Sub

    ''' <summary>Makes the HACCP plan check (shem), the monitorings (mod) and the measures (moduli3) due.</summary>
    Private Shared Sub MakeDue(ParamArray which As String())
        For Each w In which
            Select Case w
                Case "shem"
                    Directory.CreateDirectory("moduli/shem/1blok/1")
                    ' An empty 1.haccp together with 1den.haccp of "1" makes the plan check due.
                    File.WriteAllText("moduli/shem/1blok/1/1.haccp", "")
                    File.WriteAllText("moduli/shem/1blok/1/1den.haccp", "1")
                Case "mod"
                    Directory.CreateDirectory("moduli/mod1001")
                    ' mod and merop each get an empty protokol.haccp and 1.haccp in their first
                    ' programme folder.
                    File.WriteAllText("moduli/mod1001/protokol.haccp", "")
                    File.WriteAllText("moduli/mod1001/1.haccp", "")
                Case "merop"
                    Directory.CreateDirectory("moduli/moduli3/mod1001")
                    File.WriteAllText("moduli/moduli3/mod1001/protokol.haccp", "")
                    File.WriteAllText("moduli/moduli3/mod1001/1.haccp", "")
            End Select
        Next
    End Sub

    <Fact>
    Public Sub TheDueCheckOpensThePlanFirstThenTheMonitoringsThenTheMeasures()
        Run(Sub()
                Dim main = Opened()
                MakeDue("shem", "mod", "merop")
                ' svotkl is shared state that the due check sets to 1 when it opens a due plan;
                ' Timer3 then runs.
                svotkl = 0
                Launch(Sub() Invoke(main, "Timer1_Tick", Nothing, EventArgs.Empty))
                Assert.Equal(1, Children(main, "Form50"))
                Assert.Equal(1, main.baga50)
                Assert.Equal(1, svotkl)
                Assert.True(main.Timer3.Enabled)

                ' With the plan no longer due, the next tick opens Form1 and sets baga50 to 7.
                Directory.Delete("moduli/shem", True)
                Launch(Sub() Invoke(main, "Timer1_Tick", Nothing, EventArgs.Empty))
                Assert.Equal(1, Children(main, "Form1"))
                Assert.Equal(7, main.baga50)

                ' With the monitorings gone as well, the measures screen Form38 opens and baga38
                ' is set to 1.
                Directory.Delete("moduli/mod1001", True)
                Launch(Sub() Invoke(main, "Timer1_Tick", Nothing, EventArgs.Empty))
                Assert.Equal(1, Children(main, "Form38"))
                Assert.Equal(1, main.baga38)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDueCheckOpensOneForm1ForADueProgrammeHoweverOftenItTicks()
        Run(Sub()
                Dim main = Opened()
                MakeDue("mod")
                okot = 0 ' as an earlier test's reminder may have left it
                ' Two ticks of the timer: the second comes only while it runs.
                For tick = 1 To 2
                    ' The tick is invoked only while Timer1 runs, as the real timer would fire. A
                    ' single Form1 must result.
                    If main.Timer1.Enabled Then Invoke(main, "Timer1_Tick", Nothing, EventArgs.Empty)
                    Pump()
                Next
                Assert.Equal(1, Children(main, "Form1"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDueCheckWaitsWhileADialogIsOpen()
        Run(Sub()
                Dim main = Opened()
                MakeDue("mod")
                ' okot = 1 stands for an open dialog, and while it is set the tick must open
                ' nothing. It is reset in Finally so later tests run their checks.
                okot = 1
                Try
                    Invoke(main, "Timer1_Tick", Nothing, EventArgs.Empty)
                    Assert.Equal(0, main.MdiChildren.Length)
                Finally
                    okot = 0
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Timer3KeepsTheWindowInFrontWhileADueMonitoringIsOpen()
        Run(Sub()
                Dim main = Opened()
                svotkl = 1
                main.Timer3.Start()
                ' With svotkl = 1, the tick keeps the window TopMost and keeps Timer3 running.
                ' With svotkl = 0, it stops Timer3.
                Invoke(main, "Timer3_Tick", Nothing, EventArgs.Empty)
                Assert.True(main.TopMost)
                Assert.True(main.Timer3.Enabled)
                svotkl = 0
                Invoke(main, "Timer3_Tick", Nothing, EventArgs.Empty)
                Assert.False(main.Timer3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Timer8EndsTheTenMinutePostponement()
        Run(Sub()
                Dim main = Opened()
                main.minut10 = 1
                main.Timer8.Start()
                ' One tick clears minut10 and stops Timer8.
                Invoke(main, "Timer8_Tick", Nothing, EventArgs.Empty)
                Assert.Equal(0, main.minut10)
                Assert.False(main.Timer8.Enabled)
            End Sub)
    End Sub
End Class
