' Prepares the process-control results form. On load it sets the module catalog values and may run
' obnov, then forma sets up the main haccp window, loads the HTML protocol fragments and takes the
' year from Data_cas. forma then calls monia, whose first selection drives
' ListBox1_SelectedIndexChanged to count that year's files per month and fill ListBox2. Masif
' links ListBox1 positions to module folder numbers, and katalog_rab holds the current monitoring
' and year folder.
Namespace WindowsApplication1
Partial Public Class Form15
    Inherits System.Windows.Forms.Form


    Private Sub Form15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If woswr_vibor > 0 Then Button6.Visible = True Else Button6.Visible = False
        If akt_vibor > 0 Then ListBox1.Visible = False
        S_katalog = "moduli\moduli"
        S_prefix = "mod"
        S_koren = 1000
        S_vkl = 0
        ' S_vkl is the Val of the file text, so text that does not start with a number gives 0,
        ' and obnov runs only when it reads exactly 1.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then obnov()
        forma()

    End Sub
    Sub forma()
        Panel7.Location = New Point(0, 0) : Panel7.Size = New Size(899, 752) : Panel7.Visible = False
        Me.WindowState = FormWindowState.Maximized
        haccp.Timer1.Start() : ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        With haccp
            .Label12.Text = "Результати процесуального контролю" : .GroupBox3.Visible = True
            .Panel1.Size = New Size(0, 0)
        End With
        Timer1.Start()
        obnulfile()
        haccp.PictureBox4.Enabled = False : haccp.ToolStripButton4.Enabled = False : haccp.ПротоколыПроцToolStripMenuItem.Enabled = False
        Button2.Size = New Size(0, 0)
        tb1 = "--------" : tb2 = "--------" : tb3 = "--------" : tb4 = "--------" : tb5 = "--------" : tb6 = "--------"
        tb7 = "--------" : tb8 = "--------" : tb9 = "--------"
        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/moduli/protokol/1kolon.txt") : kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli/protokol/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/moduli/protokol/fr0.txt") : fr01 = My.Computer.FileSystem.ReadAllText("./moduli/moduli/protokol/fr01.txt")
        ' fr1 puts the haccp licence text between the two column fragments to form the page head;
        ' frp* and fro* build two-cell table rows, and the fro rows have a fixed height of 36.
        fr1 = fr0 & kolon1 & haccp.Licensia & kolon2 & fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli/protokol/fr2.txt")
        frp1 = "<tr> <td width='36%'><b><font face='Times New Roman, Times, serif' size='2'>"
        frp2 = "</font></b></td><td width='64%'><font size='2' face='Times New Roman, Times, serif'>"
        frp3 = "</font></td></tr>"
        fro1 = " <tr><td width='36%' height='36'><b><font face='Times New Roman, Times, serif' size='2'>"
        fro2 = "</font></b></td><td width='64%' height='36'><font size='2' face='Times New Roman, Times, serif'>"
        fro3 = "</font></td></tr>"
        numasif = 0
        papka_god = ComboBox1.Text
        vd = Data_cas()
        ' Uses fixed character positions of the Data_cas text: 0-1 a_cas, 3-4 a_den, 8-9 a_god,
        ' 11-12 a_min, 14-15 a_min2; a shorter text throws here.
        a_god = vd.Substring(8, 2) : a_den = vd.Substring(3, 2) : a_cas = vd.Substring(0, 2) : a_min = vd.Substring(11, 2) : a_min2 = vd.Substring(14, 2)
        ' If the year digits are 24, the combo shows 2024, and monia rebuilds the list for that
        ' year.
        ComboBox1.Text = "20" & a_god : monia()
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GroupBox4.Size = New Size(0, 0)
    End Sub

    ' Fills ListBox1 with every monitoring mod1001..mod2000 of part 2 that has a protokol.haccp,
    ' and Masif with its folder number at the same index. The first one is selected only if found.
    Public Sub monia()
        ListBox1.Items.Clear() : ListBox2.Items.Clear() : numasif = 0
        Dim fle, objekt As String
        For i = 1 To 1000
            ' objekt is a String, so 1000 + i becomes the folder number, e.g. i = 5 gives mod1005.
            objekt = 1000 + i : fle = "./moduli/moduli/mod" & objekt & "/protokol.haccp"
            If My.Computer.FileSystem.FileExists(fle) Then
                ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(fle)) : Masif(numasif) = objekt : numasif = numasif + 1
            End If
        Next
        ' Selecting index 0 raises ListBox1_SelectedIndexChanged, which fills the counts and
        ' ListBox2.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    ' A year is chosen: the monitorings are listed again and the first one shows that year.
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        papka_god = ComboBox1.Text : monia()
    End Sub

    ' A monitoring is chosen: its records of the year (folder <yy>) newer than the cut-off
    ' obnul.haccp are counted per month (row B records, C nonconformities .n, D decisions .r; 13 =
    ' the year) and listed in ListBox2 as "dd.MM.yy    в HH:mm", the form statis and the ListBox2
    ' handler use; the first one is selected.
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' When akt_vibor is set, that module is used, so no list selection is needed.
        If ListBox1.SelectedIndex < 0 AndAlso Not akt_vibor > 0 Then Exit Sub
        GroupBox3.Enabled = False : obnulfile()
        ListBox2.Items.Clear() : DataGridView1.Rows.Clear()
        Dim nom_mod As String = If(akt_vibor > 0, akt_vibor, Masif(ListBox1.SelectedIndex))
        ' The folder is the year minus 2000 with no leading zero: 2024 gives mod1005/24, and 2005
        ' would give mod1005/5.
        katalog_rab = "./moduli/moduli/mod" & nom_mod & "/" & (Val(ComboBox1.Text) - 2000)
        ' Rows 0-2 follow ras; columns 1-12 are months, 13 is the year total, and column 0 stays
        ' unused.
        Dim sch(2, 13) As Integer
        Dim ras() As String = {".haccp", ".n", ".r"}
        If My.Computer.FileSystem.DirectoryExists(katalog_rab) Then
            For r = 0 To 2
                Dim fa As New System.Collections.Generic.List(Of String)(My.Computer.FileSystem.GetFiles(katalog_rab, FileIO.SearchOption.SearchTopLevelOnly, "*" & ras(r)))
                ' Sorting puts the yyMMddHHmm names in time order, so ListBox2 lists the earliest
                ' record first.
                fa.Sort()
                For Each fle As String In fa
                    Dim imya As String = My.Computer.FileSystem.GetName(fle)
                    ' The length check keeps the Substring calls below in range for names read as
                    ' yyMMddHHmm plus the extension.
                    If Not imya.EndsWith(ras(r)) OrElse imya.Length < 10 + ras(r).Length Then Continue For
                    datfil = Val(imya.Substring(0, 10))
                    If datfil <= obnul Then Continue For
                    Dim m As Integer = Val(imya.Substring(2, 2))
                    ' Both increments belong to the single-line If, so a month outside 1-12 is
                    ' also left out of the total; for example, 2403151430.haccp adds to sch(0, 3)
                    ' and sch(0, 13).
                    If m >= 1 AndAlso m <= 12 Then sch(r, m) += 1 : sch(r, 13) += 1
                    ' Only .haccp records are listed; 2403151430.haccp shows as 15.03.24    в
                    ' 14:30.
                    If r = 0 Then ListBox2.Items.Add(imya.Substring(4, 2) & "." & imya.Substring(2, 2) & "." & imya.Substring(0, 2) & "    в " & imya.Substring(6, 2) & ":" & imya.Substring(8, 2))
                Next
            Next
        End If
        Dim ryad() As String = {"B", "C", "D"}
        For r = 0 To 2
            For m = 1 To 13
                ' Labels LabelB1 to LabelD13 must exist, or Find returns an empty array and
                ' indexing it throws; zero counts show as blank.
                Me.Controls.Find("Label" & ryad(r) & m, True)(0).Text = If(sch(r, m) = 0, "", CStr(sch(r, m)))
            Next
        Next
        Label4.Text = sch(0, 13)
        ' Selecting the first date hands control to the ListBox2 handler.
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
    End Sub

End Class
End Namespace
