Option Strict Off

Imports System
Imports Microsoft.Win32
Imports System.Data.OleDb

Namespace WindowsApplication1
Partial Public Class Form37
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Manages sections and their subsections, kept on disk as folders ./moduli/hr/modN that hold a
    ''' name file a (renamed 1a when switched off), subsection name files zzzzzzK and text files
    ''' lettered b to t plus K. ListBox1 lists sections, with Masif mapping list positions to folder
    ''' numbers; ListBox2 lists subsections through Masif2 or, while GroupBox3 is shown,
    ''' switched-off sections through Masif3. Changes pass through sapr_sohr, a Form45 confirmation
    ''' or redag, and the lists are then rebuilt from disk. The chosen subsection is turned into
    ''' HTML in sapis, which the preview, Word export and save all write out, so Webr has to run
    ''' first for them to hold current content.
    ''' </summary>
    Sub obnov()
        ' Reset first so a missing settings file leaves updates disabled.
        S_vkl = 0
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            ' Val reads only leading digits and gives 0 for other text, so only 1 enables
            ' updating.
            S_vkl = CInt(Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp")))
        End If
        ' Form55 is shown modally, so obnov returns only after it closes.
        If S_vkl = 1 Then
            Dim n = New Form55()
            n.WindowState = FormWindowState.Normal
            n.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" & vbCrLf & "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If
    End Sub


    ''' <summary>
    ''' PictureBox13 is visible only until a subsection is chosen, since ListBox2's handler hides
    ''' it.
    ''' </summary>
    Private Sub PictureBox13_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox13.Click
        Dim o = New Form43()
        o.WindowState = FormWindowState.Normal
        o.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes Buf to the path in file_rnom and then clears both, so a caller must set both right
    ''' before each call, as Button76 does for each of its 18 texts.
    ''' </summary>
    Sub Bufer()
        Buf = Trim(Buf)
        ' Checked after trimming, so blank or one-character text is never written.
        If Buf.Length > 1 Then
            ' False overwrites any existing file.
            My.Computer.FileSystem.WriteAllText(file_rnom, Buf, False)

        End If
        ' Both are cleared even when nothing was written, so a leftover path can't receive the
        ' next caller's text.
        Buf = ""
        file_rnom = ""

    End Sub

    ''' <summary>
    ''' Button18 only appears when woswr_vibor is above 0; the value 206 also signals haccp and
    ''' calls fo206, while any other value only closes the form.
    ''' </summary>
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        ' woswr_vibor must hold numeric text, or CDbl throws.
        If CDbl(woswr_vibor) = 206 Then
            My.Forms.haccp.baga206 = 1
            My.Forms.haccp.fo206()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes when another screen opens (haccp.sakr sets baga37 = 7), enabling its launchers again;
    ''' reloads the fields after f7 saved a file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If My.Forms.haccp.baga37 = 7 Then
            ' Timer1 is stopped first, so no later tick runs this branch again while the form is
            ' closing.
            Timer1.Stop()
            My.Forms.haccp.PictureBox12.Enabled = True
            My.Forms.haccp.ToolStripButton18.Enabled = True
            My.Forms.haccp.ОсновныеХарактеристикиСистемыToolStripMenuItem.Enabled = True
            My.Forms.haccp.ОсновныеХарактеристикиСистемыToolStripMenuItem1.Enabled = True
            Me.Close()
        End If
        ' obn is reset before pola runs, so one save causes exactly one reload.
        If f7.obn = 1 Then
            f7.obn = 0
            pola()
        End If
    End Sub

    ''' <summary>
    ''' Fills ListBox2 and Masif2 with the subsections of the chosen section: the name files
    ''' zzzzzz1, zzzzzz2, ... that hold a name (a removed subsection keeps its file, emptied).
    ''' </summary>
    Sub sagrus2()
        ListBox2.Items.Clear()
        ' With no section chosen the list stays empty, because Masif needs a valid index.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Dim n As Integer = 0
        Dim k As Integer
        For k = 1 To 1000
            ' Masif turns the list position into a folder number; with mod1 and mod3 listed,
            ' position 1 gives mod3.
            mod2 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/zzzzzz" & k
            If My.Computer.FileSystem.FileExists(mod2) = True Then
                nm = Trim(My.Computer.FileSystem.ReadAllText(mod2))
                If nm.Length > 0 Then
                    ListBox2.Items.Add(nm)
                    ' Position n is tied to file number k; with zzzzzz2 emptied, positions 0 and 1
                    ' map to 1 and 3.
                    Masif2(n) = k
                    n = n + 1
                End If
            End If
        Next k
    End Sub

    ''' <summary>
    ''' Reloads both lists after a rename, keeping the chosen section and subsection.
    ''' </summary>
    Sub perezagr()
        ' Indices are saved before clearing, because emptying ListBox1 loses its selection.
        Dim v1 As Integer = ListBox1.SelectedIndex
        Dim v2 As Integer = ListBox2.SelectedIndex
        ListBox1.Items.Clear()
        sagrus()
        ' Setting the index raises ListBox1_SelectedIndexChanged, which refills ListBox2 through
        ' sagrus2, so v2 is checked against that new list.
        If v1 > -1 And v1 < ListBox1.Items.Count Then ListBox1.SelectedIndex = v1
        If v2 > -1 And v2 < ListBox2.Items.Count Then ListBox2.SelectedIndex = v2
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        GroupBox3.Visible = False
        sagrus2()
        ' Button79 is another rename trigger handled by Label3_Click, so it only shows while a
        ' section is chosen.
        Button79.Visible = (ListBox1.SelectedIndex > -1)
        ' A newly chosen section shows no item fields until a subsection is picked.
        vikl()
    End Sub

    ''' <summary>
    ''' Renames the chosen section: Form7 on its name file a, then the lists are reloaded.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click, Button79.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        file_lebel3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/a"
        Lab3 = ListBox1.SelectedItem
        redag(file_lebel3, Lab3)
        ' perezagr rereads the names from disk, so the new name appears with the same selection.
        perezagr()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' While GroupBox3 is shown, ListBox2 holds switched-off sections rather than subsections,
        ' so a click only copies the name into Label18 and must not load fields through pola.
        If GroupBox3.Visible = True Then
            Label18.Text = ListBox2.SelectedItem
            Exit Sub
        End If
        ' vikl runs before the index check, so a cleared selection leaves every field hidden.
        vikl()
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        pola()
        Label4.Visible = False
        PictureBox13.Visible = False
        Button77.Visible = True
        Button78.Visible = True
        CheckBox1.Visible = True
        PictureBox1.Visible = True
    End Sub

    ''' <summary>
    ''' New section: the folder after the last listed one (skipping folders already there, such as
    ''' a switched-off section), with its name and the caption of the name.
    ''' </summary>
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        ' Only S_sapr_sohr = 1 after sapr_sohr lets the section be created.
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            ' Example: mod1 and mod2 listed and mod3 switched off (1a): posl_mon is 2, mod3 exists
            ' and is skipped, mod4 is created.
            Dim n As Integer = posl_mon + 1
            Do While My.Computer.FileSystem.DirectoryExists("./moduli/hr/mod" & n)
                n = n + 1
            Loop
            My.Computer.FileSystem.CreateDirectory("./moduli/hr/mod" & n)
            My.Computer.FileSystem.WriteAllText("./moduli/hr/mod" & n & "/a", "Введіть назву", False)
            My.Computer.FileSystem.WriteAllText("./moduli/hr/mod" & n & "/aa", "Вимога стандарту", False)
            ListBox1.Items.Clear()
            sagrus()
            ListBox1.SelectedIndex = Array.IndexOf(Masif, CStr(n))
        End If
    End Sub

    ''' <summary>
    ''' New subsection: the first number with no name file. With "Копія" ticked, the texts of the
    ''' chosen subsection are copied into it through Bufer.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        ' Blocked while GroupBox3 is shown, because ListBox2 then holds switched-off sections.
        If ListBox1.SelectedIndex < 0 Or GroupBox3.Visible = True Then Exit Sub
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim put As String = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/"
            Dim k As Integer = 1
            ' Emptied name files still exist, so a removed subsection's number is never reused;
            ' with zzzzzz1 to zzzzzz3 present, k becomes 4.
            Do While My.Computer.FileSystem.FileExists(put & "zzzzzz" & k)
                k = k + 1
            Loop
            ' r1 to r18 pair in order with the file letters b to t, which skip j.
            If CheckBox1.Checked = True And ListBox2.SelectedIndex > -1 Then
                Dim bukvy() As String = {"b", "c", "d", "e", "f", "g", "h", "i", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t"}
                Dim texts() As String = {r1, r2, r3, r4, r5, r6, r7, r8, r9, r10, r11, r12, r13, r14, r15, r16, r17, r18}
                For j As Integer = 0 To 17
                    file_rnom = put & bukvy(j) & k
                    Buf = texts(j)
                    ' Texts that are blank or one character long produce no file in the copy.
                    Bufer()
                Next
                ' The copy is named after the source with 2 appended, so Zone becomes Zone2.
                My.Computer.FileSystem.WriteAllText(put & "zzzzzz" & k, ListBox2.SelectedItem & "2", False)
            Else
                My.Computer.FileSystem.WriteAllText(put & "zzzzzz" & k, "Введіть назву", False)
            End If
            sagrus2()
            ListBox2.SelectedIndex = Array.IndexOf(Masif2, CStr(k))
        End If
    End Sub

    ''' <summary>
    ''' Renames the chosen subsection: Form7 on its name file.
    ''' </summary>
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        ' Masif2 gives the subsection's file number just as Masif gives the section's folder.
        redag("./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/zzzzzz" & Masif2(ListBox2.SelectedIndex), ListBox2.SelectedItem)
        perezagr()
    End Sub

    ''' <summary>
    ''' Removes the chosen subsection: its name file and its texts are emptied.
    ''' </summary>
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити підрозділ «" & ListBox2.SelectedItem & "»"
            dr.ShowDialog()
            ' Only Dialog = 1 counts as confirmation; any other value leaves the files untouched.
            If dr.Dialog = 1 Then
                Dim put As String = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/"
                Dim k As String = Masif2(ListBox2.SelectedIndex)
                ' Files are emptied, not deleted, so sagrus2 skips the subsection while its number
                ' stays taken for Button76.
                For Each b As String In {"zzzzzz", "b", "c", "d", "e", "f", "g", "h", "i", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t"}
                    If My.Computer.FileSystem.FileExists(put & b & k) = True Then
                        My.Computer.FileSystem.WriteAllText(put & b & k, "", False)
                    End If
                Next
                sagrus2()
                ' Hides the removed subsection's fields, which pola had filled.
                vikl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the chosen section off: its name file a becomes 1a, so sagrus skips it.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Dim dr As New Form45
        dr.Label1.Text = "Відключити розділ «" & ListBox1.SelectedItem & "»"
        dr.ShowDialog()
        If dr.Dialog = 1 Then
            ' Only the name file is renamed; the folder and its subsection files stay, and
            ' Button91 renames 1a back to a.
            My.Computer.FileSystem.RenameFile("./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/a", "1a")
            ListBox1.Items.Clear()
            sagrus()
            ' ListBox2 is cleared because its subsections belonged to the section now off the
            ' list.
            ListBox2.Items.Clear()
            Button79.Visible = False
            vikl()
        End If
    End Sub

    ''' <summary>
    ''' Lists the switched-off sections (name file 1a) in ListBox2, Masif3 holding their folder
    ''' numbers.
    ''' </summary>
    Sub vidkl()
        ' Label18 keeps this text when no switched-off section exists, since no selection is then
        ' made.
        Label18.Text = "Не визначений"
        ListBox2.Items.Clear()
        Dim n As Integer = 0
        For i As Integer = 1 To 1000
            mod2 = "./moduli/hr/mod" & i & "/1a"
            If My.Computer.FileSystem.FileExists(mod2) = True Then
                ListBox2.Items.Add(My.Computer.FileSystem.ReadAllText(mod2))
                Masif3(n) = i
                n = n + 1
            End If
        Next i
        ' Selecting the first entry raises ListBox2_SelectedIndexChanged, which with GroupBox3
        ' shown only updates Label18.
        If n > 0 Then ListBox2.SelectedIndex = 0
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        vikl()
        ' GroupBox3 is made visible before vidkl runs, so the selection vidkl makes is treated as
        ' a switched-off entry and loads no fields.
        GroupBox3.Visible = True
        GroupBox3.BringToFront()
        vidkl()
    End Sub

    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button91.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        mod2 = "./moduli/hr/mod" & Masif3(ListBox2.SelectedIndex)
        ' RenameFile fails when the target already exists, so with an a file present the rename is
        ' skipped and the section stays in this list.
        If My.Computer.FileSystem.FileExists(mod2 & "/a") = False Then
            My.Computer.FileSystem.RenameFile(mod2 & "/1a", "a")
        End If
        ListBox1.Items.Clear()
        sagrus()
        GroupBox3.Visible = True
        vidkl()
    End Sub

    ''' <summary>
    ''' Leaves the switched-off view and reloads the chosen section's subsections.
    ''' </summary>
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click, Button92.Click
        GroupBox3.Visible = False
        sagrus2()
        vikl()
    End Sub

    ''' <summary>
    ''' The chosen subsection as an HTML table (captions and texts) in sapis, written to
    ''' moduli\monit.htm and shown in Panel3.
    ''' </summary>
    Sub Webr()
        ' {0} takes a caption and {1} its text.
        Dim rad As String = "<tr><td>{0}</td><td>{1}</td></tr>"
        sapis = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>"
        sapis = sapis & "<b>" & haccp.Licensia & "<br>код - " & haccp.ikod & "</b><br>" & Label21.Text
        sapis = sapis & "<table width='700'border='1' cellspacing='0' bordercolor='#000000'>  <tr>    <td><b>Розділ </b></td> <td><b>Зміст </b></td></tr>"
        sapis = sapis & String.Format(rad, Label1.Text, ListBox1.Text) & String.Format(rad, Label2.Text, ListBox2.Text)
        sapis = sapis & String.Format(rad, LabelA.Text, Label3.Text)
        Dim labels() As Label = {LabelA1, LabelA2, LabelA3, LabelA4, LabelA5, LabelA6, LabelA7, LabelA8, LabelA9, LabelA10, LabelA11, LabelA12, LabelA13, LabelA14, LabelA15, LabelA16, LabelA17, LabelA18}
        Dim boxes() As RichTextBox = {RichTextBox1, RichTextBox2, RichTextBox3, RichTextBox4, RichTextBox5, RichTextBox6, RichTextBox7, RichTextBox8, RichTextBox9, RichTextBox10, RichTextBox11, RichTextBox12, RichTextBox13, RichTextBox14, RichTextBox15, RichTextBox16, RichTextBox17, RichTextBox18}
        For j As Integer = 0 To 17
            ' Rows with blank captions are left out, so unused item slots don't appear in the
            ' table.
            If Trim(labels(j).Text).Length > 0 Then sapis = sapis & String.Format(rad, labels(j).Text, boxes(j).Text)
        Next
        sapis = sapis & "</table><p>&nbsp;</p></body></html>"
        ' vbCrLf is replaced before vbLf; in the other order each CRLF would leave a stray CR
        ' before the br tag.
        sapis = sapis.Replace(vbCrLf, "<br>").Replace(vbLf, "<br>")
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False)
        Panel3.Visible = True
        Panel3.BringToFront()
        ' The file was written relative to the working directory, so CurDir gives the same
        ' location as an absolute path.
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If ListBox2.SelectedIndex > -1 Then Webr()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Panel3.Visible = False
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        MessageBox.Show("Для того щоб Роздрукувати документ, его нужно спочатку Відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' With TopMost off, the main window no longer stays above the Word window.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()
        Dim objApp As Object
        ' Late binding through COM needs Option Strict Off, as set at the top, for the calls on
        ' objApp below.
        objApp = CreateObject("Word.Application", "")
        objApp.Visible = True
        ' Word opens the temporary file, which holds the HTML from sapis.
        objApp.Documents.Open(filename_tmp)
    End Sub

    ''' <summary>
    ''' Writes sapis to a new temporary file (filename_tmp) for Word to open.
    ''' </summary>
    Sub doc()
        ' GetTempFileName creates a new, uniquely named empty file on each call, which the write
        ' then fills.
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, sapis, False)
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        SaveFileDialog1.FileName = "безіменний.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' FileOk fires only when a name is accepted, so cancelling writes nothing; the .doc file holds
    ''' the same HTML as sapis.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, sapis, False)
    End Sub

End Class
End Namespace
