' Edits one schedule that is kept as text files in the folder otkr_dir. The schedule is one of
' three kinds: an interval of N hours, days or months (1cas, 1den, 1mes), a yearly list of
' day.month dates (1grafik), or a daily plan list (1plan). On load the form reads these files,
' shows the group box for whichever kind has content, and fills the lists and selectors from them.
' Each save button empties all five files and writes only its own, so the kinds exclude each
' other; it then sets t10 and t11 and closes the form. Group boxes and delete buttons are shown or
' hidden by giving them a fixed size or a 0×0 size.
Namespace WindowsApplication1
Public Class Form8
    ''' <summary>
    ''' Folder holding the .haccp files; Form8_Load reads from it, so it must be set before the form
    ''' is first shown.
    ''' </summary>
    Public otkr_dir As String
    Dim file_sap As String
    ''' <summary>
    ''' cislo is the interval count read from file, and cislo2 and cislo2_p hold last-index values
    ''' of the date and plan lists when saving. ai is the field count minus one for the row being
    ''' loaded.
    ''' </summary>
    Dim cislo, cislo2, cislo2_p, ai As Integer
    ''' <summary>
    ''' Indexes of the entries selected in ListBox2 and ListBox3, used by the matching delete
    ''' buttons.
    ''' </summary>
    Dim udal, udal_p As Integer
    Dim dlin As Integer
    Dim mod1 As String
    Dim fileExists1 As Boolean
    Dim fileCon As String
    Dim text_s, text_s2 As String
    ''' <summary>
    ''' Set by the save handlers just before closing: a section title and a short change note or
    ''' entry count.
    ''' </summary>
    Public t10, t11 As String
    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DropDownList stops free typing, so the combos only hold the items added to them.
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox3.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox4.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        ' Every group box starts collapsed; the file checks below enlarge only those whose file
        ' has non-whitespace content.
        Me.Size = New Size(495, 288)
        GroupBox1.Size = New Size(0, 0)
        GroupBox1.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        GroupBox2.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        ' Any of the three interval files with content reveals the interval group box; blank or
        ' missing files are ignored.
        mod1 = otkr_dir + "/1cas.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 = True Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New Size(429, 146)
                GroupBox3.Location = New Point(22, 88)
            End If
        End If
        mod1 = otkr_dir + "/1den.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 = True Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New Size(429, 146)
                GroupBox3.Location = New Point(22, 88)
            End If
        End If
        mod1 = otkr_dir + "/1mes.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 = True Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New Size(429, 146)
                GroupBox3.Location = New Point(22, 88)
            End If
        End If
        mod1 = otkr_dir + "/1grafik.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 = True Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox1.Size = New Size(429, 146)
                GroupBox1.Location = New Point(22, 88)
                ' Checking the radio button raises its CheckedChanged handler, which collapses the
                ' other two group boxes.
                RadioButton2.Checked = True
            End If
        End If
        mod1 = otkr_dir + "/1plan.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 = True Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox2.Size = New Size(429, 146)
                GroupBox2.Location = New Point(22, 88)
                RadioButton3.Checked = True
            End If
        End If
        ' The lists are filled first, then interval selects the unit and count, and grafik and
        ' plan reset the day/month pickers and hide the delete buttons.
        grafik_sagrus()
        plan_sagrus()
        interval()
        grafik()
        plan()
    End Sub

    ''' <summary>
    ''' Maps the unit list to its file and range: index 0 is hours (1–24, 1cas), 1 is days (1–31,
    ''' 1den) and 2 is months (1–12, 1mes). ComboBox1 is rebuilt with those numbers, and file_sap
    ''' keeps the file name for Button1_Click.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ComboBox1.Items.Clear()
        Dim dost_z As Integer
        If ListBox1.SelectedIndex = 0 Then dost_z = 24 : file_sap = "1cas.haccp"
        If ListBox1.SelectedIndex = 1 Then dost_z = 31 : file_sap = "1den.haccp"
        If ListBox1.SelectedIndex = 2 Then dost_z = 12 : file_sap = "1mes.haccp"
        For i = 1 To dost_z
            ComboBox1.Items.Add(i)
        Next
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the form instance and its fields remain.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Restores the saved interval into ListBox1, ComboBox1 and Label1, defaulting to 1 day when no
    ''' interval file has content.
    ''' </summary>
    Public Sub interval()
        ' Setting the index raises ListBox1_SelectedIndexChanged, which fills ComboBox1 before its
        ' index is set at the end.
        ListBox1.SelectedIndex = 1 : cislo = 1
        Dim dlin As Integer
        Dim fileExists As Boolean
        Dim haccp_file As String = otkr_dir + "/1cas.haccp"
        fileExists = My.Computer.FileSystem.FileExists(haccp_file)
        If fileExists = True Then
            Dim fileCon As String
            fileCon = My.Computer.FileSystem.ReadAllText(haccp_file)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ' CInt expects the file to hold a whole number, as Button1_Click writes it.
                ListBox1.SelectedIndex = 0 : cislo = CInt(fileCon)
                RadioButton1.Checked = True
                ' The Ukrainian singular is used only for exactly "1"; any other count gets the
                ' plural form.
                If fileCon = "1" Then
                    Label1.Text = fileCon + "    година"
                Else
                    Label1.Text = fileCon + "    годин"
                End If
                fileCon = ""
            End If
        End If
        ' Files are checked in the order hours, months, days; if more than one has content, the
        ' later one wins for the list, count and label.
        haccp_file = otkr_dir + "/1mes.haccp"
        fileExists = My.Computer.FileSystem.FileExists(haccp_file)
        If fileExists = True Then
            Dim fileCon As String
            fileCon = My.Computer.FileSystem.ReadAllText(haccp_file)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ListBox1.SelectedIndex = 2 : cislo = CInt(fileCon)
                RadioButton1.Checked = True
                If fileCon = "1" Then
                    Label1.Text = fileCon + "  місяц"
                Else
                    Label1.Text = fileCon + "  місяців"
                End If
                fileCon = ""
            End If
        End If
        haccp_file = otkr_dir + "/1den.haccp"
        fileExists = My.Computer.FileSystem.FileExists(haccp_file)
        If fileExists = True Then
            Dim fileCon As String
            fileCon = My.Computer.FileSystem.ReadAllText(haccp_file)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ListBox1.SelectedIndex = 1 : cislo = CInt(fileCon)
                RadioButton1.Checked = True
                If fileCon = "1" Then
                    Label1.Text = fileCon + "  день"
                Else
                    Label1.Text = fileCon + "  днів"
                End If
                fileCon = ""
            End If
        End If
        ' Maps the count back to a zero-based index. For example, 1mes holding "3" leaves months
        ' selected with ComboBox1 holding 1–12 and index 2 (item 3) chosen, and Label1 shows "3
        ' місяців".
        ComboBox1.SelectedIndex = cislo - 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim vib As String
        Dim cas, den, mes, graf, plan As String
        ' vib starts as the selected index in text; adding 1 converts it to a number, so index 4
        ' becomes "5", the count shown in the combo.
        vib = ComboBox1.SelectedIndex
        vib = vib + 1
        vib = Trim(vib)
        cas = otkr_dir + "/1cas.haccp"
        den = otkr_dir + "/1den.haccp"
        mes = otkr_dir + "/1mes.haccp"
        graf = otkr_dir + "/1grafik.haccp"
        plan = otkr_dir + "/1plan.haccp"
        ' All five files are emptied first so only the interval file named by file_sap keeps
        ' content, which makes Form8_Load open the interval section next time.
        My.Computer.FileSystem.WriteAllText(graf, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(cas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mes, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(otkr_dir + "/" + file_sap, vib, False)
        t10 = "Інтервал" : t11 = "Змінено"
        Label1.Text = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the day and month pickers to their first items and hides the delete button until a
    ''' list entry is selected.
    ''' </summary>
    Public Sub grafik()
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        Button4.Size = New Size(0, 0)
    End Sub
    ''' <summary>
    ''' Same reset for the plan pickers and their delete button.
    ''' </summary>
    Public Sub plan()
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        Button8.Size = New Size(0, 0)
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Day and month as text; normal_data may lower the day before the entry is built.
        text_s = ComboBox2.SelectedItem
        text_s2 = ComboBox3.SelectedItem
        normal_data()
        ' Entries are stored as "day.month"; an identical entry is refused with a message rather
        ' than added twice.
        If ListBox2.Items.Contains(text_s + "." + text_s2) Then
            MessageBox.Show(" Такі дані вже вводилися", "Повідомлення")
        Else
            ListBox2.Items.Add(text_s + "." + text_s2)
        End If
    End Sub

    ''' <summary>
    ''' Remembers which entry to delete and makes the delete button visible by giving it its normal
    ''' size.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        udal = ListBox2.SelectedIndex
        cislo2 = ListBox2.Items.Count
        Button4.Size = New Size(134, 23)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Uses the index stored at selection time. The button is hidden right after, so another
        ' entry must be selected before the next delete.
        ListBox2.Items.RemoveAt(udal)
        Button4.Size = New Size(0, 0)
    End Sub
    ''' <summary>
    ''' Saves the yearly date list into 1grafik after emptying all five files.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim cas, den, mes, graf, plan As String
        Dim mestoo As String = ""
        Dim p3 As String
        cislo2 = ListBox2.Items.Count
        cas = otkr_dir + "/1cas.haccp"
        den = otkr_dir + "/1den.haccp"
        mes = otkr_dir + "/1mes.haccp"
        graf = otkr_dir + "/1grafik.haccp"
        plan = otkr_dir + "/1plan.haccp"
        cislo2 = cislo2 - 1
        My.Computer.FileSystem.WriteAllText(plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(graf, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(cas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mes, String.Empty, False)
        ' Each entry gets the marker appended, and the whole text so far is rewritten on each
        ' pass. For example, entries 1.1 and 15.6 end as
        ' "1.1#12131415161718#15.6#12131415161718#". With an empty list the loop (0 To -1) never
        ' runs and 1grafik stays empty.
        For i = 0 To cislo2
            p3 = ListBox2.Items.Item(i)
            mestoo = mestoo + p3 + "#12131415161718#"
            My.Computer.FileSystem.WriteAllText(graf, mestoo, False)
        Next
        ' cislo2 + 1 is the item count again, so with two entries the note reads "Кількість - 2".
        t10 = "Річний графік" : t11 = "Кількість - " & cislo2 + 1
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads 1grafik into ListBox2 with TextFieldParser, using the marker string as a
    ''' multi-character delimiter; an empty file ends at once and leaves the list empty.
    ''' </summary>
    Public Sub grafik_sagrus()
        ListBox2.Items.Clear()
        Dim kom_ As String
        Dim p_3 As Integer
        Dim dostyp As String
        ai = 0
        Dim fileExists As Boolean
        Dim haccp_file, fileCon As String
        haccp_file = otkr_dir + "/1grafik.haccp"
        fileExists = My.Computer.FileSystem.FileExists(haccp_file)
        If fileExists = True Then
            dostyp = haccp_file : fileCon = "#12131415161718#"
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(dostyp)
                parser.SetDelimiters(fileCon)
                While Not parser.EndOfData
                    Dim currentRow As String()
                    currentRow = parser.ReadFields()
                    ' The trailing marker after the last entry yields a final empty field, so only
                    ' Length - 1 fields are added. The example above parses to three fields and
                    ' adds two.
                    ai = currentRow.Length
                    ai = ai - 1
                    For i As Integer = 1 To ai
                        ' p_3 starts at 0 and is not reset between rows, so it counts fields
                        ' across the whole file.
                        kom_ = currentRow(p_3)
                        ListBox2.Items.Add(kom_)
                        p_3 = p_3 + 1
                    Next
                End While
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Loads 1plan into ListBox3 in the same way grafik_sagrus loads 1grafik.
    ''' </summary>
    Public Sub plan_sagrus()
        ListBox3.Items.Clear()
        Dim kom_ As String
        Dim p_3 As Integer
        Dim dostyp As String
        ai = 0
        Dim fileExists As Boolean
        Dim haccp_file, fileCon As String
        haccp_file = otkr_dir + "/1plan.haccp"
        fileExists = My.Computer.FileSystem.FileExists(haccp_file)
        If fileExists = True Then
            dostyp = haccp_file : fileCon = "#12131415161718#"
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(dostyp)
                parser.SetDelimiters(fileCon)
                While Not parser.EndOfData
                    Dim currentRow As String()
                    currentRow = parser.ReadFields()
                    ai = currentRow.Length
                    ai = ai - 1
                    For i As Integer = 1 To ai
                        kom_ = currentRow(p_3)
                        ListBox3.Items.Add(kom_)
                        p_3 = p_3 + 1
                    Next
                End While
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Adds a day.month entry to the plan list and refuses duplicates; unlike Button3_Click it does
    ''' not call normal_data, and its locals shadow the text_s fields.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim text_s, text_s2 As String
        text_s = ComboBox4.SelectedItem
        text_s2 = ComboBox5.SelectedItem
        If ListBox3.Items.Contains(text_s + "." + text_s2) Then
            MessageBox.Show(" Такі дані вже вводилися", "Повідомлення")
        Else
            ListBox3.Items.Add(text_s + "." + text_s2)
        End If
    End Sub

    ''' <summary>
    ''' Stores the plan entry to delete and shows its delete button; cislo2_p is recounted in
    ''' Button6_Click before it is used there.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        udal_p = ListBox3.SelectedIndex
        cislo2_p = ListBox2.Items.Count
        Button8.Size = New Size(134, 23)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ListBox3.Items.RemoveAt(udal_p)
        Button8.Size = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Saves the plan list into 1plan the same way Button5_Click saves 1grafik, after emptying all
    ''' five files.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim cas, den, mes, graf, plan As String
        Dim mestoo As String = ""
        Dim p33 As String
        cislo2_p = ListBox3.Items.Count
        cas = otkr_dir + "/1cas.haccp"
        den = otkr_dir + "/1den.haccp"
        mes = otkr_dir + "/1mes.haccp"
        graf = otkr_dir + "/1grafik.haccp"
        plan = otkr_dir + "/1plan.haccp"
        cislo2_p = cislo2_p - 1
        My.Computer.FileSystem.WriteAllText(plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(graf, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(cas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mes, String.Empty, False)
        For i = 0 To cislo2_p
            p33 = ListBox3.Items.Item(i)
            mestoo = mestoo + p33 + "#12131415161718#"
            My.Computer.FileSystem.WriteAllText(plan, mestoo, False)
        Next
        t10 = "Денний план" : t11 = "Кількість - " & cislo2_p + 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking. Each of these handlers shows its own
    ''' group box at 429×146 at (22, 88) and collapses the other two: RadioButton1 goes with
    ''' interval (GroupBox3), RadioButton2 with dates (GroupBox1) and RadioButton3 with plan
    ''' (GroupBox2).
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        GroupBox3.Size = New Size(429, 146)
        GroupBox3.Location = New Point(22, 88)
        GroupBox1.Size = New Size(0, 0)
        GroupBox1.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        GroupBox2.Location = New Point(0, 0)
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        GroupBox1.Size = New Size(429, 146)
        GroupBox1.Location = New Point(22, 88)
        GroupBox2.Size = New Size(0, 0)
        GroupBox2.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        GroupBox2.Size = New Size(429, 146)
        GroupBox2.Location = New Point(22, 88)
        GroupBox1.Size = New Size(0, 0)
        GroupBox1.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
    End Sub
    ''' <summary>
    ''' Clamps the day to the month length. For month 2, a day above 28 becomes 28; for months 4, 6,
    ''' 9 and 11, a day above 30 becomes 30; ComboBox2 then moves to index day - 1. For example, 31
    ''' with month 4 becomes 30, so the entry built is "30.4". Other months are left unchanged.
    ''' </summary>
    Public Sub normal_data()
        If Val(text_s2 = 2) <> 0 Then
            ' Both colon-separated statements belong to the single-line If, so the combo only
            ' moves when the day was clamped.
            If Val(text_s > 28) <> 0 Then text_s = 28 : ComboBox2.SelectedIndex = text_s - 1
        End If
        If Val(text_s2 = 4) <> 0 Then
            If Val(text_s > 30) <> 0 Then text_s = 30 : ComboBox2.SelectedIndex = text_s - 1
        End If
        If Val(text_s2 = 6) <> 0 Then
            If Val(text_s > 30) <> 0 Then text_s = 30 : ComboBox2.SelectedIndex = text_s - 1
        End If
        If Val(text_s2 = 9) <> 0 Then
            If Val(text_s > 30) <> 0 Then text_s = 30 : ComboBox2.SelectedIndex = text_s - 1
        End If
        If Val(text_s2 = 11) <> 0 Then
            If Val(text_s > 30) <> 0 Then text_s = 30 : ComboBox2.SelectedIndex = text_s - 1
        End If
    End Sub
End Class
End Namespace
