Namespace WindowsApplication1
Partial Public Class haccp
    Inherits System.Windows.Forms.Form


    Private Sub ЛицензияToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        ' The licensee text from Licensia is appended after two blank lines below the fixed
        ' notice.
        MessageBox.Show("Согласно лицензии  AOP.UA.10000.1000000000-10000000-001/07.12.2015 правом использования и распространения программного обеспечения  HACCP-TRADING на территории Украины обладает ГС «СЕЙФФУД-ЕКЗАМПЛ» (SAFEFOOD-EXAMPLE)" & vbCrLf & vbCrLf & "Правом пользования HACCP-TRADING без передачи третьим лицам обладает: " & Licensia, "Лицензия")
    End Sub
    Private Sub АудитToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        ' f27 is a shared instance, not a new form, so its window state is reset to Normal before
        ' each modal show.
        f27.WindowState = FormWindowState.Normal
        f27.ShowDialog()
    End Sub
    Private Sub ToolStripButton19_Click(sender As Object, e As EventArgs)
        f77.WindowState = FormWindowState.Normal
        ' z and n are set only after ShowDialog returns, so the values reach this instance for its
        ' next opening, not the one just closed.
        f77.ShowDialog()
        f77.z = 1
        f77.n = 0
    End Sub
    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs)
        f78.WindowState = FormWindowState.Normal
        ' As with f77, z and n change only once the dialog has closed.
        f78.ShowDialog()
        f78.z = 1
        f78.n = 0
    End Sub
    Private Sub Timer200_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer200.Tick
        ' Label20 reads "Диалог" only while okot is exactly 1, but Timer1_Tick skips the due check
        ' for any okot other than 0, so okot = 2 would block the check while the label stays
        ' blank.
        If okot = 1 Then
            Label20.Text = "Диалог"

        Else
            Label20.Text = ""
        End If

    End Sub

    Private Sub ОбученияАтестацииToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОбученияАтестацииToolStripMenuItem.Click
        ' Clears TopMost, which Timer3 sets while a due screen is open, before the shared f22
        ' viewer is shown modally.
        TopMost = False
        f22.Label2.Text = "Навчання, атестація, Проведення інструктажів"
        f22.Label1.Text = "Даний документ допоможе вам вести розділ протоколювання ЗАХОДІВ"
        ' fifa is the document path relative to the working folder and fifa2 its caption; both
        ' stay on f22 until the next item overwrites them.
        f22.fifa = ".\moduli\doc\wrd\info\obuc.doc"
        f22.fifa2 = "Теми для навчань"
        f22.WindowState = FormWindowState.Normal
        f22.ShowDialog()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Runs on every tick with no guard, unlike Timer1_Tick, which waits while okot is not 0.
        sapadat()
    End Sub

    Private Sub СкачатьСамоучительToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim a As String = ""
        If My.Computer.FileSystem.FileExists("moduli\setinter.txt") = True Then
            If My.Computer.FileSystem.FileExists("moduli\setinter.txt") = True Then
                ' Only the first line of setinter.txt, trimmed, is the base address; the file name
                ' is appended with no separator, so the stored base must end with its own.
                a = Trim(My.Computer.FileSystem.ReadAllText("moduli\setinter.txt"))
                If a.IndexOf(vbCrLf) > -1 Then
                    a = Trim(a.Substring(0, a.IndexOf(vbCrLf)))
                End If
                a = a & "download.php?attachment=haccp_manfger.pdf"
            End If
        End If
        ' Without setinter.txt there is no address to download from.
        If a = "" Then Exit Sub
        ' IsAvailable reports only that some network connection is up, not that the address can be
        ' reached.
        If My.Computer.Network.IsAvailable = True Then

            MessageBox.Show("Внимание сейчас с помощь Вашего браузера, который используется по умолчанию будет скачен Самоучитель в файле  haccp_manfger.pdf в папку которая настроена для скачивания файлов." & vbCrLf & vbCrLf & "Открыть этот файл можно с помощью специального PDF-ПРОСМОТРЩИКА, скачать который можно в интернете." & vbCrLf & vbCrLf & "Для возвращения в основную программу просто закройте браузер. ", "Сообщение")
            ' Process.Start with an address hands it to the default browser, which does the
            ' download.
            Process.Start(a)
        Else
            MessageBox.Show(" Нет подключения к интернету", "Сообщение")
        End If
    End Sub
    Private Sub ОтветственныйToolStripMenuItem_Click(sender As Object, e As EventArgs)
        f82.WindowState = FormWindowState.Normal
        f82.ShowDialog()
    End Sub
    ''' <summary>
    ''' Serves four controls. Order matters: sakr sets every flag to 7 and re-enables every
    ''' launcher, then baga goes back to 1 and this entry's own four controls are disabled, so only
    ''' they stay locked while the screen is open.
    ''' </summary>
    Public Sub PictureBox_1() Handles PictureBox1.Click, ToolStripButton1.Click, УправлениеХронологическимиМониторингамиToolStripMenuItem.Click, ХронологическимиМониторингамиToolStripMenuItem.Click
        Dim f1 As New Form1
        f1.MdiParent = Me
        f1.ShowIcon = True
        f1.ShowInTaskbar = True
        f1.Show()
        ' Stop then Start restarts Timer1's countdown, so the next due check comes a full interval
        ' after this screen opens; the other launchers only call Start, which leaves a running
        ' countdown as it is.
        Timer1.Stop()
        sakr()
        baga = 1
        Timer1.Start()

        PictureBox1.Enabled = False

        ToolStripButton1.Enabled = False


        ХронологическимиМониторингамиToolStripMenuItem.Enabled = False

        УправлениеХронологическимиМониторингамиToolStripMenuItem.Enabled = False
    End Sub
    Public Sub PictureBox_3() Handles PictureBox3.Click, ToolStripButton3.Click, УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Click, ПроцессуальнымиМониторингамиToolStripMenuItem.Click

        Dim f14 As New Form14
        f14.MdiParent = Me
        f14.ShowIcon = True
        f14.ShowInTaskbar = True
        ' Here sakr runs before Show, and this screen's launchers stay enabled after it.
        sakr()
        baga14 = 1
        f14.Show()


        ' Restarts the due check, which a due screen opened by Timer1_Tick stops.
        Timer1.Start()
    End Sub
    Public Sub PictureBox_11() Handles PictureBox11.Click, ToolStripButton14.Click, ПротоколированиеМероприятийToolStripMenuItem.Click


        Dim f38 As New Form38
        f38.MdiParent = Me
        f38.ShowIcon = True
        f38.ShowInTaskbar = True
        sakr()
        baga38 = 1
        f38.Show()


        Timer1.Start()
    End Sub
    Public Sub PictureBox_8() Handles PictureBox8.Click, ToolStripButton16.Click, ПротоколированиеСобытийToolStripMenuItem.Click
        Dim f24 As New Form24
        f24.MdiParent = Me
        f24.ShowIcon = True
        f24.ShowInTaskbar = True
        sakr()
        baga24 = 1
        f24.Show()


        Timer1.Start()

    End Sub

    ''' <summary>
    ''' The launchers below follow the same steps: new MDI child, sakr, the screen's own flag set to
    ''' 1 after sakr, Show, then Timer1.Start.
    ''' </summary>
    Private Sub ПротоколыХронологическихМониторинговToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click, ToolStripButton2.Click, ПротоколToolStripMenuItem.Click
        Dim f3 As New Form3
        f3.MdiParent = Me
        f3.ShowIcon = True
        f3.ShowInTaskbar = True
        sakr()
        baga3 = 1
        f3.Show()


        Timer1.Start()
    End Sub

    Private Sub ПротоколыПроцессуальныхМониторинговToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click, ToolStripButton4.Click, ПротоколыПроцToolStripMenuItem.Click
        Dim f15 As New Form15
        f15.MdiParent = Me
        f15.ShowIcon = True
        f15.ShowInTaskbar = True
        sakr()
        baga15 = 1
        f15.Show()


        Timer1.Start()
    End Sub

    Private Sub ПротоколированиеМероприятийToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click, ToolStripButton15.Click, РезультатыПротоколированияМероприятийToolStripMenuItem.Click
        Dim f40 As New Form40
        f40.MdiParent = Me
        f40.ShowIcon = True
        f40.ShowInTaskbar = True
        sakr()
        baga40 = 1
        f40.Show()

        Timer1.Start()
    End Sub

    Private Sub ПротоколированиеСобытийToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click, ToolStripButton17.Click, РезультатыПротоколированияСобытийToolStripMenuItem.Click
        Dim f35 As New Form35
        f35.MdiParent = Me
        f35.ShowIcon = True
        f35.ShowInTaskbar = True
        sakr()
        baga35 = 1
        f35.Show()


        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Delegates, so this entry behaves exactly like the four controls of PictureBox_1.
    ''' </summary>
    Private Sub ХронологическихМониторинговToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PictureBox_1()
    End Sub

    Private Sub ПланаHACCPToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim f53 As New Form53
        f53.MdiParent = Me
        f53.ShowIcon = True
        f53.ShowInTaskbar = True
        sakr()
        baga53 = 1
        f53.Show()


        Timer1.Start()
    End Sub

    Private Sub ИйToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim f50 As New Form50
        f50.MdiParent = Me
        f50.ShowIcon = True
        f50.ShowInTaskbar = True
        sakr()
        baga50 = 1
        f50.Show()


        Timer1.Start()
    End Sub

    Private Sub ПротоколированияСобытToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PictureBox_8()

    End Sub

    Private Sub ПроцессуальныхМониторинговToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PictureBox_3()
    End Sub


    Private Sub ПротоколированияМероприятийToolStripMenuItem_Click(sender As Object, e As EventArgs)
        PictureBox_11()
    End Sub

    Private Sub ПрослеживаемостьToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GroupBox6.Visible = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupBox6.Visible = False

    End Sub

    Private Sub УдаленныйДоступToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim f73 As New Form73
        f73.WindowState = FormWindowState.Normal
        f73.ShowDialog()
    End Sub
    ''' <summary>
    ''' This handler and the two below open Form100 the same way; fo100 differs only by passing
    ''' Woswr_dps before Show.
    ''' </summary>
    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click
        Dim f100 As New Form100
        f100.MdiParent = Me
        f100.ShowIcon = True
        f100.ShowInTaskbar = True
        sakr()
        baga100 = 1
        f100.Show()


        Timer1.Start()
    End Sub
    Private Sub ПоверкаИзмерительнойТехникиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПоверкаИзмерительнойТехникиToolStripMenuItem.Click
        Dim f100 As New Form100
        f100.MdiParent = Me
        f100.ShowIcon = True
        f100.ShowInTaskbar = True
        sakr()
        baga100 = 1
        f100.Show()


        Timer1.Start()
    End Sub
    Private Sub ToolStripButton21_Click(sender As Object, e As EventArgs) Handles ToolStripButton21.Click
        Dim f100 As New Form100
        f100.MdiParent = Me
        f100.ShowIcon = True
        f100.ShowInTaskbar = True
        sakr()
        baga100 = 1
        f100.Show()


        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Unlike the other launchers it also disables its own menu item, which stays off until the
    ''' next sakr re-enables it.
    ''' </summary>
    Private Sub ДержпродспоживслужбаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ДержпродспоживслужбаToolStripMenuItem.Click
        GroupBox3.Visible = False
        Dim f62 As New Form62
        ' Form62 is shown modally and its outcome is not checked; Form200 opens however it was
        ' closed.
        f62.ShowDialog()
        Dim f200 As New Form200
        f200.MdiParent = Me

        f200.ShowIcon = True
        f200.ShowInTaskbar = True
        ' sakr re-enables every menu item, so the menu item can only be disabled after it.
        sakr()


        ДержпродспоживслужбаToolStripMenuItem.Enabled = False

        baga200 = 1
        f200.Show()
        Timer1.Start()


    End Sub
    Sub fo206()

        ' Unlike the other fo helpers there is no sakr, flag or Timer1 restart: open children and
        ' launcher states are left as they are.
        Dim f206 As New Form206
        f206.MdiParent = Me
        f206.ShowIcon = True
        f206.ShowInTaskbar = True


        f206.Show()
    End Sub
    Sub fo3()

        Dim f3 As New Form3
        f3.MdiParent = Me
        f3.ShowIcon = True
        f3.ShowInTaskbar = True
        sakr()
        baga3 = 1
        ' Assigned before Show, so they are already in place when the form's Load runs on that
        ' first Show.
        f3.akt_vibor = Akt_dps
        f3.woswr_vibor = Woswr_dps
        f3.Show()


        Timer1.Start()
    End Sub
    Sub fo15()


        Dim f15 As New Form15
        f15.MdiParent = Me
        f15.ShowIcon = True
        f15.ShowInTaskbar = True
        sakr()
        baga15 = 1
        f15.akt_vibor = Akt_dps
        f15.woswr_vibor = Woswr_dps
        f15.Show()


        Timer1.Start()
    End Sub
    Sub fo40()

        Dim f40 As New Form40
        f40.MdiParent = Me
        f40.ShowIcon = True
        f40.ShowInTaskbar = True
        sakr()
        baga40 = 1
        f40.akt_vibor = Akt_dps
        f40.woswr_vibor = Woswr_dps
        f40.Show()


        Timer1.Start()
    End Sub
    Sub fo35()

        Dim f35 As New Form35
        f35.MdiParent = Me
        f35.ShowIcon = True
        f35.ShowInTaskbar = True
        sakr()
        baga35 = 1
        f35.akt_vibor = Akt_dps
        f35.woswr_vibor = Woswr_dps
        f35.Show()


        Timer1.Start()
    End Sub
    Sub fo50()
        Dim f50 As New Form50
        f50.MdiParent = Me
        f50.ShowIcon = True
        f50.ShowInTaskbar = True
        sakr()
        baga50 = 1

        ' Only Woswr_dps is passed here, as in fo37 and fo100.
        f50.woswr_vibor = Woswr_dps
        f50.Show()


        Timer1.Start()
    End Sub
    Sub fo37()


        Dim f37 As New Form37
        f37.MdiParent = Me
        f37.ShowIcon = True
        f37.ShowInTaskbar = True
        sakr()
        baga37 = 1

        f37.woswr_vibor = Woswr_dps
        f37.Show()


        Timer1.Start()
    End Sub

    Sub fo43()
        Dim f43 As New Form43
        f43.WindowState = FormWindowState.Normal
        ' Modal and outside sakr, so the MDI children stay open behind it.
        f43.ShowDialog()
    End Sub
    Sub fo100()
        Dim f100 As New Form100
        f100.MdiParent = Me
        f100.ShowIcon = True
        f100.ShowInTaskbar = True
        sakr()
        baga100 = 1

        f100.woswr_vibor = Woswr_dps
        f100.Show()


        Timer1.Start()
    End Sub
    Sub registracia()
        Dim i As Boolean
        ' The registration dialog opens only while moduli\fort2.haccp, relative to the working
        ' folder, is missing; the registration menu item shows it unconditionally.
        i = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
        If i = False Then
            ' Cleared before the modal dialog, as the f22 viewers do.
            TopMost = False
            Dim f102 As New Form102
            f102.WindowState = FormWindowState.Normal
            f102.ShowDialog()
        End If
    End Sub
    Private Sub RassfToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Form101 opens only with a network connection; otherwise only a message is shown.
        If My.Computer.Network.IsAvailable = True Then
            Dim f101 As New Form101
            f101.WindowState = FormWindowState.Normal
            f101.ShowDialog()
        Else
            MessageBox.Show(" Вы не подключены к интернету", "Сообщение")
        End If


    End Sub

    Private Sub РегистрацияToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РегистрацияToolStripMenuItem.Click
        Dim f102 As New Form102
        f102.WindowState = FormWindowState.Normal
        f102.ShowDialog()
    End Sub

    Private Sub ПрограммаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПрограммаToolStripMenuItem.Click
        MessageBox.Show("Комп’ютерна програма «HACCP-TRADING» " & vbCrLf & "Свідоцтво про реєстрацію авторського права від 13.05.2017 № 71867", "Сообщение")
    End Sub

    Private Sub ОсновныеХарактеристикиСистемыToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ОсновныеХарактеристикиСистемыToolStripMenuItem1.Click, PictureBox12.Click, ToolStripButton18.Click, ОсновныеХарактеристикиСистемыToolStripMenuItem.Click
        ' Hides GroupBox6 first, as the plan and results launchers below also do.
        GroupBox6.Visible = False
        Dim f37 As New Form37
        f37.MdiParent = Me
        f37.ShowIcon = True
        f37.ShowInTaskbar = True
        sakr()
        baga37 = 1
        f37.Show()


        Timer1.Start()
    End Sub

    Private Sub ТехнологическиеСхемыToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ТехнологическиеСхемыToolStripMenuItem.Click, PictureBox13.Click
        Dim f43 As New Form43
        f43.WindowState = FormWindowState.Normal
        f43.ShowDialog()
    End Sub

    Private Sub ПланыHACCPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПланыHACCPToolStripMenuItem.Click, PictureBox14.Click
        GroupBox6.Visible = False
        Dim f50 As New Form50
        f50.MdiParent = Me
        f50.ShowIcon = True
        f50.ShowInTaskbar = True
        sakr()
        baga50 = 1
        f50.Show()


        Timer1.Start()

    End Sub

    Private Sub РезультатыМиниторингаКТКToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РезультатыМиниторингаКТКToolStripMenuItem.Click, PictureBox15.Click
        GroupBox6.Visible = False
        Dim f53 As New Form53
        f53.MdiParent = Me
        f53.ShowIcon = True
        f53.ShowInTaskbar = True
        sakr()
        baga53 = 1
        f53.Show()


        Timer1.Start()
    End Sub

    Private Sub ДеревоРешенийToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ДеревоРешенийToolStripMenuItem.Click
        Dim f59 As New Form59
        f59.WindowState = FormWindowState.Normal
        f59.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only with a network connection; otherwise a message is shown and nothing else.
    ''' </summary>
    Private Sub КакРаботатьToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If My.Computer.Network.IsAvailable = True Then

            ' Only baga is set to 7, not every flag as sakr does, before Form209 is shown modally;
            ' this window closes once Form209 returns.
            baga = 7
            Dim f209 As New Form209
            f209.ShowDialog()
            Me.Close()
        Else
            MessageBox.Show(" Немає мережі" & vbCrLf & "Підключіть комп'ютер до Інтернету і повторіть операцію", "Повідомлення")
        End If
    End Sub


    Private Sub ЭлектронныйОтчетToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ЭлектронныйОтчетToolStripMenuItem.Click
        ' Form54 is created before the branch but shown only when S_vkl is not 1.
        Dim f54 As New Form54
        ' Reset first, so a missing file counts as 0, the main computer.
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then

            ' Val reads the leading number and ignores whitespace: "1" plus a line break gives 1,
            ' text without digits gives 0; only exactly 1 takes the server branch.
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))

        End If
        If S_vkl <> 1 Then
            f54.WindowState = FormWindowState.Normal
            f54.ShowDialog()
        Else
            MessageBox.Show("Данный компьютер не является главным компьютером системы и не формирует собственный отчет." & vbCrLf & "Есть возможность просмотреть отчет сохраненный на сервере.", "Сообщение")
            Dim f45 As New Form45
            f45.Label1.Text = "Скачать отчет с сервера"
            f45.ShowDialog()

            ' Form71 opens only when Form45 is left with Dialog = 1.
            If f45.Dialog = 1 Then
                Dim f71 As New Form71
                f71.ShowDialog()
            End If
        End If
    End Sub

    Private Sub ІнспекторамToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ІнспекторамToolStripMenuItem.Click
        Dim f63 As New Form63
        f63.ShowDialog()
    End Sub

    Private Sub ДокументиHACCPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ДокументиHACCPToolStripMenuItem.Click
        Dim f208 As New Form208
        f208.ShowDialog()
    End Sub
    Sub ks() Handles PictureBox6.Click, ToolStripButton6.Click, ОператорыХАССПToolStripMenuItem.Click
        Dim f41 As New Form41
        f41.MdiParent = Me
        f41.ShowIcon = True
        f41.ShowInTaskbar = True
        sakr()
        baga41 = 1
        f41.Show()


        Timer1.Start()
    End Sub

    Private Sub ЛіцензіяToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ЛіцензіяToolStripMenuItem.Click
        MessageBox.Show("Комп’ютерна програма «HACCP-TRADING» " & vbCrLf & "Свідоцтво про реєстрацію №71867 від 13.05.2017 Державної служби інтелектуальної власності України." & vbCrLf & "Право розповсюдження програми на території України має  PUBLIC UNION «SAFEFOOD-EXAMPLE». " & vbCrLf & "Ліцензію на право користування HACCP-TRADING без передачі третім особам має:" & Licensia, "Ліцензія")
    End Sub
    ''' <summary>
    ''' The entry after a successful licence check: shows again what haccp_Load hid and starts the
    ''' due check.
    ''' </summary>
    Public Sub vhod()
        MenuStrip1.Visible = True
        ToolStrip1.Visible = True
        GroupBox1.Visible = True
        Panel1.Size = New Size(8000, 34)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Tells every open child to close itself (each polls its flag for 7) and enables again the
    ''' launchers that the children disable while they are open.
    ''' </summary>
    Public Sub sakr()
        ' Each flag a launcher or srok sets to 1 must be listed here, or its screen is never told
        ' to close when another opens.
        baga = 7 : baga3 = 7 : baga12 = 7 : baga14 = 7 : baga15 = 7 : baga19 = 7 : baga20 = 7
        baga24 = 7 : baga35 = 7 : baga37 = 7 : baga38 = 7 : baga40 = 7 : baga41 = 7 : baga50 = 7
        baga53 = 7 : baga100 = 7 : baga200 = 7 : baga206 = 7
        ' All sixteen picture boxes are re-enabled, including PictureBox1, which PictureBox_1
        ' disables again itself after calling sakr.
        For Each c As Control In {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8,
                PictureBox9, PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14, PictureBox15, PictureBox16}
            c.Enabled = True
        Next
        ' ToolStrip1 items are enabled at top level only; the menu needs vkl_menu because its
        ' items sit in nested drop-downs.
        For Each item As ToolStripItem In ToolStrip1.Items
            item.Enabled = True
        Next
        For Each item As ToolStripItem In MenuStrip1.Items
            vkl_menu(item)
        Next
    End Sub

    ''' <summary>
    ''' Enables the item, then recurses into its drop-down if it is a ToolStripMenuItem; separators
    ''' and other kinds are enabled but have no children to visit.
    ''' </summary>
    Private Sub vkl_menu(item As ToolStripItem)
        item.Enabled = True
        Dim menu = TryCast(item, ToolStripMenuItem)
        If menu Is Nothing Then Return
        For Each sub_item As ToolStripItem In menu.DropDownItems
            vkl_menu(sub_item)
        Next
    End Sub
    Private Sub КалибровкаИзмерительнойТехникиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КалибровкаИзмерительнойТехникиToolStripMenuItem.Click, PictureBox5.Click, ToolStripButton5.Click
        Dim f19 As New Form19
        f19.MdiParent = Me
        f19.ShowIcon = True
        f19.ShowInTaskbar = True
        sakr()
        baga19 = 1
        f19.Show()


        Timer1.Start()
    End Sub

    Private Sub КоличествоНесоответствийПоГодамToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КоличествоНесоответствийПоГодамToolStripMenuItem.Click, PictureBox7.Click, ToolStripButton7.Click
        GroupBox6.Visible = False
        Dim f20 As New Form20
        f20.MdiParent = Me
        f20.ShowIcon = True
        f20.ShowInTaskbar = True
        sakr()
        baga20 = 1
        f20.Show()


        Timer1.Start()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        GroupBox3.Visible = False
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Restores both side panels at once; each is hidden by its own button.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        GroupBox1.Visible = True
        GroupBox3.Visible = True
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Close()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Panel6.Visible = False
        Label2.Visible = True
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox5.Visible = False
        Label13.Visible = False
    End Sub

    Private Sub ПраваяПанельИнструментовToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПраваяПанельИнструментовToolStripMenuItem.Click
        GroupBox3.Visible = Not GroupBox3.Visible
    End Sub

    Private Sub ЛеваяПанельИнструментовToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ЛеваяПанельИнструментовToolStripMenuItem.Click
        GroupBox1.Visible = Not GroupBox1.Visible
    End Sub

    ' Monitorings are switched on and off on the management screens (their panels rename
    ' protokol.haccp), so each item opens the screen its text names.
    Private Sub ВключитьВыключитьМониторингиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВключитьВыключитьМониторингиToolStripMenuItem.Click
        PictureBox_1()
    End Sub

    Private Sub ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem.Click
        PictureBox_3()
    End Sub

    Private Sub ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem.Click
        PictureBox_11()
    End Sub

    Private Sub ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem.Click
        PictureBox_8()
    End Sub

    Private Sub ОбнулитьТочкуОтчетаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОбнулитьТочкуОтчетаToolStripMenuItem.Click
        Dim f45 As New Form45
        f45.Label1.Text = "Видалити зроблені записи?" & vbCrLf & "Записи, зроблені до цієї хвилини, більше не показуватимуться в результатах."
        f45.ShowDialog()
        ' Anything other than Dialog = 1 leaves the cut-off stamp as it was.
        If f45.Dialog = 1 Then tocka_obnul()
    End Sub

    ''' <summary>
    ''' Writes the cut-off stamp (yyMMddHHmm, packed from Data_cas as Mhrono does) that the results
    ''' screens read from obnul.haccp: records up to it are no longer shown.
    ''' </summary>
    Sub tocka_obnul()
        Dim d As String = Data_cas()
        ' Needs Data_cas to return at least 16 characters with day at 0, month at 3, a four-digit
        ' year whose last two digits sit at 8, hour at 11 and minute at 14; the stamp then reads
        ' yyMMddHHmm, so stamps sort in time order as text.
        Dim stamp As String = d.Substring(8, 2) & d.Substring(3, 2) & d.Substring(0, 2) & d.Substring(11, 2) & d.Substring(14, 2)
        ' WriteAllText does not create folders, so moduli3 must exist before the second copy is
        ' written; CreateDirectory does nothing if it already exists.
        My.Computer.FileSystem.CreateDirectory("./moduli/moduli3")
        ' The same stamp goes to both folders, one copy under ./moduli and one under
        ' ./moduli/moduli3, each overwriting any earlier stamp.
        My.Computer.FileSystem.WriteAllText("./moduli/obnul.haccp", stamp, False)
        My.Computer.FileSystem.WriteAllText("./moduli/moduli3/obnul.haccp", stamp, False)
    End Sub

    Private Sub ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem.Click
        Dim f80 As New Form80
        f80.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears out all that was recorded: the records made so far are hidden (the cut-off stamp of
    ''' "Видалити зроблені записи") and the dates of the monitorings done are emptied (as Form80).
    ''' </summary>
    Private Sub ГенеральнаяЧисткаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ГенеральнаяЧисткаToolStripMenuItem.Click
        Dim f45 As New Form45
        f45.Label1.Text = "Генеральна чистка: видалити зроблені записи і обнулити дати проведених моніторингів?"
        f45.ShowDialog()
        ' Any answer but 1 leaves both records and dates untouched.
        If f45.Dialog <> 1 Then Return
        tocka_obnul()
        ' Form80 is only constructed to run obnul_dat and is never shown, so its Load does not
        ' run.
        Dim f80 As New Form80
        f80.obnul_dat()
        MessageBox.Show("Генеральну чистку виконано", "Повідомлення")
    End Sub

    Private Sub ПолитикаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПолитикаToolStripMenuItem.Click
        TopMost = False
        f22.Label2.Text = "Політика"
        f22.Label1.Text = "Політика безпечності харчових продуктів"
        f22.fifa = ".\moduli\doc\wrd\info\politika.doc"
        f22.fifa2 = "Політика"
        f22.WindowState = FormWindowState.Normal
        f22.ShowDialog()
    End Sub

    Private Sub ТехническаяСпецификацияToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ТехническаяСпецификацияToolStripMenuItem.Click, ToolStripButton11.Click
        TopMost = False
        f22.Label2.Text = "Коротка довідка"
        f22.Label1.Text = "Коротка довідка по роботі з програмою"
        f22.fifa = ".\moduli\doc\wrd\info\dovidka.doc"
        f22.fifa2 = "Коротка довідка"
        f22.WindowState = FormWindowState.Normal
        f22.ShowDialog()
    End Sub

    ''' <summary>
    ''' Readies a due screen as the launchers do, with its own due scan (t2) to run at once, and
    ''' keeps the main window in front (Timer3). The caller sets the screen's flag and shows it.
    ''' </summary>
    Private Sub srok(f As Form, t2 As Timer)
        ' svotkl = 1 keeps Timer3 holding the main window maximised and in front; Timer3 stops
        ' itself once svotkl changes, so each due screen starts it again.
        svotkl = 1
        Timer3.Start()
        f.MdiParent = Me
        f.ShowIcon = True
        f.ShowInTaskbar = True
        ' A 1 ms interval lets the screen's own scan fire on the first tick once that timer runs.
        t2.Interval = 1
        ' The caller sets the screen's flag after this returns, since sakr sets every flag to 7.
        sakr()
    End Sub

    ''' <summary>
    ''' The due check: unless a dialog is open, opens the first that is due of the HACCP plan
    ''' checks (Mktk), the monitorings (Mhrono) and the measures (Mmerop), as Form38 and Form50 do.
    ''' The screen it opens stops this timer, so the due check opens it once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Any okot other than 0 skips the whole tick, so the check waits until the dialog is
        ' closed.
        If okot <> 0 Then Return
        ' Fixed order: plan checks, then monitorings, then measures. The first that is due opens
        ' its screen and ends the tick, so one tick opens at most one screen.
        Mktk()
        If Mktk_A = 1 Then
            Dim f50 As New Form50
            srok(f50, f50.Timer2)
            baga50 = 1
            f50.Show()
            Return
        End If
        Mhrono()
        If Mhrono_A = 1 Then
            ' The same screen PictureBox_1 opens, here readied by srok so its own scan runs at
            ' once.
            Dim f1 As New Form1
            srok(f1, f1.Timer2)
            baga = 1
            f1.Show()
            Return
        End If
        Mmerop()
        If Mmerop_A = 1 Then
            Dim f38 As New Form38
            srok(f38, f38.Timer2)
            baga38 = 1
            f38.Show()
        End If
    End Sub

    ''' <summary>While a due monitoring is open (svotkl = 1) the main window stays maximised and in front.</summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If svotkl = 1 Then
            WindowState = FormWindowState.Maximized
            ' Reapplied on every tick, so restoring or covering the main window is undone on the
            ' next tick.
            TopMost = True
        Else
            TopMost = False
            ' Stops itself once svotkl is no longer 1, after dropping TopMost.
            Timer3.Stop()
        End If
    End Sub

    ''' <summary>Ends the ten-minute postponement that Form52 starts.</summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        ' Stopping itself makes Timer8 fire once per start, so the postponement lasts one
        ' interval.
        minut10 = 0
        Timer8.Stop()
    End Sub
End Class
End Namespace
