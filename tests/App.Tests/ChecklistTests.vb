''' <summary>
''' The state food-safety service checklist: menu "Держпродспоживслужба" → Form62 → Form200 →
''' Form206 (items of a heading), Form56 (item settings) and the screens an item leads to.
''' </summary>
Public Class ChecklistTests

    ''' <summary>Behind the activation check, opens the checklist of heading predumov as Form200 does.</summary>
    Private Shared Function Open206(predumov As Integer) As Form206
        ' vhod runs first, as in the menu test. predumov and derg_oglav are set as Form200 would
        ' set them, and fo206 then opens the window.
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        main.predumov = predumov
        main.derg_oglav = "Розділ " & predumov
        main.fo206()
        ' baga206 is set only after the window opens; the heading test shows sakr then closing it.
        main.baga206 = 1
        Return main.MdiChildren.OfType(Of Form206)().Single()
    End Function

    ''' <summary>An item's settings as Form56 writes them: kind in .haccp3, module in .haccp.</summary>
    Private Shared Sub Configure(code As String, kind As Integer, modul As Integer)
        ' The file name is the item code, e.g. 1.2.3.haccp3 for the kind and 1.2.3.haccp for the
        ' module number.
        File.WriteAllText("moduli/dergprod/" & code & ".haccp3", kind.ToString())
        File.WriteAllText("moduli/dergprod/" & code & ".haccp", modul.ToString())
    End Sub

    ''' <summary>A module (folder mod1005 of the given list) with its name, measures and corrections.</summary>
    Private Shared Sub Modul(folder As String, Optional number As Integer = 1005)
        ' For the default number this is folder/mod1005, whose name file is what Form56 and the
        ' item record show.
        Dim d = folder & "/mod" & number
        Directory.CreateDirectory(d)
        File.WriteAllText(d & "/protokol.haccp", "Прибирання цеху " & number)
        ' The record test expects "ЗАХОДИ КОНТРОЛЮ:Мити", so this text follows the heading
        ' directly.
        File.WriteAllText(d & "/instrukcia.haccp", "Мити<br>підлогу")
        ' Two fields, each ended by the record separator: the correction and then the corrective
        ' action.
        File.WriteAllText(d & "/tabl.haccp", "Брудна підлога#12131415161718#Помити ще раз#12131415161718#")
    End Sub

    ''' <summary>Empty stand-ins for the templates the linked screens read when they open, where missing.</summary>
    Private Shared Sub Templates()
        ' moduli/power2/power.haccp is Form100's (empty) equipment verification register.
        Dim files As New List(Of String) From {"moduli/pereno.haccp", "moduli/pl/1.txt", "moduli/pl/2.txt", "moduli/power2/power.haccp"}
        ' Fourteen files for each of five folders, 70 paths, added to the four listed above.
        For Each d In {"moduli/protokol", "moduli/moduli/protokol", "moduli/moduli3/protokol", "moduli/moduli2/protokol", "moduli/power2"}
            For Each n In {"1kolon", "2kolon", "fr0", "fr01", "fr1", "fr2", "fr3", "fr4", "fr5", "fr6", "fr7", "fr8", "fr9", "fr10"}
                files.Add(d & "/" & n & ".txt")
            Next
        Next
        For Each t In files
            Directory.CreateDirectory(Path.GetDirectoryName(t))
            ' Only missing files are created, so a template that already exists keeps its content.
            If Not File.Exists(t) Then File.WriteAllText(t, "")
        Next
    End Sub

    Private Shared Sub Click(f As Form, name As String)
        ' Handlers are private, so they are invoked by name. The Pump afterwards lets any window
        ' they opened finish showing.
        Invoke(f, name, Nothing, EventArgs.Empty)
        Pump()
    End Sub

    <Fact>
    Public Sub MenuLeadsThroughForm62AndForm200ToTheHeadingsChecklist()
        Run(Sub()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim intro As Form62 = Nothing
                WhenShown(Of Form62)(Sub(f)
                                         intro = f
                                         f.Button1.PerformClick()
                                     End Sub)
                ' Form62 appears during the menu click, so its handler is registered first; its
                ' Button1 leads on to Form200.
                main.ДержпродспоживслужбаToolStripMenuItem.PerformClick()
                Assert.NotNull(intro)
                Dim f200 = main.MdiChildren.OfType(Of Form200)().Single()
                ' Label3 chooses heading 2: predumov becomes 2, Form200 is disposed, and Form206
                ' opens titled with derg_oglav.
                Click(f200, "Label3_Click")
                Dim f206 = main.MdiChildren.OfType(Of Form206)().Single()
                Assert.True(f200.IsDisposed)
                Assert.Equal(2, main.predumov)
                Assert.Equal(main.derg_oglav, f206.Text)
                ' Before an item is chosen, only the heading's panel shows and the item controls
                ' stay hidden.
                Assert.True(f206.Panel2.Visible)
                Assert.False(f206.Panel1.Visible)
                Assert.False(f206.Button1.Visible Or f206.Button4.Visible Or f206.Label5.Visible Or f206.Label72.Visible)
                Assert.True(f206.Timer2.Enabled)
                Assert.True(main.ДержпродспоживслужбаToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AHeadingLabelOpensThatHeadingAndBaga206ClosesIt()
        Run(Sub()
                Dim f = Open206(2)
                ' Label86 opens heading 14 in a new Form206 and disposes the old one, so Single
                ' finds only the new window.
                Click(f, "Label86_Click")
                Dim f2 = Ui.Main.MdiChildren.OfType(Of Form206)().Single()
                Assert.True(f.IsDisposed)
                Assert.Equal(14, Ui.Main.predumov)
                Assert.True(f2.Panel14.Visible)
                Assert.False(f2.Panel2.Visible)
                ' With baga206 at 1, sakr closes the window after a delay, hence Pump(1300) before
                ' the check.
                Ui.Main.sakr()
                Pump(1300)
                Assert.True(f2.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnItemConfiguredWithForm56ToAPart2MonitoringShowsItsRecord()
        Run(Sub()
                ' Removing mod1001 leaves mod1005 as the only module under moduli/moduli.
                Directory.Delete("moduli/moduli/mod1001", True)
                Modul("moduli/moduli")
                Dim f = Open206(2)
                ' Label11 chooses item 1.2.3. With no settings files the item reads "Не
                ' налаштоване" and Button1 stays hidden.
                Click(f, "Label11_Click")
                Assert.Equal("Не налаштоване", f.Label5.Text)
                Assert.False(f.Button1.Visible)
                WhenShown(Of Form56)(Sub(d)
                                         ' Form56 opens with no kind chosen and Button2 disabled.
                                         ' Index 1 saves kind 2, one more than the index, as index
                                         ' 9 gives "10" later.
                                         Assert.Equal(-1, d.ListBox1.SelectedIndex)
                                         Assert.False(d.Button2.Enabled)
                                         d.ListBox1.SelectedIndex = 1
                                         d.Button2.PerformClick()
                                     End Sub)
                f.Button4.PerformClick()
                Pump()
                ' Kind 2 and module 1005 land in the item's two files, and the record is rebuilt
                ' with the module's name.
                Assert.Equal("2", File.ReadAllText("moduli/dergprod/1.2.3.haccp3"))
                Assert.Equal("1005", File.ReadAllText("moduli/dergprod/1.2.3.haccp"))
                Assert.Contains("Прибирання цеху 1005", f.RichTextBox1.Text)
                Assert.True(f.Button1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form56PreselectsTheItemsSettingsAndNeedsAModuleForKinds1To4()
        Run(Sub()
                Modul("moduli/moduli")
                Modul("moduli/moduli", 1006)
                Configure("1.2.3", 2, 1006)
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                WhenShown(Of Form56)(Sub(d)
                                         ' Kind 2 shows as index 1, and the module list preselects
                                         ' the name read from mod1006.
                                         Assert.Equal(1, d.ListBox1.SelectedIndex)
                                         Assert.Equal("Прибирання цеху 1006", d.ListBox2.SelectedItem)
                                         ' Index 3 is kind 4, which needs a module: Label4 shows
                                         ' and Button2 stays disabled. Button1 leaves without
                                         ' saving, so .haccp3 keeps "2".
                                         d.ListBox1.SelectedIndex = 3
                                         Assert.True(d.Label4.Visible)
                                         Assert.False(d.Button2.Enabled)
                                         d.Button1.PerformClick()
                                     End Sub)
                f.Button4.PerformClick()
                Assert.Equal("2", File.ReadAllText("moduli/dergprod/1.2.3.haccp3"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Page3KeepsItsOwnSettingsAndForm56MakesItsFolder()
        Run(Sub()
                Configure("1.2.3", 2, 1005)
                ' dergprod3 is deleted so the test shows that Form56 creates it again.
                Directory.Delete("moduli/dergprod3", True)
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                ' RadioButton3 switches to page 3, whose settings live in dergprod3, so the item
                ' set up in dergprod reads as unconfigured.
                f.RadioButton3.Checked = True
                Pump()
                Assert.Equal("Не налаштоване", f.Label5.Text)
                WhenShown(Of Form56)(Sub(d)
                                         ' Index 9 is kind 10, which needs no module, and it is
                                         ' saved as "10" under dergprod3.
                                         d.ListBox1.SelectedIndex = 9
                                         d.Button2.PerformClick()
                                     End Sub)
                f.Button4.PerformClick()
                Pump()
                Assert.Equal("10", File.ReadAllText("moduli/dergprod3/1.2.3.haccp3"))
                Assert.Equal("У проведенні процедур немає необхідності", f.Label5.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheItemRecordJoinsHeaderLegalBasisModuleSectionsAndFooter()
        Run(Sub()
                Modul("moduli/moduli")
                Configure("1.2.3", 2, 1005)
                ' .haccp1 and .haccp2 hold the item's header and footer, placed at the two ends of
                ' the record.
                File.WriteAllText("moduli/dergprod/1.2.3.haccp1", "Шапка")
                File.WriteAllText("moduli/dergprod/1.2.3.haccp2", "Підвал")
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                Dim t = f.RichTextBox1.Text
                Dim parts = {"Шапка", "НОРМАТИВНЕ ОБҐРУНТУВАННЯ: Підпункт 2.6.7 пункту 2.6", "НАЗВА ПРОГРАМИ або ПРОЦЕДУРИ: Прибирання цеху 1005",
                             "ЗАХОДИ КОНТРОЛЮ:Мити", "КОРЕКЦІЇ І КОРИГУВАЛЬНІ ДІЇ:", "Брудна підлога", "Помити ще раз", "Підвал"}
                ' Each part must be found after the previous one, so order is checked as well as
                ' presence. A missing part gives -1 and fails.
                Dim last = -1
                For Each p In parts
                    Dim i = t.IndexOf(p)
                    Assert.True(i > last, p & " in " & t)
                    last = i
                Next
                Assert.Equal("1.2.3", f.Label72.Text)
                Assert.True(f.Label72.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Label37IsItem1_11_1AndAFixedTextKindShowsItsLegalBasis()
        Run(Sub()
                ' Kind 10 with module 0: a fixed-text kind that uses no module.
                Configure("1.11.1", 10, 0)
                Dim f = Open206(11)
                ' Label37 chooses item 1.11.1 of heading 11. The fixed-text kind hides
                ' RichTextBox1 and puts its legal basis into Label7.
                Click(f, "Label37_Click")
                Assert.Equal("1.11.1", f.Label72.Text)
                Assert.Equal("У проведенні процедур немає необхідності", f.Label5.Text)
                Assert.Contains("Підпункти 2.15.1 – 2.15.3", f.Label7.Text)
                Assert.False(f.RichTextBox1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Button2AndButton3EditTheHeaderAndFooterWithForm7()
        Run(Sub()
                Modul("moduli/moduli")
                Configure("1.2.3", 2, 1005)
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                ' A separate answer with its own text is registered before each of the two
                ' buttons.
                WhenShown(Of Form7)(Sub(d)
                                        d.TextBox1.Text = "Нова шапка"
                                        d.Button1.PerformClick()
                                    End Sub)
                f.Button2.PerformClick()
                Pump()
                WhenShown(Of Form7)(Sub(d)
                                        d.TextBox1.Text = "Новий підвал"
                                        d.Button1.PerformClick()
                                    End Sub)
                f.Button3.PerformClick()
                Pump()
                Assert.Equal("Нова шапка", File.ReadAllText("moduli/dergprod/1.2.3.haccp1"))
                Assert.Equal("Новий підвал", File.ReadAllText("moduli/dergprod/1.2.3.haccp2"))
                ' The record begins with the new header and, after trailing whitespace is trimmed,
                ' ends with the new footer.
                Assert.StartsWith("Нова шапка", f.RichTextBox1.Text)
                Assert.EndsWith("Новий підвал", f.RichTextBox1.Text.TrimEnd())
            End Sub)
    End Sub

    <Fact>
    Public Sub Button1OpensThePart2MonitoringAndItsBackButtonReturnsToTheQuestions()
        Run(Sub()
                ' Creates the files Form15 reads when it opens, for the kind 2 item below.
                Templates()
                Modul("moduli/moduli")
                Configure("1.2.3", 2, 1005)
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                f.Button1.PerformClick()
                Pump()
                Dim f15 = Ui.Main.MdiChildren.OfType(Of Form15)().Single()
                Assert.True(f.IsDisposed)
                ' Form15 receives module 1005 and return code "206". Its Button6 reopens Form206
                ' on heading 2's panel and disposes nothing else.
                Assert.Equal("1005", f15.akt_vibor)
                Assert.Equal("206", f15.woswr_vibor)
                Assert.True(f15.Button6.Visible)
                f15.Button6.PerformClick()
                Pump()
                Dim back = Ui.Main.MdiChildren.OfType(Of Form206)().Single()
                Assert.True(back.Panel2.Visible)
            End Sub)
    End Sub

    <Theory>
    <InlineData(1, GetType(Form3))>
    <InlineData(3, GetType(Form40))>
    <InlineData(4, GetType(Form35))>
    <InlineData(5, GetType(Form50))>
    <InlineData(6, GetType(Form43))>
    <InlineData(7, GetType(Form37))>
    <InlineData(9, GetType(Form100))>
    Public Sub Button1OpensTheScreenOfTheItemsKind(kind As Integer, screen As Type)
        Run(Sub()
                Templates()
                ' A module is made in all three lists, so whichever list an item's kind reads
                ' finds mod1005.
                For Each folder In {"moduli", "moduli/moduli3", "moduli/moduli2"}
                    Modul(folder)
                Next
                ' The kind comes straight from the inline data, e.g. 3 opens Form40 and 9 opens
                ' Form100.
                Configure("1.2.3", kind, 1005)
                Dim f = Open206(2)
                Click(f, "Label11_Click")
                Dim seen As Form = Nothing
                ' Form43 opens as a dialog; the others are MDI children.
                If screen Is GetType(Form43) Then WhenShown(Of Form43)(Sub(d)
                                                                           seen = d
                                                                           d.Close()
                                                                       End Sub)
                ' No Pump here: Mono's layout of Form3 and Form35 (maximized, AutoScroll) keeps
                ' DoEvents busy; the screen is already shown when the click returns.
                f.Button1.PerformClick()
                ' The one child that is neither f nor disposed; Single fails if none, or more than
                ' one, is left.
                If seen Is Nothing Then seen = Ui.Main.MdiChildren.Single(Function(c) c IsNot f AndAlso Not c.IsDisposed)
                Assert.IsType(screen, seen)
                ' Woswr_dps 206 records that the screen was reached from Form206.
                Assert.Equal(206, Ui.Main.Woswr_dps)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Button5", GetType(Form50))>
    <InlineData("Button6", GetType(Form37))>
    <InlineData("Button7", GetType(Form43))>
    Public Sub Buttons5To7OpenPlansCharacteristicsAndFlowCharts(button As String, screen As Type)
        Run(Sub()
                Templates()
                Dim f = Open206(2)
                Dim seen As Form = Nothing
                ' Form43 opens as a dialog; the others are MDI children.
                If screen Is GetType(Form43) Then WhenShown(Of Form43)(Sub(d)
                                                                           seen = d
                                                                           d.Close()
                                                                       End Sub)
                ' These buttons are pressed with no item chosen; Templates supplies the files the
                ' opened screens read.
                Click(f, button & "_Click")
                If seen Is Nothing Then seen = Ui.Main.MdiChildren.Single(Function(c) c IsNot f AndAlso Not c.IsDisposed)
                Assert.IsType(screen, seen)
            End Sub)
    End Sub
End Class
