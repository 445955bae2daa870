' Counts, for one two-digit year, the files ending in ".n" under each numbered module folder, then
' shows the counts in a grid and builds a report from template fragments. forma reads the
' templates, takes the year from Data_cas2 and starts Timer3, which later runs the sagrus scan.
' putin picks the root folder NOI, either local "." or a network share named in settings, and sets
' obn_pusk, which sagrus checks before it scans. The year buttons change god and restart Timer3.
' doc and the save dialog join fr1, the rows in A and fr2, so A only holds what the last
' successful scan built.
Namespace WindowsApplication1
Public Class Form20
    Dim mod2 As String
    Dim mod3 As String
    Dim gogot As String
    Dim fileExists As String
    Dim nm As Integer
    Dim fileContents As String
    ''' <summary>
    ''' Two-digit year suffix kept as text; it names the year subfolder scanned under each module
    ''' and is shown after "20".
    ''' </summary>
    Dim god As String
    Dim god2 As String
    Dim vd As String
    Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    Dim kolon1 As String
    Dim kolon2 As String
    Dim fr1 As String
    Dim fr0 As String
    Dim fr01 As String
    Dim fr2 As String
    Dim filename_tmp As String
    Dim A As String
    Dim NOI As String
    Dim S_put As String
    ''' <summary>
    ''' Starts at 1; putin sets it to 0 when the chosen root cannot be reached, and sagrus then does
    ''' nothing.
    ''' </summary>
    Dim obn_pusk As Integer = 1

    Private Sub Form20_Load(sender As Object, e As EventArgs) Handles Me.Load
        forma()
    End Sub

    Public Sub forma()
        Label3.Size = New Size(898, 496)
        Label3.Location = New Point(96, 46)
        Label3.Visible = False
        Label3.BringToFront()
        putin()
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        haccp.Timer1.Start()
        Timer2.Start()

        haccp.GroupBox3.Visible = True


        haccp.КоличествоНесоответствийПоГодамToolStripMenuItem.Enabled = False
        haccp.Label12.Text = "Количество несоответствий по годам"
        haccp.Panel1.Size = New Size(0, 0)
        Timer1.Start()
        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/protokol2/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol2/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/protokol2/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/protokol2/fr01.txt")
        ' Report header: fr0, the first column template, haccp.Licensia, the second column
        ' template and fr01, in that order; doc appends the rows in A and then fr2.
        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol2/fr2.txt")

        god2 = ""
        vd = Data_cas2()
        ' Takes the characters at positions 8 and 9; for a value such as "15.03.2024" this gives
        ' "24".
        god = vd.Substring(8, 2)
        DataGridView1.Rows.Clear()
        Label2.Text = "20" + god + " год"
        ' The scan runs from Timer3 instead of being called here, so the form can appear before
        ' the slow file search begins.
        Timer3.Start()
        DataGridView1.Focus()
    End Sub

    Public Sub sagrus()


        If obn_pusk = 1 Then


            A = ""
            haccp.PictureBox7.Enabled = False
            haccp.ToolStripButton7.Enabled = False
            haccp.КоличествоНесоответствийПоГодамToolStripMenuItem.Enabled = False
            DataGridView1.Rows.Clear()
            ' Checks the folders mod1001 to mod2000 under NOI; the text in each folder's
            ' protokol.haccp becomes the name column.
            For i As Integer = 1 To 1000

                nm = 1000 + i
                mod2 = NOI + "/moduli/mod" & nm & "/protokol.haccp"
                mod3 = NOI + "/moduli/mod" & nm & "/" & god
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists Then

                    fileContents = My.Computer.FileSystem.ReadAllText(mod2)

                    Dim namePath As Boolean = My.Computer.FileSystem.DirectoryExists(mod3)
                    If namePath Then

                        ' Searches the year folder and all of its subfolders, and the number of
                        ' ".n" files found is the value reported.
                        files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")

                        ' A module with no year folder, or with a year folder that holds no ".n"
                        ' files, adds no row to the grid and none to the report.
                        If files.Count > 0 Then
                            DataGridView1.Rows.Add(fileContents, "Хронологічний", "20" + god, files.Count)

                            ' Adds the same four values as the grid row as an HTML table row; rows
                            ' in this first group also set font size 2.
                            A = A + "<tr><td><div align='center'><font size='2'>" + fileContents + "</div></td><td><div align='center'><font size='2'>Хронологічний</div></td><td><div align='center'><font size='2'>" + "20" + god + "</div></td><td><div align='center'><font size='2'>" & files.Count & "</div></td></tr>"
                        End If
                    End If
                End If
            Next

            ' Second pass over the nested moduli/moduli tree; its rows are labelled Процесуальний
            ' and come after the first group in both the grid and A.
            For aa As Integer = 1 To 1000

                nm = 1000 + aa
                mod2 = NOI + "/moduli/moduli/mod" & nm & "/protokol.haccp"
                mod3 = NOI + "/moduli/moduli/mod" & nm & "/" & god
                fileExists = My.Computer.FileSystem.FileExists(mod2)

                If fileExists Then

                    fileContents = My.Computer.FileSystem.ReadAllText(mod2)

                    Dim namePath As Boolean = My.Computer.FileSystem.DirectoryExists(mod3)

                    If namePath Then
                        files = My.Computer.FileSystem.GetFiles(mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")

                        If files.Count > 0 Then

                            DataGridView1.Rows.Add(fileContents, "Процесуальний", "20" + god, files.Count)
                            A = A + "<tr><td><div align='center'>" + fileContents + "</div></td><td><div align='center'>Процесуальний</div></td><td><div align='center'>" + "20" + god + "</div></td><td><div align='center'>" & files.Count & "</div></td></tr>"
                        End If
                    End If
                End If
            Next

        End If
    End Sub

    Public Sub doc()

        ' Each call writes the full report to a new temporary file and stores its path in
        ' filename_tmp, which PictureBox2 then opens.
        Dim fr3 As String = fr1 + A + fr2
        filename_tmp = My.Computer.FileSystem.GetTempFileName()
        My.Computer.FileSystem.WriteAllText(filename_tmp, fr3, False)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        doc()
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        ' Late-bound COM automation opens the temporary file in the word processor.
        Dim aapp As Object = CreateObject("Word.Application")
        aapp.Visible = True
        aapp.Documents.Open(filename_tmp)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        SaveFileDialog1.FileName = "невідповідність.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        ' The file is written only in the FileOk handler, so cancelling the dialog saves nothing.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Builds the same text as doc, written to the path the user chose.
        Dim tet2 As String = fr1 + A + fr2
        Dim tet4 As String = SaveFileDialog1.FileName
        My.Computer.FileSystem.WriteAllText(tet4, tet2, False)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Polls a flag on haccp; when it equals 7 this form closes and re-enables PictureBox7,
        ' which sagrus turned off.
        If haccp.baga20 = 7 Then
            Timer1.Stop()
            haccp.PictureBox7.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Runs once after rows are added so that no grid cell starts out highlighted.
        DataGridView1.ClearSelection()
        Timer2.Stop()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        putin()
        ' The text year is converted to a number for the subtraction, so "24" becomes "23"; the
        ' check below keeps it at 10 or higher so it always has two digits.
        god2 = god - 1
        If god2 < 10 Then
            god2 = 10
        End If

        Label2.Text = "20" + god2 + " год"
        god = god2
        Label3.Visible = True
        Timer3.Start()
        Timer2.Start()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        putin()
        god2 = god + 1
        ' Caps the year at 99, so the label never shows more than "2099".
        If god2 > 99 Then
            god2 = 99
        End If
        Label2.Text = "20" + god2 + " рік"
        god = god2
        Timer3.Start()
        Label3.Visible = True
        Timer2.Start()
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        ' Lets the form draw the "updating" label before the blocking scan holds up the UI thread.
        Application.DoEvents()
        sagrus()
        Label3.Visible = False
    End Sub

    Public Sub putin()

        ' The number read from setvkl.haccp sets the mode: 1 means the network share, any other
        ' value means the local folder.
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If S_vkl = 1 Then
            If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
                ' Only the first line of set.txt is used, with surrounding spaces removed.
                S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                If S_put.IndexOf(vbCrLf) > -1 Then
                    S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
                End If
            End If

            If Not String.IsNullOrEmpty(S_put) Then
                ' Removes one trailing slash or backslash so that adding "\moduli" later does not
                ' double the separator.
                If S_put.Substring(S_put.Length - 1) = "\" Then
                    S_put = S_put.Substring(0, S_put.Length - 1)
                ElseIf S_put.Substring(S_put.Length - 1) = "/" Then
                    S_put = S_put.Substring(0, S_put.Length - 1)
                End If
            End If


            If My.Computer.Network.IsAvailable Then

                ' If the share has no moduli folder, the grid is hidden and emptied and scanning
                ' stays off until putin succeeds again.
                If Not My.Computer.FileSystem.DirectoryExists(S_put + "\moduli") Then
                    DataGridView1.Visible = False
                    DataGridView1.Rows.Clear()
                    Label3.Text = "Не удалось загрузить"
                    obn_pusk = 0
                    MessageBox.Show(" Не могу найти сетевой ресурс " + S_put + "\moduli", "Сообщение")
                Else
                    obn_pusk = 1
                    Label3.Text = "Обновляю с сервера" + vbCrLf + "не отключайте"
                    Label3.Visible = True
                    NOI = S_put
                    DataGridView1.Visible = True
                End If

            Else
                DataGridView1.Visible = False
                DataGridView1.Rows.Clear()
                Label3.Text = "Не удалось загрузить"
                obn_pusk = 0
                MessageBox.Show(" Нет сети", "Сообщение")
                ' Without a network connection the form shows a message and then closes.
                Me.Close()

            End If
        Else
            ' Local mode: module paths are relative to the working folder.
            NOI = "."
            obn_pusk = 1
        End If

    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        putin()

        ' Scans the current year again, using the same lower bound of 10 as the previous-year
        ' button.
        god2 = god

        If god2 < 10 Then
            god2 = 10
        End If

        Label2.Text = "20" + god2 + " рік"
        god = god2
        Label3.Visible = True
        Timer3.Start()
        Timer2.Start()
    End Sub
End Class
End Namespace
