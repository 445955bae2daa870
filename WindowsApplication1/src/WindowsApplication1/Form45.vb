' Shows a two-button question, and the caller reads Dialog after the window closes to learn which
' button ended it.
Namespace WindowsApplication1
Public Class Form45

    ''' <summary>1 = так, 2 = ні, 0 = закрито хрестиком.</summary>
    Public Dialog As Integer

    Private Sub Form45_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Dialog starts at 0, so closing the window without either button leaves it at 0.
        Dialog = 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dialog = 1
        Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dialog = 2
        Close()
    End Sub

End Class
End Namespace
