Namespace WindowsApplication1
Public Class Form23

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
