' Edits one folder's recurrence setting, stored as plain-text .haccp files in katename\kt, in one
' of three exclusive forms: an interval count in 1cas, 1den or 1mes; a list of day.month dates in
' 1grafik; or a second date list in 1plan. Loading first seeds subfolders 1 to 30 under katename.
' It then reads the files to pick which panel and radio button to show, fills both lists and
' restores the interval selection. Each save handler empties all five files before writing its
' own, sets the public t10 and t11 texts and closes the form. Panels and delete buttons are hidden
' by shrinking them to zero size rather than through Visible.
Namespace WindowsApplication1
Public Class Form51
    ''' <summary>
    ''' Folder whose five .haccp files this form reads and writes; Load builds it from katename and
    ''' kt.
    ''' </summary>
    Public otkr_dir As String
    ''' <summary>
    ''' file_sap is the file name the interval save writes into, chosen by the ListBox1 selection;
    ''' sosdir is scratch space for the seeding loop.
    ''' </summary>
    Dim file_sap, sosdir As String
    ''' <summary>
    ''' udal and udal_p hold the last selected index in ListBox2 and ListBox3 for the delete
    ''' buttons; cislo holds the restored interval count.
    ''' </summary>
    Dim cislo, cislo2, cislo2_p, ai, udal, udal_p, dlin As Integer
    Dim mod1 As String
    Dim fileExists1 As Boolean
    Dim fileCon As String
    Dim text_s, text_s2 As String
    ''' <summary>
    ''' katename and kt must be set before the form loads, because Load builds every path from them;
    ''' a save fills t10 and t11 with a caption and a detail text just before closing.
    ''' </summary>
    Public t10, t11, katename, kt As String


    Private Sub Form51_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        otkr_dir = katename + "\" + kt
        Dim exists As Boolean
        Dim dir As Integer
        dir = 1
        ' Makes sure subfolders 1 through 30 of katename exist. A missing one is created with six
        ' empty files so that later reads find them, while existing folders keep their contents.
        Do
            sosdir = katename + "\" + CStr(dir)
            exists = My.Computer.FileSystem.DirectoryExists(sosdir)
            If exists = False Then
                My.Computer.FileSystem.CreateDirectory(sosdir)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1cas.haccp", String.Empty, False)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1den.haccp", String.Empty, False)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1mes.haccp", String.Empty, False)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1grafik.haccp", String.Empty, False)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1plan.haccp", String.Empty, False)
                My.Computer.FileSystem.WriteAllText(sosdir + "\1.haccp", String.Empty, False)
            End If
            dir = dir + 1
        Loop While dir <= 30

        ' The target folder is created separately but without seeding files, which is why every
        ' read below checks FileExists first.
        exists = My.Computer.FileSystem.DirectoryExists(otkr_dir)
        If exists = False Then
            My.Computer.FileSystem.CreateDirectory(otkr_dir)
        End If
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox3.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox4.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False

        ' All three panels start collapsed to zero size at the origin; the checks below expand the
        ' one matching the stored data.
        Me.Size = New System.Drawing.Size(495, 288)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        GroupBox1.Location = New System.Drawing.Point(0, 0)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox2.Location = New System.Drawing.Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New System.Drawing.Point(0, 0)

        ' Any of the three interval files with content other than whitespace reveals the interval
        ' panel; content that is only whitespace counts as empty after Trim.
        mod1 = otkr_dir + "/1cas.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New System.Drawing.Size(429, 146)
                GroupBox3.Location = New System.Drawing.Point(22, 88)
            End If
        End If

        mod1 = otkr_dir + "/1den.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New System.Drawing.Size(429, 146)
                GroupBox3.Location = New System.Drawing.Point(22, 88)
            End If
        End If

        mod1 = otkr_dir + "/1mes.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox3.Size = New System.Drawing.Size(429, 146)
                GroupBox3.Location = New System.Drawing.Point(22, 88)
            End If
        End If

        ' A non-empty 1grafik shows the first date-list panel and checks RadioButton2, whose
        ' CheckedChanged handler resizes the panels again.
        mod1 = otkr_dir + "/1grafik.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox1.Size = New System.Drawing.Size(429, 146)
                GroupBox1.Location = New System.Drawing.Point(22, 88)
                RadioButton2.Checked = True
            End If
        End If

        mod1 = otkr_dir + "/1plan.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                GroupBox2.Size = New System.Drawing.Size(429, 146)
                GroupBox2.Location = New System.Drawing.Point(22, 88)
                RadioButton3.Checked = True
            End If
        End If

        ' The lists are filled first, then interval() restores the interval choice; grafik() and
        ' plan() run last and only reset the pickers and hide the delete buttons.
        grafik_sagrus()
        plan_sagrus()
        interval()
        grafik()
        plan()


    End Sub

    ''' <summary>
    ''' Rebuilds ComboBox1 with 1..24, 1..31 or 1..12 for index 0, 1 or 2, and records in file_sap
    ''' which file an interval save will target. For index 1, for example, the box holds 1 to 31 and
    ''' file_sap becomes 1den.haccp.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ComboBox1.Items.Clear()
        Dim chislo, chislo2 As Integer
        If ListBox1.SelectedIndex = 0 Then
            chislo = 24
            file_sap = "1cas.haccp"
        End If
        If ListBox1.SelectedIndex = 1 Then
            chislo = 31
            file_sap = "1den.haccp"
        End If
        If ListBox1.SelectedIndex = 2 Then
            chislo = 12
            file_sap = "1mes.haccp"
        End If

        For chislo2 = 1 To chislo Step 1
            ComboBox1.Items.Add(chislo2)
        Next

        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Restores the interval choice. It starts from days with a count of 1, then reads 1cas, 1mes
    ''' and 1den in that order, so if several held data the last non-empty one wins. Each ListBox1
    ''' assignment runs its SelectedIndexChanged handler, which refills ComboBox1 before the final
    ''' index is set.
    ''' </summary>
    Public Sub interval()
        ListBox1.SelectedIndex = 1
        cislo = 1
        Dim mod1 As String
        Dim fileExists1 As Boolean
        Dim fileCon As String
        Dim dlin As Integer
        mod1 = otkr_dir + "/1cas.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ListBox1.SelectedIndex = 0
                ' CInt needs the trimmed content to be a whole number; the label shows it with a
                ' singular word for 1 and a plural word otherwise.
                cislo = CInt(fileCon)
                RadioButton1.Checked = True
                If fileCon = "1" Then
                    Label1.Text = fileCon + "    година"
                Else
                    Label1.Text = fileCon + "    годин"
                End If
                fileCon = ""
            End If
        End If

        mod1 = otkr_dir + "/1mes.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ListBox1.SelectedIndex = 2
                cislo = CInt(fileCon)
                RadioButton1.Checked = True
                If fileCon = "1" Then
                    Label1.Text = fileCon + "  місяц"
                Else
                    Label1.Text = fileCon + "  місяців"
                End If
                fileCon = ""
            End If
        End If

        mod1 = otkr_dir + "/1den.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            fileCon = My.Computer.FileSystem.ReadAllText(mod1)
            fileCon = Trim(fileCon)
            dlin = fileCon.Length
            If dlin > 0 Then
                ListBox1.SelectedIndex = 1
                cislo = CInt(fileCon)
                RadioButton1.Checked = True
                If fileCon = "1" Then
                    Label1.Text = fileCon + "  день"
                Else
                    Label1.Text = fileCon + "  днів"
                End If
                fileCon = ""
            End If
        End If

        ' Converts the count back to a zero-based index: 1den holding 7 gives days 1..31 and index
        ' 6. The count must not exceed the list length for the chosen unit.
        ComboBox1.SelectedIndex = cislo - 1

    End Sub


    ''' <summary>
    ''' Saves the interval; the zero-based combo index plus one is the count, so index 6 becomes the
    ''' text 7.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim chislo As String
        chislo = ComboBox1.SelectedIndex
        chislo = chislo + 1
        chislo = Trim(chislo)

        Dim file_chas As String = otkr_dir + "/1cas.haccp"
        Dim file_den As String = otkr_dir + "/1den.haccp"
        Dim file_mes As String = otkr_dir + "/1mes.haccp"
        Dim file_grafik As String = otkr_dir + "/1grafik.haccp"
        Dim file_plan As String = otkr_dir + "/1plan.haccp"
        ' All five files are emptied first, so after the save only the file named by file_sap,
        ' chosen through ListBox1, holds data.
        My.Computer.FileSystem.WriteAllText(file_grafik, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_chas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_mes, String.Empty, False)

        My.Computer.FileSystem.WriteAllText(otkr_dir + "/" + file_sap, chislo, False)

        t10 = "Інтервал"
        t11 = "Змінено"
        Label1.Text = ""
        Me.Close()
    End Sub


    ''' <summary>
    ''' Resets the first list's day and month pickers to their first entries and hides its delete
    ''' button until an item is selected.
    ''' </summary>
    Public Sub grafik()
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        Button4.Size = New System.Drawing.Size(0, 0)
    End Sub

    ''' <summary>
    ''' Same reset for the second list's pickers and delete button.
    ''' </summary>
    Public Sub plan()
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        Button8.Size = New System.Drawing.Size(0, 0)
    End Sub

    ''' <summary>
    ''' Adds the picked day and month to ListBox2 as day.month text. normal_data may lower the day
    ''' first, and an entry already present is refused with a message instead of being added twice.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        text_s = ComboBox2.SelectedItem
        text_s2 = ComboBox3.SelectedItem

        normal_data()

        If ListBox2.Items.Contains(text_s + "." + text_s2) = True Then
            MessageBox.Show(" Такі дані вже вводилися", "Повідомлення")
        Else
            ListBox2.Items.Add(text_s + "." + text_s2)
        End If
    End Sub

    ''' <summary>
    ''' Remembers the selected position for Button4 and shows the button by giving it its normal
    ''' size.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        udal = ListBox2.SelectedIndex
        cislo2 = ListBox2.Items.Count
        Button4.Size = New System.Drawing.Size(134, 23)
    End Sub

    ''' <summary>
    ''' Removes the entry at the index remembered by the selection handler, then hides the button
    ''' again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ListBox2.Items.RemoveAt(udal)
        Button4.Size = New System.Drawing.Size(0, 0)
    End Sub

    ''' <summary>
    ''' Saves ListBox2 into 1grafik after emptying all five files. Each entry is followed by the
    ''' delimiter, so two entries give 1.1, delimiter, 15.6, delimiter. The file is rewritten on
    ''' every pass with the text built so far, so the last pass leaves all entries. With an empty
    ''' list the loop from 0 to -1 does not run and 1grafik stays empty.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim file_chas, file_den, file_mes, file_grafik, file_plan As String
        Dim itemText As String
        Dim text1 As String = ""
        Dim i As Integer
        cislo2 = ListBox2.Items.Count
        file_chas = otkr_dir + "/1cas.haccp"
        file_den = otkr_dir + "/1den.haccp"
        file_mes = otkr_dir + "/1mes.haccp"
        file_grafik = otkr_dir + "/1grafik.haccp"
        file_plan = otkr_dir + "/1plan.haccp"
        cislo2 = cislo2 - 1
        My.Computer.FileSystem.WriteAllText(file_plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_grafik, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_chas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_mes, String.Empty, False)
        For i = 0 To cislo2 Step 1
            itemText = CStr(ListBox2.Items(i))
            text1 = text1 + itemText + "#12131415161718#"
            My.Computer.FileSystem.WriteAllText(file_grafik, text1, False)
        Next
        t10 = "Річний графік"
        ' cislo2 was lowered by one to serve as the loop bound, so one is added back to report the
        ' number of entries.
        t11 = "Кількість - " + CStr(cislo2 + 1)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads ListBox2 from 1grafik by splitting on the same delimiter that Button5 writes.
    ''' Because each entry ends with the delimiter, a line yields one trailing empty field, so only
    ''' Length - 1 fields are added: a line with two entries gives three fields and two items. nomer
    ''' keeps counting across lines, which fits the single-line file that Button5 produces.
    ''' </summary>
    Public Sub grafik_sagrus()
        ListBox2.Items.Clear()
        ai = 0
        Dim i, nomer As Integer
        Dim mod1 As String
        Dim fileExists1 As Boolean
        mod1 = otkr_dir + "/1grafik.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            Dim currentrow As String()
            Dim znak As String
            znak = "#12131415161718#"
            Using parser As New FileIO.TextFieldParser(mod1)
                With parser
                    .SetDelimiters(New String() {znak})
                    While (Not parser.EndOfData)
                        currentrow = parser.ReadFields()
                        ai = currentrow.Length
                        ai = ai - 1
                        For i = 1 To ai Step 1
                            ListBox2.Items.Add(currentrow(nomer))
                            nomer = nomer + 1
                        Next
                    End While
                End With
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same as grafik_sagrus, but reads 1plan into ListBox3, the format that Button6 writes.
    ''' </summary>
    Public Sub plan_sagrus()
        ListBox3.Items.Clear()
        ai = 0
        Dim i, nomer As Integer
        Dim mod1 As String
        Dim fileExists1 As Boolean
        mod1 = otkr_dir + "/1plan.haccp"
        fileExists1 = My.Computer.FileSystem.FileExists(mod1)
        If fileExists1 Then
            Dim currentrow As String()
            Dim znak As String
            znak = "#12131415161718#"
            Using parser As New FileIO.TextFieldParser(mod1)
                With parser
                    .SetDelimiters(New String() {znak})
                    While (Not parser.EndOfData)
                        currentrow = parser.ReadFields()
                        ai = currentrow.Length
                        ai = ai - 1
                        For i = 1 To ai Step 1
                            ListBox3.Items.Add(currentrow(nomer))
                            nomer = nomer + 1
                        Next
                    End While
                End With
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Adds the picked day.month to ListBox3 and refuses duplicates; unlike Button3, it does not
    ''' call normal_data.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim text_s, text_s2 As String
        text_s = ComboBox4.SelectedItem
        text_s2 = ComboBox5.SelectedItem

        If ListBox3.Items.Contains(text_s + "." + text_s2) = True Then
            MessageBox.Show(" Такі дані вже вводилися", "Повідомлення")
        Else
            ListBox3.Items.Add(text_s + "." + text_s2)
        End If

    End Sub

    ''' <summary>
    ''' Remembers the selection for Button8 and shows the button; Button6 recalculates cislo2_p
    ''' before using it.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        udal_p = ListBox3.SelectedIndex
        cislo2_p = ListBox2.Items.Count
        Button8.Size = New System.Drawing.Size(134, 23)
    End Sub

    ''' <summary>
    ''' Removes the remembered entry from ListBox3 and hides the button.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ListBox3.Items.RemoveAt(udal_p)
        Button8.Size = New System.Drawing.Size(0, 0)
    End Sub

    ''' <summary>
    ''' Saves ListBox3 into 1plan in the same delimited form that Button5 uses, after emptying all
    ''' five files, and reports the entry count through t11.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim file_chas, file_den, file_mes, file_grafik, file_plan As String
        Dim itemText As String
        Dim text1 As String = ""
        Dim i As Integer
        cislo2_p = ListBox3.Items.Count
        file_chas = otkr_dir + "/1cas.haccp"
        file_den = otkr_dir + "/1den.haccp"
        file_mes = otkr_dir + "/1mes.haccp"
        file_grafik = otkr_dir + "/1grafik.haccp"
        file_plan = otkr_dir + "/1plan.haccp"
        cislo2_p = cislo2_p - 1
        My.Computer.FileSystem.WriteAllText(file_plan, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_grafik, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_chas, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_den, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(file_mes, String.Empty, False)
        For i = 0 To cislo2_p Step 1
            itemText = CStr(ListBox3.Items(i))
            text1 = text1 + itemText + "#12131415161718#"
            My.Computer.FileSystem.WriteAllText(file_plan, text1, False)
        Next
        t10 = "Денний план"
        t11 = "Кількість - " + CStr(cislo2_p + 1)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each radio handler expands its own panel to 429x146 at (22,88) and collapses the other two.
    ''' It runs on any change of Checked, including when Load and interval() set it from code.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        GroupBox3.Size = New System.Drawing.Size(429, 146)
        GroupBox3.Location = New System.Drawing.Point(22, 88)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        GroupBox1.Location = New System.Drawing.Point(0, 0)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox2.Location = New System.Drawing.Point(0, 0)
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        GroupBox1.Size = New System.Drawing.Size(429, 146)
        GroupBox1.Location = New System.Drawing.Point(22, 88)
        GroupBox2.Size = New System.Drawing.Size(0, 0)
        GroupBox2.Location = New System.Drawing.Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New System.Drawing.Point(0, 0)
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        GroupBox2.Size = New System.Drawing.Size(429, 146)
        GroupBox2.Location = New System.Drawing.Point(22, 88)
        GroupBox1.Size = New System.Drawing.Size(0, 0)
        GroupBox1.Location = New System.Drawing.Point(0, 0)
        GroupBox3.Size = New System.Drawing.Size(0, 0)
        GroupBox3.Location = New System.Drawing.Point(0, 0)
    End Sub

    ''' <summary>
    ''' Compares the month in text_s2 against 2, then against 4, 6, 9 and 11, with caps of 28 and 30
    ''' days. Each check passes the Boolean comparison through Val and acts on a nonzero result.
    ''' When both checks hold, text_s becomes the cap and ComboBox2 moves to index cap - 1, so day
    ''' 31 in month 4 becomes 30 at index 29.
    ''' </summary>
    Public Sub normal_data()
        If Val(text_s2 = 2) <> 0 Then
            If Val(text_s > 28) <> 0 Then
                text_s = 28
                ComboBox2.SelectedIndex = text_s - 1
            End If
        End If

        If Val(text_s2 = 4) <> 0 Then
            If Val(text_s > 30) <> 0 Then
                text_s = 30
                ComboBox2.SelectedIndex = text_s - 1
            End If
        End If

        If Val(text_s2 = 6) <> 0 Then
            If Val(text_s > 30) <> 0 Then
                text_s = 30
                ComboBox2.SelectedIndex = text_s - 1
            End If
        End If

        If Val(text_s2 = 9) <> 0 Then
            If Val(text_s > 30) <> 0 Then
                text_s = 30
                ComboBox2.SelectedIndex = text_s - 1
            End If
        End If

        If Val(text_s2 = 11) <> 0 Then
            If Val(text_s > 30) <> 0 Then
                text_s = 30
                ComboBox2.SelectedIndex = text_s - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties every schedule file and closes without touching t10 or t11, so the folder ends with
    ''' no interval or date list stored.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.FileSystem.WriteAllText(otkr_dir + "\1cas.haccp", "", False)
        My.Computer.FileSystem.WriteAllText(otkr_dir + "\1den.haccp", "", False)
        My.Computer.FileSystem.WriteAllText(otkr_dir + "\1grafik.haccp", "", False)
        My.Computer.FileSystem.WriteAllText(otkr_dir + "\1mes.haccp", "", False)
        My.Computer.FileSystem.WriteAllText(otkr_dir + "\1plan.haccp", "", False)
        Me.Close()
    End Sub
End Class
End Namespace
