Namespace WindowsApplication1
Public Class Form109

    Public buka As String

    Private Sub Form109_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Visible Then
            buka = ""
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The note becomes a field of the record: no line break and no field separator.
        buka = TextBox1.Text.Replace("#12131415161718#", "").Replace(vbCr, " ").Replace(vbLf, " ")
        Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        buka = ""
        Close()
    End Sub

End Class
End Namespace
