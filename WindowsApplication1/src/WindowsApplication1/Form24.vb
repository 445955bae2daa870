Namespace WindowsApplication1
''' <summary>
''' Event log (MDI child opened by haccp.PictureBox_8). Each kind of event is a folder
''' ./moduli/moduli2/modNNNN (1001..2000) made from mod_reserv: protokol.haccp holds its name and
''' marks it on, 1protokol.haccp marks it off. Events have no schedule: one is recorded when it
''' happens, through Form39, into &lt;yy&gt;/&lt;yyMMddHHmm&gt;.haccp as Form35 reads it.
''' </summary>
Public Class Form24

    ''' <summary>Folder numbers of the ListBox1 rows (Masif) and of the ListBox2 rows (Masif2).</summary>
    Dim Masif(1000) As String
    Dim Masif2(1000) As String
    Public f39 As New Form39
    Public f7 As New Form7

    Private Sub Form24_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        haccp.Label12.Text = "Протоколювання подій"
        haccp.PictureBox8.Enabled = False
        haccp.ToolStripButton16.Enabled = False
        haccp.ПротоколированиеСобытийToolStripMenuItem.Enabled = False
        f39.katalog = "./moduli/moduli2/mod"
        f39.Text = "Протоколювання події"
        Timer1.Start()
        spisok(0)
    End Sub

    ''' <summary>Rebuilds both lists in folder order and selects row vibor of ListBox1.</summary>
    Private Sub spisok(vibor As Integer)
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Dim n1 As Integer = 0
        Dim n2 As Integer = 0
        For i = 1001 To 2000
            Dim d As String = "./moduli/moduli2/mod" & i & "/"
            If My.Computer.FileSystem.FileExists(d & "protokol.haccp") Then
                ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(d & "protokol.haccp"))
                Masif(n1) = i
                n1 = n1 + 1
            End If
            If My.Computer.FileSystem.FileExists(d & "1protokol.haccp") Then
                ListBox2.Items.Add(My.Computer.FileSystem.ReadAllText(d & "1protokol.haccp"))
                Masif2(n2) = i
                n2 = n2 + 1
            End If
        Next
        If ListBox1.Items.Count > vibor Then ListBox1.SelectedIndex = vibor
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
        Call pola()
    End Sub

    ''' <summary>Folder of the selected kind with a closing "/", or "" with none selected.</summary>
    Private Function papka() As String
        If ListBox1.SelectedIndex < 0 Then Return ""
        Return "./moduli/moduli2/mod" & Masif(ListBox1.SelectedIndex) & "/"
    End Function

    Private Function chitaj(fail As String) As String
        If Not My.Computer.FileSystem.FileExists(fail) Then Return ""
        Return My.Computer.FileSystem.ReadAllText(fail).Replace("<br>", vbCrLf)
    End Function

    Private Sub pola()
        Dim d As String = papka()
        TextBox1.Text = ListBox1.SelectedItem
        RichTextBox1.Text = chitaj(d & "instrukcia.haccp")
        RichTextBox2.Text = chitaj(d & "forma1.haccp")
        RichTextBox3.Text = chitaj(d & "forma2.haccp")
        ' 1.haccp holds the stamp yyMMddHHmm of the last event.
        Dim st As String = Trim(chitaj(d & "1.haccp"))
        If st.Length >= 10 Then
            Label6.Text = st.Substring(4, 2) & "." & st.Substring(2, 2) & "." & st.Substring(0, 2) & "   в " & st.Substring(6, 2) & ":" & st.Substring(8, 2)
        Else
            Label6.Text = "Протоколювання не проводилося"
        End If
        Button2.Enabled = d <> ""
        Button4.Enabled = d <> ""
        Button5.Enabled = d <> ""
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Call pola()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>Records an event of the selected kind through Form39.</summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        f39.numerato = Masif(ListBox1.SelectedIndex)
        f39.gorn2 = 1
        f39.WindowState = FormWindowState.Normal
        f39.ShowDialog()
        Call pola()
    End Sub

    ''' <summary>
    ''' Creates a kind from mod_reserv in the first free folder number. A taken name gets "2"
    ''' appended until it is free; a name shorter than 2 characters becomes "Нова подія".
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim novaa As String = Trim(TextBox2.Text)
        If novaa.Length < 2 Then novaa = "Нова подія"
        While ListBox1.Items.Contains(novaa) OrElse ListBox2.Items.Contains(novaa)
            novaa = novaa & "2"
        End While
        Dim nomer As Integer = 1001
        While My.Computer.FileSystem.DirectoryExists("./moduli/moduli2/mod" & nomer)
            nomer = nomer + 1
        End While
        If nomer > 2000 Then
            MessageBox.Show("Немає вільного номера для нового виду події.", "Повідомлення")
            Exit Sub
        End If
        Dim shlyah As String = "./moduli/moduli2/mod_reserv"
        Dim shlyah2 As String = "./moduli/moduli2/mod" & nomer
        My.Computer.FileSystem.CreateDirectory(shlyah2)
        For Each fn As String In My.Computer.FileSystem.GetFiles(shlyah)
            Dim imja As String = My.Computer.FileSystem.GetName(fn)
            My.Computer.FileSystem.CopyFile(shlyah & "/" & imja, shlyah2 & "/" & imja)
        Next
        My.Computer.FileSystem.WriteAllText(shlyah2 & "/protokol.haccp", novaa, False)
        TextBox2.Text = ""
        Dim nov As Integer = 0
        For i = 1001 To nomer - 1
            If My.Computer.FileSystem.FileExists("./moduli/moduli2/mod" & i & "/protokol.haccp") Then nov = nov + 1
        Next
        spisok(nov)
    End Sub

    ''' <summary>Renames the selected kind; its folder and records stay.</summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim novaa As String = Trim(TextBox1.Text)
        If ListBox1.SelectedIndex < 0 OrElse novaa.Length < 2 Then Exit Sub
        Dim vibor As Integer = ListBox1.SelectedIndex
        My.Computer.FileSystem.WriteAllText(papka() & "protokol.haccp", novaa, False)
        spisok(vibor)
    End Sub

    ''' <summary>Switches the selected kind off: protokol.haccp becomes 1protokol.haccp.</summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        My.Computer.FileSystem.RenameFile(papka() & "protokol.haccp", "1protokol.haccp")
        spisok(0)
    End Sub

    ''' <summary>Switches the kind selected in ListBox2 on again.</summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        My.Computer.FileSystem.RenameFile("./moduli/moduli2/mod" & Masif2(ListBox2.SelectedIndex) & "/1protokol.haccp", "protokol.haccp")
        spisok(0)
    End Sub

    ''' <summary>Edits one text file of the selected kind with Form7, then reloads the fields.</summary>
    Private Sub redag(fail As String, tekst As String)
        If papka() = "" Then Exit Sub
        f7.otkr_file = papka() & fail
        f7.tekst_file = tekst
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        If f7.obn = 1 Then
            f7.obn = 0
            Call pola()
        End If
    End Sub

    Private Sub RichTextBox1_Click(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.Click
        redag("instrukcia.haccp", RichTextBox1.Text)
    End Sub

    Private Sub RichTextBox2_Click(sender As System.Object, e As System.EventArgs) Handles RichTextBox2.Click
        redag("forma1.haccp", RichTextBox2.Text)
    End Sub

    Private Sub RichTextBox3_Click(sender As System.Object, e As System.EventArgs) Handles RichTextBox3.Click
        redag("forma2.haccp", RichTextBox3.Text)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' haccp.sakr sets baga24 to 7 when another screen opens.
        If haccp.baga24 = 7 Then
            Timer1.Stop()
            haccp.PictureBox8.Enabled = True
            Me.Close()
        End If
    End Sub

End Class
End Namespace
