Namespace WindowsApplication1
''' <summary>
''' Configures one checklist item of Form206: the kind of procedure that fulfils it (1-10, written
''' to papka &amp; filmon &amp; ".haccp3") and, for kinds 1-4, the module it points at (written to
''' ".haccp"; other kinds write 0).
''' </summary>
Public Class Form56

    Public numer As Integer
    Public nenastr As Integer
    Public filmon As String
    Public papka As String

    ' Module folder number (1001-2000) of each row of ListBox2.
    Private Masif As New List(Of Integer)

    Private Sub Form56_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        ' One instance serves every item: it is filled each time it is shown.
        If Not Visible Then Return
        Label1.Text = "Пункт " & filmon
        Dim vid As Integer = 0
        Dim fil As String = papka & filmon & ".haccp3"
        If nenastr <> 1 AndAlso My.Computer.FileSystem.FileExists(fil) Then vid = CInt(Val(My.Computer.FileSystem.ReadAllText(fil)))
        If vid < 1 Or vid > 10 Then vid = 0
        If ListBox1.SelectedIndex = vid - 1 Then moduli() Else ListBox1.SelectedIndex = vid - 1
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        moduli()
    End Sub

    ''' <summary>
    ''' Lists the modules of the chosen kind as monia does (folders mod1001-mod2000 that hold
    ''' protokol.haccp) and preselects module numer + 1001.
    ''' </summary>
    Sub moduli()
        ListBox2.Items.Clear()
        Masif.Clear()
        Dim vid As Integer = ListBox1.SelectedIndex + 1
        Dim fol As String = ""
        If vid = 1 Then fol = "./moduli/mod"
        If vid = 2 Then fol = "./moduli/moduli/mod"
        If vid = 3 Then fol = "./moduli/moduli3/mod"
        If vid = 4 Then fol = "./moduli/moduli2/mod"
        If fol <> "" Then
            For i = 1001 To 2000
                Dim fle As String = fol & i & "/protokol.haccp"
                If My.Computer.FileSystem.FileExists(fle) Then
                    ListBox2.Items.Add(My.Computer.FileSystem.ReadAllText(fle))
                    Masif.Add(i)
                End If
            Next
            ListBox2.SelectedIndex = Masif.IndexOf(numer + 1001)
            If ListBox2.SelectedIndex < 0 And Masif.Count > 0 Then ListBox2.SelectedIndex = 0
        End If
        ListBox2.Enabled = fol <> ""
        Label4.Visible = fol <> "" And Masif.Count = 0
        Button2.Enabled = vid > 0 And (fol = "" Or Masif.Count > 0)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim vid As Integer = ListBox1.SelectedIndex + 1
        Dim modul As Integer = 0
        If vid < 1 Then Return
        If vid <= 4 Then
            If ListBox2.SelectedIndex < 0 Then Return
            modul = Masif(ListBox2.SelectedIndex)
        End If
        If Not My.Computer.FileSystem.DirectoryExists(papka) Then My.Computer.FileSystem.CreateDirectory(papka)
        My.Computer.FileSystem.WriteAllText(papka & filmon & ".haccp3", CStr(vid), False)
        My.Computer.FileSystem.WriteAllText(papka & filmon & ".haccp", CStr(modul), False)
        Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
