' Edits a three-column table kept in a per-year text file under ./abgr/sk/, named by the two-digit
' year. sagrus fills the grid from the file at load and whenever the year changes. A cell click
' opens Form10 as a dialog to edit that cell's text, Button2 deletes the row of the last clicked
' cell, and Button3 appends a blank row. sohrtabl writes all rows back and closes the form, and
' nS/nK carry the clicked cell between these handlers.
Imports Microsoft.VisualBasic.FileIO
Namespace WindowsApplication1
Public Class Form87
    Public obn As String
    Dim Ttadl, Tstr1, Tstr2, Tstr3, Tstr As String
    Dim mod2 As String


    Dim Zstr, Z, a, a2, a3 As Integer
    Dim zit1, zit2, zit3, vd, numf, a_god, a_den, a_cas, a_min, a_min2, papka_god As String

    Public nS, nK As Integer
    Public f10 As New Form10
    Public tekst_file As String
    Private Sub Form87_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Me.TopMost = True

        Button2.Visible = False
        Button1.Visible = False

        ' The fixed Substring offsets need vd to hold at least 16 characters; a_god, taken from
        ' positions 8-9, supplies the year.
        vd = Data_cas()

        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)

        ' For example, a_god "24" gives "2024", which leads to the file ./abgr/sk/24.haccp.
        ComboBox1.Text = "20" & a_god
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

        numf = ComboBox1.Text
        ' The string is converted for the subtraction and back, so "2024" becomes "24", but "2005"
        ' would become "5", not "05".
        numf = numf - 2000 ' перевод года поверки в файл
        mod2 = "./abgr/sk/" & numf & ".haccp"
        sagrus()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        sohrtabl()
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks give RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        nS = DataGridView1.CurrentCell.RowIndex
        nK = DataGridView1.CurrentCell.ColumnIndex
        Button2.Visible = True
        f10.WindowState = FormWindowState.Normal
        f10.nS = nS
        f10.nK = nK
        tekst_file = DataGridView1.Item(nK, nS).Value
        f10.tekst_file = tekst_file
        f10.ShowDialog()
        ' Only when Form10 sets f10pusk to 1 is its edited text copied back; resetting it to 0
        ' stops the next dialog from reusing the flag.
        If f10.f10pusk = 1 Then
            DataGridView1.Item(nK, nS).Value = f10.tekst_now
            Button1.Visible = True
            f10.f10pusk = 0
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' nS comes from the last cell click, so Button2 is shown only after one.
        DataGridView1.Rows.RemoveAt(nS)
        DataGridView1.ClearSelection()
        Button2.Visible = False
        Button1.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DataGridView1.Rows.Add("", "")
    End Sub

    Sub sohrtabl()
        obn = 1
        Dim i As Integer = 0
        Ttadl = ""
        Zstr = Me.DataGridView1.Rows.Count
        For z2 As Integer = 1 To Zstr
            Tstr1 = DataGridView1.Item(0, i).Value
            Tstr2 = DataGridView1.Item(1, i).Value
            Tstr3 = DataGridView1.Item(2, i).Value

            Tstr1 = Trim(Tstr1)
            Tstr2 = Trim(Tstr2)
            Tstr3 = Trim(Tstr3)
            ' Rows whose first two cells are both empty are left out of the file, even if the
            ' third cell has text.
            If (Tstr1 & Tstr2) = "" Then
            Else
                ' Every cell is followed by the delimiter, so row "A","B","C" becomes
                ' A#12131415161718#B#12131415161718#C#12131415161718#.
                Tstr = Tstr1 & "#12131415161718#" & Tstr2 & "#12131415161718#" & Tstr3 & "#12131415161718#"
                Ttadl = Ttadl & Tstr
            End If
            ' Line breaks become <br> so the whole table stays on one file line; sagrus turns them
            ' back.
            Ttadl = Ttadl.Replace(vbCrLf, "<br>")

            i = i + 1
        Next z2
        ' The file is overwritten, not appended.
        My.Computer.FileSystem.WriteAllText(mod2, Ttadl, False)
        Me.Close()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        numf = ComboBox1.Text
        numf = numf - 2000 ' перевод года поверки в файл
        mod2 = "./abgr/sk/" & numf & ".haccp"
        sagrus()
    End Sub

    Sub sagrus()
        Zstr = 0
        Z = 0
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' Old rows are cleared first so switching years never mixes tables.
        DataGridView1.Rows.Clear()
        Button2.Visible = False
        Dim re As Boolean = My.Computer.FileSystem.FileExists(mod2)
        If re = True Then
            Dim FileName As String = mod2
            Dim colDelim As String = "#12131415161718#"
            Using TextFileParser As TextFieldParser = _
            New TextFieldParser(FileName)
                With TextFileParser
                    .SetDelimiters(New String() {colDelim})
                    Dim iOut As Integer            ' Значение для счетчика цикла
                    Dim partsOut() As String       ' Строковый массив
                    While Not TextFileParser.EndOfData ' Запускается цикл по строкам файла.
                        partsOut = TextFileParser.ReadFields
                        ' The trailing delimiter yields one extra empty field; two rows give 7
                        ' fields, so Z = 6 and then 6 / 3 = 2 rows.
                        Z = partsOut.Length - 1
                        a = 0
                        a2 = 0
                        a3 = 0
                        Z = Z / 3
                        For iOut = 1 To Z
                            zit1 = partsOut(a)
                            zit1 = zit1.Replace("<br>", vbCrLf)
                            a2 = a + 1
                            zit2 = partsOut(a2)
                            zit2 = zit2.Replace("<br>", vbCrLf)
                            a3 = a2 + 1
                            zit3 = partsOut(a3)
                            zit3 = zit3.Replace("<br>", vbCrLf)
                            a = a + 3
                            DataGridView1.Rows.Add(zit1, zit2, zit3)
                        Next iOut
                    End While
                End With
            End Using
        End If
        ' Clearing the selection means no cell appears chosen until the user clicks one.
        DataGridView1.ClearSelection()
    End Sub

End Class
End Namespace
