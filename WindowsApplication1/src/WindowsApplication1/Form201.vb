Namespace WindowsApplication1
Public Class Form201

    ''' <summary>
    ''' The caller sets this before the first Show, because Load reads it only once.
    ''' </summary>
    Public sajt As String

    Private Sub Form201_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = sajt
        ' The label shows the address as given, while the page loads.
        WebBrowser1.Navigate(sajt)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
