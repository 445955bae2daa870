' Lists timestamped .haccp record files for a chosen module folder and year, filtered by month,
' and turns the form's data into documents that can be previewed in the embedded browser, opened
' in Word through COM automation, or saved under a .doc name. Two text sources feed those outputs:
' the interleaved fr1…fr10 and tb1…tb9 strings, and the HTML table that PictureBox4_Click_1 builds
' into the shared field sapis. The Word and save handlers for that table read sapis, and their
' icons become visible only after PictureBox4_Click_1 has filled it. Button4 appends a typed
' decision to the file named by vibor3r and, when the network flag file reads 1, also writes it
' once under a server folder.
Namespace WindowsApplication1
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Sub statis()
        Dim ebat, stroka As String
        Dim prov As Integer
        Dim mes_dat As Integer
        Dim est As Boolean
        Dim gkol As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' Module number comes from the list selection through Masif, but any positive akt_vibor
        ' takes precedence over it.
        prov = Masif(ListBox1.SelectedIndex)

        If akt_vibor > 0 Then
            prov = akt_vibor
        End If

        ebat = ComboBox1.Text
        ' The combo text is converted to a number and back to a string, so a year such as "2023"
        ' becomes "23", the two-digit year folder name.
        ebat = ebat - 2000

        mod3 = "./moduli/mod" & prov & "/" & ebat
        ' katalog_rab keeps the folder that was last listed, even when that folder does not exist.
        katalog_rab = mod3

        est = My.Computer.FileSystem.DirectoryExists(mod3)
        ListBox2.Items.Clear()
        ' When all months are shown, Label4 is neither reset nor updated, so it keeps the count
        ' from the last single-month listing.
        If Mes <> 13 Then Label4.Text = "0"
        If est = True Then

            ' The search is recursive, so record files in nested subfolders of the year folder are
            ' listed as well.
            gkol = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")

            ' If the folder is missing, this loop never runs and ListBox2 stays empty.
            For i = 0 To gkol.Count - 1
                ebat = gkol.Item(i)
                stroka = My.Computer.FileSystem.GetName(ebat)

                Dim dd, yyy, mm, ss As String

                ' The file name is read by fixed positions: characters 0–1, 2–3 and 4–5 as a
                ' two-digit year, month and day, then 6–7 and 8–9 as the hour and minute shown
                ' after "в". A name shorter than ten characters makes Substring throw.
                dd = stroka.Substring(4, 2)
                mm = stroka.Substring(2, 2)
                yyy = stroka.Substring(0, 2)
                ss = stroka.Substring(6, 2)
                Dim mm1 As String = stroka.Substring(8, 2)

                'фильтр по номеру месяца

                mes_dat = Val(mm)
                ' For example, "230415093000.haccp" yields "15.04.23    в 09:30".
                Dim stroka3 As String = dd & "." & mm & "." & yyy & "    в " & ss & ":" & mm1
                ' Val turns "04" into 4, so a two-digit month matches the numeric Mes set by the
                ' month labels.
                If mes_dat = Mes Then
                    ListBox2.Items.Add(stroka3)
                    ' This is the count of records listed for the chosen month.
                    Label4.Text = ListBox2.Items.Count
                End If
                ' Mes = 13 is the "all months" case: every file is added and no month filter
                ' applies.
                If Mes = 13 Then
                    ListBox2.Items.Add(stroka3)
                End If
                ' This runs on every pass, so the first entry stays selected once the list has any
                ' items.
                If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
            Next
        Else
            stroka = ""

        End If
    End Sub
    ''' <summary>
    ''' Labels LabelA1–LabelA12 select a month from 1 to 12 and LabelA13 selects all months. Each
    ''' handler stores the choice in Mes and then rebuilds the list through statis.
    ''' </summary>
    Private Sub LabelA1_Click(sender As Object, e As EventArgs) Handles LabelA1.Click
        Mes = 1
        statis()
    End Sub

    Private Sub LabelA2_Click(sender As Object, e As EventArgs) Handles LabelA2.Click
        Mes = 2
        statis()
    End Sub

    Private Sub LabelA3_Click(sender As Object, e As EventArgs) Handles LabelA3.Click
        Mes = 3
        statis()
    End Sub

    Private Sub LabelA4_Click(sender As Object, e As EventArgs) Handles LabelA4.Click
        Mes = 4
        statis()
    End Sub

    Private Sub LabelA5_Click(sender As Object, e As EventArgs) Handles LabelA5.Click
        Mes = 5
        statis()
    End Sub

    Private Sub LabelA6_Click(sender As Object, e As EventArgs) Handles LabelA6.Click
        Mes = 6
        statis()
    End Sub

    Private Sub LabelA7_Click(sender As Object, e As EventArgs) Handles LabelA7.Click
        Mes = 7
        statis()
    End Sub

    Private Sub LabelA8_Click(sender As Object, e As EventArgs) Handles LabelA8.Click
        Mes = 8
        statis()
    End Sub

    Private Sub LabelA9_Click(sender As Object, e As EventArgs) Handles LabelA9.Click
        Mes = 9
        statis()
    End Sub

    Private Sub LabelA10_Click(sender As Object, e As EventArgs) Handles LabelA10.Click
        Mes = 10
        statis()
    End Sub

    Private Sub LabelA11_Click(sender As Object, e As EventArgs) Handles LabelA11.Click
        Mes = 11
        statis()
    End Sub

    Private Sub LabelA12_Click(sender As Object, e As EventArgs) Handles LabelA12.Click
        Mes = 12
        statis()
    End Sub

    Private Sub LabelA13_Click(sender As Object, e As EventArgs) Handles LabelA13.Click
        Mes = 13
        statis()
    End Sub

    ''' <summary>
    ''' Writes the interleaved fr/tb text to a new temporary file and leaves its path in
    ''' filename_tmp, which PictureBox2_Click then opens in Word.
    ''' </summary>
    Sub doc()
        Dim subject As String = "текст"
        Dim filename As String


        filename = fr1 + tb1 + fr2 + tb2 + fr3 + tb3 + fr4 + tb4 + fr5 + tb5 + fr6 + tb6 + fr7 + tb7 + fr8 + tb8 + fr9 + tb9 + fr10
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        'ебатую строку в файл

        My.Computer.FileSystem.WriteAllText(filename_tmp, filename, False)
    End Sub


    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim aktiv As String
        ' The default file name comes from tb1 with dots replaced, for example "15.04.23" becomes
        ' "15_04_23.doc". The file itself is written only in SaveFileDialog1_FileOk.
        aktiv = tb1.Replace(".", "_")
        SaveFileDialog1.FileName = aktiv & ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs only after the user confirms a name, and overwrites that file with the same fr/tb text
    ''' that doc produces.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim kotorii_fail As String = SaveFileDialog1.FileName
        Dim filename As String
        filename = fr1 + tb1 + fr2 + tb2 + fr3 + tb3 + fr4 + tb4 + fr5 + tb5 + fr6 + tb6 + fr7 + tb7 + fr8 + tb8 + fr9 + tb9 + fr10

        My.Computer.FileSystem.WriteAllText(kotorii_fail, filename, False)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Clearing TopMost and restoring the main form lets the Word window that opens next come
        ' to the front.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal

        'открытие в ворд меню редактировать
        doc()
        Dim oWord As Object

        ' Late-bound COM automation: each click starts a new Word instance, and Word must be
        ' installed.
        oWord = CreateObject("Word.Application")
        oWord.Visible = True
        oWord.Documents.Open(filename_tmp)

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")

    End Sub

    Sub obnulfile()
        ' obnul is reset before the read, so it falls back to 0 when the file is missing.
        obnul = 0
        Dim daa As Boolean
        daa = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")

        If daa = True Then
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp")

            obnul = Trim(obnul)
        End If

    End Sub

    ''' <summary>
    ''' Polls the main form until baga3 reaches 7. The timer is stopped before the form closes so no
    ''' further tick runs on a closing form.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If haccp.baga3 = 7 Then
            Timer1.Stop()
            haccp.PictureBox2.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' GroupBox4 is shown by giving it a real size and position, and hidden elsewhere by
        ' shrinking it to zero.
        GroupBox4.Size = New System.Drawing.Size(866, 176)
        GroupBox4.Location = New System.Drawing.Point(96, 168)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        Dim reZulT As String
        Dim raz As Integer
        Dim setrt, set1 As String
        reZulT = Trim(TextBox1.Text)

        ' Line breaks are turned into two spaces, so the decision is stored as a single line of
        ' text.
        reZulT = reZulT.Replace(vbNewLine, "  ")
        raz = reZulT.Length


        ' Decisions shorter than six characters after trimming are refused, and nothing is
        ' written.
        If raz < 6 Then
            MessageBox.Show("Введіть рішення через невідповідність", "Повідомлення")
            Exit Sub
        End If

        'здесь сохраняется по адресу

        My.Computer.FileSystem.WriteAllText(vibor3r, reZulT, True)

        GroupBox4.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New System.Drawing.Point(0, 0)
        TextBox1.Text = ""
        Button3.Size = New System.Drawing.Size(0, 0)

        ' vibor3r is shared state and keeps the backslash form after this call. This turns
        ' "./moduli/..." into ".\moduli\...", which is the prefix the server path replacement
        ' below looks for.
        vibor3r = vibor3r.Replace("/", "\")


        'СОХРАНЕНИЕ НА ЛОКАЛЬНОМ СЕРВЕРЕ
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            ' Unlike obnov, this does not reset S_vkl first, so a missing flag file leaves its
            ' previous value in force.
            Module1.S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If Module1.S_vkl = 1 Then
            set1 = ""
            If My.Computer.FileSystem.FileExists("moduli\set.txt") = True Then
                set1 = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                ' Only the first line of set.txt is used as the server folder.
                If set1.IndexOf(vbCrLf) > -1 Then set1 = Trim(set1.Substring(0, set1.IndexOf(vbCrLf)))
            End If
            'убираем последний слеш
            If set1.Length > 0 Then
                ' One trailing separator is dropped so the join below adds exactly one, for
                ' example "X\" becomes "X".
                If set1.Substring(set1.Length - 1) = "\" Then
                    set1 = set1.Substring(0, set1.Length - 1)
                ElseIf set1.Substring(set1.Length - 1) = "/" Then
                    set1 = set1.Substring(0, set1.Length - 1)
                End If
            End If

            ' Only paths starting with ".\" are remapped, so ".\moduli\a.haccp" becomes
            ' "X\moduli\a.haccp". A path without that prefix stays unchanged.
            setrt = vibor3r.Replace(".\", set1 & "\")

            ' An empty or absent server folder fails this check, so the server copy is skipped
            ' silently. An existing server file is never appended to, unlike the local copy.
            If My.Computer.FileSystem.DirectoryExists(set1) = True Then
                If My.Computer.FileSystem.FileExists(setrt) = False Then
                    My.Computer.FileSystem.WriteAllText(setrt, reZulT, True)
                    MessageBox.Show("СОХРАНЕНО" & vbCrLf & "на локальном сервере" & vbCrLf & setrt, "Сообщение")
                Else
                    MessageBox.Show("Решение по несоответствию уже имеется на локальном сервере", "Сообщение")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Cancels the decision entry: the panel collapses and the typed text is discarded.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        GroupBox4.Size = New System.Drawing.Size(0, 0)
        GroupBox4.Location = New System.Drawing.Point(0, 0)
        TextBox1.Text = ""
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Dim raw As String
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox7.Visible = False
        PictureBox8.Visible = False
        ' The interleaved fr/tb text is written to moduli\monit.htm relative to the working
        ' directory. The browser then loads it through the matching absolute path built from
        ' CurDir.
        raw = fr1 + tb1 + fr2 + tb2 + fr3 + tb3 + fr4 + tb4 + fr5 + tb5 + fr6 + tb6 + fr7 + tb7 + fr8 + tb8 + fr9 + tb9 + fr10

        My.Computer.FileSystem.WriteAllText("moduli" + "\monit.htm", raw, False)

        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")

    End Sub

    ''' <summary>
    ''' Only PictureBox6 and PictureBox4 are restored. The icons that act on the table stay as
    ''' PictureBox6_Click or PictureBox4_Click_1 left them.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Panel7.Visible = False
        PictureBox6.Visible = True
        PictureBox4.Visible = True
    End Sub

    Private Sub PictureBox4_Click_1(sender As Object, e As EventArgs) Handles PictureBox4.Click
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        ' Showing only the table's icons here means the Word, print-help and save handlers for
        ' sapis are reachable only after sapis is built below.
        PictureBox5.Visible = True
        PictureBox7.Visible = True
        PictureBox8.Visible = True


        Dim aaa, bbb, ccc, ddd, fff, ggg, hhhh As String

        ' The header holds the license text and code from the main form, plus the selected list
        ' item and the chosen year.
        Dim header As String = "<b>" & haccp.Licensia & "<br>код - " & haccp.ikod & "<br><br>" & ListBox1.SelectedItem & " " & ComboBox1.Text & " рік</b><br><br>"

        aaa = "<html><head><title>Untitled Document</title> <META " _
        & "http-equiv=Content-Type content='text/html; charset=windows-1251'></head>" _
        & "<body bgcolor='#FFFFFF' text='#000000'>" & header
        bbb = "<p>&nbsp;</p>" _
        & "</body></html>"
        ccc = "<table width='660'border='1' cellspacing='0'" _
        & " bordercolor='#000000'>  "
        hhhh = "</table>"
        ddd = "<tr><td>"
        fff = "&nbsp;</td><td>"
        ggg = "</td></tr>"
        ' Each of the four rows has one caption label, twelve monthly label values joined by fff
        ' cells, and a thirteenth value in a grey cell, which the LabelA13 "all months" choice
        ' matches.
        sapis = aaa & ccc & ddd & _
   Label2.Text & _
   fff & _
   LabelA1.Text & fff & _
   LabelA2.Text & fff & _
   LabelA3.Text & fff & _
   LabelA4.Text & fff & _
   LabelA5.Text & fff & _
   LabelA6.Text & fff & _
   LabelA7.Text & fff & _
   LabelA8.Text & fff & _
   LabelA9.Text & fff & _
   LabelA10.Text & fff & _
   LabelA11.Text & fff & _
   LabelA12.Text & _
   "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" & LabelA13.Text & ggg

        sapis = sapis & ddd & _
       Label5.Text & fff & _
       LabelB1.Text & fff & _
       LabelB2.Text & fff & _
       LabelB3.Text & fff & _
       LabelB4.Text & fff & _
       LabelB5.Text & fff & _
       LabelB6.Text & fff & _
       LabelB7.Text & fff & _
       LabelB8.Text & fff & _
       LabelB9.Text & fff & _
       LabelB10.Text & fff & _
       LabelB11.Text & fff & _
       LabelB12.Text & _
       "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" & LabelB13.Text & ggg

        sapis = sapis & ddd & _
        Label6.Text & fff & _
        LabelC1.Text & fff & _
        LabelC2.Text & fff & _
        LabelC3.Text & fff & _
        LabelC4.Text & fff & _
        LabelC5.Text & fff & _
        LabelC6.Text & fff & _
        LabelC7.Text & fff & _
        LabelC8.Text & fff & _
        LabelC9.Text & fff & _
        LabelC10.Text & fff & _
        LabelC11.Text & fff & _
        LabelC12.Text & _
        "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" & LabelC13.Text & ggg

        sapis = sapis & ddd & _
         Label7.Text & fff & _
        LabelD1.Text & fff & _
        LabelD2.Text & fff & _
        LabelD3.Text & fff & _
        LabelD4.Text & fff & _
        LabelD5.Text & fff & _
        LabelD6.Text & fff & _
        LabelD7.Text & fff & _
        LabelD8.Text & fff & _
        LabelD9.Text & fff & _
        LabelD10.Text & fff & _
        LabelD11.Text & fff & _
        LabelD12.Text & _
        "&nbsp;<td bgcolor='#EBEBEB'>&nbsp;" & LabelD13.Text & ggg & hhhh & bbb

        ' The table overwrites the same monit.htm used by the text preview, so the browser shows
        ' whichever was generated last.
        My.Computer.FileSystem.WriteAllText("moduli" + "\monit.htm", sapis, False)

        Panel7.Visible = True
        WebBrowser1.Navigate(CurDir() & "\moduli\monit.htm")

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")

    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        Dim oWord As Object
        Dim subject As String = "текст"
        Dim file As String


        ' Uses the HTML table left in sapis by PictureBox4_Click_1. It is written to a fresh
        ' temporary file for Word to open.
        file = sapis
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        'ебатую строку в файл

        My.Computer.FileSystem.WriteAllText(filename_tmp, file, False)

        ' Способ открывает и пишет сюда
        oWord = CreateObject("Word.Application")
        oWord.Visible = True

        oWord.Documents.Open(filename_tmp)
    End Sub

    Private Sub SaveFileDialog2_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk

        Dim kotorii_fail As String = SaveFileDialog2.FileName
        Dim filename As String
        ' Saves the current sapis table under the confirmed name, overwriting any existing file.
        filename = sapis

        My.Computer.FileSystem.WriteAllText(kotorii_fail, filename, False)
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        SaveFileDialog2.FileName = "безіменний.doc"

        SaveFileDialog2.DefaultExt = ".doc"
        SaveFileDialog2.Filter = "(*.doc)|*.doc"
        SaveFileDialog2.ShowDialog()

    End Sub

    Sub obnov()
        ' S_vkl is reset first, so a missing flag file means updating is refused.
        Module1.S_vkl = 0

        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            Module1.S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        ' Only the value 1 enables the update dialog. Form66 is shown modally, so this call waits
        ' until that dialog closes.
        If Module1.S_vkl = 1 Then
            Dim form67 As New Form66
            form67.WindowState = FormWindowState.Normal
            form67.ShowDialog()

        Else
            MessageBox.Show(" Обновление невозможно" & vbCrLf & "Измените сетевые настройки в разделе локальная сеть", "Сообщение")

        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' When woswr_vibor is 206, the main form's baga206 flag is set and fo206 runs before this
        ' form closes.
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If
        Me.Close()
    End Sub
End Class
End Namespace
