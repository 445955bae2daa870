Namespace WindowsApplication1
Public Class Form96

    Public suma As String

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The caller reads suma after the form closes; closing any other way leaves suma
        ' unchanged.
        suma = Trim(TextBox1.Text)
        Close()
    End Sub

End Class
End Namespace
