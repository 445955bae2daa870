Namespace WindowsApplication1
''' <summary>
''' Refreshes local registers from the server root S_put (network mode), then closes. With
''' vibor_obnov = 2 (Form19, Form100) these are the calibration and verification registers: each
''' server copy that exists replaces the local one.
''' </summary>
Public Class Form70

    Public S_put As String
    Public vibor_obnov As Integer

    Private Sub Form70_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The copy runs from Timer1, so the window can paint first (as Form66 does).
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Application.DoEvents()
        If vibor_obnov = 2 Then
            For Each reg As String In {"moduli\power\power.haccp", "moduli\power2\power.haccp"}
                If My.Computer.FileSystem.FileExists(S_put & "\" & reg) Then
                    My.Computer.FileSystem.WriteAllText(reg, My.Computer.FileSystem.ReadAllText(S_put & "\" & reg), False)
                End If
            Next
        End If
        Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
