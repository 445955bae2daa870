Namespace WindowsApplication1
''' <summary>
''' Network mode: shows the report the main computer wrote, &lt;first line of moduli\set.txt&gt;
''' \moduli\otcet.htm, with the exports of Form54 (Word, save, print hint).
''' </summary>
Public Class Form71
    ''' <summary>
    ''' Full path of the server report, built once in Load and used both for the existence check and
    ''' for navigation.
    ''' </summary>
    Dim put As String
    ''' <summary>
    ''' Report HTML read at load; it stays empty when the server file is missing, which is why both
    ''' export buttons are disabled then.
    ''' </summary>
    Dim Tex As String = ""
    Dim filename_tmp As String

    Private Sub Form71_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim S_put As String = ""
        If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
            S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
            ' Keeps only the first line, so later lines of set.txt are ignored; text broken only
            ' by LF is kept whole.
            If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
        End If
        ' Drops one trailing slash, so "X:\data\" and "X:\data" both give
        ' "X:\data\moduli\otcet.htm".
        If S_put.EndsWith("\") OrElse S_put.EndsWith("/") Then S_put = S_put.Substring(0, S_put.Length - 1)
        put = S_put & "\moduli\otcet.htm"

        ' An empty path is refused first, since put would otherwise be the relative
        ' "\moduli\otcet.htm".
        If S_put.Length > 0 AndAlso My.Computer.FileSystem.FileExists(put) Then
            Tex = My.Computer.FileSystem.ReadAllText(put)
            Label1.Text = "Звіт головного комп'ютера: " & put
            WebBrowser1.Navigate(put)
        Else
            Label1.Text = "Не можу знайти звіт на сервері " & put
            Button2.Enabled = False
            Button3.Enabled = False
        End If
    End Sub

    ''' <summary>Word: opens a temp copy of the server report.</summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        haccp.TopMost = False
        ' Each click writes Tex to a new temp file rather than reusing the last one.
        filename_tmp = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.WriteAllText(filename_tmp, Tex, False)
        ' Late-bound COM call that throws if Word is not registered on this machine.
        Dim WDapp = CreateObject("Word.Application")
        WDapp.Visible = True
        WDapp.Documents.Open(filename_tmp)
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        SaveFileDialog1.FileName = "звіт_за_" & Date.Now.Year & "_рік.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        ' The dialog result is ignored here; the file is written in FileOk, which fires only when
        ' a name is accepted.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Tex, False)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть кнопку Word, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
