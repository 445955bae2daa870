' Builds an HTML report from the form's labels and text boxes, previews it in an embedded browser,
' and exports the same text either to a temporary file opened in Word or to a .doc file the user
' names. The field sapis carries the report between these steps: Webr fills it, and doc and the
' save dialog write it out, so the preview must be built before either export carries the current
' report. Button22 creates a new numbered program folder from a template, writes its display name
' into protokol.haccp, then rescans folders mod1001 to mod2000 to rebuild ListBox1 and Masif. The
' remaining handlers toggle panels and resize GroupBox7 and the picture boxes.
Namespace WindowsApplication1
Partial Public Class Form14
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RichTextBox46 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox

    Private mod7 As String
    Private file_RichTextBox6 As String
    Private filename_tmp As String
    Private Rich6 As String
    ''' <summary>
    ''' Section titles captured from labels by Webr, one per report row, paired by number with the
    ''' Monit fields below.
    ''' </summary>
    Private Galia1, Galia2, Galia3, Galia4, Galia5, Galia6, Galia7, Galia9, Galia10, Galia11 As String
    ''' <summary>
    ''' Row contents captured by Webr from the matching list box, labels and rich text boxes.
    ''' </summary>
    Private Monit1, Monit2, Monit3, Monit4, Monit5, Monit6, Monit7, Monit9, Monit10, Monit11 As String
    Private Monit9a, Monit2a, Monit10a, Monit11a As String
    ''' <summary>
    ''' Last HTML report built by Webr; doc and SaveFileDialog1_FileOk write this text as it stands,
    ''' so they reflect the most recent preview only.
    ''' </summary>
    Private sapis As String

    ''' <summary>
    ''' Assembles the report as one string: a header with licence, code and Label21, then a
    ''' two-column table with one row per section (title cell, content cell), then the closing tags,
    ''' and finally saves and displays it.
    ''' </summary>
    Sub Webr()
        Dim zagot1, zagot4, zagot2, zagot3, sapis_poisk, str_zagol, halo As String
        ' ----------------------------- запись страницы html web в директорию moduli -----------------------------------
        str_zagol = "<b>" + haccp.Licensia + "<br>код - " + haccp.ikod + "</b><br>" + Label21.Text
        halo = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" + str_zagol
        zagot1 = "<p>&nbsp;</p></body></html>"
        zagot2 = "<table width='700'border='1' cellspacing='0' bordercolor='#000000'>  <tr>    <td><b>Розділ </b></td> <td><b>Зміст </b></td></tr>"
        zagot3 = "</table>"
        zagot4 = "<tr><td>"
        sapis_poisk = "</td><td>"
        Dim tryaz As String = "</td></tr>"
        ' Each following pair copies a title and its content into fields, then appends a row
        ' shaped like <tr><td>title</td><td>content</td></tr>.
        sapis = halo + zagot2
        Galia1 = Label1.Text : Monit1 = ListBox1.Text
        sapis = sapis + zagot4 + Galia1 + sapis_poisk + Monit1 + tryaz
        Galia2 = Label8.Text : Monit2 = RichTextBox1.Text
        sapis = sapis + zagot4 + Galia2 + sapis_poisk + Monit2a + tryaz
        Galia3 = Label2.Text : Monit3 = Label3.Text
        sapis = sapis + zagot4 + Galia3 + sapis_poisk + Monit3 + tryaz
        Galia4 = Label5.Text : Monit4 = Label4.Text
        sapis = sapis + zagot4 + Galia4 + sapis_poisk + Monit4 + tryaz
        Galia5 = Label10.Text : Monit5 = RichTextBox46.Text
        sapis = sapis + zagot4 + Galia5 + sapis_poisk + Monit5 + tryaz
        Galia6 = Label12.Text : Monit6 = Label13.Text
        sapis = sapis + zagot4 + Galia6 + sapis_poisk + Monit6 + tryaz
        Galia7 = Label6.Text : Monit7 = Label7.Text
        sapis = sapis + zagot4 + Galia7 + sapis_poisk + Monit7 + tryaz
        Galia9 = Label9.Text : Monit9 = RichTextBox2.Text
        sapis = sapis + zagot4 + Galia9 + sapis_poisk + Monit9a + tryaz
        Galia10 = Label26.Text : Monit10 = RichTextBox3.Text
        sapis = sapis + zagot4 + Galia10 + sapis_poisk + Monit10a + tryaz
        Galia11 = Label29.Text : Monit11 = RichTextBox6.Text
        sapis = sapis + zagot4 + Galia11 + sapis_poisk + Monit11a + tryaz + zagot3 + zagot1
        ' --------- ------------------------------------------------------------ 
        sapis = sapis.Replace(Chr(13) + Chr(10), "<br>")
        sapis = sapis.Replace(Chr(10), "<br>")
        ' The relative path resolves against the current directory, which is the same base
        ' CurDir() gives the browser below, so the written file is the one displayed.
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        ' ------------------- вывод окна просмотра  (webbrowser) -------------------------
        Panel3.BringToFront()
        Panel3.Visible = True
        WebBrowser1.Navigate(CurDir() + "\moduli\monit.htm")
    End Sub

    ''' <summary>
    ''' Hides Button23 while the preview is shown, then builds and displays the report.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Button23.Visible = False
        Webr()
    End Sub


    ''' <summary>
    ''' Runs on a click, not on text change; hands file_RichTextBox6 and Rich6 to f7 and opens it
    ''' modally, so this handler waits until that window closes.
    ''' </summary>
    Private Sub RichTextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox6.Click
        f7.otkr_file = file_RichTextBox6
        f7.tekst_file = Rich6
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Panel3.Visible = False
        PictureBox1.Visible = True
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click

        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    ''' <summary>
    ''' TopMost on haccp is cleared first so the Word window that opens is not kept behind it.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()
        ' Late-bound COM automation: Word is started, made visible, and opens the temporary file
        ' that doc just wrote, so doc must run before Open.
        Dim objwordapp = CreateObject("Word.Application")
        objwordapp.Visible = True
        objwordapp.Documents.Open(filename_tmp)
    End Sub

    ''' <summary>
    ''' Writes sapis to a new temporary file and keeps its path in filename_tmp for
    ''' PictureBox3_Click.
    ''' </summary>
    Sub doc()
        Dim str As String
        str = sapis
        filename_tmp = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.WriteAllText(filename_tmp, str, False)
    End Sub

    ''' <summary>
    ''' Only prepares and shows the dialog; the file is written in SaveFileDialog1_FileOk, which
    ''' fires only when the user confirms a name.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim proga As String
        proga = "безіменний"
        SaveFileDialog1.FileName = proga + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim fName As String
        Dim sTxt As String
        fName = SaveFileDialog1.FileName
        sTxt = sapis
        ' The saved content is the HTML text in sapis, stored under the chosen .doc name.
        My.Computer.FileSystem.WriteAllText(fName, sTxt, False)
    End Sub


    ''' <summary>
    ''' Opens Form55 only when setvkl.haccp holds a value that Val reads as 1; a missing file leaves
    ''' S_vkl at 0, and any other value shows the message instead.
    ''' </summary>
    Sub obnov()
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            ' Val parses the leading number and returns 0 for text with no number in front, so
            ' unreadable contents also lead to the message branch.
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then
            Dim okno_obnov As New Form55
            okno_obnov.WindowState = FormWindowState.Normal
            okno_obnov.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" + Chr(13) + Chr(10) + "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Empties the file at the path held in mod7 rather than deleting it, then shows that no
        ' monitoring was done.
        My.Computer.FileSystem.WriteAllText(mod7, String.Empty, False)
        Label13.Text = "Моніторинг не проводився"
    End Sub

    ''' <summary>
    ''' Polls on each tick and keeps okot at 1 while f16 is visible and 0 otherwise.
    ''' </summary>
    Private Sub Timer100_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer100.Tick
        If f16.Visible Then   '--------------- проверка на открытие окна
            okot = 1
        Else
            okot = 0
        End If
    End Sub

    ''' <summary>
    ''' The layout is restored only when sapr_sohr leaves S_sapr_sohr at 1; otherwise nothing else
    ''' changes after RadioButton1 is checked.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        RadioButton1.Checked = True
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            pb_vik()
            GroupBox7.Location = New System.Drawing.Point(441, 195)
            GroupBox7.Size = New System.Drawing.Size(540, 168)
            ' Size (0, 0) hides PictureBox10 and PictureBox9 without changing Visible; Button22,
            ' Button21 and Button20 restore them to 35 by 39.
            PictureBox10.Location = New System.Drawing.Point(0, 0) : PictureBox10.Size = New System.Drawing.Size(0, 0)
            PictureBox9.Size = New System.Drawing.Size(0, 0)
            Panel2.Visible = False
            haccp.GroupBox3.Visible = True
        End If
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim source_folder, dest_folder, Nazvanie, numer_monit As String
        pb_vkl()
        PictureBox10.Location = New System.Drawing.Point(442, 301) : PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
        '----------------- проверка на длину наименования мониторинга ----------------
        Nazvanie = TextBox3.Text
        Nazvanie = Trim(Nazvanie)
        If Nazvanie.Length < 2 Then
            Nazvanie = "Нова програма"
        End If
        ' -------------------- поиск номера мотнитора в листбоксе -------------------
        Dim numer_moni, kolicho_elementov, shag As Integer
        numer_moni = ListBox1.SelectedIndex : If numer_moni >= 0 Then source_folder = Masif(numer_moni)
        kolicho_elementov = ListBox1.Items.Count
        ' The template folder comes from the radio buttons: mod_reserv by default, mod_reserv2 or
        ' mod_reserv3 when RadioButton2 or RadioButton3 is checked; if both are checked,
        ' RadioButton3 wins because it is tested last.
        source_folder = "./moduli/moduli/mod_reserv"
        If RadioButton2.Checked Then
            source_folder = "./moduli/moduli/mod_reserv2"
        End If
        If RadioButton3.Checked Then
            source_folder = "./moduli/moduli/mod_reserv3"
        End If
        ' --------- поиск свободного номера каталога для новой программы ----------
        numer_monit = posl_mon + 1
        While My.Computer.FileSystem.DirectoryExists("./moduli/moduli/mod" + numer_monit)
            numer_monit = numer_monit + 1
        End While
        dest_folder = "./moduli/moduli/mod" + numer_monit
        ' ----------------------------    проверка на присутствие в List-e имени новой программы -------------------------------
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"
        If ListBox1.Items.Contains(Nazvanie) Then Nazvanie = Nazvanie + "2"

        ' The folder number was chosen as one that does not exist, so the copies below land in an
        ' empty directory and do not collide with existing files.
        My.Computer.FileSystem.CreateDirectory(dest_folder)

        ' ------------------    Обход копирование файлов в директории исходного файла -------------------------------------

        For Each myFile As String In My.Computer.FileSystem.GetFiles(source_folder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            ' The copy is flat: each file is copied by name from the top level of source_folder.
            Dim nazva As String = My.Computer.FileSystem.GetName(myFile)
            If My.Computer.FileSystem.FileExists(source_folder + "/" + nazva) Then   ' проверка на наличие файла
                My.Computer.FileSystem.CopyFile(source_folder + "/" + nazva, dest_folder + "/" + nazva)
            End If
        Next
        ' protokol.haccp holds the display name; the rescan below only lists folders that contain
        ' this file.
        My.Computer.FileSystem.WriteAllText(dest_folder + "\protokol.haccp", Nazvanie, False)

        GroupBox7.Location = New System.Drawing.Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)

        Me.WindowState = FormWindowState.Maximized

        ' Rebuilds the list from disk: each folder mod1001 to mod2000 that has protokol.haccp adds
        ' its name to ListBox1, and Masif maps that list index to the folder number.
        ListBox1.Items.Clear()
        posl_mon = 0 : opus = 3 : numasif = 0
        For shag = 1 To 1000
            nm = 1000 + shag  ' ---- к символьному виду счетчика нужно прибавить какое-то число ---
            mod2 = "./moduli/moduli/mod" + nm + "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            ' -------------формирование listbox ---------------------
            If fileExists Then  ' -------------- если файл существует пополняем листбокс ---------------
                f16.numerato = nm   ' ----------------------------- Передача переменной nm в file форму 16 с целью сохранения отчетов в одной директории с мониторингом -------------------------------------
                Dim Mon_form4 As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(Mon_form4)
                Masif(numasif) = nm
                ' Numbers rise with shag, so after the loop posl_mon holds the highest program
                ' number found, which the next creation starts from.
                posl_mon = nm
                numasif = numasif + 1
            End If
        Next
        ' The new folder has a number above every earlier one, so while it stays inside the
        ' scanned range it is listed last, at the index equal to the old item count.
        ListBox1.SelectedIndex = kolicho_elementov
        pola()
        ' ---- скрытие прогресбаров и загрузка ---------
        GroupBox7.Location = New System.Drawing.Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New System.Drawing.Point(442, 301) : PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    ''' <summary>
    ''' Shows the progress pictures and collapses GroupBox7 to size zero, the same layout reset done
    ''' at the end of Button22_Click.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        pb_vkl()
        GroupBox7.Location = New System.Drawing.Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New System.Drawing.Point(442, 301) : PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub

    ''' <summary>
    ''' Performs the same layout reset as Button21_Click.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        pb_vkl()
        GroupBox7.Location = New System.Drawing.Point(0, 0)
        GroupBox7.Size = New System.Drawing.Size(0, 0)
        PictureBox10.Location = New System.Drawing.Point(442, 301) : PictureBox10.Size = New System.Drawing.Size(35, 39)
        PictureBox9.Size = New System.Drawing.Size(35, 39)
    End Sub
End Class
End Namespace
