Namespace WindowsApplication1
''' <summary>
''' Edits tabl.haccp of a monitoring as a two-column grid: nonconformity / measures. The file holds
''' nc#12131415161718#act#12131415161718#... with &lt;br&gt; for line breaks (Form14 and Form38 read it).
''' </summary>
Public Class Form9

    Public numerato As Integer
    Public numerato2 As Integer
    Public obn As Integer
    Const razd As String = "#12131415161718#"

    ' numerato2 = 1: part 2 (./moduli/moduli), 0: activities (./moduli/moduli3), 2: part 1 (./moduli).
    Function tabl() As String
        If numerato2 = 1 Then Return "./moduli/moduli/mod" & numerato & "/tabl.haccp"
        If numerato2 = 2 Then Return "./moduli/mod" & numerato & "/tabl.haccp"
        Return "./moduli/moduli3/mod" & numerato & "/tabl.haccp"
    End Function

    ' One instance serves every monitoring: the table is read again on each show.
    Private Sub Form9_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        DataGridView1.Rows.Clear()
        If Not My.Computer.FileSystem.FileExists(tabl()) Then Exit Sub
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(tabl())
            parser.SetDelimiters(razd)
            While Not parser.EndOfData
                Dim f() As String = parser.ReadFields()
                ' The trailing delimiter leaves one empty last field.
                For i = 0 To f.Length - 2 Step 2
                    DataGridView1.Rows.Add(f(i).Replace("<br>", vbCrLf), f(i + 1).Replace("<br>", vbCrLf))
                Next
            End While
        End Using
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        DataGridView1.EndEdit()
        Dim s As String = ""
        For Each r As DataGridViewRow In DataGridView1.Rows
            If r.IsNewRow Then Continue For
            Dim nc As String = Trim(CStr(r.Cells(0).Value)), act As String = Trim(CStr(r.Cells(1).Value))
            If nc = "" AndAlso act = "" Then Continue For
            s = s & nc.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>") & razd & act.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>") & razd
        Next
        My.Computer.FileSystem.WriteAllText(tabl(), s, False)
        obn = 1
        Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
