' Shows a local report page in an always-on-top browser and polls it with Timer1 until a server
' marker, an error page or a 502 title appears. On the marker it stores a stamp cut from Data_cas
' in a file and closes. Timer2 only delays a later close.
Namespace WindowsApplication1
Public Class Form36

    Dim vd, a_god, a_den, a_cas, a_min, a_min2, sap As String

    Private Sub Form36_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

        vd = Data_cas() 'Дата время

        ' Fixed offsets need vd to be at least 16 characters, or Substring throws.
        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)

        ' Joins the slices at offsets 8, 3 and 0, so "ab.cd.efgh ij:kl" gives "ghcdab".
        sap = a_god & a_den & a_cas

        Timer1.Start()
        WebBrowser1.Navigate(Application.StartupPath & "\moduli\1.htm")

        ' FileExists and CurDir both resolve against the current directory, and this page replaces
        ' 1.htm.
        If My.Computer.FileSystem.FileExists(".\moduli\otcet_publik.htm") Then WebBrowser1.Navigate(CurDir() & "\moduli\otcet_publik.htm")

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        If WebBrowser1.DocumentText.IndexOf("standartserverhacct") > -1 Then
            WebBrowser1.Navigate(Application.StartupPath & "\moduli\1.htm")
            ' Both files are overwritten under the current directory: atin.haccp is emptied and
            ' atin3.haccp receives sap.
            My.Computer.FileSystem.WriteAllText("moduli\atin.haccp", String.Empty, False)
            My.Computer.FileSystem.WriteAllText("moduli\atin3.haccp", sap, False)
            Timer1.Stop()
            Close()
        End If

        ' Matches the browser's built-in page for a page that cannot be displayed.
        If WebBrowser1.DocumentText.IndexOf("не может отобразить эту веб-страницу") > -1 Then
            WebBrowser1.Navigate(Application.StartupPath & "\moduli\1.htm")
            Timer1.Stop()
            MessageBox.Show("Операция не выполнена, проблемы на сервере", "Сообщение")
            Close()
        End If

        If WebBrowser1.DocumentText.IndexOf("standartserverhacct") > -1 Then
            Timer1.Stop()
            Timer2.Start()
        End If

        ' A "502" in the page title marks the server's overload page; the report page and its data
        ' are not matched. The retry opens a new Form36 modally, which reloads and resubmits.
        If WebBrowser1.DocumentTitle.IndexOf("502") > -1 Then
            Timer1.Stop()
            MessageBox.Show("Сервер перегружен, повторите отправку отчета", "Сообщение")
            ' Hides this form so only the new modal instance is visible.
            Me.Visible = False
            Close()
            Dim newf36 As New Form36
            newf36.ShowDialog()
            newf36.Dispose()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Close()
    End Sub

End Class
End Namespace
