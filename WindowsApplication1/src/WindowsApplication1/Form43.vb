' Lists, creates, copies and clears numbered diagram files in the .\moduli\shem folder, where slot
' N is the file N.blok with siblings N.blok_ktk, N.blok1 to N.blok8 and a folder named Nblok. pola
' scans slots 1 to 1000 and fills ListBox1 with the name read from each filled file. It keeps the
' slot numbers in Masif in the same order, so every handler maps ListBox1.SelectedIndex to a slot
' through Masif. The create, copy and clear handlers change files and then start Timer1, whose
' tick reruns pola once so the list shows the new state. Timer2 hides Panel1 a moment after the
' handlers show it.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO


Namespace WindowsApplication1
Public Class Form43

    Dim fileExists As String
    Dim Tstr1 As String
    Dim Tstr2 As String
    Dim Tstr As String
    Dim kating2 As String
    Dim kating As String
    Dim mod2 As String
    Dim Zstr As Integer
    Dim Zm As Integer
    Dim Z As Integer
    Dim a As Integer
    Dim a2 As Integer
    Dim с As Integer
    Dim zit1 As String
    Dim zit2 As String
    Dim numerato As Integer
    ''' <summary>
    ''' Shared loop counter for the slot scans; sosd and Button4_Click set it to 10000 to leave
    ''' their For loops early.
    ''' </summary>
    Dim nm As Integer
    ''' <summary>
    ''' Count of names pola added; Form43_Load enables the action buttons only when it is above
    ''' zero.
    ''' </summary>
    Dim nK As Integer
    Dim tekst_file As String
    ''' <summary>
    ''' Slot numbers as strings, kept index for index with ListBox1.Items by pola; for example, if
    ''' only 2.blok and 5.blok carry names, ListBox1 index 1 maps to Masif(1) = "5".
    ''' </summary>
    Dim Masif As List(Of String) = New List(Of String)
    Dim Masif2 As List(Of String) = New List(Of String)
    Public f11oper As String
    Public f11parol As String
    Private Oper As String
    Private Parol As String
    ''' <summary>
    ''' Fields of the last record parsed by pola; only element 400 is read.
    ''' </summary>
    Private fields() As String

    ''' <summary>
    ''' Buttons start disabled and pola fills the list; when at least one diagram was found, the
    ''' first entry is selected and the buttons are enabled.
    ''' </summary>
    Private Sub Form43_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        haccp.Panel1.Size = New Size(0, 0)
        ' Panel1 is placed and hidden here; the handlers below show it and Timer2 hides it again.
        Panel1.Size = New Size(986, 450)
        Panel1.Location = New Point(12, 60)
        Panel1.Visible = False


        Button1.Enabled = False
        Button6.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        pola()
        If nK > 0 Then
            ListBox1.SelectedIndex = 0
            Button1.Enabled = True
            Button6.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
        End If
        ListBox1.Focus()

    End Sub


    ''' <summary>
    ''' Opens the selected diagram modally in Form44, passing its slot number. After the dialog,
    ''' Timer1 reloads the list, which drops the selection, so Button1, Button6, Button3 and Button4
    ''' stay disabled until a new entry is chosen; only Button2 is enabled again here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Handle Button1.Click
        Dim F44 As Form44
        F44 = New Form44
        Button1.Enabled = False
        Button6.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        F44.WindowState = FormWindowState.Normal
        ' CInt turns the stored slot string back into a number; Button1 is only enabled after a
        ' selection, so SelectedIndex points into Masif.
        F44.fileshem = CInt(Masif.Item(ListBox1.SelectedIndex))
        F44.ShowDialog()

        ' Timer1 reruns pola once after its interval, so the list is rebuilt from the files after
        ' the dialog closes.
        Timer1.Start()
        Button2.Enabled = True
        Panel1.Visible = True
        Timer2.Start()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Handle ListBox1.SelectedIndexChanged
        ' Clearing the list in pola leaves no diagram selected, and the buttons stay disabled.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' Any valid selection enables all four action buttons again, since pola and the handlers
        ' leave them disabled.
        Button1.Enabled = True
        Button6.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds ListBox1 and Masif from disk. It clears both, then checks slots 1 to 1000 in order
    ''' and adds a slot only when N.blok exists, holds more than 100 characters and yields a trimmed
    ''' name longer than one character. The buttons are disabled because clearing the list drops the
    ''' selection.
    ''' </summary>
    Public Sub pola()
        Button1.Enabled = False
        Button6.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False

        nm = 0
        nK = 0
        ListBox1.Items.Clear()
        Masif.Clear()

        For nm = 1 To 1000 Step 1

            ' Paths are relative to the current working directory.
            mod2 = ".\moduli\shem\" + nm.ToString + ".blok"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                Dim mod11 As String
                mod11 = My.Computer.FileSystem.ReadAllText(mod2)
                If mod11.Length > 100 Then
                    Dim delimiter As String = "########"

                    ' TextFieldParser splits each line on the literal ######## delimiter; the loop
                    ' leaves only the last line's fields in fields, so the name comes from that
                    ' line.
                    Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(mod2)
                        MyReader.SetDelimiters(delimiter)

                        While Not MyReader.EndOfData

                            fields = MyReader.ReadFields()

                        End While
                    End Using
                    ' The file's last line must have at least 401 fields for this index.
                    zit1 = fields(400)
                    zit1 = Trim(zit1)
                    If zit1.Length > 1 Then
                        ListBox1.Items.Add(zit1)
                        nK = nK + 1
                        Masif.Add(nm.ToString)

                    End If


                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Starts the same deferred reload that the buttons use.
    ''' </summary>
    Private Sub FileSystemWatcher1_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stops itself after one pola call, so each start gives a single reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        pola()
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Creates a diagram from the template in the first free slot, where a slot is free when N.blok
    ''' is missing or shorter than 100 characters. For example, with 1.blok and 2.blok filled and
    ''' 3.blok missing, the scan stops at 3, copies 0.blok and 0.blok_ktk to 3.blok and 3.blok_ktk,
    ''' and copies the rezerv folder to 3blok if that folder is absent.
    ''' </summary>
    Public Sub sosd()
        Dim u As Integer = 0
        nm = 0
        Dim kat As String = ""
        Dim katsh As String = ""
        Dim kat3 As String = ""
        Dim fn3 As String = ""
        For nm = 1 To 1000 Step 1
            mod2 = ".\moduli\shem\" + nm.ToString + ".blok"
            kat3 = nm.ToString + ".blok_ktk"
            fn3 = nm.ToString + ".blok"
            ' u keeps the slot number after nm is pushed to 10000, so the folder step below uses
            ' the free slot.
            u = nm
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists Then
                Dim mod1 As String
                mod1 = My.Computer.FileSystem.ReadAllText(mod2)
                If mod1.Length < 100 Then
                    ' Setting the counter past 1000 ends the For loop after this pass.
                    nm = 10000
                    kat = fn3
                    katsh = kat3
                End If

            Else

                nm = 10000
                kat = fn3
                katsh = kat3

            End If
        Next
        ' kat is still empty only when no slot from 1 to 1000 was free; then no template files are
        ' written.
        If kat.Length > 3 Then

            Dim mod1, mod777 As String
            mod1 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\" + "0.blok")
            mod777 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\" + "0.blok_ktk")
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + kat, mod1, False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + katsh, mod777, False)

        End If

        ' The folder name has no dot before blok, for example 3blok, the same form Button3 and
        ' Button4 use.
        kat = ".\moduli\shem\" + u.ToString + "blok"
        If Not My.Computer.FileSystem.DirectoryExists(kat) Then
            My.Computer.FileSystem.CopyDirectory(".\moduli\shem\" + "rezerv", kat)
        End If

        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Shows Panel1, runs sapr_sohr and creates a new diagram only when S_sapr_sohr equals 1
    ''' afterwards. Button2 is enabled again at once, while the other buttons wait for a new
    ''' selection after Timer1 reloads the list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Handle Button2.Click
        Panel1.Visible = True
        Timer2.Start()
        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button1.Enabled = False
            Button6.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False

            Call sosd()
            Button2.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Clears the selected slot by overwriting N.blok, N.blok_ktk and N.blok1 to N.blok8 with empty
    ''' text and deleting the Nblok folder with its contents. An empty N.blok is skipped by pola and
    ''' counts as free for sosd and Button4_Click, so the slot is reused later. WriteAllText also
    ''' creates any sibling file that did not exist.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Handle Button3.Click
        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button1.Enabled = False
            Button6.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok_ktk", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok1", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok2", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok3", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok4", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok5", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok6", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok7", "", False)
            My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok8", "", False)
            ' Folder name without a dot, matching the one sosd creates.
            kating2 = ".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + "blok"

            If My.Computer.FileSystem.DirectoryExists(kating2) Then
                My.Computer.FileSystem.DeleteDirectory(kating2, DeleteDirectoryOption.DeleteAllContents)
            End If
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected diagram into the first free slot, found with the same rule as sosd: the
    ''' Nblok folder if present, N.blok, and each of N.blok_ktk and N.blok1 to N.blok8 that exists.
    ''' For example, copying slot 2 when slot 4 is the first free one writes 4.blok from 2.blok and
    ''' copies the folder 2blok to 4blok.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Handle Button4.Click
        Call sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button1.Enabled = False
            Button6.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False

            nm = 0
            Dim fn3 As String
            Dim fn44 As String = ""
            Dim kat4 As String
            Dim fn4 As String = ""
            For nm = 1 To 1000 Step 1
                mod2 = ".\moduli\shem\" + nm.ToString + ".blok"
                fn3 = nm.ToString + ".blok"
                kat4 = ".\moduli\shem\" + nm.ToString + "blok"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists Then
                    Dim mod1 As String
                    mod1 = My.Computer.FileSystem.ReadAllText(mod2)
                    If mod1.Length < 100 Then
                        nm = 10000
                        fn44 = fn3
                        fn4 = kat4
                    End If

                Else
                    nm = 10000
                    fn44 = fn3
                    fn4 = kat4
                End If
            Next
            ' fn44 is at least N.blok, six characters, once a free slot was found, so this test
            ' fails only when all 1000 slots are filled.
            If fn44.Length > 3 Then
                Dim katf, katff, tekst As String
                kating2 = ".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + "blok" 'имя
                katf = fn4
                Dim copropovd As Boolean
                copropovd = My.Computer.FileSystem.DirectoryExists(kating2) 'Проверка существует папка или нет

                If copropovd Then
                    My.Computer.FileSystem.CopyDirectory(kating2, katf)
                End If

                ' The source is read in full before writing, so the copy holds the name and
                ' content of the selected diagram.
                katff = ".\moduli\shem\" + Masif.Item(ListBox1.SelectedIndex) + ".blok" 'имя+rasshir
                tekst = My.Computer.FileSystem.ReadAllText(katff)

                My.Computer.FileSystem.WriteAllText(".\moduli\shem\" + fn44, tekst, False) ' запись в файл
                Dim fail_ktk, fail_ktk2 As String
                fail_ktk = katff + "_ktk"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "_ktk"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                ' Numbered siblings are named by appending a digit to the full file name, so
                ' 2.blok becomes 2.blok1.
                fail_ktk = katff + "1"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "1"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "2"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "2"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "3"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "3"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "4"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "4"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "5"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "5"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "6"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "6"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "7"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "7"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
                fail_ktk = katff + "8"
                fail_ktk2 = ".\moduli\shem\" + fn44 + "8"
                If My.Computer.FileSystem.FileExists(fail_ktk) Then
                    tekst = My.Computer.FileSystem.ReadAllText(fail_ktk)
                    My.Computer.FileSystem.WriteAllText(fail_ktk2, tekst, False) ' запись в файл
                End If
            End If

            ' The reload shows the copy as a new entry under the same name as its source.
            Timer1.Start()
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double click does the same as Button1; the index check returns when nothing is selected.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Handle ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        Dim F44 As Form44
        F44 = New Form44
        Button1.Enabled = False
        Button6.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        F44.WindowState = FormWindowState.Normal
        F44.fileshem = CInt(Masif.Item(ListBox1.SelectedIndex))
        F44.ShowDialog()

        Timer1.Start()
        Button2.Enabled = True
        Panel1.Visible = True
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Opens Form47 modally with the selected slot number as a string and the shown name in its
    ''' Label1. Unlike Button1, this handler does not reload the list afterwards.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Handle Button6.Click
        Dim F47 As Form47
        F47 = New Form47
        F47.WindowState = FormWindowState.Normal
        F47.fileshem = Masif.Item(ListBox1.SelectedIndex)
        F47.Label1.Text = CStr(ListBox1.SelectedItem)
        F47.ShowDialog()
        Panel1.Visible = True
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Hides Panel1 once per start, so Panel1 shows only briefly after each dialog or create.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Handle Timer2.Tick
        Panel1.Visible = False
        Timer2.Stop()
    End Sub
End Class
End Namespace
