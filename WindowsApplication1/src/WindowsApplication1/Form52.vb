' Runs one monitoring session for a single KTK entry. On load it reads nine fields for entry
' numerato from the fktk file and an optional scheme text from moduli\shem. It then has the user
' pick a HACCP operator through f11 and confirm that operator's password. After confirmation,
' Button1 saves a routine protocol through f109 and Timer6. Button3 and Button4 switch to a
' deviation layout and save the description and measures through Timer7, and Button2 stores a
' future check stamp. Every save writes files under otdir and sets the S_* variables immediately
' before each sapis_set call.
Namespace WindowsApplication1
Public Class Form52
    ''' <summary>
    ''' KTK entry number: picks the block of nine fields read from fktk and names the moduli\modN
    ''' folder checked on load; it must be at least 1 before Load runs.
    ''' </summary>
    Public numerato As Integer
    Public gnomo As Integer
    Dim mod2, mod3 As String
    Dim mod6, mod7, mod8, mod9 As String
    Dim Nestor, Nestor2 As String
    Dim dlina_Nestor2 As Integer
    Dim Risenie, Risenie2 As String
    Dim dlina_Risenie2 As Integer
    Dim dlina_A As Integer
    Dim protokol_pusk As Integer
    Dim fileExists As Boolean
    Dim fileExists2 As Boolean
    ''' <summary>
    ''' Parts of a time stamp cut from Data_cas(): a_cas is the first two characters, a_den
    ''' characters 3–4, a_god 8–9, a_min 11–12 and a_min2 14–15.
    ''' </summary>
    Dim vd, a_god, a_den, a_cas, a_min, a_min2 As String
    Dim mod_protokol As String
    Dim instru, instru2 As String
    ''' <summary>
    ''' parol receives the chosen operator's password from f11 and is what Button6 compares against.
    ''' sapis1, sapis2, sapis5 and sapis6 are text fields that Timer6 and Timer7 join into the
    ''' protocol record.
    ''' </summary>
    Dim parol, sap, sapis1, sapis2, sapis3, sapis4, sapis5, sapis6 As String
    Dim Massif(10000) As String
    Dim fileContents3, fileContents2 As String
    Dim vibor As Integer
    Dim vibor2, vibor3 As String
    ''' <summary>
    ''' The child forms are created once with this form and shown again on each click, so values
    ''' such as f11.f11oper and f17.Nasad carry over between dialogs.
    ''' </summary>
    Public f17 As New Form17
    Public f9 As New Form9
    Public f11 As New Form11
    Public f109 As New Form109
    Public startf17 As Integer
    Public sm As Integer
    Public stopN2 As Integer
    Dim Prj As Integer
    Dim b_god As Integer
    Dim b_den As Integer
    Dim b_cas As Integer
    ''' <summary>
    ''' Hour offset chosen by the radio buttons and added by Button2 to the a_min slice of the
    ''' stamp.
    ''' </summary>
    Dim b_min As Integer
    Dim b_min2 As Integer
    Dim kernes As Integer
    Dim kernes2 As Integer
    Public nmm3 As String
    Public gorn2 As Integer
    ''' <summary>
    ''' otdir is joined directly to file names such as "otlog.haccp", so it must end with a path
    ''' separator. fktk is the record file parsed in Load.
    ''' </summary>
    Public otdir, fktk, meropr As String
    ''' <summary>
    ''' Holds the fields of the last record read from fktk.
    ''' </summary>
    Dim fields2() As String
    Public dm As Integer
    Dim fields8() As String

    Private Sub Form52_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim aa As Integer
        Dim bb, uslovie, pos As String
        Dim moduleExists As Boolean
        Panel3.Visible = True
        Label6.Text = "Потрібно вибрати оператора HACCP"

        bb = fktk
        uslovie = "########"
        aa = 0

        ' The parser splits on the literal "########". Each pass of the loop overwrites fields2,
        ' so only the last record read is indexed below.
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(bb)
            parser.SetDelimiters(uslovie)


            Do While Not parser.EndOfData

                fields2 = parser.ReadFields
            Loop
        End Using


        With Label8
            .Size = New Size(737, 525)
            .Location = New System.Drawing.Point(3, 1)
            .Visible = False
            .BringToFront()
            .BackColor = Color.Black
            .ForeColor = Color.Crimson
            .Text = "Зберігаю"

            Dim int3 As Integer = numerato
            ' Each entry takes nine consecutive fields. For numerato = 2, int3 = 18 and indices
            ' 9–17 are read, with index 15 (int3 - 3) never shown. A numerato below 1 makes the
            ' first index negative and throws.
            int3 = int3 * 9


            TextBox3a.Text = fields2(int3 - 9).Replace("<br>", vbCrLf)
            TextBox6a.Text = fields2(int3 - 8).Replace("<br>", vbCrLf)
            TextBox5a.Text = fields2(int3 - 7).Replace("<br>", vbCrLf)
            TextBox7a.Text = fields2(int3 - 6).Replace("<br>", vbCrLf)
            TextBox8a.Text = fields2(int3 - 5).Replace("<br>", vbCrLf)
            TextBox9a.Text = fields2(int3 - 4).Replace("<br>", vbCrLf)
            TextBox11a.Text = fields2(int3 - 2).Replace("<br>", vbCrLf)
            Dim int1 As String = fields2(int3 - 1)
            ' The ninth field packs a scheme entry number and a file name. If it is longer than
            ' six characters, the first three are the number and the rest is the name: "
            ' 5shema.txt" gives aa = 5 and bb = "shema.txt". Otherwise the whole field is the
            ' number and no file is named.
            If int1.Length > 6 Then
                aa = Trim(int1.Substring(0, 3))
                bb = Trim(int1.Substring(3))
            Else
                aa = Trim(int1)
                bb = ""
            End If

            ' Scheme entries take four fields each, so entry 5 becomes aa = 20 and indices 16, 17
            ' and 18 are read below.
            aa = aa * 4
            bb = ".\moduli\shem\" + bb


            ' When bb is empty the path names the shem folder itself; FileExists returns False for
            ' a folder, so the scheme block is skipped.
            moduleExists = My.Computer.FileSystem.FileExists(bb)

            If moduleExists = True Then
                Dim filename As String = bb
                Dim sos1, sos2 As String
                Dim fieldsb() As String
                pos = ("########")
                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
                    parser.SetDelimiters(pos)

                    Do While Not parser.EndOfData


                        ' The text boxes are rewritten on every record, so the values shown are
                        ' those from the last record in the scheme file.
                        fieldsb = parser.ReadFields

                        sos1 = Trim(fieldsb(aa - 4))
                        ' Drops the first 26 characters of the trimmed field; a shorter field
                        ' throws here.
                        sos1 = sos1.Substring(26)
                        sos1 = Replace(sos1, "<br>", vbCrLf)
                        TextBox1a.Text = sos1

                        sos1 = Trim(fieldsb(aa - 4))
                        sos1 = sos1.Substring(26)
                        sos1 = Replace(sos1, "<br>", vbCrLf)
                        TextBox1.Text = sos1


                        sos1 = Trim(fieldsb(aa - 3))
                        sos1 = Replace(sos1, "<br>", vbCrLf)


                        sos2 = Trim(fieldsb(aa - 2))
                        sos2 = Replace(sos2, "<br>", vbCrLf)



                        ' Label7 always comes from index 400, whatever aa is, so each scheme
                        ' record must have at least 401 fields.
                        Label7.Text = Trim(fieldsb(400))

                        TextBox2a.Text = sos1

                    Loop
                End Using
            End If

            TopMost = True
            Button1.Visible = True
            Button3.Visible = True
            Panel1.Visible = True
            CheckBox1.Visible = True
            kernes2 = 0
            dlina_A = 1
            protokol_pusk = 0
            Button8.Visible = True
            Button9.Visible = True

            CheckBox1.Visible = False

            RadioButton1.Checked = True
            ' GroupBox2 stays collapsed to zero size until Button9 gives it a real size.
            GroupBox2.Size = New Size(0, 0)
            parol = 0
            Prj = 0
            f17.stopN = 0
            stopN2 = 0
            TextBox2.Text = "Характер виявлених порушень:"
            TextBox3.Text = "Заходи вжиті з метою усунення виявлених порушень:"
            sapis5 = ""
            f17.Nasad = 0
            Label2.Text = ""
            ' If sameri.haccp exists in the entry's module folder, the routine-save controls are
            ' hidden. Panel1 is hidden again further down in either case.
            mod3 = "./moduli/mod" + CStr(numerato) + "/sameri.haccp"
            moduleExists = My.Computer.FileSystem.FileExists(mod3)
            If moduleExists = True Then
                Button1.Visible = False
                Button3.Visible = False
                Panel1.Visible = False
            End If
            mod3 = "./moduli/mod" + CStr(numerato) + "/laborator.haccp"
            moduleExists = My.Computer.FileSystem.FileExists(mod3)
            mod3 = "./moduli/mod" + CStr(numerato) + "/nasv.haccp"
            moduleExists = My.Computer.FileSystem.FileExists(mod3)
            If moduleExists = True Then
                Dim st As String
                st = My.Computer.FileSystem.ReadAllText(mod3)
                st = ""
            End If

            ' The form starts in the operator-selection state: action buttons and text boxes are
            ' shrunk to MinimumSize until Button6 accepts a password.
            Button1.Size = MinimumSize
            Button3.Size = MinimumSize
            Button4.Size = MinimumSize
            Button5.Size = MinimumSize
            Panel1.Visible = False
            TextBox2.Size = MinimumSize
            TextBox3.Size = MinimumSize

            TextBox1.Size = New Size(0, 0)
            Button6.Size = New Size(0, 0)

            gnomo = 3

            CenterToParent()
            Label1.Text = "КТК №" + CStr(numerato)
            sapis1 = "КТК №" + CStr(numerato)


            Dim sio As String


            sio = "Якщо ви готові проводити моніторинг клікніть кнопку 'Продовжити'" + Chr(13) + Chr(10) + "Потім в новому вікні натисніть кнопку 'Відкрити список операторів ХАССП '" + Chr(13) + Chr(10) + " Вибирайте оператора, вводите його особистий пароль і продовжуйте роботу."


            ' Strips the leading ".\" or "./" and one trailing separator from otdir: ".\ktk5\"
            ' becomes "ktk5". Timer6 and Timer7 use the result as S_katalog.
            S_katalog2 = otdir.Replace(".\", "")
            S_katalog2 = S_katalog2.Replace("./", "")
            If S_katalog2.Substring(S_katalog2.Length - 1) = "\" Then S_katalog2 = S_katalog2.Substring(0, S_katalog2.Length - 1)
            If S_katalog2.Substring(S_katalog2.Length - 1) = "/" Then S_katalog2 = S_katalog2.Substring(0, S_katalog2.Length - 1)

        End With

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim och As Integer
        Dim dl, ik, f11tipoper As String
        Dim pred As String
        f11tipoper = ""


        kernes2 = 1
        f11.WindowState = FormWindowState.Normal
        ' f11 is modal, so f11oper and f11parol are read only after the operator list closes.
        f11.ShowDialog()
        TextBox1.Text = "123"
        dl = Trim(f11.f11oper)
        If dl.Length < 2 Then
            ' Close returns into this handler, so the remaining lines below still run.
            Me.Close()
        End If

        ik = Trim(f11.f11oper)
        och = ik.Length

        ' Names longer than 12 characters have their first 11 compared with "віртуальний" (11
        ' characters). On a match the stored password is filled into TextBox1 below.
        If och > 12 Then

            f11tipoper = ik.Substring(0, 11)
        End If

        pred = "віртуальний"

        Label2.Text = "Оператор HACCP - " + f11.f11oper
        parol = f11.f11parol
        sapis6 = f11.f11oper


        ' Gives the password box and Button6 a visible size so the password can be typed.
        TextBox1.Size = New Size(100, 20)
        Button6.Size = New Size(32, 23)
        CheckBox1.Visible = True
        Label6.Text = "Вкажіть пароль оператора HACCP"
        TextBox1.Text = "123"
        If f11tipoper = pred Then
            TextBox1.Text = Trim(f11.f11parol)
        End If
        Button8.Visible = True
        Exit Sub


    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        f17.stopN = 0
        stopN2 = 0
        f17.Holod_str2 = ""
        ' Started before the password check, so Timer1 keeps polling f17 even after a rejected
        ' password.
        Timer1.Start()
        vibor3 = TextBox1.Text
        ' Plain, case-sensitive string comparison of the typed text with the password taken from
        ' f11 in Button8.
        If parol <> vibor3 Then
            MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
            Exit Sub
        End If
        ' On a match, the selection panel is hidden and the routine and deviation action buttons
        ' are restored to full size.
        Panel3.Visible = False
        Button1.Size = New Size(191, 23)
        Panel1.Visible = True
        Button9.Visible = True
        Button3.Size = New Size(191, 23)
        Button8.Visible = False
        TextBox1.Size = MinimumSize
        Button6.Size = MinimumSize
        CheckBox1.Visible = False
        Label6.Text = ""

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' f109 is modal. After it closes, the "Зберігаю" overlay is shown and the save itself runs
        ' in Timer6_Tick. Starting the timer lets this handler return before the file work.
        f109.ShowDialog()

        Label8.Visible = True
        Timer6.Start()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each radio button stores its hour offset in b_min (1, 2, 3, 6, 12 or 23) for Button2; the
    ''' other b_ fields are only zeroed.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 1
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 2
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 3
    End Sub
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 6
    End Sub
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 12
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        b_god = 0
        b_den = 0
        b_cas = 0
        b_min = 0
        b_min2 = 0

        b_min = 23
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ad_god, ad_den, ad_cas, ad_min As Int32
        Dim s_min As Integer
        ' Slices taken at offsets 0, 3, 8, 11 and 14. If Data_cas returns "30.04.2024 22:15", then
        ' a_cas = "30", a_den = "04", a_god = "24", a_min = "22" and a_min2 = "15".
        vd = Data_cas()
        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)

        ad_min = CInt(a_min)
        ' Adds the chosen offset to the a_min slice: 22 + 3 = 25.
        s_min = CInt(Val(ad_min + b_min))
        a_min = s_min

        ad_cas = a_cas
        ' A sum of 24 or more carries into a_cas and is reduced by 24. With 25, a_cas becomes "31"
        ' and a_min becomes "01".
        If s_min >= 24 Then
            a_cas = Val(ad_cas + 1)

            If a_cas.Length < 2 Then
                a_cas = "0" + a_cas
            End If
            a_min = Val(CDbl(a_min) - CDbl(24))
            If a_min.Length < 2 Then
                a_min = "0" + a_min
            End If

        End If
        ad_cas = a_cas
        ad_den = a_den
        ' If a_cas exceeds the days of month a_den in year 2000 + a_god, the carry moves on to
        ' a_den. April has 30 days, so 31 becomes a_cas = "01" and a_den = "05".
        If ad_cas > Date.DaysInMonth(2000 + CInt(a_god), ad_den) Then

            a_den = Val(ad_den + 1)
            If a_den.Length < 2 Then
                a_den = "0" + a_den
            End If

            a_cas = "01"
        End If
        ad_den = a_den
        ad_god = a_god

        ' Month 13 wraps to "01" and the two-digit year is incremented.
        If ad_den > 12 Then
            a_den = "01"
            a_god = Val(ad_god + 1)
            If a_god.Length < 2 Then
                a_god = "0" + a_god
            End If
        End If
        ' Every part is padded to two digits before joining, so the example above gives sap =
        ' "2405010115".
        If a_min2.Length < 2 Then
            a_min2 = "0" + a_min2
        End If

        If a_min.Length < 2 Then
            a_min = "0" + a_min
        End If
        If a_cas.Length < 2 Then
            a_cas = "0" + a_cas
        End If
        If a_den.Length < 2 Then
            a_den = "0" + a_den
        End If
        If a_god.Length < 2 Then
            a_god = "0" + a_god
        End If
        sap = a_god + a_den + a_cas + a_min + a_min2

        ' otlog.haccp is overwritten with this future stamp. Timer6 and Timer7 empty it again
        ' after a save.
        mod3 = otdir + "otlog.haccp"
        My.Computer.FileSystem.WriteAllText(mod3, sap, False)
        Dim ddir As String
        ' Drops the first two characters and the last one of otdir: ".\ktk5\" becomes "ktk5".
        ddir = otdir.Substring(2)
        ddir = ddir.Substring(0, ddir.Length - 1)

        S_otlog = "moduli\server2.haccp"
        S_pusk = 0
        S_file = "otlog.haccp"
        S_katalog = ddir
        S_user_put = mod3
        S_sapis = sap
        sapis_set()
        Me.CancelButton.PerformClick()
        ' After cancelling, gnomo is set to -3 and Baton returns the form to the
        ' operator-selection state.
        gnomo = -3
        Baton()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show(instru, "Що і як перевірялося")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ld As Integer
        ' Switches to the deviation layout: the routine buttons are hidden, Button4 and Button5
        ' take their place, and the prompt-filled TextBox2 and TextBox3 are enlarged for typing.
        ' This matches what Timer1 applies when f17.Nasad > 0.
        If dlina_A <> 0 Then
            Button1.Size = MinimumSize
            Panel1.Visible = False
            Button9.Visible = False
            Button3.Size = MinimumSize
            Button8.Visible = False
            Button4.Size = New Size(191, 23)
            Button5.Size = New Size(191, 23)
            Button4.Location = New System.Drawing.Point(107, 70)
            Button5.Location = New System.Drawing.Point(107, 100)

            Label2.Text = ""
            Label6.Text = ""

            TextBox2.Size = New Size(691, 138)
            TextBox3.Size = New Size(691, 138)

            TextBox2.Location = New System.Drawing.Point(38, 138)
            TextBox3.Location = New System.Drawing.Point(38, 310)

            Exit Sub
        End If
        MessageBox.Show("Введіть номер протоколу, ким виданий протокол, оберіть дату видачі протоколу", "Повідомлення")
        ld = 1
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Shows the overlay and defers the deviation save to Timer7_Tick, the same way Button1
        ' does with Timer6.
        Label8.Visible = True
        Timer7.Start()
        Exit Sub
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Cancels the deviation: both this form's polling timer and f17's timer are stopped, and
        ' the post-login layout is restored.
        Timer1.Stop()
        f17.Timer1.Stop()
        Button1.Size = New Size(191, 23)
        Panel1.Visible = True
        Button9.Visible = True
        Button3.Size = New Size(191, 23)
        Button8.Visible = True
        Button4.Size = New Size(0, 0)
        Button5.Size = New Size(0, 0)

        Me.CancelButton.PerformClick()
        Exit Sub
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        MessageBox.Show(instru2, "Що і як перевірялося")

    End Sub
    ''' <summary>
    ''' Returns the form to the operator-selection state. It is called after Button2 and after every
    ''' Timer7 save.
    ''' </summary>
    Public Sub Baton()

        Button8.Visible = True

        TextBox1.Size = New Size(100, 20)
        Button6.Size = New Size(32, 23)
        CheckBox1.Visible = True
        TextBox1.Text = "пароль"
        Label2.Text = "123"
        Label6.Text = "Потрібно вибрати оператора HACCP"
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Polls f17 while monitoring runs. Any Nasad > 0 switches to the deviation layout, and
        ' Nasad = 2 also enlarges the measures box.
        stopN2 = f17.stopN
        If f17.Nasad > 0 Then
            Button1.Size = MinimumSize
            Panel1.Visible = False
            Button9.Visible = False
            Button3.Size = MinimumSize
            Button4.Size = New Size(191, 23)
            Button5.Size = New Size(191, 23)
            Button4.Location = New System.Drawing.Point(107, 70)
            Button5.Location = New System.Drawing.Point(107, 100)

            Label2.Text = ""
        End If
        If f17.Nasad = 2 Then
            TextBox3.Size = New Size(691, 268)
            TextBox3.Location = New System.Drawing.Point(38, 148)
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Sets flags read outside this form, sets haccp.minut10 to 1 and starts its Timer8, then
        ' triggers CancelButton. nmm3 is a String, so 2000 is stored as "2000".
        svotkl = 0
        dm = 1


        sm = 6
        nmm3 = 2000
        My.Forms.haccp.minut10 = 1
        My.Forms.haccp.Timer8.Start()

        Me.CancelButton.PerformClick()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        f9.WindowState = FormWindowState.Normal
        ' The entry number is passed before the modal dialog opens, so f9 works on the same KTK
        ' entry.
        f9.numerato = numerato
        f9.ShowDialog()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        kernes2 = 1
        ' GroupBox2 was collapsed to 0×0 in Load; here it gets a real size and is brought to the
        ' front.
        GroupBox2.Size = New Size(549, 348)
        GroupBox2.Location = New System.Drawing.Point(141, 86)
        GroupBox2.BringToFront()
        CheckBox1.Visible = False
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' When checked, each typed character is masked with "X".
        If CheckBox1.Checked = False Then
            TextBox1.PasswordChar = ""
        Else
            TextBox1.PasswordChar = "X"
        End If
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' Stops itself first, so the save runs once per Button1 click.
        Timer6.Stop()
        vd = Data_cas()
        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)
        ' With "05.03.2024 14:07" from Data_cas, sap = "2403051407" and sapis2 = "05.03.24   в
        ' 14:07". sap has minute resolution and also names the protocol file.
        sap = a_god + a_den + a_cas + a_min + a_min2
        sapis2 = a_cas + "." + a_den + "." + a_god + "   в " + a_min + ":" + a_min2

        mod3 = otdir + "1.haccp"
        ' 1.haccp is emptied and then given only the stamp. It is sent with the server2 settings,
        ' using S_katalog2 as the folder.
        My.Computer.FileSystem.WriteAllText(mod3, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mod3, sap, True)
        S_otlog = "moduli\server2.haccp"
        S_pusk = 0
        S_file = "1.haccp"
        S_katalog = S_katalog2
        S_user_put = mod3
        S_sapis = sap
        sapis_set()

        mod3 = otdir + "otlog.haccp"
        ' otlog.haccp is emptied, removing any stamp Button2 left there, and then sent empty with
        ' the server3 settings.
        My.Computer.FileSystem.WriteAllText(mod3, String.Empty, False)
        S_otlog = "moduli\server3.haccp"
        S_file = "otlog.haccp"
        S_katalog = S_katalog2
        S_user_put = mod3
        S_sapis = ""
        sapis_set()
        Me.CancelButton.PerformClick()

        ' Protocols are grouped in a per-year folder, otdir + two-digit year, which is created if
        ' missing.
        mod6 = otdir + a_god
        Dim bk As Boolean
        bk = My.Computer.FileSystem.DirectoryExists(mod6)
        If bk = False Then
            My.Computer.FileSystem.CreateDirectory(mod6)
        End If
        mod7 = mod6 + "\" + sap + ".haccp"
        sapis6 = f11.f11oper
        mod_protokol = mod7
        sapis1 = sapis1.Replace(vbCrLf, "<br>")
        Dim sss As String
        ' The record has twelve fields, each followed by the separator: KTK label plus f109.buka,
        ' the date text, a blank, "Text4", sapis5, the operator name, then placeholders "Text1" to
        ' "Text6". The file is overwritten, so a second save in the same minute replaces it.
        sss = sapis1 + f109.buka + "#12131415161718#"

        sapis2 = sapis2.Replace(vbCrLf, "<br>")
        sss = sss + sapis2 + "#12131415161718#"

        sapis3 = " "
        sapis3 = sapis3.Replace(vbCrLf, "<br>")

        sss = sss + sapis3 + "#12131415161718#"

        sss = sss + "Text4" + "#12131415161718#"

        sapis5 = sapis5.Replace(vbCrLf, "<br>")
        sss = sss + sapis5 + "#12131415161718#"

        sapis6 = sapis6.Replace(vbCrLf, "<br>")
        sss = sss + sapis6 + "#12131415161718#"

        sss = sss + "Text1" + "#12131415161718#"
        sss = sss + "Text2" + "#12131415161718#"
        sss = sss + "Text3" + "#12131415161718#"
        sss = sss + "Text4" + "#12131415161718#"
        sss = sss + "Text5" + "#12131415161718#"
        sss = sss + "Text6" + "#12131415161718#"
        My.Computer.FileSystem.WriteAllText(mod_protokol, sss, False)

        S_otlog = "moduli\server.haccp"
        S_file = sap + ".haccp"
        S_katalog = S_katalog2 + "\" + a_god
        S_user_put = mod_protokol
        ' The finished file is read back whole as S_sapis and sent with the server settings into
        ' the year subfolder under S_katalog2.
        S_sapis = My.Computer.FileSystem.ReadAllText(mod_protokol)
        sapis_set()
        Call informa()


    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        ' Stops itself first, so the deviation save runs once per Button4 click.
        Timer7.Stop()
        Dim bk As Boolean


        Baton()
        Timer1.Stop()
        f17.Timer1.Stop()
        Button1.Size = New Size(191, 23)
        Panel1.Visible = True
        Button9.Visible = True
        Button3.Size = New Size(191, 23)
        Button8.Visible = True
        Button4.Size = New Size(0, 0)
        Button5.Size = New Size(0, 0)

        ' Measures the description without its prompt: a TextBox2 left at the prompt gives length
        ' 0, which is below the threshold of 7.
        Nestor2 = TextBox2.Text
        Nestor2 = Trim(Nestor2)
        Nestor2 = Nestor2.Replace("Характер виявлених порушень:", "")
        Nestor2 = Trim(Nestor2)
        dlina_Nestor2 = Nestor2.Length


        Me.CancelButton.PerformClick()
        ' With f17.Nasad > 0, the description length is forced past the threshold, so the protocol
        ' is written even with TextBox2 left at its prompt.
        If f17.Nasad > 0 Then dlina_Nestor2 = 8

        ' Writes the same twelve-field protocol as Timer6, but by appending each piece to a
        ' freshly emptied file. The first field here is sapis1 alone, without f109.buka.
        If dlina_Nestor2 > 6 Then
            vd = Data_cas()
            a_god = vd.Substring(8, 2)
            a_den = vd.Substring(3, 2)
            a_cas = vd.Substring(0, 2)
            a_min = vd.Substring(11, 2)
            a_min2 = vd.Substring(14, 2)
            sap = a_god + a_den + a_cas + a_min + a_min2
            sapis2 = a_cas + "." + a_den + "." + a_god + "   в " + a_min + ":" + a_min2

            mod3 = otdir + "1.haccp"
            My.Computer.FileSystem.WriteAllText(mod3, String.Empty, False)
            My.Computer.FileSystem.WriteAllText(mod3, sap, True)
            S_otlog = "moduli\server2.haccp"
            S_pusk = 0
            S_file = "1.haccp"
            S_katalog = S_katalog2
            S_user_put = mod3
            S_sapis = sap
            sapis_set()

            mod3 = otdir + "/otlog.haccp"
            My.Computer.FileSystem.WriteAllText(mod3, String.Empty, False)
            S_otlog = "moduli\server3.haccp"
            S_file = "otlog.haccp"
            S_katalog = S_katalog2
            S_user_put = mod3
            S_sapis = ""
            sapis_set()

            mod6 = otdir + a_god
            bk = My.Computer.FileSystem.DirectoryExists(mod6)
            If bk = False Then
                My.Computer.FileSystem.CreateDirectory(mod6)
            End If
            mod7 = mod6 + "/" + sap + ".haccp"
            sapis6 = f11.f11oper
            mod_protokol = mod7
            My.Computer.FileSystem.WriteAllText(mod_protokol, String.Empty, False)

            sapis1 = sapis1.Replace(vbCrLf, "<br>")

            My.Computer.FileSystem.WriteAllText(mod_protokol, sapis1, True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)

            sapis2 = sapis2.Replace(vbCrLf, "<br>")
            My.Computer.FileSystem.WriteAllText(mod_protokol, sapis2, True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)

            sapis3 = " "
            sapis3 = sapis3.Replace(vbCrLf, "<br>")
            My.Computer.FileSystem.WriteAllText(mod_protokol, sapis3, True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)


            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text4", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)


            sapis5 = sapis5.Replace(vbCrLf, "<br>")
            My.Computer.FileSystem.WriteAllText(mod_protokol, sapis5, True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)

            sapis6 = sapis6.Replace(vbCrLf, "<br>")
            My.Computer.FileSystem.WriteAllText(mod_protokol, sapis6, True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)

            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text1", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text2", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text3", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text4", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text5", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "Text6", True)
            My.Computer.FileSystem.WriteAllText(mod_protokol, "#12131415161718#", True)

            S_otlog = "moduli\server.haccp"
            S_file = sap + ".haccp"
            S_katalog = S_katalog2 + "\" + a_god
            S_user_put = mod_protokol
            S_sapis = My.Computer.FileSystem.ReadAllText(mod_protokol)
            sapis_set()

            Nestor = TextBox2.Text
            ' Nestor keeps the prompt text, unlike Nestor2, which was used only for the length
            ' check.
            Nestor = Trim(Nestor)
            ' With f17.Nasad > 0, the text comes from f17.Holod_str instead of TextBox2.
            If f17.Nasad > 0 Then Nestor = f17.Holod_str
            mod7 = mod6 + "/" + sap + ".n"
            ' A positive stopN2, copied from f17.stopN by Timer1, skips the .n file once and clears
            ' the flag.
            If stopN2 <= 0 Then
                ' The .n file is appended to, so two deviation saves in the same minute (same sap)
                ' add to one file.
                My.Computer.FileSystem.WriteAllText(mod7, Nestor, True)
                S_file = sap + ".n"
                S_sapis = Nestor
                S_user_put = mod7
                sapis_set()
            Else
                stopN2 = 0
            End If

            Risenie2 = TextBox3.Text
            Risenie2 = Trim(Risenie2)
            Risenie2 = Risenie2.Replace("Заходи вжиті з метою усунення виявлених порушень:", "")
            Risenie2 = Trim(Risenie2)
            dlina_Risenie2 = Risenie2.Length
            ' Measures are saved only when more than six characters remain after removing the
            ' prompt. The full text, prompt included, is what gets appended to the .r file.
            If dlina_Risenie2 > 6 Then
                Risenie = TextBox3.Text
                Risenie = Trim(Risenie)
                mod7 = mod6 + "/" + sap + ".r"
                My.Computer.FileSystem.WriteAllText(mod7, Risenie, True)
                S_file = sap + ".r"
                S_sapis = Risenie
                S_user_put = mod7
                sapis_set()

            End If

        End If

        ' Runs whether or not the protocol was written above.
        Call informa()

    End Sub


End Class
End Namespace
