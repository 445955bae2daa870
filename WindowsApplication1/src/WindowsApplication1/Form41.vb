Namespace WindowsApplication1
''' <summary>
''' Register of the HACCP operators, ./moduli/oper/oper.haccp, which Form11 offers and Form63
''' counts: one line "name#12131415161718#password#12131415161718#..." with "&lt;br&gt;" for a line
''' break in a name. Opened by haccp.ks() as an MDI child; haccp.sakr() closes it (baga41 = 7).
''' </summary>
Public Class Form41
    Dim filename As String = "./moduli/oper/oper.haccp"
    Dim Masif As New List(Of String)  ' імена, як у файлі
    Dim Masif2 As New List(Of String) ' паролі
    Dim nS As Integer = -1            ' обраний рядок списку

    Private Sub Form41_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' While this form is open, haccp's PictureBox6 and ToolStripButton6 are disabled;
        ' Form41_FormClosed turns them back on however the form closes.
        haccp.PictureBox6.Enabled = False
        haccp.ToolStripButton6.Enabled = False
        Timer1.Start()
        sagrus()
    End Sub

    ''' <summary>
    ''' Rebuilds Masif, Masif2 and the grid from the file in the same order, so a grid row index is
    ''' also an index into both lists.
    ''' </summary>
    Sub sagrus()
        Masif.Clear()
        Masif2.Clear()
        DataGridView1.Rows.Clear()
        If My.Computer.FileSystem.FileExists(filename) Then
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
                ' pole rejects # and the double quote, so a name or password cannot contain part
                ' of this delimiter or open a quoted field for the parser.
                parser.SetDelimiters("#12131415161718#")
                While Not parser.EndOfData
                    Dim row() As String = parser.ReadFields()
                    ' Pairs of name and password; the line ends with the delimiter.
                    For i As Integer = 0 To row.Length - 2 Step 2
                        ' For "Ann#D#p1#D#" (D being the digits), row is {"Ann", "p1", ""} with
                        ' Length 3, so only i = 0 runs and the trailing empty field is skipped.
                        Masif.Add(row(i))
                        Masif2.Add(row(i + 1))
                        ' The grid shows real line breaks, while Masif keeps the stored "<br>"
                        ' form that sapis writes back.
                        DataGridView1.Rows.Add(row(i).Replace("<br>", vbCrLf))
                    Next
                End While
            End Using
        End If
        DataGridView1.ClearSelection()
        ' Resetting nS means vibor refuses edit and delete until a row is clicked again.
        nS = -1
    End Sub

    ''' <summary>
    ''' Overwrites the whole file from the two lists on one line, then rereads it so the grid
    ''' matches the disk.
    ''' </summary>
    Sub sapis()
        Dim tx As String = ""
        For i As Integer = 0 To Masif.Count - 1
            tx = tx & Masif(i) & "#12131415161718#" & Masif2(i) & "#12131415161718#"
        Next
        My.Computer.FileSystem.WriteAllText(filename, tx, False)
        sagrus()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
    End Sub

    ''' <summary>Checks the typed name and password; returns the name as the register keeps it.</summary>
    Function pole() As String
        ' CrLf is replaced before the lone Lf; in the other order, "A" CrLf "B" would keep a stray
        ' carriage return before "<br>".
        Dim name As String = Trim(TextBox1.Text).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>")
        Dim parol As String = Trim(TextBox2.Text)
        If name.Length < 3 Then
            MessageBox.Show(" Введіть прізвище, ім'я та по батькові оператора", "Повідомлення")
            Return ""
        End If
        If parol.Length < 1 Then
            MessageBox.Show(" Введіть пароль оператора", "Повідомлення")
            Return ""
        End If
        If (name & parol).IndexOfAny({"#"c, """"c}) > -1 Then
            MessageBox.Show(" Символи # та "" в імені та паролі не допускаються", "Повідомлення")
            Return ""
        End If
        Return name
    End Function

    ''' <summary>True when a row is chosen and TextBox3 holds that operator's password.</summary>
    Function vibor() As Boolean
        If nS < 0 OrElse nS >= Masif.Count Then
            MessageBox.Show(" Виберіть оператора в списку", "Повідомлення")
            Return False
        End If
        If Trim(TextBox3.Text) <> Masif2(nS) Then
            MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
            Return False
        End If
        Return True
    End Function

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks give RowIndex -1, and rows past the lists have no stored operator.
        If e.RowIndex < 0 OrElse e.RowIndex >= Masif.Count Then Exit Sub
        nS = e.RowIndex
        TextBox1.Text = Masif(nS).Replace("<br>", vbCrLf)
        ' The password boxes are emptied, so Button3 and Button4 need the password typed again.
        TextBox2.Text = ""
        TextBox3.Text = ""
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim name As String = pole()
        If name = "" Then Exit Sub
        ' The duplicate check compares the stored "<br>" form, exactly as written to the file.
        If Masif.Contains(name) Then
            MessageBox.Show(" Такий оператор вже є в списку", "Повідомлення")
            Exit Sub
        End If
        Masif.Add(name)
        Masif2.Add(Trim(TextBox2.Text))
        sapis()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' The current password must match before the name and password are replaced from TextBox1
        ' and TextBox2.
        If Not vibor() Then Exit Sub
        Dim name As String = pole()
        If name = "" Then Exit Sub
        Masif(nS) = name
        Masif2(nS) = Trim(TextBox2.Text)
        sapis()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If Not vibor() Then Exit Sub
        ' Both lists lose the same index, which keeps each name paired with its password.
        Masif.RemoveAt(nS)
        Masif2.RemoveAt(nS)
        sapis()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If haccp.baga41 = 7 Then
            Timer1.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub Form41_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        haccp.PictureBox6.Enabled = True
        haccp.ToolStripButton6.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
