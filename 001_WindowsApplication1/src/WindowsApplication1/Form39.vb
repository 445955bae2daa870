Namespace WindowsApplication1
Public Class Form39

    Public numerato As Integer
    Public gorn2 As Integer
    Public nmm3 As Integer
    Public dm As Integer

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
