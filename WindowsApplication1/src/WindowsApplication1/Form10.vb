Namespace WindowsApplication1
''' <summary>
''' Public fields for other forms to set or read; the form's only handler closes it.
''' </summary>
Public Class Form10

    Public nS As Integer
    Public nK As Integer
    Public f10pusk As Integer
    Public tekst_file As String
    Public tekst_now As String

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
