Namespace WindowsApplication1
Public Class Form9

    Public numerato As Integer
    Public numerato2 As Integer
    Public obn As Integer

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
