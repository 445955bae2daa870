' Prepares the main form when it loads, then decides whether to enter the program or first show a
' login dialog. It reads encrypted settings files, decrypts them with CoreCrypt into shared
' fields, and builds the licence and company strings from them. It turns dates into yymmdd
' integers, checks every screen's resolution, and then runs the login check. The login check
' compares a stored code file against one '#'-separated entry of nomera_sertifikatov. The shared
' flag testPos, which f57 can set while it is shown modally, decides whether vhod() runs.
Imports System.Security.Cryptography

Namespace WindowsApplication1
Partial Public Class haccp
    Inherits System.Windows.Forms.Form

    Private Sub haccp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        arahamia = ""
        Dim str1 As String = System.Windows.Forms.Application.StartupPath

        ' A startup path containing "\AppData\" switches to archive mode. IndexOf returns -1 when
        ' the text is absent, and the test needs index > 0, so a path starting with that text
        ' would not count.
        Dim index As Integer = str1.IndexOf("\AppData\")
        If index > 0 Then
            Me.WindowState = FormWindowState.Minimized
            arahamia = " АРХИВ "
            f57.arahamia = arahamia
            ' ShowDialog blocks, so the form is maximized and laid out only after f107 closes.
            f107.ShowDialog()
        End If


        Me.WindowState = FormWindowState.Maximized
        Me.Label2.Size = New Size(766, 296)
        Me.Label2.Location = New Point(92, 79)

        aktivpro = 200328
        Me.dovidka_aktsvazia = 1

        nomera_sertifikatov = "<CERTIFICATE_NUMBERS>"

        ' The decrypted text has its first six characters dropped before it is used in ikod.
        ' Substring(6) throws ArgumentOutOfRangeException if fewer than six characters remain.
        If My.Computer.FileSystem.FileExists("1\1.dat") = True Then
            dat1 = My.Computer.FileSystem.ReadAllText("1\1.dat")
            dat1 = CoreCrypt.DecryptBytes("", dat1)
            dat1 = dat1.Substring(6)
        End If

        ' Each existing module file is decrypted into the field with the same number. A missing
        ' file leaves its field as it was. No fort11 file is read.
        If My.Computer.FileSystem.FileExists("moduli\fort1.haccp") = True Then
            fort1 = My.Computer.FileSystem.ReadAllText("moduli\fort1.haccp")
            fort1 = CoreCrypt.DecryptBytes("", fort1)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort2.haccp") = True Then
            fort2 = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
            fort2 = CoreCrypt.DecryptBytes("", fort2)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort3.haccp") = True Then
            fort3 = My.Computer.FileSystem.ReadAllText("moduli\fort3.haccp")
            fort3 = CoreCrypt.DecryptBytes("", fort3)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort4.haccp") = True Then
            fort4 = My.Computer.FileSystem.ReadAllText("moduli\fort4.haccp")
            fort4 = CoreCrypt.DecryptBytes("", fort4)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort5.haccp") = True Then
            fort5 = My.Computer.FileSystem.ReadAllText("moduli\fort5.haccp")
            fort5 = CoreCrypt.DecryptBytes("", fort5)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort6.haccp") = True Then
            fort6 = My.Computer.FileSystem.ReadAllText("moduli\fort6.haccp")
            fort6 = CoreCrypt.DecryptBytes("", fort6)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort7.haccp") = True Then
            fort7 = My.Computer.FileSystem.ReadAllText("moduli\fort7.haccp")
            fort7 = CoreCrypt.DecryptBytes("", fort7)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort8.haccp") = True Then
            fort8 = My.Computer.FileSystem.ReadAllText("moduli\fort8.haccp")
            fort8 = CoreCrypt.DecryptBytes("", fort8)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort9.haccp") = True Then
            fort9 = My.Computer.FileSystem.ReadAllText("moduli\fort9.haccp")
            fort9 = CoreCrypt.DecryptBytes("", fort9)
        End If
        If My.Computer.FileSystem.FileExists("moduli\fort10.haccp") = True Then
            fort10 = My.Computer.FileSystem.ReadAllText("moduli\fort10.haccp")
            fort10 = CoreCrypt.DecryptBytes("", fort10)
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort12.haccp") = True Then
            fort12 = My.Computer.FileSystem.ReadAllText("moduli\fort12.haccp")
            fort12 = CoreCrypt.DecryptBytes("", fort12)
        End If

        Me.GroupBox6.Visible = False
        Timer200.Start()
        Timer2.Start()

        Label20.Text = ""

        S_udalen_dostup = "http://remote.example/"
        S_info = " "
        putod = " "
        dopsap = 0
        GroupBox3.Visible = False

        Panel6.Visible = False
        Panel6.Size = New Size(635, 251)
        Panel6.Location = New Point(166, 166)

        Label13.Location = New Point(339, 107)
        Label13.Size = New Size(248, 46)
        Label13.Visible = False

        GroupBox5.Location = New Point(425, 99)
        GroupBox5.Size = New Size(111, 182)
        GroupBox5.Visible = False

        Dim dati As String
        Dim January As String
        Dim January1 As String
        Dim February As String
        Dim Year1 As String
        dati = Data_cas()

        ' The positions assume a dd.MM.yyyy text, read back as year, month and day. For example,
        ' "05.03.2020" gives "20", "03" and "05", so the value for 5 March 2020 is 200305.
        January1 = dati.Substring(8, 2)
        February = dati.Substring(3, 2)
        January = dati.Substring(0, 2)

        Dim sd As String
        Dim smin As String
        sd = dati.Substring(11, 2)
        smin = sd.Replace(":", "")
        If Val(smin < 10) <> 0 Then
            smin = "0" & smin
        End If
        Dim dtime As Integer
        Dim dtime1 As Integer
        dtime = CType(January1 & February & January & smin, Integer)
        dtime1 = CType(January1 & February & January, Integer)

        stopaktiv = 0
        aktivpro2 = CType(January1 & February & January, Integer)
        ' Built from the same yymmdd digits, so the numbers sort in date order. For example,
        ' 200305 is not greater than aktivpro 200328.
        If aktivpro2 > aktivpro Then
            stopaktiv = 1
        End If

        stopaktiv = 1

        ' VB's & treats an unread (Nothing) field as empty text, so missing module files leave
        ' gaps in these strings instead of throwing.
        Licensia = fort2
        Predpriatie = fort12
        Adresa = fort5 & " (" & fort7 & "), " & fort6 & ", " & fort8 & ", " & fort9

        ikod = dat1 & "-" & fort1
        Glparol = "<PASSWORD>"
        Dativ = "01.01.2017"
        Avtosagrus = CStr(0)
        Dim pozf1 As Integer
        pozf1 = 1
        ' Append is False, so each load overwrites both files with the current licence text and
        ' Dativ.
        My.Computer.FileSystem.WriteAllText("./moduli/liz.haccp", Licensia, False)
        My.Computer.FileSystem.WriteAllText("./moduli/liz2.haccp", Dativ, False)
        ' Runs after Adresa is built, so Predpriatie becomes the company name followed by the full
        ' address.
        Predpriatie = Predpriatie & ", " & Adresa
        Dim dativs As String
        Dim years As String
        Dim Januarys As String
        Dim maxdativ As Integer
        ' "01.01.2017" gives "17", "01" and "01", so maxdativ = 170101.
        years = Dativ.Substring(8, 2)
        dativs = Dativ.Substring(3, 2)
        Januarys = Dativ.Substring(0, 2)
        maxdativ = CType(years & dativs & Januarys, Integer)

        ' The menu, toolbar, GroupBox1 and Panel1 start hidden or collapsed. Nothing in this
        ' method shows them again.
        MenuStrip1.Visible = False
        ToolStrip1.Visible = False
        GroupBox1.Visible = False
        Panel1.Size = New Size(0, 0)

        Dim chekdata As Boolean
        chekdata = My.Computer.FileSystem.FileExists("./moduli/power/audi.txt")

        Dim dchek As Integer
        ' audi.txt must hold a date in the same dd.MM.yyyy layout, and it is trimmed first.
        ' Shorter text makes Substring throw.
        If chekdata = True Then
            Dim textchekdata As String
            textchekdata = My.Computer.FileSystem.ReadAllText("./moduli/power/audi.txt")
            textchekdata = Trim(textchekdata)
            Dim January2 As String
            Dim February2 As String
            Dim Year2 As String
            Year2 = textchekdata.Substring(8, 2)
            February2 = textchekdata.Substring(3, 2)
            January2 = textchekdata.Substring(0, 2)

            dchek = CType(Year2 & February2 & January2, Integer)

        Else
            ' With no audi.txt file, the date is one year after Dativ: 17 + 1 = 18, so dchek =
            ' 180101.
            Dim Year3 As Integer
            Year3 = Val(years) + 1
            dchek = CType(Year3 & dativs & Januarys, Integer)

        End If

        Dim allscreens() As Screen = Screen.AllScreens
        Dim arraysize = allscreens.GetUpperBound(0)
        Dim scrwidth As Integer
        Dim scrheight As Integer
        ' Every screen is checked. Any screen under 1280x768 hides Label2 and shows the Panel6
        ' warning. If several screens are too small, Label10 keeps the size of the last one
        ' checked.
        For i As Integer = 0 To arraysize
            scrwidth = allscreens(i).Bounds.Width
            scrheight = allscreens(i).Bounds.Height

            If scrwidth < 1280 Or scrheight < 768 Then
                Label2.Visible = False
                Panel6.Visible = True
                Label10.Text = "Текущее разрешение эрана: " & CType(scrwidth, String) & " x " & CType(scrheight, String)
            End If
        Next
        registracia()

        Dim fl3 As Boolean

        ' Without moduli\fort2.haccp, none of the login steps run.
        fl3 = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
        If fl3 = True Then
            Dim filechek1 As Boolean
            filechek1 = My.Computer.FileSystem.FileExists("moduli\vhodd.haccp")
            If filechek1 = True Then
                ' testPos is reset before the comparison, so only a match here or an action inside
                ' f57 can let vhod() run.
                testPos = 0
                Dim dannie As String
                dannie = My.Computer.FileSystem.ReadAllText("moduli\vhodd.haccp")
                dannie = Trim(dannie)
                Dim fl3v1 As Boolean
                fl3v1 = My.Computer.FileSystem.FileExists("moduli\power\power2.haccp")
                If fl3v1 = True Then
                    Dim pozv1 As Integer
                    ' The file's text is converted to an Integer and used as an index into the
                    ' '#'-split list. Text that is not a number, or an index out of range, throws.
                    pozv1 = My.Computer.FileSystem.ReadAllText("moduli\power\power2.haccp")
                    Dim Array As String
                    Array = nomera_sertifikatov
                    Dim separator(0) As Char
                    separator(0) = "#"
                    ' Split keeps the empty pieces around each '#'. For example, "#A#B#" gives "",
                    ' "A", "B", "", so index 1 yields "A", which is wrapped as "#A#" and must
                    ' equal the trimmed vhodd.haccp text exactly.
                    Dim words As String() = Array.Split(separator)
                    Dim vhodd1 As String
                    vhodd1 = words(pozv1)
                    vhodd1 = Trim(vhodd1)
                    vhodd1 = "#" & vhodd1 & "#"
                    fl3v1 = Trim(fl3v1)
                    If vhodd1 = dannie Then
                        testPos = 1
                    End If
                End If
                If testPos > 0 Then
                    vhod()
                Else
                    ' testPos is read again after the modal dialog closes. A positive value
                    ' appends a space to vhod.haccp and then enters through vhod().
                    f57.WindowState = FormWindowState.Normal
                    f57.ShowDialog()
                    If testPos > 0 Then
                        My.Computer.FileSystem.WriteAllText("moduli\vhod.haccp", " ", True)
                        vhod()
                    End If
                End If
            Else
                ' With no vhodd.haccp file, stopaktiv decides the path: 0 enters directly, while
                ' any other value goes through the f57 dialog in the same way as a failed code
                ' match.
                If stopaktiv = 0 Then
                    vhod()
                Else
                    f57.WindowState = FormWindowState.Normal
                    f57.ShowDialog()
                    If testPos > 0 Then
                        My.Computer.FileSystem.WriteAllText("moduli\vhod.haccp", " ", True)
                        vhod()
                    End If
                End If

            End If
        End If

    End Sub

End Class
End Namespace
