Namespace WindowsApplication1
Public Class Form56

    Public numer As Integer
    Public nenastr As Integer
    Public filmon As String
    Public papka As String

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
