' Builds a four-column table from up to nine block files of a scheme, shows it in a grid, and
' renders the same rows as an HTML table inside template fragments that can be opened in Word or
' saved as a .doc file. On load, sagrus walks block indices 0 to 8. For each block it adds a page
' header row and calls globa, which asks obr for item numbers 1 to 99 in turn. For each number,
' obr rescans the whole block file and appends matching rows to both the grid and the A3 HTML
' string through htm. The grid row counter a2 and the accumulator A3 are shared by all these
' steps, and the templates are combined with A3 only when doc or the save handler runs.
Namespace WindowsApplication1
Public Class Form47

    ''' <summary>
    ''' Holds the fields of the last record read by obr's parser. obr then reads 400 consecutive
    ''' entries from it (four per row, 100 rows), so the final record of a block file must have at
    ''' least 400 fields.
    ''' </summary>
    Dim fields As String()
    Dim T1 As String
    Dim T2 As String
    Dim T3 As String
    Dim T4 As String
    Dim T1a As String
    Dim T2a As String
    Dim T3a As String
    Dim T4a As String
    ''' <summary>
    ''' Suffix appended to ".blok" in the block file name: empty for block 0, then "1" to "8".
    ''' </summary>
    Dim blokindexstr As String
    Dim blokindex As Integer

    ''' <summary>
    ''' Base name of the scheme under .\moduli\shem\. It must be set before the form loads, because
    ''' Load reads the block files at once.
    ''' </summary>
    Public fileshem As String

    Dim a As Integer
    Dim a2 As Integer  'Номер строки сетки
    Dim a2_perenos As Integer  'Номер строки сетки начало блока
    Dim a2_perenos2 As Integer  'Номер строки сетки конец блока
    Dim bek As Integer
    Dim bek3 As Integer
    Dim bek4 As Integer
    Dim bek2 As Integer
    ''' <summary>
    ''' Output mode. Only 1 is ever set here, which lets sagrus add page headers (regim &lt; 2) and
    ''' obr add item rows (regim = 1).
    ''' </summary>
    Dim regim As Integer
    Dim filename As String
    Dim kolon1 As String
    Dim kolon2 As String
    Dim filename_tmp As String
    Dim fr1 As String
    Dim fr0 As String
    Dim fr01 As String
    Dim fr2 As String
    Dim fr3 As String
    Dim fr6 As String
    ''' <summary>
    ''' Accumulated HTML rows, page headers and items, in grid order. It is only ever appended to,
    ''' and is inserted between fr3 and fr6 when the document is built.
    ''' </summary>
    Dim A3 As String
    Dim AO As String
    Dim A1 As String
    ''' <summary>
    ''' Item number being searched for, in the form " N. " with a space on each side.
    ''' </summary>
    Dim numersk As String
    ''' <summary>
    ''' Opening tag of one table cell. It is placed before every column, and only the last cell of a
    ''' row is closed with &lt;/td&gt;.
    ''' </summary>
    Dim htm1 As String = "<td align='left' valign='top'><font color='#000000' face='Times New Roman, Times, serif' size='2'>"

    Private Sub Form47_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        haccp.Panel1.Size = New System.Drawing.Size(0, 0)
        regim = 1 'обычный вывод

        ' The table is built before the templates below are read. This order works because the
        ' templates are used only when a document is written.
        sagrus()

        kolon1 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\1kolon.txt")   'шаблон 
        kolon2 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\2kolon.txt")   'шаблон
        fr0 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr0.txt")  'шапка doc
        fr01 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr01.txt")  'шапка doc
        ' Document head: fr0, then haccp.Licensia framed by kolon1 and kolon2, then fr01.
        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr2.txt")  'шапка doc
        fr3 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr3.txt")  'шапка doc
        fr6 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\html\fr6.txt")  'шапка doc
        DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' Scans one block file for rows whose first column contains numersk, and adds each match to
    ''' the grid and to A3. A missing file, or one of 100 characters or fewer, adds nothing.
    ''' </summary>
    Sub obr()
        Dim fos As Integer = 0
        filename = ".\moduli\shem\" + fileshem + ".blok" + blokindexstr
        Dim ex As Boolean
        ex = My.Computer.FileSystem.FileExists(filename)
        Dim pos As Integer
        If ex = True Then
            Dim action As String
            action = My.Computer.FileSystem.ReadAllText(filename)
            If action.Length > 100 Then
                Dim fff As String = "########"
                ' Records are split on "########". The loop overwrites fields for each record, so
                ' only the last record's fields are used below.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
                    MyReader.SetDelimiters(fff)
                    While Not MyReader.EndOfData
                        fields = MyReader.ReadFields()
                    End While
                End Using
                ' a indexes fields and advances by four per pass, so the 100 passes read indices 0
                ' to 399 as rows of four columns.
                a = -1
                For i As Integer = 1 To 100
                    a = a + 1
                    T1 = " "
                    T1 = Trim(fields(a))
                    ' The first 26 characters of the trimmed first column are dropped, so every
                    ' first column must be at least 26 characters long.
                    T1 = T1.Substring(26)
                    ' "<br>" in the file marks a line break. It becomes CRLF for the grid cell,
                    ' and htm turns it back into "<br>".
                    T1 = Replace(T1, "<br>", Chr(13) & Chr(10))
                    If T1 = " " Then
                        T1 = ""
                    End If
                    'проверка
                    If T1 = "" Then
                        bek = 1
                    ElseIf T1.Length < 2 Then
                        bek = 1
                    Else

                        ' The leading space lets a number at the very start match. For numersk "
                        ' 3. " and T1 "3. Storage", the search text " 3. Storage" gives pos 0 and
                        ' the row is kept. " 13. Storage" gives -1, because the 3 has a 1 before
                        ' it, not a space.
                        pos = (" " + T1).IndexOf(numersk)
                    End If

                    ' pos keeps its previous value when T1 is empty or short, but bek is already 1
                    ' then, so the row is dropped either way.
                    If pos < 0 Then
                        bek = 1
                    End If



                    a = a + 1
                    T2 = Trim(fields(a))
                    T2 = Replace(T2, "<br>", Chr(13) & Chr(10))
                    If T2 = "" Then
                        bek2 = 1
                    ElseIf T2.Length < 2 Then
                        bek2 = 1
                    End If

                    a = a + 1
                    T3 = Trim(fields(a))
                    T3 = Replace(T3, "<br>", Chr(13) & Chr(10))
                    If T3 = "" Then
                        bek3 = 1
                    ElseIf T3.Length < 2 Then
                        bek3 = 1
                    End If


                    a = a + 1
                    T4 = Trim(fields(a))
                    T4 = Replace(T4, "<br>", Chr(13) & Chr(10))
                    If T4 = "" Then
                        bek4 = 1
                    ElseIf T4.Length < 2 Then
                        bek4 = 1
                    End If


                    ' Only bek decides whether a row is shown. The other three flags follow it,
                    ' and all four are reset after each pass.
                    If bek > 0 Then
                        bek = 1
                        bek2 = 1
                        bek3 = 1
                        bek4 = 1
                    End If
                    If regim = 1 Then
                        If bek <= 0 Then
                            ' a2 is incremented before Add, so it stays equal to the index of the
                            ' row just added.
                            a2 = a2 + 1 'Новая строка в сетке 
                            DataGridView1.Rows.Add(T1, T2, T3, T4) 'Добавление строки в сетку
                            ' htm reads T1 to T4, so it must run after they are set for this row.
                            htm() 'ДЛЯ Word шаблон

                            fos = 1
                        End If
                    End If
                    bek = 0
                    bek2 = 0
                    bek3 = 0
                    bek4 = 0

                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the grid and A3 for blocks 0 to 8 in order. For each block it adds a header row
    ''' numbered one above the block index, sets its font through index a2, adds a matching bold
    ''' HTML row, then runs globa.
    ''' </summary>
    Sub sagrus()
        'очистка дата гридвиего
        DataGridView1.Rows.Clear()

        ' The header for block 0 becomes row 0. After that, obr and globa keep a2 at the index of
        ' the last added row, so DataGridView1(0, a2) finds the header just added.
        a2 = 0
        blokindex = 0
        blokindexstr = ""
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"
        End If

        globa()

        blokindex = 1
        ' The Integer is converted to text, giving "1", so the file read is "<fileshem>.blok1".
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()

        blokindex = 2
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()

        blokindex = 3
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()
        blokindex = 4
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()
        blokindex = 5
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()
        blokindex = 6
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()
        blokindex = 7
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()
        blokindex = 8
        blokindexstr = blokindex
        If regim < 2 Then
            DataGridView1.Rows.Add("Сторінка " + (blokindex + 1).ToString, "", "", "")
            DataGridView1(0, a2).Style.Font = New System.Drawing.Font("Tahoma", 11) 'для докс
            A3 = A3 + "<tr>" + htm1 + "<b>Сторінка " + (blokindex + 1).ToString + "</b>" + htm1 + "-" + htm1 + "-" + htm1 + "-</td></tr>"

        End If
        globa()

    End Sub



    ''' <summary>
    ''' Writes the full HTML document to a new temporary file and keeps its path in filename_tmp for
    ''' PictureBox2. The layout is the same as in the save handler: head, Label1 text, fr2, a space,
    ''' fr3, the rows in A3, then fr6.
    ''' </summary>
    Sub doc() 'формирование строки Doc
        Dim oi As String = "текст"
        A1 = Label1.Text
        Dim faa As String = fr1 + A1 + fr2 + " " + fr3 + A3 + fr6
        filename_tmp = My.Computer.FileSystem.GetTempFileName
        My.Computer.FileSystem.WriteAllText(filename_tmp, faa, False)
    End Sub

    ''' <summary>
    ''' Converts the current row's CRLFs back to "&lt;br&gt;" and appends the row to A3.
    ''' </summary>
    Sub htm()
        T1a = Replace(T1, Chr(13) + Chr(10), "<br>")
        T2a = Replace(T2, Chr(13) + Chr(10), "<br>")
        T3a = Replace(T3, Chr(13) + Chr(10), "<br>")
        T4a = Replace(T4, Chr(13) + Chr(10), "<br>")
        AO = ""
        AO = ("<tr>" + htm1 + T1a + htm1 + T2a + htm1 + T3a + htm1 + T4a + "</td></tr>")
        A3 = A3 + AO
    End Sub

   
 
    ''' <summary>
    ''' Drops haccp's TopMost and restores its window so Word can come to the front. It then writes
    ''' the temporary file and opens it through late-bound COM automation, which needs Word
    ''' installed.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' открытие в WORD
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()
        Dim WordApp As Object = CreateObject("Word.Application")
        WordApp.Visible = True
        WordApp.Documents.Open(filename_tmp)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word.    Для этого кликните соседний значок  -W-   ,   далее для вызова печати используйте интерфейс  Microsoft Word. ", "Как распечатать документ.")
    End Sub

   

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        'Сохранение 
        SaveFileDialog1.FileName = "схема.doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' FileOk is raised only when the user confirms a path, so cancelling the dialog writes
    ''' nothing.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        A1 = Label1.Text
        Dim faa As String = fr1 + A1 + fr2 + " " + fr3 + A3 + fr6
        Dim savePath As String = SaveFileDialog1.FileName
        My.Computer.FileSystem.WriteAllText(savePath, faa, False)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs obr once for each item number from 1 to 99 for the current block. Rows therefore come
    ''' out grouped by number whatever their order in the file, and a row whose first column holds
    ''' none of these numbers is never shown.
    ''' </summary>
    Sub globa()

        numersk = " 1. " : obr()
        numersk = " 2. " : obr()
        numersk = " 3. " : obr()
        numersk = " 4. " : obr()
        numersk = " 5. " : obr()
        numersk = " 6. " : obr()
        numersk = " 7. " : obr()
        numersk = " 8. " : obr()
        numersk = " 9. " : obr()
        numersk = " 10. " : obr()
        numersk = " 11. " : obr()
        numersk = " 12. " : obr()
        numersk = " 13. " : obr()
        numersk = " 14. " : obr()
        numersk = " 15. " : obr()
        numersk = " 16. " : obr()
        numersk = " 17. " : obr()
        numersk = " 18. " : obr()
        numersk = " 19. " : obr()
        numersk = " 20. " : obr()
        numersk = " 21. " : obr()
        numersk = " 22. " : obr()
        numersk = " 23. " : obr()
        numersk = " 24. " : obr()
        numersk = " 25. " : obr()
        numersk = " 26. " : obr()
        numersk = " 27. " : obr()
        numersk = " 28. " : obr()
        numersk = " 29. " : obr()
        numersk = " 30. " : obr()
        numersk = " 31. " : obr()
        numersk = " 32. " : obr()
        numersk = " 33. " : obr()
        numersk = " 34. " : obr()
        numersk = " 35. " : obr()
        numersk = " 36. " : obr()
        numersk = " 37. " : obr()
        numersk = " 38. " : obr()
        numersk = " 39. " : obr()
        numersk = " 40. " : obr()
        numersk = " 41. " : obr()
        numersk = " 42. " : obr()
        numersk = " 43. " : obr()
        numersk = " 44. " : obr()
        numersk = " 45. " : obr()
        numersk = " 46. " : obr()
        numersk = " 47. " : obr()
        numersk = " 48. " : obr()
        numersk = " 49. " : obr()
        numersk = " 50. " : obr()
        numersk = " 51. " : obr()
        numersk = " 52. " : obr()
        numersk = " 53. " : obr()
        numersk = " 54. " : obr()
        numersk = " 55. " : obr()
        numersk = " 56. " : obr()
        numersk = " 57. " : obr()
        numersk = " 58. " : obr()
        numersk = " 59. " : obr()
        numersk = " 60. " : obr()
        numersk = " 61. " : obr()
        numersk = " 62. " : obr()
        numersk = " 63. " : obr()
        numersk = " 64. " : obr()
        numersk = " 65. " : obr()
        numersk = " 66. " : obr()
        numersk = " 67. " : obr()
        numersk = " 68. " : obr()
        numersk = " 69. " : obr()
        numersk = " 70. " : obr()
        numersk = " 71. " : obr()
        numersk = " 72. " : obr()
        numersk = " 73. " : obr()
        numersk = " 74. " : obr()
        numersk = " 75. " : obr()
        numersk = " 76. " : obr()
        numersk = " 77. " : obr()
        numersk = " 78. " : obr()
        numersk = " 79. " : obr()
        numersk = " 80. " : obr()
        numersk = " 81. " : obr()
        numersk = " 82. " : obr()
        numersk = " 83. " : obr()
        numersk = " 84. " : obr()
        numersk = " 85. " : obr()
        numersk = " 86. " : obr()
        numersk = " 87. " : obr()
        numersk = " 88. " : obr()
        numersk = " 89. " : obr()
        numersk = " 90. " : obr()
        numersk = " 91. " : obr()
        numersk = " 92. " : obr()
        numersk = " 93. " : obr()
        numersk = " 94. " : obr()
        numersk = " 95. " : obr()
        numersk = " 96. " : obr()
        numersk = " 97. " : obr()
        numersk = " 98. " : obr()
        numersk = " 99. " : obr()
        ' Advances a2 to the index of the header row that sagrus adds next.
        a2 = a2 + 1
    End Sub
End Class
End Namespace
