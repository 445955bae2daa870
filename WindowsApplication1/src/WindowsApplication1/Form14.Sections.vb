' Keeps a set of monitorings, each stored as a directory ./moduli/moduli/modNNNN numbered from
' 1001 to 2000. In each directory, protokol.haccp holds the display name of an active monitoring,
' and renaming that file to 1protokol.haccp switches the monitoring off. The handlers rescan that
' number range into ListBox1 (active) and ListBox2 (switched off), and Masif and Masif2 map each
' list row back to its directory number, so every create, switch-off, restore or rename is
' followed by a rescan before the rows are used again. A panel is shown by moving and sizing it
' onto the form and hidden by shrinking it to zero size, with pb_vik and pb_vkl locking and
' unlocking the main controls around it. Clicks open the shared f7, f9 or f16 dialogs, and Timer1
' polls the obn flags of f7 and f9 to call pola().
Namespace WindowsApplication1
Partial Public Class Form14
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button17 As System.Windows.Forms.Button

    ''' <summary>
    ''' Scratch path reused by every scan loop; after a handler it holds only the last path probed.
    ''' </summary>
    Dim mod2 As String
    ''' <summary>
    ''' Maps each ListBox1 row to its directory number: row k was read from mod &amp; Masif(k).
    ''' Indexes 0 to 1000 leave room for all 1000 numbers the scans probe, 1001 through 2000.
    ''' </summary>
    Dim Masif(1000) As String
    ''' <summary>
    ''' Same row-to-number mapping for ListBox2, which lists the switched-off monitorings found
    ''' through 1protokol.haccp.
    ''' </summary>
    Dim Masif2(1000) As String
    ''' <summary>
    ''' Fill counter shared by both scans; each scan resets it to 0, so after a handler it belongs
    ''' to whichever list was filled last.
    ''' </summary>
    Dim numasif As Integer
    Dim nm As String
    ''' <summary>
    ''' Directory number of the monitoring to open in f16, set by the ListBox1 openers right before
    ''' okna2 converts it with CInt.
    ''' </summary>
    Dim nmm As String

    ''' <summary>
    ''' File paths handed to f7.otkr_file by the matching Label or RichTextBox click handler, each
    ''' paired with one of the Lab or Rich texts below.
    ''' </summary>
    Dim file_lebel3 As String
    Dim file_lebel4 As String
    Dim file_lebel11 As String
    Dim file_lebel7 As String
    Dim file_RichTextBox1 As String
    Dim file_RichTextBox3 As String
    Dim file_RichTextBox46 As String

    Dim opus As String
    Dim fileExists As Boolean
    ''' <summary>
    ''' Each dialog is created once together with this form and reused for every opening, so values
    ''' set on it stay in place between ShowDialog calls.
    ''' </summary>
    Public f16 As New Form16
    Public f7 As New Form7
    Public f9 As New Form9

    Dim posl_mon As Integer 'номер последнего мониторинга

    Dim Rich1 As String
    Dim Rich3 As String
    Dim Rich46 As String
    Dim Lab3 As String
    Dim Lab4 As String
    Dim Lab7 As String
    Dim Lab11 As String
    ''' <summary>
    ''' Converted with CInt into f9.numerato when RichTextBox2 is clicked, so it must hold a whole
    ''' number at that point.
    ''' </summary>
    Dim labuh As String

    ''' <summary>
    ''' Opens the restore panel: it locks the main controls, lists every directory that holds
    ''' 1protokol.haccp in ListBox2, hides the opener by giving it zero size, and places ListBox2
    ''' and GroupBox3 on screen.
    ''' </summary>
    Private Sub PictureBox10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        pb_vik()
        ' Resets the name label; the SelectedIndexChanged handler fills it again once row 0 is
        ' selected.
        Label18.Text = "Не определен"
        ListBox2.Items.Clear()
        numasif = 0
        Dim rz As Integer = 0
        Dim ir As Integer
        Dim zn As String
        ' Probes numbers 1001 to 2000. For example, i = 5 gives ir = 1005 and the path
        ' ./moduli/moduli/mod1005/1protokol.haccp; the file's full text becomes the row, and
        ' "1005" goes into Masif2 at the same index.
        For i = 1 To 1000
            ir = 1000 + i
            nm = CStr(ir)
            mod2 = "./moduli/moduli/mod" & nm & "/1protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                rz = rz + 1
                zn = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox2.Items.Add(zn)
                Masif2(numasif) = nm
                numasif = numasif + 1
            End If
        Next

        PictureBox10.Location = New Point(0, 0)
        PictureBox10.Size = New Size(0, 0)
        Button17.Visible = False

        PictureBox9.Size = New Size(0, 0)
        ListBox2.Location = New Point(99, 99)
        ListBox2.Size = New Size(336, 238)
        ' Selects the first row only when something was found; an empty list keeps SelectedIndex
        ' at -1. Mono throws on a selection in a list of zero size, so this comes after the resize.
        If rz > 0 Then ListBox2.SelectedIndex = 0
        GroupBox3.Location = New Point(441, 167)
        GroupBox3.Size = New Size(540, 119)

        Panel2.Visible = False

        My.Forms.haccp.GroupBox3.Visible = True
    End Sub



    ''' <summary>
    ''' Hides the restore panel and puts its opener back at (438, 252) with size 35 by 39; unlike
    ''' Button8_Click_1 it does not call pb_vkl, so the main controls stay disabled and Panel2 stays
    ''' hidden.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Label18.Text = CStr(ListBox2.SelectedItem)
    End Sub

    ''' <summary>
    ''' Restores the selected switched-off monitoring and rescans both lists; nothing happens while
    ''' no ListBox2 row is selected (index -1).
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ind As Integer
        Dim nm2, puf2, put2 As String
        ind = ListBox2.SelectedIndex

        If ind > -1 Then
            nm2 = Masif2(ind)
            puf2 = "./moduli/moduli/mod" & nm2 & "/1protokol.haccp"
            put2 = "protokol.haccp"
            ' RenameFile takes only the new file name, so the file stays in the same modNNNN
            ' directory and the next active scan picks it up.
            My.Computer.FileSystem.RenameFile(puf2, put2)

            ListBox2.Items.Clear()
            numasif = 0
            Dim rz As Integer = 0
            Dim ir As Integer
            Dim zn As String
            For i = 1 To 1000
                ir = 1000 + i
                nm = CStr(ir)
                mod2 = "./moduli/moduli/mod" & nm & "/1protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists = True Then
                    rz = rz + 1
                    zn = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox2.Items.Add(zn)
                    Masif2(numasif) = nm
                    numasif = numasif + 1
                End If
            Next
            If rz > 0 Then ListBox2.SelectedIndex = 0

            Me.WindowState = FormWindowState.Maximized

            ' This active rescan also writes each found number into f16.numerato, so it ends equal
            ' to posl_mon, the highest active number.
            ListBox1.Items.Clear()
            posl_mon = 0
            opus = CStr(3)
            numasif = 0
            For i = 1 To 1000
                ir = 1000 + i
                nm = CStr(ir)
                mod2 = "./moduli/moduli/mod" & nm & "/protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists = True Then
                    f16.numerato = CInt(nm)
                    zn = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox1.Items.Add(zn)
                    Masif(numasif) = nm
                    posl_mon = CInt(nm)
                    numasif = numasif + 1
                End If
            Next

            ListBox1.SelectedIndex = 0
            pola()

        End If
    End Sub

    ''' <summary>
    ''' Opens f16 modally for the monitoring whose number is in nmm; nmm must be a numeric string
    ''' such as "1003" for CInt to succeed, and pola() runs only after the dialog is closed.
    ''' </summary>
    Public Sub okna2()
        f16.numerato = CInt(nmm)
        Me.f16.WindowState = FormWindowState.Normal
        Me.f16.ShowDialog()
        ' The run changes the last-run date (1.haccp) and the postponement (otlog.haccp).
        pola()
    End Sub

    ''' <summary>
    ''' When the main haccp form's baga14 equals 7, this form stops polling, re-enables that form's
    ''' PictureBox3 and closes; the flag checks below still run in the same tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If My.Forms.haccp.baga14 = 7 Then
            Timer1.Stop()
            My.Forms.haccp.PictureBox3.Enabled = True
            Me.Close()
        End If

        ' The flag is cleared before pola() so that the next tick does not refresh a second time.
        If f7.obn = 1 Then
            f7.obn = CStr(0)
            pola()
        End If

        If f9.obn = 1 Then
            f9.obn = CStr(0)
            pola()
        End If
    End Sub

    ''' <summary>
    ''' Cancel for the create panel GroupBox1: it unlocks the controls, hides the panel and brings
    ''' back the opener pictures, just like Button1_Click.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        pb_vkl()
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    ''' <summary>
    ''' Creates a monitoring as a copy of the one selected in ListBox1, named by the trimmed
    ''' TextBox1 text; the controls are unlocked first, whatever the outcome.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        pb_vkl()
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
        Dim razd, all_mod, nmm2, mod_put As String
        Dim dirExists As Boolean
        Dim I As Integer
        razd = TextBox1.Text
        razd = Trim(razd)

        ' The copy source is the directory behind the selected row, read through Masif before the
        ' list is rebuilt.
        I = ListBox1.SelectedIndex
        nmm2 = Masif(I)
        all_mod = "./moduli/moduli/mod" & nmm2
        ' Looks for the first free directory number above the highest active one. For example,
        ' active mod1001 and mod1003 give posl_mon = 1003; if mod1004 exists because it is
        ' switched off, DirectoryExists still finds it, so the loop settles on mod1005.
        Dim chet_mon As String = CStr(posl_mon + 1)
        Do
            mod_put = "./moduli/moduli/mod" & chet_mon
            dirExists = My.Computer.FileSystem.DirectoryExists(mod_put)
            If dirExists = False Then Exit Do
            chet_mon = CStr(CDbl(chet_mon) + 1)
        Loop
        ' Only the names of active monitorings are compared, by exact match on the trimmed text;
        ' on a match nothing is created and GroupBox1 stays open.
        If ListBox1.Items.Contains(razd) = True Then
            MessageBox.Show("Моніторинг з такою назвою вже існує." & vbCrLf & "Змініть назву.", "Повідомлення")
        Else
            My.Computer.FileSystem.CreateDirectory(mod_put)
            ' Only top-level files are copied, not subdirectories; the target directory is new and
            ' empty, so CopyFile without overwrite meets no existing file.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(all_mod, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                Dim fileName As String = My.Computer.FileSystem.GetName(foundFile)
                If My.Computer.FileSystem.FileExists(all_mod & "/" & fileName) Then
                    My.Computer.FileSystem.CopyFile(all_mod & "/" & fileName, mod_put & "/" & fileName)
                End If
            Next
            ' Overwrites the copied protokol.haccp so that the new directory carries the new name
            ' instead of the source's name.
            My.Computer.FileSystem.WriteAllText(mod_put & "\protokol.haccp", razd, False)
            GroupBox1.Location = New Point(0, 0)
            GroupBox1.Size = New Size(0, 0)
        End If

        Me.WindowState = FormWindowState.Maximized

        ' The rescan brings Masif, posl_mon and the rows back in line with the disk; the new
        ' monitoring appears last because its number is above every active one.
        ListBox1.Items.Clear()
        posl_mon = 0
        opus = CStr(3)
        numasif = 0
        For i = 1 To 1000
            Dim ir As Integer = 1000 + i
            nm = CStr(ir)
            mod2 = "./moduli/moduli/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                Dim zn As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(zn)
                Masif(numasif) = nm
                posl_mon = CInt(nm)
                numasif = numasif + 1
            End If
        Next

        ListBox1.SelectedIndex = 0
        pola()
    End Sub

    ''' <summary>
    ''' Cancel for the switch-off panel GroupBox2; it also runs vostanovfile so that mod1001 is
    ''' active again.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        pb_vkl()
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
        Call vostanovfile()
    End Sub

    ''' <summary>
    ''' Switches off the selected monitoring by renaming its protokol.haccp to 1protokol.haccp, so
    ''' later scans list it in ListBox2 instead of ListBox1.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Row 0 is refused: it is the lowest-numbered active monitoring, which is mod1001 whenever
        ' that one is active.
        If ListBox1.SelectedIndex = 0 Then
            MessageBox.Show(" Даний розділ відключати заборонено, вибирайте інший розділ", "Повідомлення")
        Else
            pb_vkl()
            Dim ind As Integer
            Dim nm2, puf2, put2 As String

            ind = ListBox1.SelectedIndex
            nm2 = Masif(ind)
            puf2 = "./moduli/moduli/mod" & nm2 & "/protokol.haccp"
            put2 = "1protokol.haccp"
            My.Computer.FileSystem.RenameFile(puf2, put2)

            Me.WindowState = FormWindowState.Maximized

            ListBox1.Items.Clear()
            posl_mon = 0
            opus = CStr(3)
            numasif = 0
            For i = 1 To 1000
                Dim ir As Integer = 1000 + i
                nm = CStr(ir)
                mod2 = "./moduli/moduli/mod" & nm & "/protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists = True Then
                    Dim zn As String = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox1.Items.Add(zn)
                    Masif(numasif) = nm
                    posl_mon = CInt(nm)
                    numasif = numasif + 1
                End If
            Next

            ListBox1.SelectedIndex = 0
            Call vostanovfile()
            pola()

            GroupBox2.Location = New Point(0, 0)
            GroupBox2.Size = New Size(0, 0)
            PictureBox10.Location = New Point(438, 252)
            PictureBox10.Size = New Size(35, 39)
            Button17.Visible = True
            PictureBox9.Size = New Size(35, 39)

        End If
    End Sub


    ''' <summary>
    ''' Cancel for the restore panel; it has the same layout steps as Button8_Click but also unlocks
    ''' the main controls through pb_vkl.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    ''' <summary>
    ''' Performs the same rename and the same two rescans as Button9_Click, then closes the restore
    ''' panel whether or not a row was selected.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        pb_vkl()
        Dim ind As Integer
        ind = ListBox2.SelectedIndex
        Dim nm2, puf2, put2 As String
        If ind > -1 Then
            nm2 = Masif2(ind)
            puf2 = "./moduli/moduli/mod" & nm2 & "/1protokol.haccp"
            put2 = "protokol.haccp"
            My.Computer.FileSystem.RenameFile(puf2, put2)

            ListBox2.Items.Clear()
            numasif = 0
            Dim rz As Integer = 0
            Dim ir As Integer
            Dim zn As String
            For i = 1 To 1000
                ir = 1000 + i
                nm = CStr(ir)
                mod2 = "./moduli/moduli/mod" & nm & "/1protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists = True Then
                    rz = rz + 1
                    zn = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox2.Items.Add(zn)
                    Masif2(numasif) = nm
                    numasif = numasif + 1
                End If
            Next
            If rz > 0 Then ListBox2.SelectedIndex = 0

            Me.WindowState = FormWindowState.Maximized

            ' Unlike Button9_Click, this active rescan leaves f16.numerato unchanged.
            ListBox1.Items.Clear()
            posl_mon = 0
            opus = CStr(3)
            numasif = 0
            For i = 1 To 1000
                ir = 1000 + i
                nm = CStr(ir)
                mod2 = "./moduli/moduli/mod" & nm & "/protokol.haccp"
                fileExists = My.Computer.FileSystem.FileExists(mod2)
                If fileExists = True Then
                    zn = My.Computer.FileSystem.ReadAllText(mod2)
                    ListBox1.Items.Add(zn)
                    Masif(numasif) = nm
                    posl_mon = CInt(nm)
                    numasif = numasif + 1
                End If
            Next

            ListBox1.SelectedIndex = 0
            pola()
        End If

        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    Private Sub ListBox2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Label18.Text = CStr(ListBox2.SelectedItem)
    End Sub

    ''' <summary>
    ''' Opens the rename panel GroupBox4 only when sapr_sohr has run and left S_sapr_sohr at 1; any
    ''' other value leaves the form as it was.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        sapr_sohr()

        If S_sapr_sohr <> 1 Then Exit Sub

        pb_vik()

        GroupBox4.Location = New Point(441, 167)
        GroupBox4.Size = New Size(540, 119)

        Panel2.Visible = False
        My.Forms.haccp.GroupBox3.Visible = True

        Button17.Visible = False
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        pb_vkl()
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New Size(0, 0)

        Button17.Visible = True
    End Sub

    ''' <summary>
    ''' Renames the selected monitoring by overwriting its protokol.haccp with the trimmed TextBox2
    ''' text; the directory number and the other files stay as they are.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        pb_vkl()
        Dim razd As String
        razd = TextBox2.Text
        razd = Trim(razd)
        Dim I As Integer
        Dim nm2 As String

        ' Needs a selected row: the row index goes straight into Masif, where -1 is out of range.
        I = ListBox1.SelectedIndex
        nm2 = Masif(I)
        Dim mod_put As String = "./moduli/moduli/mod" & nm2 & "/protokol.haccp"
        My.Computer.FileSystem.WriteAllText(mod_put, razd, False)

        Me.WindowState = FormWindowState.Maximized

        ListBox1.Items.Clear()
        posl_mon = 0
        opus = CStr(3)
        numasif = 0
        For i = 1 To 1000
            Dim ir As Integer = 1000 + i
            nm = CStr(ir)
            mod2 = "./moduli/moduli/mod" & nm & "/protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(mod2)
            If fileExists = True Then
                Dim zn As String = My.Computer.FileSystem.ReadAllText(mod2)
                ListBox1.Items.Add(zn)
                Masif(numasif) = nm
                posl_mon = CInt(nm)
                numasif = numasif + 1
            End If
        Next

        ListBox1.SelectedIndex = 0
        pola()

        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New Size(0, 0)
        ' Button10 hid the erase button while the rename panel was open.
        Button17.Visible = True

    End Sub

    ''' <summary>
    ''' Disables PictureBox8 to PictureBox10, Button3 and Button10 while a panel is open; pb_vkl
    ''' re-enables the same five controls.
    ''' </summary>
    Public Sub pb_vik()
        PictureBox8.Enabled = False
        PictureBox9.Enabled = False
        PictureBox10.Enabled = False
        Button3.Enabled = False
        Button10.Enabled = False
    End Sub

    Public Sub pb_vkl()
        ' The panels' openers hide Panel2 (Пуск and the duties texts): it comes back here.
        Panel2.Visible = True
        PictureBox8.Enabled = True
        PictureBox9.Enabled = True
        PictureBox10.Enabled = True
        Button3.Enabled = True
        Button10.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the selected active monitoring in f16; a row must be selected, because Masif(-1) is
    ''' out of range.
    ''' </summary>
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        nmm = Masif(ListBox1.SelectedIndex)

        okna2()

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        pb_vkl()
        GroupBox1.Location = New Point(0, 0)
        GroupBox1.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        pb_vkl()
        GroupBox2.Location = New Point(0, 0)
        GroupBox2.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
        Call vostanovfile()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        pb_vkl()
        ListBox2.Location = New Point(0, 0)
        ListBox2.Size = New Size(0, 0)
        GroupBox3.Location = New Point(0, 0)
        GroupBox3.Size = New Size(0, 0)
        PictureBox10.Location = New Point(438, 252)
        PictureBox10.Size = New Size(35, 39)
        Button17.Visible = True
        PictureBox9.Size = New Size(35, 39)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        pb_vkl()
        GroupBox4.Location = New Point(0, 0)
        GroupBox4.Size = New Size(0, 0)
        Button17.Visible = True
    End Sub

    ''' <summary>
    ''' Same steps as Button13_Click, which is the handler actually bound to Button13.Click.
    ''' </summary>
    Private Sub Button13_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        nmm = Masif(ListBox1.SelectedIndex)
        okna2()
    End Sub

    ''' <summary>
    ''' Opens the selected active monitoring in f16 through okna2; it needs a selected row.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        nmm = Masif(ListBox1.SelectedIndex)
        okna2()
    End Sub

    ''' <summary>
    ''' Keeps mod1001 active: if its protokol.haccp is missing but 1protokol.haccp exists, the
    ''' latter is renamed back, and if neither file exists nothing changes.
    ''' </summary>
    Private Sub vostanovfile()

        Dim fil1 As String = ".\moduli\moduli\mod1001\protokol.haccp"

        Dim fileExists As Boolean
        fileExists = My.Computer.FileSystem.FileExists(fil1)

        If fileExists = False Then
            fil1 = ".\moduli\moduli\mod1001\1protokol.haccp"
            fileExists = My.Computer.FileSystem.FileExists(fil1)
            If fileExists = True Then
                My.Computer.FileSystem.RenameFile(fil1, "protokol.haccp")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates a new Form43 on each click, unlike the shared f7, f9 and f16.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        Dim f As New Form43()
        f.WindowState = FormWindowState.Normal
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles DoubleClick, so double-clicking a row opens it just like
    ''' Button13.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        nmm = Masif(ListBox1.SelectedIndex)
        okna2()
    End Sub


    ''' <summary>
    ''' Hands f7 the path and text for Label3 and sizes its TextBox1 before showing it; since f7 is
    ''' shared, these assignments replace whatever the previous opening left there.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

        f7.otkr_file = file_lebel3
        f7.tekst_file = Lab3
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as Label3_Click, using the Label4 path and text.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

        f7.otkr_file = file_lebel4
        f7.tekst_file = Lab4
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as Label3_Click, using the Label7 path and text.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        f7.otkr_file = file_lebel7
        f7.tekst_file = Lab7
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as Label3_Click, using the Label11 path and text.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        f7.otkr_file = file_lebel11
        f7.tekst_file = Lab11
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Click; f9 receives the number in labuh and a numerato2 of 1.
    ''' </summary>
    Private Sub RichTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.Click
        f9.WindowState = FormWindowState.Normal

        f9.numerato = CInt(labuh)
        f9.numerato2 = 1
        f9.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as the Label handlers, using the RichTextBox1 path and text.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click

        f7.otkr_file = file_RichTextBox1
        f7.tekst_file = Rich1
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as the Label handlers, using the RichTextBox3 path and text.
    ''' </summary>
    Private Sub RichTextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox3.Click

        f7.otkr_file = file_RichTextBox3
        f7.tekst_file = Rich3
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as the Label handlers, using the RichTextBox46 path and text.
    ''' </summary>
    Private Sub RichTextBox46_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox46.Click

        f7.otkr_file = file_RichTextBox46
        f7.tekst_file = Rich46
        f7.TextBox1.Size = New Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub

End Class
End Namespace
