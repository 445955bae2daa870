' Handles a registration form that loads previously saved field values from files in the moduli
' folder, checks the user's entries, and then saves each field back through CoreCrypt and shows a
' read-only summary. Load fills the first panel (GroupBox1) from any files that exist, Button1
' validates, and only on success calls ena, which writes every file and fills the summary labels
' on GroupBox2. The form-level string vd is computed in Load and later written by ena, so ena
' relies on Load having run first. Once fort12 exists, later loads lock most fields against
' editing.
Namespace WindowsApplication1
Public Class Form102
   Dim enot, edrpou, edrpou1, sov, sov1, urida, urida1, fio, fio1, obl, obl1, gorod, gorod1, rajon, rajon1 As String
    Dim ulica, ulica1, dom, dom1, mobila, mobila1, mail, mail1, tip, tip1, vd, SS1, SS2, SS3, S11 As String
    ''' <summary>
    ''' Length of the trimmed fort1 contents. It is reset to 0 on every load and stays 0 when that
    ''' file is absent.
    ''' </summary>
    Dim dlin_edrpou1 As Integer
    ''' <summary>
    ''' Created along with this form and shown modally at the start of Load.
    ''' </summary>
    Dim f108 As New Form108
    Private Sub Form102_Load(sender As Object, e As EventArgs) Handles MyBase.Load
       
        ' ShowDialog blocks, so nothing below runs until the user closes f108.
        f108.ShowDialog()
        Dim m1 = My.Computer.FileSystem.FileExists("moduli\fort12.haccp")
        ' fort12 is written last by ena, so its presence marks a completed save. TextBox3 and
        ' TextBox4 stay editable after that; the other input boxes are disabled.
        If m1 = True Then

            TextBox2.Enabled = False
            TextBox12.Enabled = False
            TextBox5.Enabled = False
            TextBox6.Enabled = False
            TextBox7.Enabled = False
            TextBox8.Enabled = False
            TextBox9.Enabled = False
            TextBox10.Enabled = False
        End If
        ' vd is Data_cas's text with spaces, dots and colons stripped, so "1.2 3:4" becomes
        ' "1234". ena later saves this value to fort11.
        vd = Data_cas()
        vd = vd.Replace(" ", "")
        vd = vd.Replace(".", "")
        vd = vd.Replace(":", "")
        ' These labels are the per-field error markers that Button1_Click shows and hides.
        Label102.Visible = False
        Label103.Visible = False
        Label104.Visible = False
        Label105.Visible = False
        Label106.Visible = False
        Label107.Visible = False
        Label108.Visible = False
        Label109.Visible = False
        Label110.Visible = False
        Label112.Visible = False
        ' Both panels share one size so they can swap in the same place. Only the input panel
        ' starts visible.
        GroupBox2.Size = New Size(768, 496)
        GroupBox1.Size = New Size(768, 496)
        GroupBox1.Visible = True
        GroupBox1.Location = New Point(12, 12)
        GroupBox2.Visible = False
        dlin_edrpou1 = 0
        Dim moduli = My.Computer.FileSystem.FileExists("moduli\fort1.haccp")
        If moduli = True Then

            ' The contents are decoded, trimmed, and their length is kept in dlin_edrpou1.
            edrpou1 = My.Computer.FileSystem.ReadAllText("moduli\fort1.haccp")
            edrpou1 = CoreCrypt.DecryptBytes("", edrpou1)
            edrpou1 = Trim(edrpou1)
            dlin_edrpou1 = edrpou1.Length

        End If
        Dim moduli1 = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
        If moduli1 = True Then
            ' From here on, each fortN file that exists fills its matching text box. A missing
            ' file leaves that box as the designer set it.
            sov1 = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
            TextBox2.Text = CoreCrypt.DecryptBytes("", sov1)

        End If
        Dim moduli2 = My.Computer.FileSystem.FileExists("moduli\fort3.haccp")
        If moduli2 = True Then
            urida1 = My.Computer.FileSystem.ReadAllText("moduli\fort3.haccp")
            TextBox3.Text = CoreCrypt.DecryptBytes("", urida1)

        End If
        Dim moduli3 = My.Computer.FileSystem.FileExists("moduli\fort4.haccp")
        If moduli3 = True Then
            fio1 = My.Computer.FileSystem.ReadAllText("moduli\fort4.haccp")
            TextBox4.Text = CoreCrypt.DecryptBytes("", fio1)

        End If
        Dim moduli4 = My.Computer.FileSystem.FileExists("moduli\fort5.haccp")
        If moduli4 = True Then
            obl1 = My.Computer.FileSystem.ReadAllText("moduli\fort5.haccp")
            TextBox5.Text = CoreCrypt.DecryptBytes("", obl1)

        End If
        Dim moduli5 = My.Computer.FileSystem.FileExists("moduli\fort6.haccp")
        If moduli5 = True Then
            gorod1 = My.Computer.FileSystem.ReadAllText("moduli\fort6.haccp")
            TextBox6.Text = CoreCrypt.DecryptBytes("", gorod1)

        End If
        Dim moduli6 = My.Computer.FileSystem.FileExists("moduli\fort7.haccp")
        If moduli6 = True Then
            rajon1 = My.Computer.FileSystem.ReadAllText("moduli\fort7.haccp")
            TextBox7.Text = CoreCrypt.DecryptBytes("", rajon1)

        End If
        Dim moduli7 = My.Computer.FileSystem.FileExists("moduli\fort8.haccp")
        If moduli7 = True Then
            ulica1 = My.Computer.FileSystem.ReadAllText("moduli\fort8.haccp")
            TextBox8.Text = CoreCrypt.DecryptBytes("", ulica1)

        End If
        Dim moduli8 = My.Computer.FileSystem.FileExists("moduli\fort9.haccp")
        If moduli8 = True Then
            dom1 = My.Computer.FileSystem.ReadAllText("moduli\fort9.haccp")
            TextBox9.Text = CoreCrypt.DecryptBytes("", dom1)

        End If
        Dim moduli9 = My.Computer.FileSystem.FileExists("moduli\fort10.haccp")
        If moduli9 = True Then
            mobila1 = My.Computer.FileSystem.ReadAllText("moduli\fort10.haccp")
            TextBox10.Text = CoreCrypt.DecryptBytes("", mobila1)

        End If

        Dim moduli11 = My.Computer.FileSystem.FileExists("moduli\fort12.haccp")
        If moduli11 = True Then
            tip1 = My.Computer.FileSystem.ReadAllText("moduli\fort12.haccp")
            TextBox12.Text = CoreCrypt.DecryptBytes("", tip1)

        End If

    End Sub
    ''' <summary>
    ''' Checks every required field and sets lll to 1 on any failure. Every check runs, so all
    ''' failing fields show their markers at once instead of stopping at the first.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim vremen, myst As String
        Dim lll As Integer

        lll = 0
        vremen = ""
        vremen = Trim(TextBox2.Text)
        ' Most fields need at least 3 characters after trimming, so "ab" fails and "abc" passes.
        If vremen.Length < 3 Then
            Label102.Visible = True
            lll = 1
        Else
            Label102.Visible = False
        End If
        vremen = ""
        vremen = Trim(TextBox3.Text)
        If vremen.Length < 3 Then
            Label103.Visible = True
            lll = 1
        Else
            Label103.Visible = False
        End If
        vremen = ""
        vremen = Trim(TextBox4.Text)
        If vremen.Length < 3 Then
            Label104.Visible = True
            lll = 1
        Else
            Label104.Visible = False
        End If
        vremen = ""
        vremen = Trim(TextBox5.Text)
        If vremen.Length < 3 Then
            Label105.Visible = True
            lll = 1
        Else
            Label105.Visible = False
        End If
        vremen = ""
        vremen = Trim(TextBox6.Text)
        If vremen.Length < 3 Then
            Label106.Visible = True
            lll = 1
        Else
            Label106.Visible = False
        End If
        'ул.
        vremen = ""
        vremen = Trim(TextBox8.Text)
        If vremen.Length < 3 Then

            Label108.Visible = True
            lll = 1
        Else
            Label108.Visible = False

        End If
        'д
        vremen = ""
        vremen = Trim(TextBox9.Text)
        ' The house number only has to be non-empty, so a single character such as "5" passes.
        If vremen.Length < 1 Then

            Label109.Visible = True
            lll = 1
        Else
            Label109.Visible = False

        End If
        'мобила
        vremen = ""
        vremen = Trim(TextBox10.Text)
        ' Spaces and hyphens are removed only for this length check, so "1 - 2" counts as "12" and
        ' fails. ena still saves the trimmed text with those characters kept.
        myst = vremen.Replace(" ", "")
        vremen = myst
        myst = vremen.Replace("-", "")
        vremen = myst
        If vremen.Length < 3 Then

            Label110.Visible = True
            lll = 1
        Else
            Label110.Visible = False

        End If
        vremen = ""
        vremen = Trim(TextBox12.Text)
        If vremen.Length < 3 Then

            Label112.Visible = True
            lll = 1
        Else
            Label112.Visible = False

        End If
        ' Saving happens only when no check failed. On success the view switches to the summary
        ' panel before ena writes the files and fills its labels.
        If lll < 1 Then
            GroupBox1.Visible = False
            GroupBox2.Visible = True
            ena()

            ' Overwrites the marker file z.haccp with a fixed string after each successful save.
            My.Computer.FileSystem.WriteAllText("moduli\z.haccp", "$%UIO(&^", False)

        Else

            ' The message says that not all fields are filled in correctly.
            MessageBox.Show("Не всі поля заповнені коректно. ", "Повідомлення")
        End If

    End Sub
    ''' <summary>
    ''' Saves each field by passing its trimmed text through CoreCrypt.EncryptString and overwriting
    ''' its own fortN file (append False). It also copies the plain trimmed text into the matching
    ''' Label2NN on the summary panel. enot is cleared after each write so no value carries over to
    ''' the next field.
    ''' </summary>
    Sub ena()



        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox2.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort2.haccp", enot, False)
        enot = ""
        Label202.Text = Trim(TextBox2.Text)

        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox3.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort3.haccp", enot, False)
        enot = ""
        Label203.Text = Trim(TextBox3.Text)

        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox4.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort4.haccp", enot, False)
        enot = ""
        Label204.Text = Trim(TextBox4.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox5.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort5.haccp", enot, False)
        enot = ""
        Label205.Text = Trim(TextBox5.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox6.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort6.haccp", enot, False)
        enot = ""
        Label206.Text = Trim(TextBox6.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox7.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort7.haccp", enot, False)
        enot = ""
        Label207.Text = Trim(TextBox7.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox8.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort8.haccp", enot, False)
        enot = ""
        Label208.Text = Trim(TextBox8.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox9.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort9.haccp", enot, False)
        enot = ""
        Label209.Text = Trim(TextBox9.Text)


        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox10.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort10.haccp", enot, False)
        enot = ""
        Label210.Text = Trim(TextBox10.Text)

        ' fort11 receives vd from Load rather than user input, so it has no summary label.
        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(vd))
        My.Computer.FileSystem.WriteAllText("moduli\fort11.haccp", enot, False)
        enot = ""
        ' fort12 is written last. Its existence is what makes the next Load disable fields.
        enot = CoreCrypt.EncryptString("YOUR_ENCRYPTION_KEY", Trim(TextBox12.Text))
        My.Computer.FileSystem.WriteAllText("moduli\fort12.haccp", enot, False)
        enot = ""
        Label212.Text = Trim(TextBox12.Text)

    End Sub
    ''' <summary>
    ''' Returns to the input panel without touching the files already written, so another Button1
    ''' click overwrites them.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        GroupBox2.Visible = False
        GroupBox1.Visible = True
    End Sub

    ''' <summary>
    ''' This form closes only after Form58's modal dialog is dismissed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim f58 As New Form58
        f58.WindowState = FormWindowState.Normal
        f58.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form without any further save. Whatever ena already wrote stays on disk.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub


End Class
End Namespace
