' Runs a repeating measurement countdown: the user sets an interval in hours, minutes and seconds,
' a unit and a process description, and `box` validates them and starts Timer2. Timer2 counts down
' once per tick, shows the remaining time as hh:mm:ss in Label9, and when the interval runs out it
' reveals GroupBox1 and starts Timer3 to beep on every tick. Timer1 keeps checking the value typed
' in TextBox3 through `grupa_time`, which shows or hides Button3 and Button4. Those buttons log
' the value through `tabl` and restart the countdown. Controls are shown and hidden by resizing
' them rather than through `Visible`.
Namespace WindowsApplication1
Public Class Form17
    ''' <summary>
    ''' stopN, Nasad and stop17 are only written just before `Me.Close()`: Button7 sets 1/2, Button6
    ''' sets 2/0 and Button2 sets stop17 to 1. Code that holds the form can read them afterwards to
    ''' learn which button closed it.
    ''' </summary>
    Public stopN As Integer
    Public Nasad As Integer
    Public stop17 As Integer
    Public Holod_n As Integer
    Public Holod_str As String
    Public Holod_str2 As String
    Public numerato As Integer
    ''' <summary>
    ''' tim counts Timer2 ticks since the last restart, and grosa holds the interval length in
    ''' seconds. ostat holds the seconds still to show, and Timer2 decrements it once per tick.
    ''' </summary>
    Dim tim As Integer
    Dim A, B, C, D As Integer
    Dim NPP As Integer
    Dim VR As String
    Dim grosa As Integer
    Dim ostat As Integer
    Dim cas, min, sek As String
    Dim POK As String
    Dim ED As String
    Dim NES As String
    ''' <summary>
    ''' sapok grows by one delimited record per logged value and is never cleared except on Load. It
    ''' is public so the whole log can be read after the form closes.
    ''' </summary>
    Public sapok As String
    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.Rows.Clear()
        Label9.Text = ""
        TextBox2.Text = ""
        ' A size of (0, 0) is how this form hides a control, and giving it a real size again shows
        ' it.
        GroupBox4.Size = New Size(721, 322)
        GroupBox4.Location = New Point(16, 16)

        TextBox3.Text = ""
        TextBox1.Text = ""
        NPP = 0
        sapok = ""
        Label9.Size = New Size(0, 0)
        Label6.Size = New Size(0, 0)
        ' Timer1 runs for the life of the form, so TextBox3 is re-validated on every tick rather
        ' than on text changes.
        Timer1.Start()

        Label5.Size = New Size(111, 13)
        TextBox1.Size = New Size(234, 20)
        cas = 0
        min = 0
        sek = 0
        stop17 = 0
        ' ComboBox1 to 3 are hours, minutes and seconds, and `box` turns them into seconds with
        ' `Val`.
        ComboBox1.Text = 0
        ComboBox2.Text = 0
        ComboBox3.Text = 0
        GroupBox1.Size = New Size(0, 0)
        GroupBox2.Size = New Size(0, 0)

        GroupBox3.Size = New Size(0, 0)
        Button5.Size = New Size(0, 0)
        Button1.Size = New Size(75, 23)
        A = 0
        B = 0
        C = 0
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        grupa_time()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        box()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim chetko As Integer
        Dim gk As Integer

        ' tim and grosa decide when the interval has elapsed, and ostat only drives the display.
        tim = tim + 1
        cas = 0
        min = 0
        sek = 0
        ' Subtracting and adding one leaves ostat unchanged; the real countdown step is the
        ' decrement after the hour checks.
        ostat = ostat - 1
        ostat = ostat + 1
        ' The hour is chosen by strict comparisons against the count before this tick's decrement.
        ' For example, 3601 gives "01" and 3600 gives 0. Checks stop at 23, so a count above 24
        ' hours still shows 23 and the excess spills into minutes and seconds.
        If ostat > 3600 Then cas = "01"
        If ostat > 3600 * 2 Then cas = "02"
        If ostat > 3600 * 3 Then cas = "03"
        If ostat > 3600 * 4 Then cas = "04"
        If ostat > 3600 * 5 Then cas = "05"
        If ostat > 3600 * 6 Then cas = "06"
        If ostat > 3600 * 7 Then cas = "07"
        If ostat > 3600 * 8 Then cas = "08"


        If ostat > 3600 * 9 Then cas = "09"
        If ostat > 3600 * 10 Then cas = 10
        If ostat > 3600 * 11 Then cas = 11
        If ostat > 3600 * 12 Then cas = 12
        If ostat > 3600 * 13 Then cas = 13
        If ostat > 3600 * 14 Then cas = 14
        If ostat > 3600 * 15 Then cas = 15
        If ostat > 3600 * 16 Then cas = 16
        If ostat > 3600 * 17 Then cas = 17
        If ostat > 3600 * 18 Then cas = 18
        If ostat > 3600 * 19 Then cas = 19
        If ostat > 3600 * 20 Then cas = 20
        If ostat > 3600 * 21 Then cas = 21
        If ostat > 3600 * 22 Then cas = 22
        If ostat > 3600 * 23 Then cas = 23
        ostat = ostat - 1


        ' gk is the seconds left inside the current hour, and `3600 * cas` converts the string
        ' implicitly. The temporary +1 lets the strict comparisons below hit exact boundaries.
        ' Trace for ostat 3725: cas "01", ostat 3724, gk 125, so min is "02", then gk becomes 124.
        gk = ostat - 3600 * cas
        gk = gk + 1
        If gk > 60 Then min = "01"
        If gk > 60 * 2 Then min = "02"
        If gk > 60 * 3 Then min = "03"
        If gk > 60 * 4 Then min = "04"
        If gk > 60 * 5 Then min = "05"
        If gk > 60 * 6 Then min = "06"
        If gk > 60 * 7 Then min = "07"


        If gk > 60 * 8 Then min = "08"
        If gk > 60 * 9 Then min = "09"
        If gk > 60 * 10 Then min = 10
        If gk > 60 * 11 Then min = 11
        If gk > 60 * 12 Then min = 12
        If gk > 60 * 13 Then min = 13
        If gk > 60 * 14 Then min = 14
        If gk > 60 * 15 Then min = 15
        If gk > 60 * 16 Then min = 16
        If gk > 60 * 17 Then min = 17
        If gk > 60 * 18 Then min = 18
        If gk > 60 * 19 Then min = 19
        If gk > 60 * 20 Then min = 20
        If gk > 60 * 21 Then min = 21
        If gk > 60 * 22 Then min = 22
        If gk > 60 * 23 Then min = 23
        If gk > 60 * 24 Then min = 24
        If gk > 60 * 25 Then min = 25
        If gk > 60 * 26 Then min = 26
        If gk > 60 * 27 Then min = 27
        If gk > 60 * 28 Then min = 28
        If gk > 60 * 29 Then min = 29
        If gk > 60 * 30 Then min = 30
        If gk > 60 * 31 Then min = 31
        If gk > 60 * 32 Then min = 32
        If gk > 60 * 33 Then min = 33
        If gk > 60 * 34 Then min = 34
        If gk > 60 * 35 Then min = 35
        If gk > 60 * 36 Then min = 36
        If gk > 60 * 37 Then min = 37
        If gk > 60 * 38 Then min = 38
        If gk > 60 * 39 Then min = 39
        If gk > 60 * 40 Then min = 40
        If gk > 60 * 41 Then min = 41
        If gk > 60 * 42 Then min = 42
        If gk > 60 * 43 Then min = 43
        If gk > 60 * 44 Then min = 44
        If gk > 60 * 45 Then min = 45
        If gk > 60 * 46 Then min = 46
        If gk > 60 * 47 Then min = 47
        If gk > 60 * 48 Then min = 48
        If gk > 60 * 49 Then min = 49
        If gk > 60 * 50 Then min = 50
        If gk > 60 * 51 Then min = 51
        If gk > 60 * 52 Then min = 52
        If gk > 60 * 53 Then min = 53
        If gk > 60 * 54 Then min = 54
        If gk > 60 * 55 Then min = 55
        If gk > 60 * 56 Then min = 56
        If gk > 60 * 57 Then min = 57
        If gk > 60 * 58 Then min = 58
        If gk > 60 * 59 Then min = 59
        gk = gk - 1

        ' Continuing the trace, 124 - 60*2 = 4 gives sek "04", so Label9 shows 01:02:04. For ostat
        ' 3600 the display is 00:59:59.
        chetko = gk - 60 * min
        sek = chetko
        If chetko = 1 Then sek = "01"
        If chetko = 2 Then sek = "02"
        If chetko = 3 Then sek = "03"
        If chetko = 4 Then sek = "04"
        If chetko = 5 Then sek = "05"
        If chetko = 6 Then sek = "06"
        If chetko = 7 Then sek = "07"
        If chetko = 8 Then sek = "08"
        If chetko = 9 Then sek = "09"
        If chetko = 60 Then sek = "00"
        If chetko < 0 Then sek = "00"

        ' Zero values still read "0" at this point because they were assigned from the integer 0,
        ' so they are padded here.
        If cas = "0" Then cas = "00"
        If min = "0" Then min = "00"
        If sek = "0" Then sek = "00"
        Label9.Text = cas & ":" & min & ":" & sek

        If ostat < 1 Then
            Label9.Size = New Size(0, 0)
        End If
        ' The alert fires only after grosa + 1 ticks since the restart, because tim must exceed
        ' grosa.
        If tim > grosa Then

            GroupBox1.Size = New Size(721, 67)
            Timer2.Stop()
            Beep()
            ' Timer3 keeps beeping until one of Button2 to Button7 stops it.
            Timer3.Start()

        End If
    End Sub
    ''' <summary>
    ''' Logs the current value with an empty nonconformity mark, then starts the next interval.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GroupBox1.Size = New Size(0, 0)
        Button5.Size = New Size(139, 23)
        ' `box` re-reads the combo boxes and resets grosa and ostat. Timer2 is started here even
        ' if `box` rejected the inputs.
        box()
        tim = 0
        Label9.Text = ""
        Timer2.Start()
        Timer3.Stop()
        ' NES must be set before `tabl`, because `tabl` copies it into the new row and into sapok.
        NES = ""
        tabl()
    End Sub
    ''' <summary>
    ''' Validates the unit (at least one character), the description (at least six) and the interval
    ''' (at least one second). It starts Timer2 and switches panels only when all three pass.
    ''' Example: 1 h, 2 min, 3 s gives D = 3600 + 120 + 3 = 3723.
    ''' </summary>
    Sub box()
        Dim stata As String
        Dim min As String
        Dim sek As String
        Dim razmernist As String
        Dim deth As String
        Dim flag As Integer
        flag = 1
        tim = 0
        stata = ComboBox1.Text
        min = ComboBox2.Text
        sek = ComboBox3.Text
        A = Val(stata)
        B = Val(min)
        C = Val(sek)
        A = A * 3600
        B = B * 60
        D = A + B + C
        razmernist = TextBox1.Text
        If razmernist.Length < 1 Then
            MessageBox.Show("Введіть одиниці виміру", "Повідомлення")
            flag = 0
        End If
        deth = TextBox2.Text
        If deth.Length < 6 Then
            MessageBox.Show("Введіть деталізацію технологічного процесу", "Повідомлення")
            flag = 0
        End If
        If D < 1 Then
            MessageBox.Show(" Інтервал не повинен дорівнювати нулю", "Повідомлення")
            flag = 0
        End If

        If flag = 1 Then
            Button1.Size = New Size(0, 0)
            Label5.Size = New Size(0, 0)
            TextBox1.Size = New Size(0, 0)
            GroupBox2.Size = New Size(721, 322)
            Label9.Size = New Size(721, 108)
            GroupBox4.Size = New Size(0, 0)
            Timer2.Start()
        End If
        ' These run even when validation failed, so grosa and ostat always match the current combo
        ' box values.
        grosa = D
        ostat = grosa

    End Sub
    ''' <summary>
    ''' Decides whether TextBox3 holds a usable number, with commas read as decimal points. `Val`
    ''' reads only the leading numeric part, so comparing the sign-stripped lengths of the text and
    ''' of that number detects trailing junk. For example, "12a" parses to 12, and lengths 3 against
    ''' 2 mark it red, while "12.5" keeps length 4 and passes.
    ''' </summary>
    Sub grupa_time()
        Dim n1, n2, n3 As Integer
        Dim Flag1 As Integer
        Dim A, B As String
        Dim sim As Object
        Dim POK As String
        Flag1 = 0
        sim = 0
        POK = ""
        Dim stop_n As Object

        If TextBox3.Text <> "" Then
            POK = Trim(TextBox3.Text)
            POK = POK.Replace(",", ".")

            stop_n = TextBox3.Text
            stop_n = stop_n.Replace(",", ".")
            sim = Val(POK)
            A = POK
            A = A.Replace("-", "")
            A = A.Replace("+", "")
            A = Trim(A)
            B = sim
            B = B.Replace("-", "")
            B = B.Replace("+", "")
            B = Trim(B)
            n3 = POK.Length
            n1 = A.Length
            n2 = B.Length
            ' Any text whose `Val` is zero is flagged, except a lone "-" or "+". Those are not
            ' marked red, but the buttons are still hidden below.
            If n3 > 0 Then
                If sim = 0 Then
                    Flag1 = 1
                    If POK = "-" Then Flag1 = 0
                    If POK = "+" Then Flag1 = 0
                Else
                    If n1 <> n2 Then
                        Flag1 = 1
                    Else
                        Flag1 = 0
                    End If
                End If
            End If
        End If

        If Flag1 = 1 Then
            TextBox3.ForeColor = Color.Red
            Label6.Size = New Size(274, 23)
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
        Else
            TextBox3.ForeColor = Color.Black
            Label6.Size = New Size(0, 0)
            Button3.Size = New Size(109, 23)
            Button4.Size = New Size(106, 23)
        End If
        ' With empty input neither logging button is available, though no error label is shown.
        If n3 < 1 Then
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
        End If
        If POK = "-" Then
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
        End If
        If POK = "+" Then
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        stop17 = 1
        Timer3.Stop()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends one row (number, time, value, unit, mark) to the grid and the same five fields to
    ''' sapok. Each field is followed by the delimiter string.
    ''' </summary>
    Sub tabl()
        Dim re As String
        Dim Y2 As String
        Dim X2 As Integer
        NPP = NPP + 1
        Dim vstavka As String
        Dim fbgf As String
        fbgf = Data_cas()
        fbgf = Data_cas()
        ' The two characters at index 11 of the `Data_cas` result are read as the hour. When that
        ' hour is below 10, seven characters are taken instead of eight, so a time like 9:05:07 is
        ' not cut short.
        Y2 = fbgf.Substring(11, 2)
        Y2 = Y2.Replace(":", "")
        X2 = Val(Y2)
        If X2 < 10 Then VR = fbgf.Substring(11, 7)
        If X2 > 9 Then VR = fbgf.Substring(11, 8)

        POK = Trim(TextBox3.Text)
        ED = Trim(TextBox1.Text)
        DataGridView1.Rows.Add(NPP, VR, POK, ED, NES)
        re = "#12131415161718#"
        vstavka = sapok & NPP & re & VR & re & POK & re & ED & re & NES & re
        sapok = vstavka
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GroupBox1.Size = New Size(0, 0)
        Button5.Size = New Size(139, 23)
        box()
        tim = 0
        Label9.Text = ""
        Timer2.Start()
        Timer3.Stop()
        ' The same as Button3, except that the row is marked with the nonconformity text.
        NES = "невідповідність"
        tabl()
    End Sub

    ''' <summary>
    ''' Stops both timers and shows GroupBox3, which carries Button6 and Button7 for leaving the
    ''' form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox3.Size = New Size(739, 81)
        GroupBox3.Location = New Point(16, 391)
        Label9.Size = New Size(0, 0)
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Nasad = 1
        stopN = 2
        Timer3.Stop()
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Nasad = 2
        stopN = 0
        Timer3.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Repeats the alert sound until a button stops Timer3.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Beep()
    End Sub
End Class
End Namespace
