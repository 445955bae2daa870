Namespace WindowsApplication1
''' <summary>
''' Chart editor. A chart is .\moduli\shem\&lt;fileshem&gt;.blok (page 1) and .blok1 to .blok8 (pages
''' 2 to 9): one line of 401 fields separated by "########", four fields per step (name, hazard,
''' analysis, control) for 100 steps, field 400 the chart title. The name field starts with a
''' 26-character prefix (the block's place on the drawing, kept as read; a new step gets zeros and
''' its number) that Form47, Form50 and Form52 cut off. Line breaks are stored as &lt;br&gt;.
''' </summary>
Public Class Form44

    Public fileshem As Integer
    Dim stor As Integer = -1
    Dim prefiks(99) As String
    Dim nasva As String = ""
    Dim izmen As Boolean

    Private Sub Form44_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 100
            DataGridView1.Rows.Add(i.ToString, "", "", "", "")
        Next
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Path of a page: page 0 is N.blok, page k is N.blokk.
    ''' </summary>
    Function fail_stor(ByVal s As Integer) As String
        Return ".\moduli\shem\" + fileshem.ToString + ".blok" + If(s = 0, "", s.ToString)
    End Function

    Shared Function polja(ByVal fail As String) As String()
        If Not My.Computer.FileSystem.FileExists(fail) Then Return Nothing
        If My.Computer.FileSystem.ReadAllText(fail).Length <= 100 Then Return Nothing
        Dim fields() As String = Nothing
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail)
            MyReader.SetDelimiters("########")
            While Not MyReader.EndOfData
                fields = MyReader.ReadFields()
            End While
        End Using
        If fields IsNot Nothing AndAlso fields.Length < 401 Then Return Nothing
        Return fields
    End Function

    Sub chitat(ByVal s As Integer)
        Dim f() As String = polja(fail_stor(0))
        If f IsNot Nothing Then nasva = Trim(f(400))
        TextBox1.Text = nasva
        f = polja(fail_stor(s))
        For i As Integer = 0 To 99
            Dim imja As String = ""
            prefiks(i) = String.Format("{0:D20}{1:D6}", 0, i + 1)
            For k As Integer = 1 To 4
                DataGridView1.Rows(i).Cells(k).Value = ""
            Next
            If f IsNot Nothing Then
                imja = Trim(f(i * 4))
                If imja.Length >= 26 Then
                    prefiks(i) = imja.Substring(0, 26)
                    imja = imja.Substring(26)
                End If
                DataGridView1.Rows(i).Cells(1).Value = Replace(imja, "<br>", vbCrLf)
                For k As Integer = 1 To 3
                    DataGridView1.Rows(i).Cells(k + 1).Value = Replace(Trim(f(i * 4 + k)), "<br>", vbCrLf)
                Next
            End If
        Next
        stor = s
        izmen = False
        Panel1.Invalidate()
    End Sub

    Function chist(ByVal v As Object) As String
        Dim t As String = Trim(CStr(If(v, "")))
        t = t.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>").Replace(vbCr, "<br>").Replace("########", "#")
        If t.StartsWith(Chr(34)) Then t = ChrW(&H201C) + t.Substring(1)
        Return t
    End Function

    ''' <summary>
    ''' Writes the page on screen; a new title goes into every page that exists, so all of them
    ''' keep field 400 in step.
    ''' </summary>
    Sub sapis()
        If stor < 0 Then Exit Sub
        DataGridView1.EndEdit()
        If chist(TextBox1.Text).Length > 1 Then nasva = chist(TextBox1.Text)
        TextBox1.Text = nasva
        Dim f As New List(Of String)
        For i As Integer = 0 To 99
            f.Add(prefiks(i) + chist(DataGridView1.Rows(i).Cells(1).Value))
            For k As Integer = 2 To 4
                f.Add(chist(DataGridView1.Rows(i).Cells(k).Value))
            Next
        Next
        f.Add(nasva)
        My.Computer.FileSystem.WriteAllText(fail_stor(stor), String.Join("########", f), False)
        For s As Integer = 0 To 8
            Dim d() As String = polja(fail_stor(s))
            If s <> stor AndAlso d IsNot Nothing AndAlso Trim(d(400)) <> nasva Then
                d(400) = nasva
                My.Computer.FileSystem.WriteAllText(fail_stor(s), String.Join("########", d), False)
            End If
        Next
        izmen = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If izmen Then sapis()
        chitat(ComboBox1.SelectedIndex)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        izmen = True
        Panel1.Invalidate()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        izmen = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sapis()
    End Sub

    ''' <summary>
    ''' Saves the page and opens the KTK wizard Form49 on the chosen step; Form49 adds the control
    ''' point to N.blok_ktk with the link "step  file".
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        Dim i As Integer = DataGridView1.CurrentCell.RowIndex
        If chist(DataGridView1.Rows(i).Cells(1).Value) = "" Then
            MessageBox.Show("Виберіть етап схеми", "Повідомлення")
            Exit Sub
        End If
        sapis()
        Dim F49 As New Form49
        F49.glfile = fail_stor(stor)
        F49.fr = i + 1
        F49.filename8 = fileshem.ToString + ".blok" + If(stor = 0, "", stor.ToString)
        F49.TextBox1.Text = CStr(DataGridView1.Rows(i).Cells(1).Value)
        F49.TextBox4.Text = CStr(DataGridView1.Rows(i).Cells(2).Value)
        F49.ShowDialog()
    End Sub

    Private Sub Form44_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If izmen Then sapis()
    End Sub

    ''' <summary>
    ''' Draws the steps of the page as blocks joined by arrows, top to bottom.
    ''' </summary>
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        Dim y As Integer = 10
        Dim f As New Font("Tahoma", 8)
        e.Graphics.TranslateTransform(Panel1.AutoScrollPosition.X, Panel1.AutoScrollPosition.Y)
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Dim t As String = Trim(CStr(If(DataGridView1.Rows(i).Cells(1).Value, "")))
            If t <> "" Then
                If y > 10 Then e.Graphics.DrawLine(Pens.Black, 140, y - 16, 140, y)
                e.Graphics.DrawRectangle(Pens.Black, 20, y, 240, 34)
                e.Graphics.DrawString(t, f, Brushes.Black, New RectangleF(24, y + 2, 234, 32))
                y += 50
            End If
        Next
        Panel1.AutoScrollMinSize = New Size(0, y)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
