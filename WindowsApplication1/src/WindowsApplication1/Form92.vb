Namespace WindowsApplication1
Public Class Form92

    Private Sub Form92_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The order request Form57 has just written.
        Label1.Text = Application.StartupPath & "\moduli\kodaktiv\2.htm"
        ' The label is filled first, so it shows the same full path under the program folder that
        ' the browser then opens.
        WebBrowser1.Navigate(Label1.Text)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
