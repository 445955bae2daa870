Namespace WindowsApplication1
''' <summary>
''' Introduction to the state food-safety service checklist, shown modally before Form200.
''' </summary>
Public Class Form62

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
End Namespace
