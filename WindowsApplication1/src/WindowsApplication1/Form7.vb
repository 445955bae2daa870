Namespace WindowsApplication1
Public Class Form7

    Public otkr_file As String
    Public tekst_file As String
    Public obn As Integer

    Private Sub Form7_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        ' One instance serves every caller: the text is put in each time it is shown.
        If Visible Then TextBox1.Text = tekst_file
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        My.Computer.FileSystem.WriteAllText(otkr_file, TextBox1.Text.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>"), False)
        obn = 1
        Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

End Class
End Namespace
