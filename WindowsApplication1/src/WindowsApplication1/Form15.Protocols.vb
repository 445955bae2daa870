' Lets the user browse stored protocol records of one module and year, filter them by month, view
' one record in a grid and export it. statis lists the *.haccp files under
' ./moduli/moduli/mod<n>/<yy> as date labels in ListBox2, and selecting a label makes
' ListBox2_SelectedIndexChanged rebuild the file stem and read the sibling .haccp, .detal, .n, .r
' and .holod files. That handler also fills form-level state (katalog_rab, vibor3n, vibor3r,
' holod, A3, tb1 to tb10), which the export, preview, reading-editor and decision-saving handlers
' reuse. Those handlers therefore depend on a record having been loaded first. Button4 appends a
' decision to the .r file and can copy it under a base directory read from moduli\set.txt.
Namespace WindowsApplication1
Partial Public Class Form15
    Inherits System.Windows.Forms.Form

    'Дозноси данные
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Clearing the list (another monitoring or year) leaves no record selected.
        If ListBox2.SelectedIndex < 0 Then Exit Sub

        ' GroupBox3 stays disabled until the check at the end of this handler passes. doc() runs
        ' before A3 is rebuilt, so the temp file it writes holds the previously loaded record's
        ' A3.
        GroupBox3.Enabled = False : obnulfile() : doc()

        Dim nom As Integer

        nom = ListBox2.SelectedIndex

        ' Items come from statis in the form "YY.MM.DD    в HH:MM", so stripping the dots, colon
        ' and "    в " separator leaves ten digits.
        Dim filename As String = ListBox2.Items(nom)

        filename = filename.Replace(".", "")
        filename = filename.Replace(":", "")
        filename = filename.Replace("    в ", "")

        Dim god, mec, den, chasov, minut As String
        ' Worked example: the label "24.03.05    в 14:30" strips to "2403051430", giving god "24",
        ' mec "03", den "05", chasov "14" and minut "30". These rebuild the file name
        ' "0503241430.haccp" in the day-month-year order used on disk.
        god = filename.Substring(0, 2)
        mec = filename.Substring(2, 2)
        den = filename.Substring(4, 2)
        chasov = filename.Substring(6, 2)
        minut = filename.Substring(8, 2)

        filename = den + mec + god + chasov + minut + ".haccp"

        ' Every file for one record shares the same ten-digit stem and differs only by extension.
        vibor3n = den + mec + god + chasov + minut + ".n"
        vibor3r = den + mec + god + chasov + minut + ".r"
        holod = den + mec + god + chasov + minut + ".holod"
        Dim detalream As String = den + mec + god + chasov + minut + ".detal"
        'Дозноси данные
        Dim l As Integer : l = 0
        ' These globals are reset so that values from the previously selected record cannot leak
        ' into this one.
        L15_pusk = 0

        L1 = "" : L2 = "" : L3 = "" : L9 = "" : L13 = "" : L15 = "" : Ln = ""

        Dim detalfile As String : detalfile = katalog_rab + "/" + detalream
        Dim fd As Boolean : fd = My.Computer.FileSystem.FileExists(detalfile)

        If fd Then
            ' The leading line break makes the .detal text start on a new line when it is appended
            ' to L1 below.
            detal = My.Computer.FileSystem.ReadAllText(detalfile) : detal = vbNewLine + detal
        Else
            detal = ""
        End If

        Dim file As String : file = katalog_rab + "/" + filename

        Dim carentFields As String()
        ' Each line of the .haccp file is split on this multi-character marker and must yield at
        ' least eight fields, indexes 0 to 7.
        Dim Delimiters As String() = {"#12131415161718#"}
        Dim t2 As Boolean
        t2 = My.Computer.FileSystem.FileExists(file)
        If t2 Then
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(file)
                MyReader.SetDelimiters(Delimiters)

                ' Every iteration overwrites the same variables, so with several lines only the
                ' last line's values remain.
                While Not MyReader.EndOfData
                    carentFields = MyReader.ReadFields()
                    ' Stored text marks line breaks as "<br>", which is turned back into real line
                    ' breaks for the grid. L3, L17 and L18 are kept exactly as stored.
                    L1 = carentFields(0) : L1 = L1.Replace("<br>", vbNewLine)
                    L2 = carentFields(1) : L2 = L2.Replace("<br>", vbNewLine)
                    instru = carentFields(2) : instru = instru.Replace("<br>", vbNewLine)
                    L3 = carentFields(3)
                    protolab = carentFields(4) : protolab = protolab.Replace("<br>", vbNewLine)
                    L9 = carentFields(5) : L9 = L9.Replace("<br>", vbNewLine)
                    L17 = carentFields(6) ' добавлено в ver.3.000.288
                    L18 = carentFields(7) ' добавлено в ver.3.000.288
                End While
            End Using
        Else
            ' With no .haccp file the list is emptied and the protocol fields are blanked, so the
            ' grid is built from empty strings.
            ListBox2.Items.Clear() : L1 = "" : L2 = "" : instru = "" : L3 = "" : protolab = "" : L9 = ""
        End If

        'поиск несоответствия
        'Размещение страниц==================================
        Dim result1 As Boolean
        ' The presence of the .n file alone marks the record as nonconforming. sufric, sss and L13
        ' are always set together from this one check.
        vibor3n = katalog_rab + "/" + vibor3n
        result1 = My.Computer.FileSystem.FileExists(vibor3n)
        If result1 Then

            Label13.Text = "Виявлено невідповідність" : sufric = 1 : L13 = "Виявлено невідповідність" : Label13.ForeColor = Color.Red : sss = 1
        Else
            sss = 0 : sufric = 0 : Label13.Text = "Невідповідності не виявлено" : Label13.ForeColor = Color.Black : L13 = "Невідповідності не виявлено"
        End If

        'поиск рішення по невідповідності
        'Рішення по невідповіднос
        Dim result As Boolean
        vibor3r = katalog_rab + "/" + vibor3r
        holod = katalog_rab + "/" + holod
        result = My.Computer.FileSystem.FileExists(vibor3r)
        ' Button2, which opens the decision input, is shown at 223x23 only when there is a
        ' nonconformity and no .r file yet. A size of 0x0 is how this form hides controls. l
        ' remembers this case for the "no decision" grid row further down.
        If sufric = 1 Then
            If result Then
                Button2.Size = New System.Drawing.Size(0, 0) : l = 0
            Else
                Button2.Size = New System.Drawing.Size(0, 0)
                Button2.Size = New System.Drawing.Size(223, 23) : l = 1
            End If
        Else
            Button2.Size = New System.Drawing.Size(0, 0) : l = 0
        End If

        If result1 = True Then
            ' Both statements after Then belong to the single-line If. L15_pusk becomes 1 only
            ' when both .n and .r exist. When .n exists without .r, L15 keeps the empty value set
            ' earlier.
            If result = True Then L15 = My.Computer.FileSystem.ReadAllText(vibor3r) : L15_pusk = 1
        Else
            L15_pusk = 0 : L15 = "Невідповідність не зафіксовано"
        End If

        Dim result2 As Boolean
        result2 = My.Computer.FileSystem.FileExists(holod)

        If result2 Then
            ' Button1, which opens the reading editor, is shown only when a .holod file exists for
            ' this record.
            Button1.Size = New System.Drawing.Size(164, 22)
        Else
            Button1.Size = New System.Drawing.Size(0, 0)
        End If

        'немулировать двойканія
        AO = "" : A3 = ""

        'Оglavlenie A0
        DataGridView1.Rows.Clear()

        ' The grid rows and the A3 markup are built in parallel, label by label. AO holds the
        ' document header, and the fr/frp/fro fragments wrap each header or row.
        DataGridView1.Rows.Add("Протокол ХАССП №", filename)

        AO = fr1 + frp1 + "Протокол ХАССП процесуальний №" + frp2 + filename + frp3

        ' f5 receives the .haccp file name, for example "0503241430.haccp".
        f5.nnn_file = filename

        tb1 = filename

        'Вигрузка протокола по параметрам =============================

        tb10 = L1 + "<br>" + detal : L1 = L1 + detal
        ' The document copy tb10 joins the .detal text with "<br>", while the grid's L1 got it
        ' appended through its leading line break.
        DataGridView1.Rows.Add("Вид мониторингу:", L1)
        A3 = AO + fro1 + "Вид мониторингу:" + fro2 + tb10 + fro3 : tb2 = L1
        DataGridView1.Rows.Add("Дата та час проведення:", L2)
        A3 = A3 + fro1 + "Дата та час проведення:" + fro2 + L2 + fro3 : tb3 = L2
        DataGridView1.Rows.Add("Хто проводив перевірку:", L9)
        A3 = A3 + fro1 + "Хто проводив перевірку:" + fro2 + L9 + fro3 : tb4 = L9

        DataGridView1.Rows.Add("Що і як перевірялося:", instru)
        A3 = A3 + fro1 + "Що і як перевірялося:" + fro2 + instru + fro3 : tb5 = instru

        protolab = Trim(protolab)
        Dim nomer_l As Integer = protolab.Length
        ' The storage-folder row and the extra L17/L18 row are added only when the trimmed
        ' protolab is longer than one character.
        If nomer_l > 1 Then
            DataGridView1.Rows.Add("Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:", protolab)
            A3 = A3 + fro1 + "Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:" + fro2 + protolab + fro3 : tb6 = protolab

            DataGridView1.Rows.Add(L17, L18)
            A3 = A3 + fro1 + L17 + fro2 + L18 + fro3
        End If

        DataGridView1.Rows.Add("Результат контролю:", L13)
        A3 = A3 + fro1 + "Результат контролю:" + fro2 + L13 + fro3 : tb7 = L13

        Dim result_h As Boolean
        result_h = My.Computer.FileSystem.FileExists(holod)
        ' When a .holod file exists, the description is a fixed sentence and appears only for a
        ' nonconformity. Otherwise the .n file's own text is shown as the description.
        If result_h Then
            If sss = 1 Then
                DataGridView1.Rows.Add("Опис невідповідності:", "Параметри не відповідають заданим нормам")
                A3 = A3 + fro1 + "Опис невідповідності:" + fro2 + "Параметри не відповідають заданим нормам" + fro3 : tb8 = "Параметри не відповідають заданим нормам"
            End If
        Else
            result = My.Computer.FileSystem.FileExists(vibor3n)
            If result Then
                Ln = My.Computer.FileSystem.ReadAllText(vibor3n)
                DataGridView1.Rows.Add("Опис невідповідності:", Ln)
                A3 = A3 + fro1 + "Опис невідповідності:" + fro2 + Ln + fro3 : tb8 = Ln
            End If
        End If

        ' A stored decision takes priority. Otherwise, when a nonconformity has no .r file, a "no
        ' decision" row is shown instead.
        If L15_pusk = 1 Then
            DataGridView1.Rows.Add("Рішення по невідповідності:", L15)
            A3 = A3 + fro1 + "Рішення по невідповідності:" + fro2 + L15 + fro3 : tb9 = L15
        ElseIf l = 1 Then
            DataGridView1.Rows.Add("Рішення по невідповідності:", "Немає рішення по невідповідності")
            A3 = A3 + fro1 + "Рішення по невідповідності:" + fro2 + "Немає рішення по невідповідності" + fro3
        End If

        ' fr2 closes the document markup that AO opened.
        A3 = A3 + fr2
        ' tb1 is the rebuilt file name, for example 16 characters for "0503241430.haccp", so the
        ' export group is enabled once a name was built.
        If Trim(tb1).Length > 6 Then
            GroupBox3.Enabled = True
        End If
    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs)

    End Sub

    'Редактування холодає
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The check is repeated because the .holod file may have been removed since the button was
        ' shown.
        Dim pr As Boolean
        pr = My.Computer.FileSystem.FileExists(holod)

        If pr Then
            f5.Label2.Text = tb2
            f5.holod_file = holod
            f5.WindowState = FormWindowState.Normal
            ' The caption combines the date text tb3 and the file name tb1. The dialog is modal,
            ' so this handler waits until f5 closes.
            f5.Label1.Text = "Зафіксовані показання приладів " + tb3 + " № " + tb1
            f5.ShowDialog()
        End If
    End Sub

    'Статистика
    Public Sub statis()
        Dim nom_mod As Integer
        Dim path1 As String

        ' The module number comes from Masif, indexed by the ListBox1 selection. A positive
        ' akt_vibor overrides it.
        nom_mod = Masif(ListBox1.SelectedIndex)

        If akt_vibor > 0 Then : nom_mod = akt_vibor : End If

        Dim dr As String
        dr = ComboBox1.Text
        ' The year text goes through implicit numeric conversion, so "2024" becomes "24", the
        ' directory name used for that year.
        dr = dr - 2000
        Dim result As Boolean
        mod3 = "./moduli/moduli/mod" & nom_mod & "/" + dr
        ' katalog_rab is the directory that the selection handler later combines with each file
        ' name.
        katalog_rab = mod3
        result = My.Computer.FileSystem.DirectoryExists(mod3)
        ListBox2.Items.Clear()
        ' For a single month Label4 is reset and then set to the count as matches are added. For
        ' all months (13) it is left as it was.
        If Mes <> 13 Then Label4.Text = "0"
        If result Then
            Dim colPaths As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            colPaths = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")

            Dim p As Integer : p = 0

            Do While p < colPaths.Count

                Dim path As String = colPaths.Item(p)

                p = p + 1

                path1 = My.Computer.FileSystem.GetName(path)

                ' File names follow DDMMYYHHMM, so "0503241430.haccp" gives myesac "05", mecass
                ' "03", godd "24", chasoved "14" and mineet "30". A name shorter than ten
                ' characters would fail in Substring.
                Dim mecass, myesac, godd, chasoved, mineet, fullde As String : godd = path1.Substring(4, 2) : mecass = path1.Substring(2, 2) : myesac = path1.Substring(0, 2) : chasoved = path1.Substring(6, 2) : mineet = path1.Substring(8, 2)

                ' Val turns "03" into 3 so that it can be compared with the month filter Mes.
                Dim Mes1 As Integer = Val(mecass)

                ' The label reverses the order to year.month.day, for example "24.03.05    в
                ' 14:30", which the selection handler takes apart again.
                fullde = godd + "." + mecass + "." + myesac + "    в " + chasoved + ":" + mineet

                ' Mes = 13 lists every month. Label4 shows the count of the month's records.
                If Mes1 = Mes Then ListBox2.Items.Add(fullde) : Label4.Text = ListBox2.Items.Count

                ' Month 13 adds every file regardless of month. Because a file month is never 13,
                ' the line above adds nothing in that case, so no entry is added twice.
                If Mes = 13 Then ListBox2.Items.Add(fullde)

                ' Setting SelectedIndex raises the selection handler, which loads that protocol.
                If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

            Loop
        Else
            ' No directory for this module and year leaves ListBox2 empty.
            path1 = ""
        End If
    End Sub

    'Фильтр месяца
    Private Sub LabelA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA1.Click
        ' Each month label stores its month number in the shared Mes filter and relists the files
        ' through statis. LabelA1 to LabelA12 map to months 1 to 12.
        Mes = 1 : statis()
    End Sub

    Private Sub LabelA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA2.Click
        Mes = 2 : statis()
    End Sub

    Private Sub LabelA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA3.Click
        Mes = 3 : statis()
    End Sub

    Private Sub LabelA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA4.Click
        Mes = 4 : statis()
    End Sub

    Private Sub LabelA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA5.Click
        Mes = 5 : statis()
    End Sub

    Private Sub LabelA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA6.Click
        Mes = 6 : statis()
    End Sub

    Private Sub LabelA7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA7.Click
        Mes = 7 : statis()
    End Sub

    Private Sub LabelA8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA8.Click
        Mes = 8 : statis()
    End Sub

    Private Sub LabelA9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA9.Click
        Mes = 9 : statis()
    End Sub

    Private Sub LabelA10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA10.Click
        Mes = 10 : statis()
    End Sub

    Private Sub LabelA11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA11.Click
        Mes = 11 : statis()
    End Sub

    Private Sub LabelA12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA12.Click
        Mes = 12 : statis()
    End Sub

    Private Sub LabelA13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA13.Click
        ' 13 is the all-months value that statis checks for.
        Mes = 13 : statis()
    End Sub

    'Сохранение протокола
    Public Sub doc()

        Dim text2 As String
        ' A3 is the document markup built by the selection handler.
        text2 = A3

        ' A new temporary file is created on every call, and filename_tmp keeps only the latest
        ' path for PictureBox2 to open.
        filename_tmp = My.Computer.FileSystem.GetTempFileName()

        My.Computer.FileSystem.WriteAllText((filename_tmp), text2, False)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' A name such as "0503241430.haccp" becomes "0503241430_haccp", and the .doc extension is
        ' added on top.
        Dim filename As String = tb1.Replace(".", "_")

        SaveFileDialog1.FileName = filename + ".doc"

        SaveFileDialog1.DefaultExt = ".doc"

        SaveFileDialog1.Filter = "(*.doc)|*.doc"

        ' The dialog result is ignored here. Writing happens only in the FileOk handler, so
        ' cancelling saves nothing.
        SaveFileDialog1.ShowDialog()

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        Dim text1 As String

        text1 = SaveFileDialog1.FileName

        Dim text2 As String
        text2 = A3

        ' The A3 markup is written as-is under the chosen .doc name, replacing any existing file
        ' because append is False.
        My.Computer.FileSystem.WriteAllText(text1, text2, False)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' haccp stops being topmost so that the opened document window can appear in front of it.
        haccp.TopMost = False : haccp.WindowState = FormWindowState.Normal

        doc()

        ' The object is late-bound through CreateObject, so the Visible and Documents.Open calls
        ' are resolved at run time against the Word.Application automation object.
        Dim myWord As Object : myWord = CreateObject("Word.Application") : myWord.Visible = True
        myWord.Documents.Open(filename_tmp)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол")
    End Sub

    'obnul
    Public Sub obnulfile()
        Const f_f As String = "./moduli/obnul.haccp"
        ' obnul is set to 0 before the check, so it keeps that value when ./moduli/obnul.haccp is
        ' absent. Otherwise it holds the trimmed file text.
        Dim result As Boolean : obnul = 0 : result = My.Computer.FileSystem.FileExists(f_f)
        If result Then
            obnul = My.Computer.FileSystem.ReadAllText(f_f) : obnul = Trim(obnul)
        End If
    End Sub

    'Ковпак
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On each tick the form closes once haccp.baga15 equals 7, stopping the timer and
        ' re-enabling haccp.PictureBox4 first.
        If haccp.baga15 = 7 Then Timer1.Stop() : haccp.PictureBox4.Enabled = True : Close()
    End Sub

    'Вызов формы исправительных действий
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The decision input group is shown by giving it a real size and position. Button4 and
        ' Button5 collapse it back to 0x0.
        GroupBox4.Size = New System.Drawing.Size(866, 176) : GroupBox4.Location = New System.Drawing.Point(96, 168)

    End Sub

    'Сохранение рішення
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim text2 As String : text2 = Trim(TextBox1.Text)

        ' Line breaks become two spaces so that the decision is stored as one line. Texts shorter
        ' than six characters after trimming are rejected.
        text2 = text2.Replace(vbNewLine, "  ")
        Dim s As Integer : s = text2.Length
        If s < 6 Then
            MessageBox.Show("Введіть рішення по невідповідності", "Повідомлення")
            Exit Sub
        End If


        ' Append mode adds the text to the end of an existing .r file instead of replacing it.
        My.Computer.FileSystem.WriteAllText((vibor3r), text2, True)

        GroupBox4.Size = New System.Drawing.Size(0, 0) : GroupBox4.Location = New System.Drawing.Point(0, 0) : TextBox1.Text = ""

        ' Button2 is hidden because a decision now exists for this nonconformity.
        Button2.Size = New Drawing.Size(0, 0)

        vibor3r = vibor3r.Replace("/", "\")

        Dim save_v As String
        Dim result As Boolean
        result = My.Computer.FileSystem.FileExists("moduli\setvkl.haccp")

        If result Then
            ' S_vkl keeps its earlier value when moduli\setvkl.haccp is absent. A value of 1 turns
            ' on the copy to the base directory.
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If S_vkl = 1 Then
            Dim save_d As String : save_d = ""

            'Запись путем дублирования на локальный сервер
            Dim result1 As Boolean : result1 = My.Computer.FileSystem.FileExists("moduli\set.txt")
            If result1 Then : save_d = My.Computer.FileSystem.ReadAllText("moduli\set.txt") : save_d = Trim(save_d) : End If

            Dim result2 As Boolean
            ' Only the first line of moduli\set.txt is used as the base directory. A trailing
            ' slash or backslash is then removed so the join below adds exactly one separator.
            If save_d.IndexOf(Microsoft.VisualBasic.vbNewLine) > -1 Then : save_d = Trim(save_d.Substring(0, save_d.IndexOf(Microsoft.VisualBasic.vbNewLine))) : End If

            If save_d.EndsWith("\") Then : save_d = save_d.Substring(0, save_d.Length - 1) : ElseIf save_d.EndsWith("/") Then : save_d = save_d.Substring(0, save_d.Length - 1) : End If

            ' With save_d "X:\base", the example path becomes
            ' "X:\base\moduli\moduli\mod3\24\0503241430.r".
            save_v = vibor3r.Replace(".\", save_d + "\")

            ' The copy is attempted only when the base directory exists, and it happens silently
            ' otherwise.
            result2 = My.Computer.FileSystem.DirectoryExists(save_d)

            If result2 Then

                Dim result3 As Boolean : result3 = My.Computer.FileSystem.FileExists(save_v)

                ' An existing copy is never overwritten or appended to. The user is told that a
                ' decision is already there.
                If result3 = False Then
                    My.Computer.FileSystem.WriteAllText((save_v), text2, True) : MessageBox.Show("СОХРАНЕНО" & vbNewLine & "на локальном сервере" & vbNewLine & save_v, "Сообщение")
                Else
                    MessageBox.Show("Решение по несоответствию уже имеется на локальном сервере", "Сообщение")
                End If
            End If
        End If 'Абонент зарегистрирован в сервере

    End Sub

    'Відміна рішення по невідповідності
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Cancelling collapses the input group and discards the typed text without writing any
        ' file.
        GroupBox4.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New System.Drawing.Point(0, 0)
        TextBox1.Text = ""
    End Sub

    'Повторний вибор
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Going back hides the preview panel and restores the two action pictures that the preview
        ' handlers hid.
        Panel7.Visible = False : PictureBox6.Visible = True : PictureBox4.Visible = True
    End Sub

    'Создание html файла
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ' The preview reuses A3, so it shows the last record loaded by the selection handler.
        PictureBox6.Visible = False : PictureBox4.Visible = False : PictureBox5.Visible = False : PictureBox7.Visible = False : PictureBox8.Visible = False
        Dim text2 As String
        text2 = A3

        ' The relative path and CurDir() both depend on the current directory, so the file is
        ' written and navigated to at the same place.
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", text2, False)
        Panel7.Visible = True

        WebBrowser1.Navigate(CurDir() + "\moduli\monit.htm")

    End Sub

    'исправление
    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' A yearly summary table is built from the label grid. There are four rows, headed by
        ' Label2, Label5, Label6 and Label7, each with twelve monthly cells and a shaded
        ' thirteenth cell.
        PictureBox6.Visible = False : PictureBox4.Visible = False : PictureBox5.Visible = True : PictureBox7.Visible = True : PictureBox8.Visible = True

        Dim Zag, go, teboga, Zag2, mib, go2, teboga2 As String

        ' The title combines haccp.Licensia, haccp.ikod, the selected ListBox1 item and the year
        ' text.
        Dim titul As String : titul = "<b>" + haccp.Licensia + "<br>код - " + haccp.ikod + "<br><br>" & ListBox1.SelectedItem & " " & ComboBox1.Text & " рік</b><br><br>"

        Zag = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" + titul
        go = "<p>&nbsp;</p></body></html>"

        teboga = "<table width='660'border='1' cellspacing='0' bordercolor='#000000'>  "

        teboga2 = "</table>"

        ' Zag2 opens a row and its first cell, mib closes one cell and opens the next, and go2
        ' closes the last cell and the row.
        Zag2 = "<tr><td>" : mib = "&nbsp;</td><td>" : go2 = "</td></tr>"

        sapis = Zag + teboga
        sapis = sapis + Zag2 + Label2.Text + mib + LabelA1.Text + mib + LabelA2.Text + mib + LabelA3.Text + mib + LabelA4.Text + mib + LabelA5.Text + mib + LabelA6.Text + mib + LabelA7.Text + mib + LabelA8.Text + mib + LabelA9.Text + mib + LabelA10.Text + mib + LabelA11.Text + mib + LabelA12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelA13.Text + go2
        sapis = sapis + Zag2 + Label5.Text + mib + LabelB1.Text + mib + LabelB2.Text + mib + LabelB3.Text + mib + LabelB4.Text + mib + LabelB5.Text + mib + LabelB6.Text + mib + LabelB7.Text + mib + LabelB8.Text + mib + LabelB9.Text + mib + LabelB10.Text + mib + LabelB11.Text + mib + LabelB12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelB13.Text + go2
        sapis = sapis + Zag2 + Label6.Text + mib + LabelC1.Text + mib + LabelC2.Text + mib + LabelC3.Text + mib + LabelC4.Text + mib + LabelC5.Text + mib + LabelC6.Text + mib + LabelC7.Text + mib + LabelC8.Text + mib + LabelC9.Text + mib + LabelC10.Text + mib + LabelC11.Text + mib + LabelC12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelC13.Text + go2
        sapis = sapis + Zag2 + Label7.Text + mib + LabelD1.Text + mib + LabelD2.Text + mib + LabelD3.Text + mib + LabelD4.Text + mib + LabelD5.Text + mib + LabelD6.Text + mib + LabelD7.Text + mib + LabelD8.Text + mib + LabelD9.Text + mib + LabelD10.Text + mib + LabelD11.Text + mib + LabelD12.Text + "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" + LabelD13.Text + go2 + teboga2 + go

        ' This overwrites the same monit.htm that PictureBox6 writes, so the panel shows whichever
        ' of the two was built last.
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)

        Panel7.Visible = True

        WebBrowser1.Navigate(CurDir() + "\moduli\monit.htm")

    End Sub
End Class
End Namespace
