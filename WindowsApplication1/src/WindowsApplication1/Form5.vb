' Reads a delimited data file of measurements, shows each reading in a grid with a verdict against
' its limits, and builds an HTML protocol from the same rows. Each time the form becomes visible
' it loads fixed template fragments and parses every record. It passes each group of four fields
' to grupa for one grid row and one HTML row, then doc joins the templates, the label texts and
' the rows into a temporary file. The Word icon opens that file in Word, and the save icon writes
' the same text to a chosen path. The save handler reuses the fragments and rows kept in form
' fields, so it depends on the form having been shown first.
Imports Microsoft.VisualBasic.FileIO.FileSystem

Namespace WindowsApplication1
Public Class Form5
    Public holod_file As String
    Public nnn_file As String
    Dim element, Nom, n, A As Integer
    Dim fields() As String
    Dim kolon1, kolon2, fr1, fr0, fr01, fr2, fr3, fr6, AO, A1, A2, A3 As String
    Dim filename_tmp As String
    Public dn As String

    ''' <summary>
    ''' Builds the table each time the form is shown: its callers keep and reshow one instance.
    ''' </summary>
    Private Sub Form5_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        AO = ""
        ' A3 is reset only here, so HTML rows from every record in the file keep accumulating
        ' until the form is shown again.
        A3 = ""
        kolon1 = ReadAllText("./moduli/protokol/protokol/1kolon.txt")
        kolon2 = ReadAllText("./moduli/protokol/protokol/2kolon.txt")
        fr0 = ReadAllText("./moduli/protokol/protokol/fr0.txt")
        fr01 = ReadAllText("./moduli/protokol/protokol/fr01.txt")
        ' The licence text from haccp sits between the two column fragments in the protocol
        ' header.
        fr1 = fr0 + kolon1 + haccp.Licensia + kolon2 + fr01
        fr2 = ReadAllText("./moduli/protokol/protokol/fr2.txt")
        fr3 = ReadAllText("./moduli/protokol/protokol/fr3.txt")
        fr6 = ReadAllText("./moduli/protokol/protokol/fr6.txt")
        DataGridView1.Rows.Clear()
        Dim yesno As String = holod_file
        ' The whole marker string is one delimiter, so fields split only where the full sequence
        ' occurs.
        Dim delimiters As String = "#12131415161718#"
        Using parser As New FileIO.TextFieldParser(yesno)
            parser.SetDelimiters(delimiters)

            Do While (Not parser.EndOfData)
                fields = parser.ReadFields
                element = fields.Length
                element = element - 1
                ' Assigning to an Integer rounds, so 9 fields give (9-1)/4 = 2 groups, and 11
                ' fields give 2.5, which rounds to 2.
                element = element / 4
                n = 0
                A = 68
                Nom = element

                ' Each call acts only while Nom is above zero, so a record yields at most 18
                ' groups and the calls after that do nothing.
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                grupa()
                ' doc runs once per record and writes a new temp file each time. filename_tmp
                ' keeps only the last one, and that file holds the rows of all records read so
                ' far.
                doc()
            Loop

        End Using
    End Sub


    ''' <summary>
    ''' Consumes four fields starting at n (name, lower limit, upper limit, reading), advances n by
    ''' four and decrements Nom.
    ''' </summary>
    Sub grupa()

        Dim value As Integer = 0
        If Nom > 0 Then
            A = A + 36
            Dim s1 As String
            Dim s2 As String
            Dim s3 As String
            Dim s5 As String
            Dim s6 As String
            Dim s11 As String
            Dim s4 As String
            Dim number1, number2, number3 As Double
            Dim s44 As Integer
            s1 = fields(n)
            n = n + 1
            s2 = fields(n)
            ' Val reads only the leading number, and a non-numeric field gives 0. Fractions
            ' are kept, so "7.6" is compared as 7.6.
            number1 = Val(fields(n))
            n = n + 1
            s3 = fields(n)
            number2 = Val(fields(n))
            n = n + 1
            s4 = fields(n)
            number3 = Val(fields(n))
            s5 = Trim(fields(n))
            n = n + 1
            Nom = Nom - 1
            ' The reading is normal only strictly between the limits. With limits 2 and 8, a
            ' reading of 5 gives "Норма", while 2 or 8 gives "Невідповідність".
            If number3 < number1 Then
                value = 1
            End If
            If number3 = number1 Then
                value = 1
            End If
            If number3 > number2 Then
                value = 1
            End If
            If number3 = number2 Then
                value = 1
            End If
            If value = 1 Then
                s11 = "Невідповідність"
                Else
                s11 = "Норма"
            End If
            s44 = s5.Length
            ' An empty or blank reading is shown as "Ні". It was already parsed as 0 for the check
            ' above.
            If s44 < 1 Then
                s4 = "Ні"
            End If
            DataGridView1.Rows.Add(s1, s2, s3, s4, s11)
            AO = ""
            AO = "<tr><td><div align='center'><font size='2'>" + s1 + "</td><td><div align='center'><font size='2'>" + s2 + "</td><td><div align='center'><font size='2'>" + s3 + "</td><td><div align='center'><font size='2'>" + s4 + "</td><td><div align='center'><font size='2'>" + s11 + "</td></tr>"
            A3 += AO
        End If
    End Sub


    ''' <summary>
    ''' Joins the templates, the two label texts and the accumulated rows into a new temporary file.
    ''' </summary>
    Sub doc()
        Dim tekst As String
        tekst = "текст"

        A1 = Label1.Text
        A2 = Label2.Text

        Dim tekstKN As String = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6

        filename_tmp = My.Computer.FileSystem.GetTempFileName
        ' The 0 converts to False for the append argument, so the file is overwritten.
        WriteAllText(filename_tmp, tekstKN, 0)
    End Sub


    '================================================================================

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        Dim aplication As Object
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal 'обратно сворачиваем хаццп
        ' The file is rebuilt first so that it carries the current label texts.
        doc()
        ' Late-bound COM call, so it needs Word to be registered on the machine.
        aplication = CreateObject("Word.Application")
        aplication.Visible = True
        aplication.Documents.Open(filename_tmp)
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The default name joins dn and nnn_file, with no separator added.
        SaveFileDialog1.FileName = dn + nnn_file + ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim yesno1 As String = SaveFileDialog1.FileName
        ' The text is rebuilt from the stored fragments rather than read back from the temp file.
        Dim tekstKN As String = fr1 + A1 + fr2 + A2 + fr3 + A3 + fr6
        WriteAllText(yesno1, tekstKN, 0)
    End Sub

  
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word.    Для этого кликните соседний значок  -W-   ,   далее для вызова печати используйте интерфейс  Microsoft Word. ", "Как распечатать протокол.")

    End Sub

End Class
End Namespace
