' Exports the text held in sapis. One handler writes it to a temporary file and opens that file in
' Word. Another writes it to a path picked in a save dialog. A help icon explains printing through
' Word, obnov shows Form66 only when a setting read from disk allows it, and Button6 closes the
' form.
Namespace WindowsApplication1
Partial Public Class Form15
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click

        ' haccp is un-pinned and restored so the Word window opened below is not hidden behind it.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal

        Dim mywd As Object
        Dim path As String = "текст"
        Dim text As String = sapis

        filename_tmp = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.WriteAllText(filename_tmp, text, False)
        mywd = CreateObject("Word.Application")
        mywd.Visible = True
        mywd.Documents.Open(filename_tmp)

    End Sub


    Private Sub SaveFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        ' Runs only after the user confirms the dialog, and overwrites any existing file with the
        ' sapis text.
        My.Computer.FileSystem.WriteAllText(SaveFileDialog2.FileName, sapis, False)
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click

        SaveFileDialog2.FileName = "безіменний.doc"
        SaveFileDialog2.DefaultExt = ".doc"
        SaveFileDialog2.Filter = "(*.doc)|*.doc"
        SaveFileDialog2.ShowDialog()

    End Sub

    Sub obnov()
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            ' Val reads only the leading number, so "1" or "1 abc" opens Form66, while empty or
            ' non-numeric content gives 0 and shows the message.
            S_vkl = CInt(Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp")))
        End If
        If S_vkl = 1 Then
            Dim f As New Form66
            f.WindowState = FormWindowState.Normal
            f.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" + vbNewLine + "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Only selection 206 sets haccp.baga206 and calls fo206 before closing.
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If
        Me.Close()
    End Sub

End Class
End Namespace
