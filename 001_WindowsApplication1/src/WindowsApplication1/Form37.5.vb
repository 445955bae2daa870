Option Strict Off

Imports System
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports WMPLib

Namespace WindowsApplication1
Partial Public Class Form37
    Inherits System.Windows.Forms.Form


    Sub obnov()
        ' Reset first so a missing settings file leaves updates disabled.
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            ' Val reads only leading digits and gives 0 for other text, so only 1 enables
            ' updating.
            S_vkl = CInt(Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp")))
        End If
        If S_vkl = 1 Then
            Dim n = New Form55()
            n.WindowState = FormWindowState.Normal
            n.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" & vbCrLf & "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If
    End Sub


    Private Sub PictureBox13_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox13.Click
        Dim o = New Form43()
        o.WindowState = FormWindowState.Normal
        o.ShowDialog()
    End Sub

    Sub Bufer()
        Buf = Trim(Buf)
        ' Checked after trimming, so blank or one-character text is never written.
        If Buf.Length > 1 Then
            ' False overwrites any existing file.
            My.Computer.FileSystem.WriteAllText(file_rnom, Buf, False)

        End If
        Buf = ""
        file_rnom = ""

    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        ' woswr_vibor must hold numeric text, or CDbl throws.
        If CDbl(woswr_vibor) = 206 Then
            My.Forms.haccp.baga206 = 1
            My.Forms.haccp.fo206()
        End If
        Me.Close()
    End Sub

End Class
End Namespace
