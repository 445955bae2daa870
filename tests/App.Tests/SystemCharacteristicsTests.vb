Imports System.Reflection

''' <summary>Form37 "Основні характеристики системи": the sections and subsections under ./moduli/hr.</summary>
Public Class SystemCharacteristicsTests

    ''' <summary>Opens Form37 from its menu item behind the activation check; clean empties ./moduli/hr first.</summary>
    Private Shared Function Open(Optional clean As Boolean = True) As Form37
        Dim main = MainWindowTests.StartMain()
        main.vhod()
        If clean Then
            ' Deleting recursively and then recreating leaves moduli/hr empty in the per-test copy
            ' of moduli that Run sets as the working folder. Directory.Delete throws if the folder
            ' is missing, so the shipped copy must contain moduli/hr.
            Directory.Delete("moduli/hr", True)
            Directory.CreateDirectory("moduli/hr")
        End If
        Invoke(main, "ОсновныеХарактеристикиСистемыToolStripMenuItem1_Click", Nothing, EventArgs.Empty)
        ' Pump lets pending messages and timers run so the child has finished loading before
        ' MdiChildren is queried. Single throws unless exactly one Form37 is open.
        Pump()
        Return main.MdiChildren.OfType(Of Form37)().Single()
    End Function

    Private Shared Function Fld(f As Form37, name As String) As Object
        ' The field is looked up by name whatever its visibility. A misspelt name makes GetField
        ' return Nothing, and the GetValue call then fails.
        Return GetType(Form37).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Private Shared Sub Click(f As Form37, handler As String)
        ' The handler gets a null sender, so this helper suits only handlers that ignore it.
        ' LabelA_Click and RichTextBox_Click need their control and go through Invoke directly.
        Invoke(f, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>Answers the next Form7 with text and its save button.</summary>
    Private Shared Sub Type(text As String)
        ' Form7 is modal, so the answer has to be armed before the click that opens it. The timer
        ' keeps ticking inside the dialog's own loop, fills TextBox1 and presses Button1 there.
        WhenShown(Of Form7)(Sub(e)
                                e.TextBox1.Text = text
                                e.Button1.PerformClick()
                            End Sub)
    End Sub

    Private Shared Sub Yes()
        ' Form45 is answered the same way; tests call this just before a click expected to open
        ' it.
        WhenShown(Of Form45)(Sub(d) d.Button1.PerformClick())
    End Sub

    ''' <summary>A section (mod1) with one subsection chosen.</summary>
    Private Shared Function WithSubsection() As Form37
        Dim f = Open()
        ' Button73 creates and selects section mod1, and Button76 then adds its first subsection.
        Click(f, "Button73_Click")
        Click(f, "Button76_Click")
        Return f
    End Function

    <Fact>
    Public Sub OpensWithItsOwnTitleAndLaunchersAndClosesWhenAnotherScreenOpens()
        Run(Sub()
                ' clean:=False keeps whatever the shipped moduli/hr holds, because this test
                ' checks only the window state.
                Dim f = Open(clean:=False)
                Dim main = Ui.Main
                Assert.Equal("Основні характеристики системи", main.Label12.Text)
                Assert.False(main.PictureBox12.Enabled)
                Assert.False(main.ToolStripButton18.Enabled)
                Assert.True(main.PictureBox3.Enabled)
                Assert.True(main.ToolStripButton3.Enabled)
                Assert.True(f.Label4.Visible)
                Assert.False(f.Button77.Visible)
                ' The 1500 ms pump gives the close started by sakr time to run before disposal and
                ' the re-enabled PictureBox12 are checked.
                main.sakr()
                Pump(1500)
                Assert.True(f.IsDisposed)
                Assert.True(main.PictureBox12.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SectionLoopListsTheNamedFoldersAndSkipsSwitchedOffOnes()
        Run(Sub()
                ' The numbers 2, 5 and 7 are not consecutive, so the test can tell that Masif
                ' keeps each name's folder number rather than its list position.
                For Each d In {"mod2", "mod5", "mod7"}
                    Directory.CreateDirectory("moduli/hr/" & d)
                Next
                File.WriteAllText("moduli/hr/mod2/a", "Сфера")
                File.WriteAllText("moduli/hr/mod5/a", "Продукція")
                ' mod7 holds 1a instead of a, and the test expects sagrus to leave that folder out
                ' of the list.
                File.WriteAllText("moduli/hr/mod7/1a", "Відключений")
                Dim f = Open(clean:=False)
                ' Clearing first means only what sagrus adds is counted, not what loading the form
                ' put there.
                f.ListBox1.Items.Clear()
                Invoke(f, "sagrus")
                Dim names = f.ListBox1.Items.Cast(Of String)().ToList()
                Dim masif = CType(Fld(f, "Masif"), String())
                ' Masif runs in step with ListBox1: if "Сфера" sits at index i, Masif(i) must be
                ' "2".
                Dim i = names.IndexOf("Сфера"), j = names.IndexOf("Продукція")
                Assert.Equal("2", masif(i))
                Assert.Equal("5", masif(j))
                Assert.DoesNotContain("Відключений", names)
                ' posl_mon is only required to reach 5, the highest number among the listed
                ' folders.
                Assert.True(CInt(Fld(f, "posl_mon")) >= 5)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewSectionIsCreatedNamedAndChosen()
        Run(Sub()
                Dim f = Open()
                Click(f, "Button73_Click")
                ' A new section starts with placeholder texts: its name in a and a first caption
                ' in aa.
                Assert.Equal("Введіть назву", File.ReadAllText("moduli/hr/mod1/a"))
                Assert.Equal("Вимога стандарту", File.ReadAllText("moduli/hr/mod1/aa"))
                Assert.Equal(0, f.ListBox1.SelectedIndex)
                Assert.True(f.Button79.Visible)
                ' Label3_Click opens Form7 modally and returns only after it is answered, hence
                ' the answer first.
                Type("Сфера застосування")
                Click(f, "Label3_Click")
                Assert.Equal("Сфера застосування", File.ReadAllText("moduli/hr/mod1/a"))
                Assert.Equal("Сфера застосування", f.ListBox1.SelectedItem)
                ' The second section gets the next number, mod2, and becomes index 1.
                Click(f, "Button73_Click")
                Assert.True(File.Exists("moduli/hr/mod2/a"))
                Assert.Equal(1, f.ListBox1.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewSectionIsRefusedOnANetworkClient()
        Run(Sub()
                Dim f = Open()
                ' A setvkl.haccp holding "1" puts the program in the network mode. The timer
                ' closes any visible window whose type name contains MessageBox; otherwise the
                ' refusal would block Button73_Click.
                File.WriteAllText("moduli/setvkl.haccp", "1")
                Dim timer As New Timer With {.Interval = 50} : AfterTest.Add(timer)
                AddHandler timer.Tick, Sub()
                                           For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                               timer.Stop()
                                               m.Close()
                                           Next
                                       End Sub
                timer.Start()
                Try
                    Click(f, "Button73_Click")
                Finally
                    ' The timer stops and S_vkl is zeroed even if the click throws, so the mode
                    ' read from setvkl.haccp does not outlive the test.
                    timer.Stop()
                    S_vkl = 0
                End Try
                Assert.False(Directory.Exists("moduli/hr/mod1"))
                Assert.Empty(f.ListBox1.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub SubsectionIsCreatedRenamedCopiedAndRemovedWithItsTexts()
        Run(Sub()
                Dim f = WithSubsection()
                ' Subsection names live in zzzzzz plus the subsection number, beside
                ' per-subsection texts such as b1 or c1.
                Assert.Equal("Введіть назву", File.ReadAllText("moduli/hr/mod1/zzzzzz1"))
                Assert.Equal(0, f.ListBox2.SelectedIndex)
                Assert.False(f.Label4.Visible)
                Assert.True(f.Button77.Visible AndAlso f.Button78.Visible AndAlso f.CheckBox1.Visible AndAlso f.PictureBox1.Visible)
                Type("Молочні продукти")
                Click(f, "Button77_Click")
                Assert.Equal("Молочні продукти", f.ListBox2.SelectedItem)
                File.WriteAllText("moduli/hr/mod1/b1", "Молоко пастеризоване")
                ' Going through -1 raises SelectedIndexChanged again, so the form rereads b1 from
                ' disk.
                f.ListBox2.SelectedIndex = -1 : f.ListBox2.SelectedIndex = 0
                ' With CheckBox1 checked, Button76 copies the selected subsection. The copy is
                ' named with 2 appended, and b1 is copied to b2.
                f.CheckBox1.Checked = True
                Click(f, "Button76_Click")
                Assert.Equal("Молочні продукти2", File.ReadAllText("moduli/hr/mod1/zzzzzz2"))
                Assert.Equal("Молоко пастеризоване", File.ReadAllText("moduli/hr/mod1/b2"))
                Assert.Equal("Молоко пастеризоване", f.RichTextBox1.Text)
                Yes()
                Click(f, "Button78_Click")
                ' Removal empties subsection 2's files rather than deleting them.
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/zzzzzz2"))
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/b2"))
                Assert.Equal({"Молочні продукти"}, f.ListBox2.Items.Cast(Of String)())
                Assert.True(f.Label4.Visible)
                Assert.False(f.RichTextBox1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemsAreCaptionedAndFilledAndTheirTextsGoWithTheCaption()
        Run(Sub()
                Dim f = WithSubsection()
                Type("Опис")
                ' LabelA_Click picks the caption file from its sender: LabelA writes aa and
                ' LabelA2 writes cc.
                Invoke(f, "LabelA_Click", f.LabelA, EventArgs.Empty)
                Assert.Equal("Опис", File.ReadAllText("moduli/hr/mod1/aa"))
                Click(f, "Button1_Click")
                Type("Склад")
                Invoke(f, "LabelA_Click", f.LabelA2, EventArgs.Empty)
                Assert.Equal("Склад", File.ReadAllText("moduli/hr/mod1/cc"))
                Type("Вода, сіль")
                ' RichTextBox_Click also goes by sender: RichTextBox2 stores the typed text in c1
                ' and shows it.
                Invoke(f, "RichTextBox_Click", f.RichTextBox2, EventArgs.Empty)
                Assert.Equal("Вода, сіль", File.ReadAllText("moduli/hr/mod1/c1"))
                Assert.Equal("Вода, сіль", f.RichTextBox2.Text)
                Assert.True(f.Button32.Visible)
                Yes()
                ' Button32 empties both the caption cc and the text c1, and clears the shown text.
                Click(f, "Button32_Click")
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/cc"))
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/c1"))
                Assert.Equal("", f.RichTextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OcisEmptiesTheItemTextInEverySubsection()
        Run(Sub()
                Dim f = WithSubsection()
                ' A second subsection makes two d files, d1 and d2, for ocis to empty.
                Click(f, "Button76_Click")
                File.WriteAllText("moduli/hr/mod1/d1", "один")
                File.WriteAllText("moduli/hr/mod1/d2", "два")
                File.WriteAllText("moduli/hr/mod1/c1", "лишається")
                f.RichTextBox3.Text = "два"
                ' bukv is set to "d" so ocis works on the d item in every subsection, while c1 is
                ' left untouched.
                GetType(Form37).GetField("bukv", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, "d")
                Invoke(f, "ocis")
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/d1"))
                Assert.Equal("", File.ReadAllText("moduli/hr/mod1/d2"))
                Assert.Equal("лишається", File.ReadAllText("moduli/hr/mod1/c1"))
                Assert.Equal("", f.RichTextBox3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SectionIsSwitchedOffAndOnAgain()
        Run(Sub()
                Dim f = WithSubsection()
                Click(f, "Button73_Click")
                ' After mod2 is added, index 0 is selected again so PictureBox9 acts on mod1.
                f.ListBox1.SelectedIndex = 0
                Yes()
                Click(f, "PictureBox9_Click")
                ' Switching off is expected to leave 1a where a was, so the list shrinks to one
                ' entry.
                Assert.True(File.Exists("moduli/hr/mod1/1a"))
                Assert.Equal(1, f.ListBox1.Items.Count)
                Click(f, "PictureBox10_Click")
                ' PictureBox10 shows GroupBox3, with Label18 holding the switched-off name.
                ' Button91 restores a, and the section returns with no subsection listed until it
                ' is chosen.
                Assert.True(f.GroupBox3.Visible)
                Assert.Equal("Введіть назву", f.Label18.Text)
                Click(f, "Button91_Click")
                Assert.True(File.Exists("moduli/hr/mod1/a"))
                Assert.Equal(2, f.ListBox1.Items.Count)
                Assert.Empty(f.ListBox2.Items)
                f.ListBox1.SelectedIndex = 0
                Click(f, "PictureBox10_Click")
                ' Choosing the section and pressing Button92 hides GroupBox3 and refills ListBox2
                ' with its one subsection.
                f.Button92.PerformClick()
                Assert.False(f.GroupBox3.Visible)
                Assert.Equal(1, f.ListBox2.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub TableIsShownSavedAndOpenedInWord()
        Run(Sub()
                Dim f = WithSubsection()
                File.WriteAllText("moduli/hr/mod1/bb", "Призначення")
                File.WriteAllText("moduli/hr/mod1/b1", "Для продажу")
                f.ListBox2.SelectedIndex = -1 : f.ListBox2.SelectedIndex = 0
                ' PictureBox1 writes moduli/monit.htm with one row per caption and text pair. For
                ' example, bb "Призначення" and b1 "Для продажу" become one tr row.
                Click(f, "PictureBox1_Click")
                Dim html = File.ReadAllText("moduli/monit.htm")
                Assert.Contains("<tr><td>Призначення</td><td>Для продажу</td></tr>", html)
                Assert.True(f.Panel3.Visible)
                Dim saved = Path.GetFullPath("table.doc")
                f.SaveFileDialog1.FileName = saved
                ' FileOk is invoked directly, so no dialog opens. The saved file must hold exactly
                ' the monit.htm text.
                Invoke(f, "SaveFileDialog1_FileOk", Nothing, New ComponentModel.CancelEventArgs())
                Assert.Equal(html, File.ReadAllText(saved))
                Click(f, "PictureBox3_Click")
                ' filename_tmp names the copy made by PictureBox3_Click, which must also equal
                ' monit.htm.
                Assert.Equal(html, File.ReadAllText(CStr(Fld(f, "filename_tmp"))))
                Click(f, "Button19_Click")
                Assert.False(f.Panel3.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerReloadsTheFieldsAfterForm7Saved()
        Run(Sub()
                Dim f = WithSubsection()
                File.WriteAllText("moduli/hr/mod1/b1", "нове")
                ' Setting obn to 1 stands for a save in Form7. Within 1500 ms the form's timer
                ' should reset it to 0 and reload b1 into RichTextBox1.
                f.f7.obn = 1
                Pump(1500)
                Assert.Equal(0, f.f7.obn)
                Assert.Equal("нове", f.RichTextBox1.Text)
            End Sub)
    End Sub
End Class
