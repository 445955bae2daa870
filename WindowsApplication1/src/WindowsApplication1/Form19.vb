' Keeps a list of calibrated measuring instruments in one delimiter-separated text file, shows it
' in a grid with expired entries highlighted, and exports it as an HTML document for Word, a saved
' file or an in-form browser. sagrus is the central reload: it parses the file, and for every five
' fields grupa adds a grid row, fills the parallel Masif lists and appends an HTML table row to
' A3. doc then writes the full document to a temp file. Adding (Button1), deleting (Button3) and
' editing (Button9, then Button1, then Timer7) each rebuild the file text, pass it to sapis_set1
' through shared S_ variables, and call sagrus again. Panels and buttons are hidden by resizing
' them to zero and shown by restoring their sizes.
Namespace WindowsApplication1
Public Class Form19

    Public holod_file As String
    Public nnn_file As String
    Dim element As Integer
    ''' <summary>
    ''' Number of records still to read from the current line; grupa decrements it and does nothing
    ''' once it reaches zero.
    ''' </summary>
    Dim Nom As Integer
    ''' <summary>
    ''' Read cursor into fields, shared with grupa; sagrus resets it to 0 for each line, and each
    ''' grupa call advances it by five.
    ''' </summary>
    Dim n As Integer

    ''' <summary>
    ''' Fields of the most recently parsed line: five per record, plus one trailing empty field
    ''' after the last record's closing delimiter.
    ''' </summary>
    Dim fields As String()
    Dim kolon1 As String
    Dim kolon2 As String
    Dim fr1 As String
    ''' <summary>
    ''' HTML template fragments; the exported document is always fr1 + A1 + fr2 + A2 + fr3 + A3 +
    ''' fr6.
    ''' </summary>
    Dim fr0 As String
    Dim fr01 As String
    Dim fr2 As String
    Dim fr3 As String
    Dim fr6 As String
    ''' <summary>
    ''' AO holds one generated table row; A3 accumulates all rows for the document body.
    ''' </summary>
    Dim AO As String
    Dim A1 As String
    Dim A2 As String
    Dim A3 As String
    Dim filename_tmp As String
    ''' <summary>
    ''' Running 1-based row number shown in the first grid column; sagrus resets it to 0.
    ''' </summary>
    Dim Lob6 As Integer
    ''' <summary>
    ''' Password taken from Form11 in Button7 and compared with TextBox1 in Button6.
    ''' </summary>
    Dim parol As String
    Dim oper As String
    Dim vd As String
    Dim vd2 As String
    Dim vd3 As String
    ''' <summary>
    ''' Today's date as an integer in yyyymmdd form, compared against each record's expiry.
    ''' </summary>
    Dim vd_nom As Integer
    Public f11 As New Form11

    ''' <summary>
    ''' Index of the selected record, used by Button3 to delete.
    ''' </summary>
    Dim nS As Integer

    ''' <summary>
    ''' Parallel lists with the same index for the same record: Masif holds purpose, Masif2 "name №
    ''' number", Masif3 calibration date, Masif4 displayed expiry status, Masif5 operator, Masif6
    ''' raw expiry date. Masif4 is never written back to the file.
    ''' </summary>
    Dim Masif As New List(Of String)()
    Dim Masif2 As New List(Of String)()
    Dim Masif3 As New List(Of String)()
    Dim Masif4 As New List(Of String)()
    Dim Masif5 As New List(Of String)()
    Dim Masif6 As New List(Of String)()
    ''' <summary>
    ''' Relative path, resolved against the current working directory.
    ''' </summary>
    Dim filename As String = "./moduli/power/power.haccp"
    ''' <summary>
    ''' Text3, Text4 and Text5 hold the calibration date, expiry date and operator set by Button7
    ''' and written by Button1.
    ''' </summary>
    Dim Text3 As String
    Dim Text4 As String
    Dim Text5 As String
    Dim S_put As String
    Dim Zm As Integer
    ''' <summary>
    ''' Set to 1 by Button9, so the next Button1 save counts as an edit and the old copy is removed
    ''' afterwards.
    ''' </summary>
    Dim udal_obnov As Integer
    ''' <summary>
    ''' Position of the record being edited once Button1 has placed the new copy in front of it.
    ''' </summary>
    Dim udal_obnov_NS As Integer

    ''' <summary>
    ''' Covers the form with Label10 while loading, reads the template fragments, optionally runs
    ''' Form70 against a network folder, then loads the list.
    ''' </summary>
    Private Sub Form19_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '(1~1)--------------------------------
        Label10.BringToFront()               '
        Label10.Visible = True
        Label10.Size = New Size(1236, 633)   '
        Label10.Location = New Point(0, 0)   '
        '(1~1)------------------------------
        S_server_skac = 0

        Panel7.Visible = False
        Panel7.Location = New Point(90, 30)
        Panel7.Size = New Size(900, 752)

        Me.WindowState = FormWindowState.Maximized

        ' haccp is the main form; its PictureBox5 stays disabled until Timer1 sees baga19 = 7 and
        ' closes this form.
        haccp.Timer1.Start() '(30-07-2014)
        TextBox2.Enabled = False
        haccp.GroupBox3.Visible = True
        haccp.Panel1.Size = New Size(0, 0)
        haccp.Label12.Text = "Перелік вимірювальної техніки яка пройшла калібрування"
        haccp.ToolStripButton5.Enabled = False
        haccp.КалибровкаИзмерительнойТехникиToolStripMenuItem.Enabled = False
        ' Zero size hides the row action buttons until a record row is clicked.
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
        GroupBox2.Location = New Point(145, 419)
        GroupBox2.Size = New Size(0, 0)
        GroupBox4.Size = New Size(851, 100)
        Timer1.Start()
        Timer2.Start()          '(04-08-2014)


        haccp.PictureBox5.Enabled = False '070814
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/power/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/power/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/power/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/power/fr01.txt")

        ' Puts haccp.Licensia between kolon1 and kolon2 inside fr0 and fr01, so it appears in
        ' every exported document.
        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/power/fr2.txt")
        fr3 = My.Computer.FileSystem.ReadAllText("./moduli/power/fr3.txt")
        fr6 = My.Computer.FileSystem.ReadAllText("./moduli/power/fr6.txt")

        ' S_vkl is only assigned when the settings file exists; otherwise it keeps whatever value
        ' it already had.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))

        If S_vkl = 1 Then 'S_vkl


            If My.Computer.FileSystem.FileExists("moduli\set.txt") = True Then
                ' Only the first line of set.txt is used as the server path.
                S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
            End If
            ' A trailing slash or backslash is stripped so appending "\moduli\power" does not
            ' double the separator.
            If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If


            ' Form70 is shown modally only when a network is available and the folder exists;
            ' S_server_skac = 1 records that it ran. Otherwise a message is shown and loading
            ' continues with the local file.
            If My.Computer.Network.IsAvailable Then
                If My.Computer.FileSystem.DirectoryExists(S_put & "\moduli\power") Then
                    Dim f70 As New Form70
                    f70.S_put = S_put
                    f70.vibor_obnov = 2
                    f70.ShowDialog()
                    S_server_skac = 1
                Else
                    MessageBox.Show(" Не могу найти сетевой ресурс " & S_put & "\moduli\power" & vbCrLf & "Обновление с локального сервера невозможно", "Сообщение")
                End If
            Else
                MessageBox.Show(" Нет сети " & S_put & "\moduli\power" & vbCrLf & "Обновление с локального сервера невозможно", "Сообщение")
            End If

        End If 'S_vkl

        ' Runs after Form70 closes, so the grid reflects power.haccp as it stands then.
        sagrus()

        DataGridView1.Focus()
        Label10.Visible = False '(22-07-2014)
    End Sub
    ''' <summary>
    ''' Takes the next five fields at cursor n and appends them to the lists. Also adds one grid row
    ''' and one HTML row. sagrus calls it Nom times per line.
    ''' </summary>
    Sub grupa()
        Dim Data_ost As String
        Dim Nom_kib As String
        Dim Naim_kib As String
        Dim Data_vved As String
        Dim Osob_kib As String
        Dim Ln2 As Integer
        Dim Ln As Integer
        Dim Ln3 As Integer
        Dim tx As String
        ' nRow is the 0-based index of the row added below, while Lob6 becomes the 1-based number
        ' shown; the first call gives nRow 0 and Lob6 1.
        Dim nRow As Integer = Lob6
        Lob6 = Lob6 + 1
        Dim vd6 As String
        Dim vd7 As String
        Dim vd8 As String
        Dim vd9 As String
        Dim vd_nom3 As Integer
        Dim x6 As Integer
        x6 = 0
        If Nom > 0 Then

            Nom_kib = fields(n)
            n = n + 1
            Masif.Add(Nom_kib)
            Naim_kib = fields(n)
            Ln = Val(fields(n))
            n = n + 1
            Masif2.Add(Naim_kib)
            Data_vved = fields(n)
            Ln2 = Val(fields(n))
            n = n + 1
            Masif3.Add(Data_vved)
            Data_ost = fields(n)
            Masif6.Add(Data_ost)
            Ln3 = Val(fields(n))
            vd6 = Trim(Data_ost)
            ' The expiry must be at least ten characters in dd.mm.yyyy form. Year, month and day
            ' are cut out and concatenated as "yyyymmdd", then implicitly converted to Integer, so
            ' a numeric comparison orders the dates.
            vd7 = vd6.Substring(6, 4)
            vd8 = vd6.Substring(3, 2)
            vd9 = vd6.Substring(0, 2)
            vd_nom3 = vd7 + vd8 + vd9
            ' When today is past the expiry, only the displayed text and Masif4 change; Masif6
            ' keeps the raw date for rewrites.
            If vd_nom > vd_nom3 Then
                Data_ost = "Термін дії калібрування закінчився"
                vd6 = Data_ost
            End If
            Dim xx As Integer
            tx = Trim(fields(n))

            n = n + 1
            Masif4.Add(Data_ost)
            Osob_kib = fields(n)
            n = n + 1
            Masif5.Add(Osob_kib)
            Nom = Nom - 1
            xx = tx.Length
            ' An expiry field that is empty after trimming is shown as "Нет".
            If xx < 1 Then Data_ost = "Нет"

            DataGridView1.Rows.Add(Lob6, Naim_kib, Data_vved, Data_ost, Osob_kib) '(04-08-14)
            ' Highlights the row just added by its nRow index. sagrus resets the TextBox2 colour
            ' before parsing, and process, run afterwards, replaces its text.
            If vd_nom > vd_nom3 Then

                DataGridView1.Rows(nRow).DefaultCellStyle.BackColor = Color.Gold
                TextBox2.BackColor = Color.Gold
                TextBox2.Text = "Термін дії калібрування деяких приладів закінчився"
            End If               '(04-08-14)

            AO = ""

            ' One table row per record, appended to A3 in file order, with every cell centred in
            ' the same small font.
            AO = "<tr>" &
"<td><div align='center'><font size='2'>" &
Lob6 & "</td>" &
"<td><div align='center'><font size='2'>" &
Naim_kib & "</td>" &
"<td><div align='center'><font size='2'>" &
Data_vved & "</td>" &
"<td><div align='center'><font size='2'>" &
Data_ost & "</td>" &
"<td><div align='center'><font size='2'>" &
Osob_kib & "</td>" &
"</tr>"

            A3 = A3 + AO

        End If '' Nom <>0

    End Sub
    ''' <summary>
    ''' Builds the full document from the current A1 and A3 and writes it to a new temp file, whose
    ''' path is kept in filename_tmp for PictureBox2. A2 is always empty here.
    ''' </summary>
    Sub doc()
        Dim tx As String
        tx = "текст"
        A1 = Label1.Text
        A2 = ""
        A2 = A2.Replace(vbCrLf, "<br>")
        Dim S_prot2 As String
        S_prot2 = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        ' GetTempFileName creates a fresh file on every call; sagrus calls doc once per parsed
        ' line.
        filename_tmp = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.WriteAllText(filename_tmp, S_prot2, False)

    End Sub 'сохранение во временный файл полной информации

    ''' <summary>
    ''' Drops haccp from topmost so the Word window can appear above it, regenerates the temp file,
    ''' then opens it through late-bound COM automation, which needs Word installed.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal

        doc()
        Dim app2 As Object
        app2 = CreateObject("Word.Application")
        app2.Visible = True
        app2.Documents.Open(filename_tmp)

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        SaveFileDialog1.FileName = "калибровка.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the document from the A1 to A3 already built, without recomputing them; the local
    ''' filename_tmp shadows the field, so the temp path is untouched.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim filename_tmp As String
        filename_tmp = SaveFileDialog1.FileName
        Dim S_prot2 As String
        S_prot2 = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        My.Computer.FileSystem.WriteAllText(filename_tmp, S_prot2, False)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Starts a new entry: udal_obnov = 0 makes Button1 only add, without removing an old copy.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        udal_obnov = 0
        GroupBox5.Size = New Size(848, 418)
        GroupBox5.Location = New Point(106, 97)
    End Sub

    ''' <summary>
    ''' Reveals GroupBox1 only when TextBox1 matches the password stored by Button7.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim S_pol As String
        S_pol = TextBox1.Text

        If parol <> S_pol Then
            MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
            Exit Sub
        End If
        GroupBox1.Location = New Point(145, 419)
        GroupBox1.Size = New Size(834, 200)
        GroupBox2.Size = New Size(0, 0)
        GroupBox4.Size = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Polls haccp.baga19; the value 7 closes this form and re-enables PictureBox5.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If haccp.baga19 = 7 Then '080814--->
            Timer1.Stop()
            haccp.PictureBox5.Enabled = True
            Me.Close()
        End If '080814--->
    End Sub

    ''' <summary>
    ''' Rows at or after Masif.Count, such as the grid's new-row placeholder, have no record, so the
    ''' action buttons stay hidden. Otherwise Timer3 starts and the buttons regain their sizes.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentCell.RowIndex >= Masif.Count Then
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
            Button9.Size = New Size(0, 0)
        Else
            Timer3.Start()

            Button3.Size = New Size(187, 28)
            Button4.Size = New Size(100, 28)
            Button9.Size = New Size(147, 28)


        End If

    End Sub
    ''' <summary>
    ''' Sets nS to the current grid row when records exist, else 0, and shows that record's purpose
    ''' in TextBox2. This relies on grid rows and Masif lists sharing order.
    ''' </summary>
    Sub process()
        nS = 0
        If Masif.Count > 0 Then
            TextBox2.Text = Masif(0)
            nS = DataGridView1.CurrentCell.RowIndex
        End If
        If nS < Masif.Count Then '
            TextBox2.Text = Masif(nS)
        Else '
            TextBox2.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Cancels entry: collapses the entry and password groups and restores GroupBox4.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New Size(0, 0)
        GroupBox2.Size = New Size(0, 0)
        Label2.Text = ""
        Label3.Text = ""
        GroupBox4.Size = New Size(851, 100)

    End Sub

    ''' <summary>
    ''' Validates the entry fields, then prepends the new record to the file text and saves it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim DL1 As Integer
        Dim DL2 As Integer
        Dim DL3 As Integer
        Dim tx As String
        Dim Netu As String = Trim(TextBox4.Text)
        Dim Naim As String = Trim(TextBox3.Text)
        Dim Nomer As String = Trim(TextBox5.Text)

        DL1 = Netu.Length  'призначення
        DL2 = Naim.Length  'найменування
        DL3 = Nomer.Length  'номер

        ' The name and purpose need at least 6 characters after trimming and the number at least
        ' 1; only the first failing check is reported.
        If DL2 < 6 Then
            MessageBox.Show(" Введіть найменування вимірювальної техніки", "Повідомлення")
        ElseIf DL1 < 6 Then
            MessageBox.Show(" Введіть призначення вимірювальної техніки", "Повідомлення")
        ElseIf DL3 < 1 Then
            MessageBox.Show(" Введіть номер вимірювальної техніки", "Повідомлення")
        Else

            Dim S_priam As String
            S_priam = My.Computer.FileSystem.ReadAllText(filename)

            ' The new record goes before the existing text, so it becomes the first row. Name and
            ' number are joined as "name № number", which Button9 splits again. Each field is
            ' followed by the delimiter, keeping the file a sequence of five-field groups.
            tx = Netu + "#12131415161718#" + Naim + " № " + Nomer + "#12131415161718#" _
            + Text3 + "#12131415161718#" +
            Text4 + "#12131415161718#" +
            Text5 + "#12131415161718#" + S_priam

            ' These shared variables carry the file name, text and folder to sapis_set1; sagrus
            ' then reloads the grid from filename.
            S_priam_filename = filename
            S_priam_Text = tx
            S_priam_False = False
            S_pusk = 0
            S_file = "power.haccp"
            S_katalog = "moduli/power"
            S_sapis = tx
            sapis_set1()
            sagrus()
            GroupBox1.Location = New Point(0, 0)
            GroupBox1.Size = New Size(0, 0)
            GroupBox2.Size = New Size(0, 0)
            Label2.Text = ""
            Label3.Text = ""
            GroupBox4.Size = New Size(851, 100)
            ' In edit mode the old copy has moved one position later; Timer7 removes it after this
            ' handler returns.
            If udal_obnov = 1 Then
                Timer7.Start()  ' запускаем таймер , для того чтобы обновить текущую запись 
                udal_obnov = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry UI, recomputes today's yyyymmdd value, clears the grid and rebuilds rows,
    ''' lists and A3 from the file.
    ''' </summary>
    Sub sagrus()
        Dim vd7 As String
        Dim vd8 As String
        Dim vd9 As String
        GroupBox5.Size = New Size(0, 0)
        GroupBox5.Location = New Point(0, 0)
        TextBox2.BackColor = Color.WhiteSmoke
        TextBox2.Text = ""

        ' Data_cas2's result is sliced at the same positions as the stored dates, so it must share
        ' the dd.mm.yyyy layout.
        vd3 = Data_cas2()
        vd7 = vd3.Substring(6, 4)
        vd8 = vd3.Substring(3, 2)
        vd9 = vd3.Substring(0, 2)
        vd_nom = vd7 + vd8 + vd9

        GroupBox1.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        GroupBox1.Size = New Size(0, 0)
        Label3.Text = ""
        Label2.Text = ""

        Lob6 = 0
        AO = ""
        A3 = ""
        DataGridView1.Rows.Clear()
        ' Every writer in this form uses this same delimiter.
        Dim delimiter As String = "#12131415161718#"
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
            MyReader.SetDelimiters(delimiter)
            While Not MyReader.EndOfData
                fields = MyReader.ReadFields()
                ' Record count k comes from 5k fields plus one trailing empty field, so 11 fields
                ' give (11 - 1) / 5 = 2. "/" yields a Double that the Integer assignment rounds.
                element = fields.Length
                element = element - 1
                element = element / 5
                n = 0
                Nom = element
                ' The lists are cleared per line, while the grid and Lob6 are not.
                Masif.Clear()
                Masif2.Clear()
                Masif3.Clear()
                Masif4.Clear()
                Masif5.Clear()
                Masif6.Clear()
                For n1 As Integer = 1 To Nom
                    grupa()
                Next
                ' Regenerates the temp document and refreshes the selection text after each line.
                doc()
                process()
            End While

        End Using


    End Sub

    ''' <summary>
    ''' Hides the action buttons without changing any data.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Deletes the record at nS from the lists, rewrites the file from what remains, and reloads.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim V1 As String
        Dim V2 As String
        Dim V3 As String
        Dim k7 As String
        Dim v_d As String
        Dim v_n As String
        Dim v_f As String
        Dim xk As Integer
        Dim k3 As Integer

        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
        ' nS comes from process via Timer3 and must be a valid list index.
        Masif.RemoveAt(nS)
        Masif2.RemoveAt(nS)
        Masif3.RemoveAt(nS)
        Masif6.RemoveAt(nS)
        Masif5.RemoveAt(nS)
        Zm = Masif.Count
        V1 = ""

        xk = 0
        ' Writes each record as purpose, name, calibration date, raw expiry (Masif6) and operator,
        ' each followed by the delimiter. This is the order grupa reads, and an empty list yields
        ' empty text.
        For k3 = 1 To Zm
            v_d = Masif(xk)
            v_n = Masif2(xk)
            V2 = Masif3(xk)
            v_f = Masif6(xk)
            V3 = Masif5(xk)
            k7 = V1 + v_d + "#12131415161718#" + v_n + "#12131415161718#" + V2 + "#12131415161718#" + v_f + "#12131415161718#" + V3 + "#12131415161718#"
            V1 = k7
            xk = xk + 1
        Next
        S_priam_filename = filename
        S_priam_Text = V1
        S_priam_False = False
        S_pusk = 0
        S_file = "power.haccp"
        S_katalog = "moduli/power"
        S_sapis = S_priam_Text
        sapis_set1()

        sagrus()
    End Sub

    ''' <summary>
    ''' Refresh: hides the action buttons and reloads from the file.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        GroupBox4.Size = New Size(851, 100)
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
        sagrus()

    End Sub

    ''' <summary>
    ''' Asks Form11 for an operator, then fills the calibration labels and the values Button1 will
    ''' save.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click '090814
        Dim xx As Integer
        Dim vd5 As String
        Dim vd_nom2 As Integer

        GroupBox5.Size = New Size(0, 0)
        GroupBox5.Location = New Point(0, 0)
        f11.WindowState = FormWindowState.Normal
        f11.ShowDialog()
        Dim fel As String
        fel = f11.f11oper
        fel = Trim(fel)
        xx = fel.Length
        ' Operator names shorter than two characters after trimming leave everything unchanged.
        If xx > 1 Then  '8+

            GroupBox4.Size = New Size(0, 0)
            Label2.Text = "Оператор ХАССП:  " + f11.f11oper
            Label7.Text = "Калібрування проводив:  " + f11.f11oper
            Text5 = f11.f11oper
            vd = Data_cas2()
            Label6.Text = "Дата проведення калібрування:  " + vd
            Text3 = vd
            ' The expiry is the same day and month with Val(year) + 1 put in place of the year;
            ' Replace changes every occurrence of those four characters in vd.
            vd5 = vd.Substring(6, 4)
            vd_nom2 = Val(vd5) + 1

            Label8.Text = "Дата закінчення дії калібрування: " + vd.Replace(vd5, vd_nom2)

            Text4 = vd.Replace(vd5, vd_nom2)
            parol = f11.f11parol
            oper = f11.f11oper
            GroupBox2.Size = New Size(851, 130)
            Label3.Text = "Вкажіть пароль оператора HACCP"
            TextBox1.Text = "123"

        End If '8+
    End Sub
    ''' <summary>
    ''' Fires once after load: clears the grid selection and TextBox2, then stops itself.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        DataGridView1.ClearSelection()
        TextBox2.Text = ""
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Once a record row is clicked, this keeps calling process on every tick, so nS follows the
    ''' current cell.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        process()
    End Sub

    ''' <summary>
    ''' Writes the same composed document to moduli\monit.htm, overwriting it, and shows it in
    ''' WebBrowser1 by absolute path from the current directory.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click

        Panel7.Visible = True
        PictureBox6.Visible = False

        A1 = Label1.Text
        A2 = ""
        A2 = A2.Replace(vbCrLf, "<br>")
        Dim S_prot2 As String
        S_prot2 = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6

        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", S_prot2, False)

        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")


    End Sub

    ''' <summary>
    ''' Closes the preview panel and brings back its open icon.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        Panel7.Visible = False
        PictureBox6.Visible = True

    End Sub

    ''' <summary>
    ''' Loads the selected record into the entry text boxes and sets edit mode. udal_obnov_NS is nS
    ''' + 1 because Button1 will place the new copy in front.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click    '(4-7-2015)
        nS = DataGridView1.CurrentCell.RowIndex
        udal_obnov_NS = nS + 1
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
        Dim V1 As String
        Dim V2 As String
        Dim sinfo1 As String
        Dim sinfo2 As String
        Dim Nn As Integer


        V1 = Masif(nS)  'взять данные калибрующегося 
        V2 = Masif2(nS)
        ' The name must contain " №": "Термометр № 45" gives Nn = 9, name "Термометр" and, after
        ' Trim and Substring(1), number " 45", which Button1 trims again.
        Nn = V2.IndexOf(" №")
        sinfo1 = V2.Substring(0, Nn)
        sinfo1 = Trim(sinfo1)
        sinfo2 = V2.Substring(Nn)

        sinfo2 = Trim(sinfo2)
        sinfo2 = sinfo2.Substring(1)


        TextBox3.Text = sinfo1
        TextBox5.Text = sinfo2
        TextBox4.Text = V1
        GroupBox5.Size = New Size(848, 418) ' памятка
        GroupBox5.Location = New Point(106, 97)
        udal_obnov = 1
    End Sub

    ''' <summary>
    ''' Runs after an edit save, once the new copy is already in the file. Reloads so the lists
    ''' include it, removes the old copy, rewrites the file and reloads again, with otmen_lokal_info
    ''' set to 1 only during this work.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick 'Обновление 

        Timer7.Stop() ' удаляем текущую запись 
        sagrus()

        otmen_lokal_info = 1
        Dim V1 As String
        Dim V2 As String
        Dim V3 As String
        Dim k7 As String
        Dim v_d As String
        Dim v_n As String
        Dim v_f As String
        Dim xk As Integer
        Dim k3 As Integer

        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button9.Size = New Size(0, 0)
        ' After the reload, index 0 is the new copy; editing the third row (nS 2) puts the old
        ' copy at index 3.
        Masif.RemoveAt(udal_obnov_NS)
        Masif2.RemoveAt(udal_obnov_NS)
        Masif3.RemoveAt(udal_obnov_NS)
        Masif6.RemoveAt(udal_obnov_NS)
        Masif5.RemoveAt(udal_obnov_NS)
        Zm = Masif.Count
        V1 = ""

        xk = 0
        For k3 = 1 To Zm
            v_d = Masif(xk)
            v_n = Masif2(xk)
            V2 = Masif3(xk)
            v_f = Masif6(xk)
            V3 = Masif5(xk)
            k7 = V1 + v_d + "#12131415161718#" + v_n + "#12131415161718#" + V2 + "#12131415161718#" + v_f + "#12131415161718#" + V3 + "#12131415161718#"
            V1 = k7
            xk = xk + 1
        Next
        S_priam_filename = filename
        S_priam_Text = V1
        S_priam_False = False
        S_pusk = 0
        S_file = "power.haccp"
        S_katalog = "moduli/power"
        S_sapis = S_priam_Text
        sapis_set1()

        sagrus()

        otmen_lokal_info = 0

    End Sub

End Class
End Namespace
