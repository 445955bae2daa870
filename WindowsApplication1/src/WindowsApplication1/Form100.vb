Imports System
Imports System.Timers
Namespace WindowsApplication1
Public Class Form100
    Public holod_file As String
    Public nnn_file As String
    ''' <summary>
    ''' Number of five-field records on the line being parsed, worked out in sagrus.
    ''' </summary>
    Private element As Integer
    ''' <summary>
    ''' Nom counts down the records grupa still has to read, and n is the index in fields of the
    ''' next field to read.
    ''' </summary>
    Private Nom As Integer
    Private n As Integer
    Private fields() As String
    Private kolon1 As String
    Private kolon2 As String
    ''' <summary>
    ''' fr0, fr01, fr2, fr3, fr6, kolon1 and kolon2 hold HTML template pieces read at load; fr1
    ''' joins fr0, kolon1, haccp.Licensia, kolon2 and fr01.
    ''' </summary>
    Private fr1 As String
    Private fr0 As String
    Private fr01 As String
    Private fr2 As String
    Private fr3 As String
    Private fr6 As String
    ''' <summary>
    ''' AO holds one HTML table row, A3 collects all rows, A1 takes Label1's text, and A2 is always
    ''' empty when the page is assembled.
    ''' </summary>
    Private AO As String
    Private A1 As String
    Private A2 As String
    Private A3 As String
    Private filename_tmp As String
    ''' <summary>
    ''' Running 1-based row number; right after grupa adds a row, Lob6 - 1 is that row's grid index.
    ''' </summary>
    Private Lob6 As Int32
    Private parol As String
    Private oper As String
    Private vd As String
    Private vd2 As String
    Private vd3 As String
    ''' <summary>
    ''' Today's date as a yyyymmdd integer, compared with each expiry date in grupa.
    ''' </summary>
    Private vd_nom As Integer
    Public f11 As New Form11
    ''' <summary>
    ''' Index of the selected record in the Masif lists, set by process and Button7.
    ''' </summary>
    Private nS As Integer
    ''' <summary>
    ''' Parallel lists where one index is one record: Masif the verifying body, Masif2 the name with
    ''' number, Masif3 the verification date, Masif4 the expiry as displayed, Masif5 the document,
    ''' Masif6 the raw expiry. Rebuilds write Masif6, so the "expired" text in Masif4 never reaches
    ''' the file.
    ''' </summary>
    Dim Masif As New List(Of String)
    Dim Masif2 As New List(Of String)
    Dim Masif3 As New List(Of String)
    Dim Masif4 As New List(Of String)
    Dim Masif5 As New List(Of String)
    Dim Masif6 As New List(Of String)
    Dim filename As String = "./moduli/power2/power.haccp"
    ''' <summary>
    ''' Verification date, expiry date and document string of the record being entered, joined into
    ''' the record by Button1.
    ''' </summary>
    Dim Text3 As String
    Dim Text4 As String
    Dim Text5 As String
    Dim S_put As String
    Dim Zm As Integer
    Dim PO1 As String
    Dim PO2 As String
    Dim PO3 As String
    ''' <summary>
    ''' Set to 1 when entry starts from Button7 (edit); after a successful save Timer7 then removes
    ''' the old copy at udal_obnov_NS.
    ''' </summary>
    Dim udal_obnov As Integer
    Dim udal_obnov_NS As Integer
    ''' <summary>
    ''' 0 while the expiry picker still follows the verification date; 1 once the expiry picker has
    ''' changed.
    ''' </summary>
    Dim kon_pov As Integer
    Public woswr_vibor As String
    Private Sub Form100_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' woswr_vibor is a String compared with numbers through implicit conversion; Button18 only
        ' appears when it converts to a positive value.
        If woswr_vibor > 0 Then
            Button18.Visible = True
        Else
            Button18.Visible = False
        End If

        kon_pov = 0
        ' Label10 is stretched over the whole form as a cover while the file loads, and it is
        ' hidden again after sagrus.
        Label10.BringToFront()
        Label10.Visible = True
        Label10.Size = New Size(1236, 633)
        Label10.Location = New Point(0, 0)


        S_server_skac = 0

        Panel7.Visible = False
        Panel7.Location = New Point(90, 30)
        Panel7.Size = New Size(900, 752)

        Me.WindowState = FormWindowState.Maximized

        haccp.Timer1.Start()
        TextBox2.Enabled = False

        haccp.GroupBox3.Visible = True
        haccp.Panel1.Size = New Size(0, 0)
        haccp.Label12.Text = "Перечень измерительной техники которая прошла поверку"
        haccp.ToolStripButton21.Enabled = False
        haccp.ПоверкаИзмерительнойТехникиToolStripMenuItem.Enabled = False
        ' Controls in this form are hidden by shrinking them to zero size instead of setting
        ' Visible; CellClick and the entry buttons size them back.
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)
        GroupBox2.Location = New Point(145, 419)
        GroupBox2.Size = New Size(0, 0)
        GroupBox4.Size = New Size(851, 100)
        ' Timer1 keeps polling the main form for the close request; Timer2 fires once to clear the
        ' grid selection that the first load leaves.
        Timer1.Start()
        Timer2.Start()

        haccp.PictureBox16.Enabled = False


        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/power2/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/power2/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/power2/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/power2/fr01.txt")

        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/power2/fr2.txt")
        fr3 = My.Computer.FileSystem.ReadAllText("./moduli/power2/fr3.txt")
        fr6 = My.Computer.FileSystem.ReadAllText("./moduli/power2/fr6.txt")

        ' The server update runs only when setvkl.haccp parses to 1; a missing file leaves S_vkl
        ' as it was.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If S_vkl = 1 Then

            If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
                S_put = My.Computer.FileSystem.ReadAllText("moduli\set.txt")
                S_put = Trim(S_put)
                ' Only the first line of set.txt is used as the server path.
                If S_put.IndexOf(vbCrLf) > -1 Then
                    S_put = S_put.Substring(0, S_put.IndexOf(vbCrLf))
                    S_put = Trim(S_put)
                End If
            End If

            ' A trailing slash is removed so that appending "\moduli\power2" does not double it,
            ' e.g. "X:\data\" becomes "X:\data" and then "X:\data\moduli\power2".
            If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If

            If My.Computer.Network.IsAvailable Then
                If My.Computer.FileSystem.DirectoryExists(S_put + "\moduli\power2") Then
                    ' Form70 runs modally with vibor_obnov = 2 before sagrus, so the list is read
                    ' only after it returns.
                    Dim f70m As Form70 = New Form70
                    f70m.S_put = S_put
                    f70m.vibor_obnov = 2
                    f70m.ShowDialog()
                    S_server_skac = 1
                Else
                    Dim result1 = MessageBox.Show(" Не могу найти сетевой ресурс " + S_put + "\moduli\power2" + vbCrLf + "Обновление с локального сервера невозможно", "Сообщение")
                End If
            Else
                Dim result1 = MessageBox.Show(" Нет сети " + S_put + "\moduli\power2" + vbCrLf + "Обновление с локального сервера невозможно", "Сообщение")
            End If

        End If

        sagrus()
        DataGridView1.Focus()

        Label10.Visible = False

    End Sub

    ''' <summary>
    ''' Reads the next five fields starting at n and advances n; sagrus calls it once per record,
    ''' with Nom still above zero.
    ''' </summary>
    Public Sub grupa()

        Dim k1 As Integer
        Dim k4 As Integer
        Dim k5 As Integer
        Dim p7l1 As String
        Dim p7l As String
        Dim p7k As String
        Dim p7 As String
        Dim p7m As String
        Dim p7d As String
        Dim Dat_dok As Integer
        Dim Dat_dok_str As String
        Dim Dat_god As String
        Dim Dat_mes As String
        Dim Dat_den As String

        Dim chislo_param As Integer
        Lob6 = Lob6 + 1
        chislo_param = 0

        If Nom > 0 Then
            ' Fields are read in the fixed order body, name with number, verification date, expiry
            ' date, document, which is the order Button1 and the rebuilds write.
            p7l1 = fields(n) 'Орган проведення повірки
            n = n + 1
            Masif.Add(p7l1)

            p7l = fields(n) 'Найменування приладу
            k5 = Val(fields(n))
            n = n + 1
            Masif2.Add(p7l)

            p7k = fields(n) 'Дата проведення повірки
            k4 = Val(fields(n))
            n = n + 1
            Masif3.Add(p7k)

            p7 = fields(n) 'Дата закінчення дії повірки
            Masif6.Add(p7)
            k1 = Val(fields(n))
            Dat_dok_str = Trim(p7)

            ' The expiry must be "dd.mm.yyyy": the parts are joined as year, month, day and
            ' converted implicitly, e.g. "25.03.2024" gives 20240325, so integer order is date
            ' order. A shorter string makes Substring throw.
            Dat_god = Dat_dok_str.Substring(6, 4)
            Dat_mes = Dat_dok_str.Substring(3, 2)
            Dat_den = Dat_dok_str.Substring(0, 2)
            Dat_dok = Dat_god + Dat_mes + Dat_den
            ' E.g. today 20250401 > 20240325, so the displayed expiry is replaced by the "expired"
            ' text.
            If vd_nom > Dat_dok Then
                p7 = "Термін дії повірки закінчився"
                Dat_dok_str = p7
            End If

            ' n has not moved yet, so p7m is the same raw expiry field, trimmed; n advances only
            ' after this read.
            p7m = Trim(fields(n))
            n = n + 1
            ' Masif4 receives the display text before the empty-field check changes p7 to "Нет".
            Masif4.Add(p7)
            p7d = fields(n) 'Найменування, номер, дата  повірочного  документу
            n = n + 1
            Masif5.Add(p7d)

            Nom = Nom - 1
            chislo_param = p7m.Length
            If chislo_param < 1 Then p7 = "Нет"

            DataGridView1.Rows.Add(Lob6, p7l, p7k, p7, p7d)

            If vd_nom > Dat_dok Then
                ' Rows(Lob6 - 1) is the row just added, because sagrus clears the grid and resets
                ' Lob6 together.
                DataGridView1.Rows(Lob6 - 1).DefaultCellStyle.BackColor = Color.Gold
                TextBox2.BackColor = Color.Gold
                TextBox2.Text = "Термін дії повірки деяких приладів закінчився"
            End If

            AO = ""
            AO = "<tr><td><div align='center'><font size='2'>" & Lob6 & "</td><td><div align='center'><font size='2'>" & p7l & "</td><td><div align='center'><font size='2'>" & p7k & "</td><td><div align='center'><font size='2'>" & p7 & "</td><td><div align='center'><font size='2'>" & p7d & "</td></tr>"

            A3 = A3 + AO

        End If

    End Sub

    ''' <summary>
    ''' Builds the page from the template pieces, Label1 text and the rows in A3, and writes it to a
    ''' new temp file each call; filename_tmp keeps the latest for PictureBox2.
    ''' </summary>
    Public Sub doc()

        Dim text_str As String
        text_str = "текст"
        A1 = Label1.Text
        A2 = ""
        A2 = A2.Replace(vbCrLf, "<br>")

        Dim textstr As String = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, textstr, False)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ' The main form is taken off top-most so Word's window can appear in front of it.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()
        Dim objWord
        ' Late-bound COM automation: Word is started and opens the temp file, whose content is the
        ' HTML page.
        objWord = CreateObject("Word.Application")
        objWord.Visible = True
        objWord.Documents.Open(filename_tmp)


    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        SaveFileDialog1.FileName = "поверка.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim FName As String = SaveFileDialog1.FileName
        ' The same HTML text as doc, built from A1 and A3 left by the last sagrus; only the chosen
        ' name ends in .doc.
        Dim textstr As String = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        My.Computer.FileSystem.WriteAllText(FName, textstr, False)
    End Sub


    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim kont1 As String = Data_cas2()
        DateTimePicker1.Text = Data_cas2()
        Dim god1 As String = kont1.Substring(6, 4)
        Dim god_val As Integer = Val(god1) + 1
        ' Expiry defaults to one year later by replacing the year digits, e.g. "15.03.2024"
        ' becomes "15.03.2025".
        DateTimePicker2.Text = kont1.Replace(god1, god_val)

        DateTimePicker3.Text = Data_cas2()

        ' Reset after the picker assignments, since a ValueChanged on DateTimePicker2 sets kon_pov
        ' to 1.
        kon_pov = 0
        udal_obnov = 0

        f11.WindowState = FormWindowState.Normal
        ' Form11 picks the operator; an operator name longer than one character moves on to the
        ' password step with that operator's password kept in parol.
        f11.ShowDialog()
        Dim kont2 As String = f11.f11oper
        kont2 = Trim(kont2)
        Dim chislo_param As Integer = kont2.Length

        If chislo_param > 1 Then
            GroupBox4.Size = New Size(0, 0)
            Label2.Text = "Оператор ХАССП:  " + f11.f11oper
            Text5 = f11.f11oper
            vd = Data_cas2()
            Text3 = vd
            Dim god2 As String = vd.Substring(6, 4)
            Dim god_val2 As Integer = Val(god2) + 1
            Text4 = vd.Replace(god2, god_val2)
            parol = f11.f11parol
            oper = f11.f11oper
            GroupBox2.Size = New Size(851, 130)
            Label3.Text = "Вкажіть пароль оператора HACCP"
            TextBox1.Text = "123"
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim vvod_parol As String = TextBox1.Text
        ' A match with the password taken from Form11 opens GroupBox1, the record entry panel.
        If parol <> vvod_parol Then
            Dim result_par = MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
        Else

            GroupBox1.Location = New Point(145, 419)
            GroupBox1.Size = New Size(834, 200)
            GroupBox2.Size = New Size(0, 0)
            GroupBox4.Size = New Size(0, 0)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The main form sets baga100 to 7 to ask this form to close.
        If haccp.baga100 = 7 Then
            Timer1.Stop()
            haccp.PictureBox16.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicks on rows past the loaded records, such as the grid's empty new row, hide the
        ' action buttons instead of showing them.
        If DataGridView1.CurrentCell.RowIndex < Masif.Count Then
            ' Once started, Timer3 calls process on every tick, so TextBox2 follows the current
            ' row.
            Timer3.Start()
            Button3.Size = New Size(187, 28)
            Button4.Size = New Size(100, 28)
            Button7.Size = New Size(197, 28)
        Else
            Button3.Size = New Size(0, 0)
            Button4.Size = New Size(0, 0)
            Button7.Size = New Size(0, 0)
        End If
    End Sub

    Public Sub process()

        nS = 0

        If Masif.Count > 0 Then
            TextBox2.Text = Masif(0)
            ' nS becomes the current grid row, and the bound check below keeps Masif(nS) in range.
            nS = DataGridView1.CurrentCell.RowIndex
        End If

        If nS < Masif.Count Then
            TextBox2.Text = Masif(nS)
        Else
            TextBox2.Text = ""
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        kon_pov = 0
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New Size(0, 0)

        GroupBox2.Size = New Size(0, 0)

        Label2.Text = ""
        Label3.Text = ""

        GroupBox4.Size = New Size(851, 100)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim oshibka As Integer = 0
        kon_pov = 0

        Dim d_dok As Integer
        Dim d_pov As Integer
        Dim vy As Integer = 0
        Dim kont1 As String = DateTimePicker3.Text
        kont1 = kont1.Replace(".", "")
        d_pov = Val(kont1)

        Dim kont2 As String = DateTimePicker1.Text
        kont2 = kont2.Replace(".", "")
        d_dok = Val(kont2)

        PO1 = TextBox6.Text
        PO2 = DateTimePicker3.Text
        PO3 = TextBox7.Text
        PO1 = Trim(PO1)
        PO3 = Trim(PO3)
        Dim chislo_param1 As Integer = PO1.Length
        Dim chislo_param3 As Integer = PO3.Length
        ' vy blocks the field checks below and oshibka blocks the follow-up removal in Timer7;
        ' both are set by any failed check.
        If chislo_param1 < 2 Then vy = 1
        If chislo_param3 < 1 Then vy = 1
        If vy = 1 Then
            Dim result_par = MessageBox.Show(" Заповніть всі графи документа щодо проведення повірки", "Повідомлення")
            oshibka = 1
        End If

        ' Both dates are compared as the picker text with dots removed and converted to numbers.
        If d_dok > d_pov Then
            vy = 1
            oshibka = 1
            Dim result_par = MessageBox.Show(" Помилка. Дата документа щодо повірки раніше дати проведення повірки.", "Повідомлення")
        End If

        ' Document string, e.g. "ABC" and "12.03.2024" and "7" give "ABC от 12.03.2024 № 7".
        Text5 = PO1 + " от " + PO2 + " № " + PO3
        Dim tx1 As String = Trim(TextBox4.Text)
        Dim tx2 As String = Trim(TextBox3.Text)
        Dim tx3 As String = Trim(TextBox5.Text)
        Dim chislo_param5 As Integer
        Dim chislo_param4 As Integer
        Dim chislo_param2 As Integer
        chislo_param5 = tx1.Length
        chislo_param4 = tx2.Length
        chislo_param2 = tx3.Length

        If vy = 0 Then

            If chislo_param4 < 6 Then
                Dim result_par = MessageBox.Show(" Введіть найменування вимірювальної техніки", "Повідомлення")
                oshibka = 1
            ElseIf chislo_param5 < 6 Then
                Dim result_par = MessageBox.Show(" Введіть найменування органу проведення повірки", "Повідомлення")
                oshibka = 1
            ElseIf chislo_param2 < 1 Then
                Dim result_par = MessageBox.Show(" Введіть номер вимірювальної техніки", "Повідомлення")
                oshibka = 1
            Else

                Dim vh_file As String = My.Computer.FileSystem.ReadAllText(filename)
                ' The new record goes first, followed by the old file text, so after reload it
                ' sits at index 0 and every old record moves down by one.
                Dim textstr As String = tx1 + "#12131415161718#" + tx2 + " № " + tx3 + "#12131415161718#" + Text3 + "#12131415161718#" + Text4 + "#12131415161718#" + Text5 + "#12131415161718#" + vh_file
                ' These shared S_ globals are the arguments sapis_set1 reads to write the file.
                S_priam_filename = filename
                S_priam_Text = textstr
                S_priam_False = False
                S_pusk = 0
                S_file = "power.haccp"
                S_katalog = "moduli/power2"
                S_sapis = textstr
                sapis_set1()

                sagrus()
                GroupBox1.Location = New Point(0, 0)
                GroupBox1.Size = New Size(0, 0)

                GroupBox2.Size = New Size(0, 0)

                Label2.Text = ""
                Label3.Text = ""
                GroupBox4.Size = New Size(851, 100)

            End If

        End If

        If oshibka < 1 Then
            ' Only an edit (udal_obnov = 1) that saved without errors schedules Timer7 to drop the
            ' old copy.
            If udal_obnov = 1 Then
                Timer7.Start()
            End If
        End If
    End Sub

    Public Sub sagrus()


        TextBox2.BackColor = Color.WhiteSmoke
        TextBox2.Text = ""
        ' Today's date is turned into a yyyymmdd integer the same way grupa does for expiry dates.
        vd3 = Data_cas2()

        Dim Z1 As String
        Dim Z2 As String
        Dim Z3 As String
        Z1 = vd3.Substring(6, 4)
        Z2 = vd3.Substring(3, 2)
        Z3 = vd3.Substring(0, 2)
        vd_nom = Z1 + Z2 + Z3


        GroupBox1.Location = New Point(0, 0)

        GroupBox2.Size = New Size(0, 0)
        GroupBox1.Size = New Size(0, 0)
        Label3.Text = ""

        Label2.Text = ""
        Lob6 = 0

        AO = ""
        A3 = ""

        DataGridView1.Rows.Clear()

        Dim FirstString As String


        FirstString = "#12131415161718#"

        ' TextFieldParser splits each physical line at the marker string, so one line can hold any
        ' number of records.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
            MyReader.SetDelimiters(FirstString)

            While Not MyReader.EndOfData

                fields = MyReader.ReadFields()

                ' Every record ends with the marker, so n records give 5n + 1 fields with an empty
                ' last one; e.g. 16 fields give (16 - 1) / 5 = 3 records.
                element = fields.Length
                element = element - 1
                element = element / 5
                n = 0
                Nom = element
                ' The lists are cleared for every line, so they mirror only the last line, while
                ' grid rows and Lob6 keep accumulating.
                Masif.Clear()
                Masif2.Clear()
                Masif3.Clear()
                Masif4.Clear()
                Masif5.Clear()
                Masif6.Clear()

                For i As Integer = 1 To Nom

                    grupa()

                Next

                doc() 'doc-файл с протоколом для Word

                process()

            End While

        End Using

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        kon_pov = 0
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        kon_pov = 0
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)

        ' Masif4 is left as is because the rebuild below does not read it.
        Masif.RemoveAt(nS)
        Masif2.RemoveAt(nS)
        Masif3.RemoveAt(nS)
        Masif6.RemoveAt(nS)
        Masif5.RemoveAt(nS)

        Zm = Masif.Count
        Dim s0 As String = ""
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim ll As Integer = 0

        ' Each remaining record is written as body, name, verification date, raw expiry and
        ' document, each followed by the marker, matching grupa's read order; an empty list writes
        ' an empty file.
        For i As Integer = 1 To Zm
            s1 = Masif(ll)
            s2 = Masif2(ll)
            Dim s3 As String = Masif3(ll)
            Dim s4 As String = Masif6(ll)
            Dim s5 As String = Masif5(ll)
            Dim textstr As String = s0 + s1 + "#12131415161718#" + s2 + "#12131415161718#" + s3 + "#12131415161718#" + s4 + "#12131415161718#" + s5 + "#12131415161718#"
            s0 = textstr
            ll = ll + 1
        Next

        S_priam_filename = filename
        S_priam_Text = s0
        S_priam_False = False
        S_pusk = 0
        S_file = "power.haccp"
        S_katalog = "moduli/power2"
        S_sapis = S_priam_Text
        sapis_set1()
        ' Reload so the grid, the lists and A3 match the file just written.
        sagrus()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox4.Size = New Size(851, 100)
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)
        sagrus()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        DataGridView1.ClearSelection()
        TextBox2.Text = ""
        Timer2.Stop()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        process()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Panel7.Visible = True
        PictureBox6.Visible = False
        A1 = Label1.Text
        A2 = ""
        A2 = A2.Replace(vbCrLf, "<br>")
        Dim textstr As String = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", textstr, False)
        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\" & "moduli\monit.htm")

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Panel7.Visible = False
        PictureBox6.Visible = True
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged

        Text3 = DateTimePicker1.Text

        If kon_pov < 1 Then
            Dim god1 As String = Text3.Substring(6, 4)
            Dim god_val As Integer = Val(god1) + 1
            ' While kon_pov is 0 the expiry follows the verification date plus one year; setting
            ' DateTimePicker2 here raises its handler, which sets kon_pov to 1 when the value
            ' changes, so the follow happens once until a button resets it.
            Text4 = Text3.Replace(god1, god_val)
            DateTimePicker2.Text = Text4
        End If

    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        Text4 = DateTimePicker2.Text
        ' Marks the expiry as chosen so later verification-date changes leave it alone.
        kon_pov = 1
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim kont1 As String = Data_cas2()

        DateTimePicker1.Text = Data_cas2()
        Dim god1 As String = kont1.Substring(6, 4)
        Dim god_val As Integer = Val(god1) + 1
        DateTimePicker2.Text = kont1.Replace(god1, god_val)

        DateTimePicker3.Text = Data_cas2()

        DateTimePicker1.Text = Data_cas2()
        DateTimePicker2.Text = Data_cas2()
        DateTimePicker3.Text = Data_cas2()
        ' Reset after the picker assignments for the same reason as in Button8.
        kon_pov = 0
        nS = DataGridView1.CurrentCell.RowIndex
        ' The edited copy will be put at index 0, pushing the old record from nS to nS + 1, which
        ' is the index Timer7 removes.
        udal_obnov_NS = nS + 1
        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)
        Dim s1 As String = Masif(nS)
        Dim s2 As String = Masif2(nS)

        ' The name field has the form "name № number" as Button1 writes it; e.g. "Meter № 15"
        ' splits into "Meter" and " 15" after the "№" is cut off, and Button1 trims it again.
        ' Without " №", IndexOf gives -1 and Substring throws.
        Dim n1FR As Integer = s2.IndexOf(" №")
        Dim K1FR As String = s2.Substring(0, n1FR)
        K1FR = Trim(K1FR)
        Dim K2FR As String = s2.Substring(n1FR)
        K2FR = Trim(K2FR)
        K2FR = K2FR.Substring(1)
        TextBox3.Text = K1FR
        TextBox5.Text = K2FR
        TextBox4.Text = s1

        f11.WindowState = FormWindowState.Normal
        f11.ShowDialog()
        Dim kont2 As String = f11.f11oper
        kont2 = Trim(kont2)
        Dim chislo_param As Integer = kont2.Length

        If chislo_param > 1 Then
            GroupBox4.Size = New Size(0, 0)
            Label2.Text = "Оператор ХАССП:  " + f11.f11oper
            Text5 = f11.f11oper
            vd = Data_cas2()
            Text3 = vd
            Dim god2 As String = vd.Substring(6, 4)
            Dim god_val2 As Integer = Val(god2) + 1
            Text4 = vd.Replace(god2, god_val2)
            parol = f11.f11parol
            oper = f11.f11oper
            GroupBox2.Size = New Size(851, 130)
            Label3.Text = "Вкажіть пароль оператора HACCP"
            TextBox1.Text = "123"
        End If
        ' Set even if no operator was chosen; Button8 puts it back to 0.
        udal_obnov = 1
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        Timer7.Stop()


        ' Reload first so the lists include the copy Button1 just put at index 0 before removing
        ' the old one.
        sagrus()
        otmen_lokal_info = 1

        Button3.Size = New Size(0, 0)
        Button4.Size = New Size(0, 0)
        Button7.Size = New Size(0, 0)
        ' E.g. editing row 2 leaves the new copy at 0 and the old one at 3, and 3 is removed here.
        Masif.RemoveAt(udal_obnov_NS)
        Masif2.RemoveAt(udal_obnov_NS)
        Masif3.RemoveAt(udal_obnov_NS)
        Masif6.RemoveAt(udal_obnov_NS)
        Masif5.RemoveAt(udal_obnov_NS)

        Zm = Masif.Count

        Dim s0 As String = ""
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim ll As Integer = 0

        For i As Integer = 1 To Zm
            s1 = Masif(ll)
            s2 = Masif2(ll)
            Dim s3 As String = Masif3(ll)
            Dim s4 As String = Masif6(ll)
            Dim s5 As String = Masif5(ll)

            Dim textstr As String = s0 + s1 + "#12131415161718#" + s2 + "#12131415161718#" + s3 + "#12131415161718#" + s4 + "#12131415161718#" + s5 + "#12131415161718#"
            s0 = textstr
            ll = ll + 1
        Next

        S_priam_filename = filename
        S_priam_Text = s0
        S_priam_False = False
        S_pusk = 0
        S_file = "power.haccp"
        S_katalog = "moduli/power2"
        S_sapis = S_priam_Text
        sapis_set1()
        sagrus()
        otmen_lokal_info = 0
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Only the value 206 asks the main form to run fo206 before this form closes.
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If
        Me.Close()
    End Sub
End Class
End Namespace
