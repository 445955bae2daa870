Namespace WindowsApplication1
''' <summary>
''' Records one activity of ./moduli/moduli3/mod&lt;numerato&gt; (Form38), or one event of
''' ./moduli/moduli2/mod&lt;numerato&gt; when Form24 sets katalog. One instance is reused, so every
''' show reloads the folder. The record is written in the layout Form40 and Form35 read.
''' </summary>
Public Class Form39

    Public numerato As Integer
    ''' <summary>1 when opened by hand or as the first reminder of a pass.</summary>
    Public gorn2 As Integer
    ''' <summary>Set to 2000 to end Form38's reminder pass; Form38 resets it.</summary>
    Public nmm3 As Integer
    ''' <summary>1 after "postpone 10 minutes"; cleared when the dialog is shown again.</summary>
    Public dm As Integer
    ''' <summary>Folder prefix of the records; Form24 sets "./moduli/moduli2/mod".</summary>
    Public katalog As String = "./moduli/moduli3/mod"
    Public f11 As New Form11
    Dim otdir As String
    Dim parol As String
    Dim oper As String

    Private Sub Form39_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        dm = 0
        otdir = katalog & numerato & "/"
        Label1.Text = Chitaj("protokol.haccp")
        RichTextBox1.Text = Chitaj("instrukcia.haccp")
        TextBox2.Text = (Chitaj("forma1.haccp") & vbCrLf & Chitaj("forma2.haccp")).Trim()
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        parol = Nothing
        oper = ""
        Label2.Text = "Потрібно вибрати оператора HACCP"
        Panel1.Enabled = False
        ' Events have no schedule, so only activities can be postponed.
        GroupBox1.Visible = katalog.Contains("moduli3")
        TopMost = True
    End Sub

    Private Function Chitaj(name As String) As String
        If Not My.Computer.FileSystem.FileExists(otdir & name) Then Return ""
        Return My.Computer.FileSystem.ReadAllText(otdir & name).Replace("<br>", vbCrLf).Replace("<b>", "").Replace("</b>", "")
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        f11.f11oper = ""
        f11.f11parol = Nothing
        f11.WindowState = FormWindowState.Normal
        f11.ShowDialog()
        If Trim(f11.f11oper).Length < 2 Then Exit Sub
        oper = Trim(f11.f11oper)
        parol = f11.f11parol
        Label2.Text = "Оператор HACCP - " & oper & ". Вкажіть пароль оператора"
        TextBox1.Focus()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If parol Is Nothing OrElse TextBox1.Text <> parol Then
            MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
            Exit Sub
        End If
        Label2.Text = "Оператор HACCP - " & oper
        Panel1.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes 1.haccp = yyMMddHHmm (Data_cas packed as in Form52), empties otlog.haccp and writes
    ''' &lt;yy&gt;/&lt;stamp&gt;.haccp: name, date text, what was done, -, paper-file code, who, extra
    ''' caption, extra value, each followed by the separator; .n, .r and .detal where given.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim vd As String = Data_cas()
        Dim a_god As String = vd.Substring(8, 2)
        Dim a_den As String = vd.Substring(3, 2)
        Dim a_cas As String = vd.Substring(0, 2)
        Dim a_min As String = vd.Substring(11, 2)
        Dim a_min2 As String = vd.Substring(14, 2)
        Dim sap As String = a_god & a_den & a_cas & a_min & a_min2
        Dim razd As String = "#12131415161718#"
        My.Computer.FileSystem.WriteAllText(otdir & "1.haccp", sap, False)
        My.Computer.FileSystem.WriteAllText(otdir & "otlog.haccp", String.Empty, False)
        My.Computer.FileSystem.CreateDirectory(otdir & a_god)
        Dim osn As String = otdir & a_god & "/" & sap
        Dim sss As String = ""
        For Each pole As String In {Label1.Text, a_cas & "." & a_den & "." & a_god & "   в " & a_min & ":" & a_min2,
                Trim(TextBox2.Text), "-", Trim(TextBox3.Text), oper, "Код протоколювання", CStr(numerato)}
            sss = sss & pole.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>") & razd
        Next
        My.Computer.FileSystem.WriteAllText(osn & ".haccp", sss, False)
        If Trim(TextBox5.Text) <> "" Then My.Computer.FileSystem.WriteAllText(osn & ".n", Trim(TextBox5.Text), True)
        If Trim(TextBox6.Text) <> "" Then My.Computer.FileSystem.WriteAllText(osn & ".r", Trim(TextBox6.Text), True)
        If Trim(TextBox7.Text) <> "" Then My.Computer.FileSystem.WriteAllText(osn & ".detal", Trim(TextBox7.Text), False)
        ' In network mode what was written goes to the same path under the server folder too.
        S_pusk = 0
        For Each fail In {osn & ".haccp", osn & ".n", osn & ".r", osn & ".detal", otdir & "1.haccp", otdir & "otlog.haccp"}
            If My.Computer.FileSystem.FileExists(fail) Then sapis_set_fail(fail, katalog.Substring(2, katalog.LastIndexOf("/") - 2))
        Next
        Close()
    End Sub

    ''' <summary>Writes the future stamp (now plus the chosen hours, yyMMddHHmm) into otlog.haccp.</summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim godin As Integer = 1
        If RadioButton2.Checked Then godin = 3
        If RadioButton3.Checked Then godin = 12
        If RadioButton4.Checked Then godin = 23
        My.Computer.FileSystem.WriteAllText(otdir & "otlog.haccp", Date.Now.AddHours(godin).ToString("yyMMddHHmm", Globalization.CultureInfo.InvariantCulture), False)
        Close()
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        svotkl = 0
        dm = 1
        nmm3 = 2000
        My.Forms.haccp.minut10 = 1
        My.Forms.haccp.Timer8.Start()
        Close()
    End Sub

End Class
End Namespace
