' Browses monitoring protocols stored as files under moduli. On load it reads settings and
' protocol templates, sets the year from the current time and lists every monitoring folder.
' Choosing a monitoring (or the preset akt_vibor) counts that year's records by month and lists
' them. Choosing a record parses its .haccp fields and its .n, .r and .holod companions into the
' grid, and shows only the buttons that apply. Control runs ComboBox1 → monia → ListBox1 →
' ListBox2, each step clearing the next, and the handlers share Masif, katalog_rab and the
' vibor3n, vibor3r and holod paths.
Namespace WindowsApplication1
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If woswr_vibor > 0 Then
            Button6.Visible = True
        Else
            Button6.Visible = False
        End If

        ' When akt_vibor is set, the monitoring is fixed and the list is hidden;
        ' ListBox1_SelectedIndexChanged then uses akt_vibor in place of the selection.
        If akt_vibor > 0 Then
            ListBox1.Visible = False
        End If

        S_katalog = "moduli"
        S_prefix = "mod"
        S_koren = 1000
        S_vkl = 0
        ' S_vkl stays 0 when the file is missing, and Val gives 0 for text that does not start
        ' with a number, so obnov runs only when the file's number is 1.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then obnov()

        forma()

    End Sub
    Sub forma()


        Panel7.Location = New Point(0, 0)
        Panel7.Size = New Size(900, 752)
        Panel7.Visible = False

        haccp.GroupBox3.Visible = True
        haccp.Timer1.Start()
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList


        Me.WindowState = FormWindowState.Maximized
        haccp.Panel1.Size = New Size(0, 0)


        haccp.Label12.Text = "Результати хронологічного контролю"

        Timer1.Start()
        obnulfile()

        haccp.PictureBox2.Enabled = False
        haccp.ToolStripButton2.Enabled = False
        haccp.ПротоколToolStripMenuItem.Enabled = False


        ' Buttons here are hidden by zero size rather than Visible; ListBox2_SelectedIndexChanged
        ' gives Button3 its size back when a record needs it.
        Button3.Size = New Size(0, 0)
        ' tb1..tb9 hold the shown record's fields; dashes mark each field as empty until a record
        ' is chosen.
        tb1 = "--------"
        tb2 = "--------"
        tb3 = "--------"
        tb4 = "--------"
        tb5 = "--------"
        tb6 = "--------"
        tb7 = "--------"
        tb8 = "--------"
        tb9 = "--------"


        ' These reads have no existence check, so a missing template file throws during load.
        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/2kolon.txt")

        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr1.txt")
        ' fr1 places haccp.Licensia between the two column pieces, after fr0 and before the text
        ' of fr1.txt.
        fr1 = fr0 & kolon1 & haccp.Licensia & kolon2 & fr01 'kolonka tochki kontrolia
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr2.txt")
        fr3 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr3.txt")
        fr4 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr4.txt")
        fr5 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr5.txt")
        fr6 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr6.txt")
        fr7 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr7.txt")
        fr8 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr8.txt")
        fr9 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr9.txt")
        fr10 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr10.txt")

        protolab = "Не предусмотрен"

        numasif = 0

        ' This reads the combo before its text is set below; ComboBox1_SelectedIndexChanged
        ' refreshes papka_god on later changes.
        papka_god = ComboBox1.Text


        ' Only fixed positions of the Data_cas string are used (0-1, 3-4, 8-9, 11-12, 14-15), so
        ' its format must keep them.
        vd = Data_cas()
        'vd - текущее время
        a_god = vd.Substring(8, 2) 'год
        a_den = vd.Substring(3, 2) 'день
        a_cas = vd.Substring(0, 2) 'текущий час
        a_min = vd.Substring(11, 2) 'текущая минута
        a_min2 = vd.Substring(14, 2)

        ' The two-digit year yy becomes "20yy"; ListBox1_SelectedIndexChanged subtracts 2000 again
        ' to get the year folder.
        ComboBox1.Text = "20" & a_god
        monia()

        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GroupBox4.Size = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with every monitoring mod1001..mod2000 that has a protokol.haccp, and Masif
    ''' with its folder number at the same index. The first one is selected only if one was found.
    ''' </summary>
    Public Sub monia()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        numasif = 0
        Dim fle As String
        Dim objekt As String
        For i = 1 To 1000
            ' The Integer sum is stored as text, so objekt runs "1001" to "2000" and serves both
            ' as folder name and as the Masif entry.
            objekt = 1000 + i
            fle = "./moduli/mod" & objekt & "/protokol.haccp"
            If My.Computer.FileSystem.FileExists(fle) Then
                ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(fle))
                ' Masif and ListBox1 grow together only when the file exists, so a list index is
                ' also the Masif index.
                Masif(numasif) = objekt
                numasif = numasif + 1
            End If
        Next
        ' Setting the index raises ListBox1_SelectedIndexChanged, which loads the first
        ' monitoring's records.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        papka_god = ComboBox1.Text
        monia()
    End Sub

    ''' <summary>
    ''' Counts the records of the chosen monitoring and year per month (LabelB), with their
    ''' nonconformities (.n, LabelC) and decisions (.r, LabelD), skipping names at or below the
    ''' cut-off obnul, and lists the records in ListBox2.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        obnulfile()
        Label4.Text = "0"
        ListBox2.Items.Clear()
        DataGridView1.Rows.Clear()
        Dim obj_akt As String = ""
        If ListBox1.SelectedIndex > -1 Then obj_akt = Masif(ListBox1.SelectedIndex)
        If akt_vibor > 0 Then obj_akt = akt_vibor
        If obj_akt = "" Then Exit Sub
        ' The year folder is the combo year minus 2000, e.g. "2025" gives ".../25".
        mod3 = "./moduli/mod" & obj_akt & "/" & (Val(ComboBox1.Text) - 2000)
        katalog_rab = mod3
        ' Row 0 counts .haccp, row 1 .n, row 2 .r; columns 1-12 are months and 13 the total,
        ' column 0 is unused.
        Dim kol(3, 13) As Integer
        Dim vidy() As String = {".haccp", ".n", ".r"}
        If My.Computer.FileSystem.DirectoryExists(mod3) Then
            For v = 0 To 2
                ' Subfolders are searched too, so nested files of each kind are counted as well.
                For Each fle As String In My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*" & vidy(v))
                    Dim file As String = My.Computer.FileSystem.GetName(fle)
                    ' The name stem is read as a number so it can be compared with obnul; stems
                    ' shorter than ten characters are skipped.
                    datfil = Val(file.Replace(vidy(v), ""))
                    If datfil > obnul AndAlso file.Length >= 10 + vidy(v).Length Then
                        Dim mon As Integer = Val(file.Substring(2, 2))
                        ' Month is taken from characters 2-3 of the yyMMddHHmm name; a month
                        ' outside 1-12 is left out of the total too, though a .haccp file is still
                        ' listed.
                        If mon >= 1 AndAlso mon <= 12 Then kol(v, mon) += 1 : kol(v, 13) += 1
                        ' Only .haccp files are listed, rearranged as "dd.MM.yy    в HH:mm";
                        ' ListBox2_SelectedIndexChanged reverses this to find the file.
                        If v = 0 Then ListBox2.Items.Add(file.Substring(4, 2) & "." & file.Substring(2, 2) & "." & file.Substring(0, 2) & "    в " & file.Substring(6, 2) & ":" & file.Substring(8, 2))
                    End If
                Next
            Next
        End If
        Dim rjady()() As Label = {
            New Label() {LabelB1, LabelB2, LabelB3, LabelB4, LabelB5, LabelB6, LabelB7, LabelB8, LabelB9, LabelB10, LabelB11, LabelB12, LabelB13},
            New Label() {LabelC1, LabelC2, LabelC3, LabelC4, LabelC5, LabelC6, LabelC7, LabelC8, LabelC9, LabelC10, LabelC11, LabelC12, LabelC13},
            New Label() {LabelD1, LabelD2, LabelD3, LabelD4, LabelD5, LabelD6, LabelD7, LabelD8, LabelD9, LabelD10, LabelD11, LabelD12, LabelD13}}
        For v = 0 To 2
            For m = 1 To 13
                ' A zero count is shown as a blank label.
                rjady(v)(m - 1).Text = If(kol(v, m) = 0, "", CStr(kol(v, m)))
            Next
        Next
        Label4.Text = kol(0, 13)
        ' Selecting raises ListBox2_SelectedIndexChanged, which shows the first record.
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows the chosen record: fields 0 kind, 1 date, 2 what/how, 4 paper-file code, 5 who of
    ''' &lt;yyMMddHHmm&gt;.haccp, with its .n (nonconformity), .r (decision) and .holod (measurements).
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Clearing the list can raise this with no selection, so it stops here.
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        ' The entry reads "dd.MM.yy    в HH:mm"; the file name is yyMMddHHmm.
        Dim imja As String = CStr(ListBox2.SelectedItem).Replace(".", "").Replace(":", "").Replace("    в ", "")
        ' The stripped text is ddMMyyHHmm; taking characters 4-5, 2-3, 0-1 and then 6-9 rebuilds
        ' yyMMddHHmm.
        imja = imja.Substring(4, 2) & imja.Substring(2, 2) & imja.Substring(0, 2) & imja.Substring(6, 4)
        Dim osnova As String = katalog_rab & "/" & imja
        vibor3n = osnova & ".n"
        vibor3r = osnova & ".r"
        holod = osnova & ".holod"
        ' Reset first so values of the previous record do not remain when this record's files are
        ' missing.
        L1 = "" : L2 = "" : instru = "" : protolab = "" : L9 = "" : Ln = "" : L15 = ""
        If My.Computer.FileSystem.FileExists(osnova & ".haccp") Then
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(osnova & ".haccp")
                parser.SetDelimiters("#12131415161718#")
                While Not parser.EndOfData
                    Dim polja As String() = parser.ReadFields()
                    ' Padding to six entries makes fields absent from a short line Nothing, which
                    ' & "" turns into empty text. Each line overwrites the values, so the last
                    ' line wins; field 3 is not used.
                    ReDim Preserve polja(5)
                    L1 = polja(0) & "" : L2 = polja(1) & "" : instru = polja(2) & ""
                    protolab = Trim(polja(4) & "") : L9 = polja(5) & ""
                End While
            End Using
        End If
        ' Stored text marks line breaks as <br>.
        L1 = L1.Replace("<br>", vbNewLine) : instru = instru.Replace("<br>", vbNewLine)
        Dim estN As Boolean = My.Computer.FileSystem.FileExists(vibor3n)
        Dim estR As Boolean = My.Computer.FileSystem.FileExists(vibor3r)
        Dim estH As Boolean = My.Computer.FileSystem.FileExists(holod)
        If estN Then
            ' sss is 1 while the record has a nonconformity and 0 otherwise.
            L13 = "Виявлено невідповідність" : Label13.ForeColor = Color.Red : sss = 1
            Ln = My.Computer.FileSystem.ReadAllText(vibor3n)
        Else
            L13 = "Невідповідності не виявлено" : Label13.ForeColor = Color.Black : sss = 0
        End If
        Label13.Text = L13
        If estR Then L15 = My.Computer.FileSystem.ReadAllText(vibor3r)
        ' Button3 (describe the decision) only while a nonconformity has no decision yet.
        Button3.Size = If(estN AndAlso Not estR, New Size(297, 28), New Size(0, 0))
        ' Button2 appears only when the .n file exists, Button1 only when the .holod file exists.
        Button2.Size = If(estN, New Size(279, 28), New Size(0, 0))
        Button1.Size = If(estH, New Size(217, 27), New Size(0, 0))

        tb1 = imja : tb2 = L1 : tb3 = L2 : tb4 = L9 : tb5 = instru : tb6 = protolab : tb7 = L13
        ' tb9 reports the missing decision when a .n exists without an .r.
        tb8 = If(estN, Ln, "--------") : tb9 = If(estR, L15, If(estN, "Немає рішення по невідповідності", "--------"))
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("Протокол ХАССП №", tb1)
        DataGridView1.Rows.Add("Вид моніторингу:", L1)
        DataGridView1.Rows.Add("Дата та час проведення:", L2)
        DataGridView1.Rows.Add("Хто проводив перевірку:", L9)
        DataGridView1.Rows.Add("Що і як перевірялося:", instru)
        ' The paper-file row is added only when the trimmed code is not empty.
        If protolab.Length > 0 Then DataGridView1.Rows.Add("Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:", protolab)
        DataGridView1.Rows.Add("Результат контролю:", L13)
        If estN Then DataGridView1.Rows.Add("Опис невідповідності:", Ln)
        If estN Then DataGridView1.Rows.Add("Рішення по невідповідності:", tb9)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The file is checked again, since it can be gone after the record was shown.
        If Not My.Computer.FileSystem.FileExists(holod) Then Exit Sub
        f5.Label2.Text = tb2
        f5.holod_file = holod
        f5.nnn_file = tb1
        f5.Label1.Text = "Зафіксовані показання приладів " & tb3 & " № " & tb1
        f5.WindowState = FormWindowState.Normal
        ' Opens f5 modally with the measurement file path and the record name.
        f5.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Shows the .n text of the current record only if that file still exists.
        If My.Computer.FileSystem.FileExists(vibor3n) Then
            MessageBox.Show(My.Computer.FileSystem.ReadAllText(vibor3n), "Опис невідповідності")
        End If
    End Sub

End Class
End Namespace
