' Edits one entry in a 30-slot table stored in a companion file that sits next to the file named
' by glfile, all within one form. On load it works out the companion path and seeds the file from
' a template when it is missing or too short. It then parses both files with a "########"
' delimiter and picks the slot after the highest-numbered used slot as the one to edit. That
' slot's eight text values go into text boxes, and Timer1 keeps copying the boxes back into the
' slot's fields. Button1 checks the boxes, forces one last copy, then rewrites the whole table
' through sohr. Clicking some boxes shows PictureBox202, which opens Form46 as a larger editor for
' the box that was clicked.
Namespace WindowsApplication1
''' <summary>
''' Slot state lives in 270 separate string fields (A1 to H30 plus fr1 to fr30) rather than arrays,
''' so each slot-indexed step below is written out once per slot, and a change to the layout has to
''' be made in all 30 copies of Load, Timer1_Tick and sohr together.
''' </summary>
Public Class Form49
    ''' <summary>
    ''' Path of the file whose last record supplies Label13's text; Load parses it and derives
    ''' glfile2 from it, so it must hold a readable path before Load runs.
    ''' </summary>
    Public glfile As String
    ''' <summary>
    ''' Companion table path: glfile plus "_ktk", with any "blok1_ktk" to "blok8_ktk" collapsed to
    ''' "blok_ktk"; Load fills it in, and sohr overwrites that file.
    ''' </summary>
    Public glfile2 As String
    ''' <summary>
    ''' Shown after the index caption in Label2, and placed at the start of the ninth field that
    ''' Timer1_Tick writes for the edited slot.
    ''' </summary>
    Public fr As Integer
    ''' <summary>
    ''' Fields of the last record read from glfile; only element 400 is used.
    ''' </summary>
    Dim fields As String()
    ''' <summary>
    ''' Fields of the last record read from glfile2, used nine at a time per slot in Load.
    ''' </summary>
    Dim fields2 As String()
    ''' <summary>
    ''' Number of the slot being edited. It starts at 0 and is raised by each slot whose trimmed
    ''' first value is longer than two characters, then moved one past that. After Load it is 1 to
    ''' 30, or 31 when slot 30 is already used.
    ''' </summary>
    Dim ktk As Integer
    ''' <summary>
    ''' Step added to the field index and to ktk; Load sets it to 1, and every index range worked
    ''' out below assumes that value.
    ''' </summary>
    Dim odin As Integer
    ''' <summary>
    ''' Completeness flag: Button1 leaves it at 0 only when every checked box holds at least three
    ''' non-space characters; otherwise it is 1. It is Public, so code outside this class can read
    ''' it.
    ''' </summary>
    Public polnota As Integer
    ''' <summary>
    ''' Timer1_Tick appends this after fr and two spaces to build the ninth field of the edited
    ''' slot.
    ''' </summary>
    Public filename8 As String
    ''' <summary>
    ''' Box that PictureBox202_Click reads from and writes to. It is 3, 5, 6, 7, 8, 9 or 11 after a
    ''' click on that box, and 0 after TextBox1, TextBox2 or TextBox4 gets focus.
    ''' </summary>
    Dim TB As Integer

    ''' <summary>
    ''' Slot 1's eight values. Only the A value decides whether a slot counts as used. A to H map in
    ''' order to TextBox3, TextBox6, TextBox5, TextBox7, TextBox8, TextBox9, TextBox10 and TextBox11
    ''' for the edited slot. The rows below repeat this for slots 2 to 30.
    ''' </summary>
    Dim A1, B1, C1, D1, E1, F1, G1, H1 As String
    Dim A2, B2, C2, D2, E2, F2, G2, H2 As String
    Dim A3, B3, C3, D3, E3, F3, G3, H3 As String
    Dim A4, B4, C4, D4, E4, F4, G4, H4 As String
    Dim A5, B5, C5, D5, E5, F5, G5, H5 As String
    Dim A6, B6, C6, D6, E6, F6, G6, H6 As String
    Dim A7, B7, C7, D7, E7, F7, G7, H7 As String
    Dim A8, B8, C8, D8, E8, F8, G8, H8 As String
    Dim A9, B9, C9, D9, E9, F9, G9, H9 As String
    Dim A10, B10, C10, D10, E10, F10, G10, H10 As String
    Dim A11, B11, C11, D11, E11, F11, G11, H11 As String
    Dim A12, B12, C12, D12, E12, F12, G12, H12 As String
    Dim A13, B13, C13, D13, E13, F13, G13, H13 As String
    Dim A14, B14, C14, D14, E14, F14, G14, H14 As String
    Dim A15, B15, C15, D15, E15, F15, G15, H15 As String
    Dim A16, B16, C16, D16, E16, F16, G16, H16 As String
    Dim A17, B17, C17, D17, E17, F17, G17, H17 As String
    Dim A18, B18, C18, D18, E18, F18, G18, H18 As String
    Dim A19, B19, C19, D19, E19, F19, G19, H19 As String
    Dim A20, B20, C20, D20, E20, F20, G20, H20 As String
    Dim A21, B21, C21, D21, E21, F21, G21, H21 As String
    Dim A22, B22, C22, D22, E22, F22, G22, H22 As String
    Dim A23, B23, C23, D23, E23, F23, G23, H23 As String
    Dim A24, B24, C24, D24, E24, F24, G24, H24 As String
    Dim A25, B25, C25, D25, E25, F25, G25, H25 As String
    Dim A26, B26, C26, D26, E26, F26, G26, H26 As String
    Dim A27, B27, C27, D27, E27, F27, G27, H27 As String
    Dim A28, B28, C28, D28, E28, F28, G28, H28 As String
    Dim A29, B29, C29, D29, E29, F29, G29, H29 As String
    Dim A30, B30, C30, D30, E30, F30, G30, H30 As String
    ''' <summary>
    ''' Ninth field of each slot. The edited slot gets fr, two spaces and filename8; the other slots
    ''' keep whatever the companion file held.
    ''' </summary>
    Dim fr1, fr2, fr3, fr4, fr5, fr6, fr7, fr8, fr9, fr10 As String
    Dim fr11, fr12, fr13, fr14, fr15, fr16, fr17, fr18, fr19, fr20 As String
    Dim fr21, fr22, fr23, fr24, fr25, fr26, fr27, fr28, fr29, fr30 As String


    ''' <summary>
    ''' The order of steps matters here: glfile2 must exist before it is parsed, and ktk must be
    ''' final before its slot is copied into A to H and shown.
    ''' </summary>
    Private Sub Form49_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Індекс № " & fr
        ' Stays hidden until one of the boxes with a Click handler below is clicked.
        PictureBox202.Visible = False
        WindowState = FormWindowState.Maximized
        ' Marker string that PictureBox202_Click turns back into line breaks in text returned from
        ' Form46. It is read from a relative path, so the working directory must contain the
        ' moduli folder or this throws.
        perenos = My.Computer.FileSystem.ReadAllText(".\moduli\pereno.haccp")

        ' Timer1_Tick has branches only for ktk 1 to 30, so while ktk is 0 or 31 a tick only
        ' refreshes A to H and changes no slot.
        Timer1.Start()
        ' Must be set before the field walk below, which moves kol forward by odin for each value.
        odin = 1
        ' Marks the entry as incomplete until Button1 checks it.
        polnota = 1
        ' Example: a glfile of "x.blok3" gives "x.blok3_ktk", which the replacements below turn
        ' into "x.blok_ktk", so block numbers 1 to 8 share one companion file.
        glfile2 = glfile & "_ktk"
        glfile2 = Replace(glfile2, "blok1_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok2_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok3_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok4_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok5_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok6_ktk", "blok_ktk")
        glfile2 = Replace(glfile2, "blok7_ktk", "blok_ktk")
        ' Only the digits 1 to 8 are collapsed; a name such as "x.blok9_ktk" is left as it is and
        ' gets its own companion file.
        glfile2 = Replace(glfile2, "blok8_ktk", "blok_ktk")

        ' A companion file under 100 characters counts as unusable and is overwritten with the
        ' template 0.blok_ktk. A missing one is created by copying that template. Either way
        ' glfile2 exists from here on unless the copy or write throws.
        If My.Computer.FileSystem.FileExists(glfile2) Then
            Dim file2 As String = My.Computer.FileSystem.ReadAllText(glfile2)
            If file2.Length < 100 Then
                file2 = My.Computer.FileSystem.ReadAllText(".\moduli\shem\0.blok_ktk")
                My.Computer.FileSystem.WriteAllText(glfile2, file2, False)
            End If
        Else
            ' CopyFile without the overwrite flag; this branch runs only when the target is
            ' absent, so it does not clash with an existing file.
            My.Computer.FileSystem.CopyFile(".\moduli\shem\0.blok_ktk", glfile2)
        End If


        ' TextFieldParser splits each line on the whole string "########". Each ReadFields call
        ' replaces the fields array, so after the loop only the last line's fields remain.
        Dim filename As String = glfile
        Dim filepole As String = "########"
        Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)
            MyReader2.SetDelimiters(filepole)

            While Not MyReader2.EndOfData
                fields = MyReader2.ReadFields()
            End While
        End Using
        ' Precondition: the last record of glfile has at least 401 fields, or this index throws.
        ' An empty file leaves the fields array unassigned, and the access fails.
        Label13.Text = fields(400)

        ' Checked again even though the steps above create the file when it is missing.
        If My.Computer.FileSystem.FileExists(glfile2) Then
            Dim filename2 As String = glfile2
            Dim filepole2 As String = "########"
            ' Parsed the same way as glfile, so only the last record survives. The whole table
            ' must therefore sit on one line, which sohr keeps by writing line breaks as "<br>".
            Using MyReader3 As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename2)
                MyReader3.SetDelimiters(filepole2)
                While Not MyReader3.EndOfData
                    fields2 = MyReader3.ReadFields()
                End While
            End Using

            ' kol walks fields2 from 0. Slot n takes indices 9(n-1) to 9n-1 in the order A, B, C,
            ' D, E, F, G, H, fr; for example, slot 1 uses 0 to 8 and slot 30 uses 261 to 269. The
            ' record must hold at least 270 fields, or a later index throws.
            Dim kol = 0
            ' Only the A value is trimmed, and only it decides whether a slot counts as used: it
            ' must have more than two characters after trimming. Example: " ab " trims to two
            ' characters and does not count; "abc" does.
            A1 = Trim(fields2(kol))
            If A1.Length > 2 Then
                ktk = 1
            End If
            kol = kol + odin
            B1 = fields2(kol)
            kol = kol + odin
            C1 = fields2(kol)
            kol = kol + odin
            D1 = fields2(kol)
            kol = kol + odin
            E1 = fields2(kol)
            kol = kol + odin
            F1 = fields2(kol)
            kol = kol + odin
            G1 = fields2(kol)
            kol = kol + odin
            H1 = fields2(kol)
            kol = kol + odin
            fr1 = fields2(kol)


            ' Slot 2: indices 9 to 17.
            kol = kol + odin
            A2 = Trim(fields2(kol))
            ' Each later used slot overwrites ktk, so after all 30 checks it holds the
            ' highest-numbered used slot, not the count of used slots. A gap below that slot is
            ' not reused.
            If A2.Length > 2 Then
                ktk = 2
            End If
            kol = kol + odin
            B2 = fields2(kol)
            kol = kol + odin
            C2 = fields2(kol)
            kol = kol + odin
            D2 = fields2(kol)
            kol = kol + odin
            E2 = fields2(kol)
            kol = kol + odin
            F2 = fields2(kol)
            kol = kol + odin
            G2 = fields2(kol)
            kol = kol + odin
            H2 = fields2(kol)
            kol = kol + odin
            fr2 = fields2(kol)


            ' Slot 3: indices 18 to 26; ktk becomes 3 when trimmed A3 exceeds two characters,
            ' replacing any value set by slots 1 and 2.
            kol = kol + odin
            A3 = Trim(fields2(kol))
            If A3.Length > 2 Then
                ktk = 3
            End If
            kol = kol + odin
            B3 = fields2(kol)
            kol = kol + odin
            C3 = fields2(kol)
            kol = kol + odin
            D3 = fields2(kol)
            kol = kol + odin
            E3 = fields2(kol)
            kol = kol + odin
            F3 = fields2(kol)
            kol = kol + odin
            G3 = fields2(kol)
            kol = kol + odin
            H3 = fields2(kol)
            kol = kol + odin
            fr3 = fields2(kol)


            ' Slot 4: indices 27 to 35.
            kol = kol + odin
            A4 = Trim(fields2(kol))
            If A4.Length > 2 Then
                ktk = 4
            End If
            kol = kol + odin
            B4 = fields2(kol)
            kol = kol + odin
            C4 = fields2(kol)
            kol = kol + odin
            D4 = fields2(kol)
            kol = kol + odin
            E4 = fields2(kol)
            kol = kol + odin
            F4 = fields2(kol)
            kol = kol + odin
            G4 = fields2(kol)
            kol = kol + odin
            H4 = fields2(kol)
            kol = kol + odin
            fr4 = fields2(kol)


            ' Slot 5: indices 36 to 44.
            kol = kol + odin
            A5 = Trim(fields2(kol))
            If A5.Length > 2 Then
                ktk = 5
            End If
            kol = kol + odin
            B5 = fields2(kol)
            kol = kol + odin
            C5 = fields2(kol)
            kol = kol + odin
            D5 = fields2(kol)
            kol = kol + odin
            E5 = fields2(kol)
            kol = kol + odin
            F5 = fields2(kol)
            kol = kol + odin
            G5 = fields2(kol)
            kol = kol + odin
            H5 = fields2(kol)
            kol = kol + odin
            fr5 = fields2(kol)


            ' Slot 6: indices 45 to 53.
            kol = kol + odin
            A6 = Trim(fields2(kol))
            If A6.Length > 2 Then
                ktk = 6
            End If
            kol = kol + odin
            B6 = fields2(kol)
            kol = kol + odin
            C6 = fields2(kol)
            kol = kol + odin
            D6 = fields2(kol)
            kol = kol + odin
            E6 = fields2(kol)
            kol = kol + odin
            F6 = fields2(kol)
            kol = kol + odin
            G6 = fields2(kol)
            kol = kol + odin
            H6 = fields2(kol)
            kol = kol + odin
            fr6 = fields2(kol)


            ' Slot 7: indices 54 to 62.
            kol = kol + odin
            A7 = Trim(fields2(kol))
            If A7.Length > 2 Then
                ktk = 7
            End If
            kol = kol + odin
            B7 = fields2(kol)
            kol = kol + odin
            C7 = fields2(kol)
            kol = kol + odin
            D7 = fields2(kol)
            kol = kol + odin
            E7 = fields2(kol)
            kol = kol + odin
            F7 = fields2(kol)
            kol = kol + odin
            G7 = fields2(kol)
            kol = kol + odin
            H7 = fields2(kol)
            kol = kol + odin
            fr7 = fields2(kol)


            ' Slot 8: indices 63 to 71.
            kol = kol + odin
            A8 = Trim(fields2(kol))
            If A8.Length > 2 Then
                ktk = 8
            End If
            kol = kol + odin
            B8 = fields2(kol)
            kol = kol + odin
            C8 = fields2(kol)
            kol = kol + odin
            D8 = fields2(kol)
            kol = kol + odin
            E8 = fields2(kol)
            kol = kol + odin
            F8 = fields2(kol)
            kol = kol + odin
            G8 = fields2(kol)
            kol = kol + odin
            H8 = fields2(kol)
            kol = kol + odin
            fr8 = fields2(kol)


            ' Slot 9: indices 72 to 80.
            kol = kol + odin
            A9 = Trim(fields2(kol))
            If A9.Length > 2 Then
                ktk = 9
            End If
            kol = kol + odin
            B9 = fields2(kol)
            kol = kol + odin
            C9 = fields2(kol)
            kol = kol + odin
            D9 = fields2(kol)
            kol = kol + odin
            E9 = fields2(kol)
            kol = kol + odin
            F9 = fields2(kol)
            kol = kol + odin
            G9 = fields2(kol)
            kol = kol + odin
            H9 = fields2(kol)
            kol = kol + odin
            fr9 = fields2(kol)


            ' Slot 10: indices 81 to 89; from here ktk can take two-digit values, and TextBox2
            ' will show them, for example "КТК11" for the slot after it.
            kol = kol + odin
            A10 = Trim(fields2(kol))
            If A10.Length > 2 Then
                ktk = 10
            End If
            kol = kol + odin
            B10 = fields2(kol)
            kol = kol + odin
            C10 = fields2(kol)
            kol = kol + odin
            D10 = fields2(kol)
            kol = kol + odin
            E10 = fields2(kol)
            kol = kol + odin
            F10 = fields2(kol)
            kol = kol + odin
            G10 = fields2(kol)
            kol = kol + odin
            H10 = fields2(kol)
            kol = kol + odin
            fr10 = fields2(kol)


            ' Slot 11: indices 90 to 98.
            kol = kol + odin
            A11 = Trim(fields2(kol))
            If A11.Length > 2 Then
                ktk = 11
            End If
            kol = kol + odin
            B11 = fields2(kol)
            kol = kol + odin
            C11 = fields2(kol)
            kol = kol + odin
            D11 = fields2(kol)
            kol = kol + odin
            E11 = fields2(kol)
            kol = kol + odin
            F11 = fields2(kol)
            kol = kol + odin
            G11 = fields2(kol)
            kol = kol + odin
            H11 = fields2(kol)
            kol = kol + odin
            fr11 = fields2(kol)


            ' Slot 12: indices 99 to 107.
            kol = kol + odin
            A12 = Trim(fields2(kol))
            If A12.Length > 2 Then
                ktk = 12
            End If
            kol = kol + odin
            B12 = fields2(kol)
            kol = kol + odin
            C12 = fields2(kol)
            kol = kol + odin
            D12 = fields2(kol)
            kol = kol + odin
            E12 = fields2(kol)
            kol = kol + odin
            F12 = fields2(kol)
            kol = kol + odin
            G12 = fields2(kol)
            kol = kol + odin
            H12 = fields2(kol)
            kol = kol + odin
            fr12 = fields2(kol)


            ' Slot 13: indices 108 to 116.
            kol = kol + odin
            A13 = Trim(fields2(kol))
            If A13.Length > 2 Then
                ktk = 13
            End If
            kol = kol + odin
            B13 = fields2(kol)
            kol = kol + odin
            C13 = fields2(kol)
            kol = kol + odin
            D13 = fields2(kol)
            kol = kol + odin
            E13 = fields2(kol)
            kol = kol + odin
            F13 = fields2(kol)
            kol = kol + odin
            G13 = fields2(kol)
            kol = kol + odin
            H13 = fields2(kol)
            kol = kol + odin
            fr13 = fields2(kol)


            ' Slot 14: indices 117 to 125.
            kol = kol + odin
            A14 = Trim(fields2(kol))
            If A14.Length > 2 Then
                ktk = 14
            End If
            kol = kol + odin
            B14 = fields2(kol)
            kol = kol + odin
            C14 = fields2(kol)
            kol = kol + odin
            D14 = fields2(kol)
            kol = kol + odin
            E14 = fields2(kol)
            kol = kol + odin
            F14 = fields2(kol)
            kol = kol + odin
            G14 = fields2(kol)
            kol = kol + odin
            H14 = fields2(kol)
            kol = kol + odin
            fr14 = fields2(kol)


            ' Slot 15: indices 126 to 134.
            kol = kol + odin
            A15 = Trim(fields2(kol))
            If A15.Length > 2 Then
                ktk = 15
            End If
            kol = kol + odin
            B15 = fields2(kol)
            kol = kol + odin
            C15 = fields2(kol)
            kol = kol + odin
            D15 = fields2(kol)
            kol = kol + odin
            E15 = fields2(kol)
            kol = kol + odin
            F15 = fields2(kol)
            kol = kol + odin
            G15 = fields2(kol)
            kol = kol + odin
            H15 = fields2(kol)
            kol = kol + odin
            fr15 = fields2(kol)


            ' Slot 16: indices 135 to 143.
            kol = kol + odin
            A16 = Trim(fields2(kol))
            If A16.Length > 2 Then
                ktk = 16
            End If
            kol = kol + odin
            B16 = fields2(kol)
            kol = kol + odin
            C16 = fields2(kol)
            kol = kol + odin
            D16 = fields2(kol)
            kol = kol + odin
            E16 = fields2(kol)
            kol = kol + odin
            F16 = fields2(kol)
            kol = kol + odin
            G16 = fields2(kol)
            kol = kol + odin
            H16 = fields2(kol)
            kol = kol + odin
            fr16 = fields2(kol)


            ' Slot 17: indices 144 to 152.
            kol = kol + odin
            A17 = Trim(fields2(kol))
            If A17.Length > 2 Then
                ktk = 17
            End If
            kol = kol + odin
            B17 = fields2(kol)
            kol = kol + odin
            C17 = fields2(kol)
            kol = kol + odin
            D17 = fields2(kol)
            kol = kol + odin
            E17 = fields2(kol)
            kol = kol + odin
            F17 = fields2(kol)
            kol = kol + odin
            G17 = fields2(kol)
            kol = kol + odin
            H17 = fields2(kol)
            kol = kol + odin
            fr17 = fields2(kol)


            ' Slot 18: indices 153 to 161.
            kol = kol + odin
            A18 = Trim(fields2(kol))
            If A18.Length > 2 Then
                ktk = 18
            End If
            kol = kol + odin
            B18 = fields2(kol)
            kol = kol + odin
            C18 = fields2(kol)
            kol = kol + odin
            D18 = fields2(kol)
            kol = kol + odin
            E18 = fields2(kol)
            kol = kol + odin
            F18 = fields2(kol)
            kol = kol + odin
            G18 = fields2(kol)
            kol = kol + odin
            H18 = fields2(kol)
            kol = kol + odin
            fr18 = fields2(kol)


            ' Slot 19: indices 162 to 170.
            kol = kol + odin
            A19 = Trim(fields2(kol))
            If A19.Length > 2 Then
                ktk = 19
            End If
            kol = kol + odin
            B19 = fields2(kol)
            kol = kol + odin
            C19 = fields2(kol)
            kol = kol + odin
            D19 = fields2(kol)
            kol = kol + odin
            E19 = fields2(kol)
            kol = kol + odin
            F19 = fields2(kol)
            kol = kol + odin
            G19 = fields2(kol)
            kol = kol + odin
            H19 = fields2(kol)
            kol = kol + odin
            fr19 = fields2(kol)


            ' Slot 20: indices 171 to 179.
            kol = kol + odin
            A20 = Trim(fields2(kol))
            If A20.Length > 2 Then
                ktk = 20
            End If
            kol = kol + odin
            B20 = fields2(kol)
            kol = kol + odin
            C20 = fields2(kol)
            kol = kol + odin
            D20 = fields2(kol)
            kol = kol + odin
            E20 = fields2(kol)
            kol = kol + odin
            F20 = fields2(kol)
            kol = kol + odin
            G20 = fields2(kol)
            kol = kol + odin
            H20 = fields2(kol)
            kol = kol + odin
            fr20 = fields2(kol)


            ' Slot 21: indices 180 to 188.
            kol = kol + odin
            A21 = Trim(fields2(kol))
            If A21.Length > 2 Then
                ktk = 21
            End If
            kol = kol + odin
            B21 = fields2(kol)
            kol = kol + odin
            C21 = fields2(kol)
            kol = kol + odin
            D21 = fields2(kol)
            kol = kol + odin
            E21 = fields2(kol)
            kol = kol + odin
            F21 = fields2(kol)
            kol = kol + odin
            G21 = fields2(kol)
            kol = kol + odin
            H21 = fields2(kol)
            kol = kol + odin
            fr21 = fields2(kol)


            ' Slot 22: indices 189 to 197.
            kol = kol + odin
            A22 = Trim(fields2(kol))
            If A22.Length > 2 Then
                ktk = 22
            End If
            kol = kol + odin
            B22 = fields2(kol)
            kol = kol + odin
            C22 = fields2(kol)
            kol = kol + odin
            D22 = fields2(kol)
            kol = kol + odin
            E22 = fields2(kol)
            kol = kol + odin
            F22 = fields2(kol)
            kol = kol + odin
            G22 = fields2(kol)
            kol = kol + odin
            H22 = fields2(kol)
            kol = kol + odin
            fr22 = fields2(kol)


            ' Slot 23: indices 198 to 206.
            kol = kol + odin
            A23 = Trim(fields2(kol))
            If A23.Length > 2 Then
                ktk = 23
            End If
            kol = kol + odin
            B23 = fields2(kol)
            kol = kol + odin
            C23 = fields2(kol)
            kol = kol + odin
            D23 = fields2(kol)
            kol = kol + odin
            E23 = fields2(kol)
            kol = kol + odin
            F23 = fields2(kol)
            kol = kol + odin
            G23 = fields2(kol)
            kol = kol + odin
            H23 = fields2(kol)
            kol = kol + odin
            fr23 = fields2(kol)


            ' Slot 24: indices 207 to 215.
            kol = kol + odin
            A24 = Trim(fields2(kol))
            If A24.Length > 2 Then
                ktk = 24
            End If
            kol = kol + odin
            B24 = fields2(kol)
            kol = kol + odin
            C24 = fields2(kol)
            kol = kol + odin
            D24 = fields2(kol)
            kol = kol + odin
            E24 = fields2(kol)
            kol = kol + odin
            F24 = fields2(kol)
            kol = kol + odin
            G24 = fields2(kol)
            kol = kol + odin
            H24 = fields2(kol)
            kol = kol + odin
            fr24 = fields2(kol)


            ' Slot 25: indices 216 to 224.
            kol = kol + odin
            A25 = Trim(fields2(kol))
            If A25.Length > 2 Then
                ktk = 25
            End If
            kol = kol + odin
            B25 = fields2(kol)
            kol = kol + odin
            C25 = fields2(kol)
            kol = kol + odin
            D25 = fields2(kol)
            kol = kol + odin
            E25 = fields2(kol)
            kol = kol + odin
            F25 = fields2(kol)
            kol = kol + odin
            G25 = fields2(kol)
            kol = kol + odin
            H25 = fields2(kol)
            kol = kol + odin
            fr25 = fields2(kol)


            ' Slot 26: indices 225 to 233.
            kol = kol + odin
            A26 = Trim(fields2(kol))
            If A26.Length > 2 Then
                ktk = 26
            End If
            kol = kol + odin
            B26 = fields2(kol)
            kol = kol + odin
            C26 = fields2(kol)
            kol = kol + odin
            D26 = fields2(kol)
            kol = kol + odin
            E26 = fields2(kol)
            kol = kol + odin
            F26 = fields2(kol)
            kol = kol + odin
            G26 = fields2(kol)
            kol = kol + odin
            H26 = fields2(kol)
            kol = kol + odin
            fr26 = fields2(kol)


            ' Slot 27: indices 234 to 242.
            kol = kol + odin
            A27 = Trim(fields2(kol))
            If A27.Length > 2 Then
                ktk = 27
            End If
            kol = kol + odin
            B27 = fields2(kol)
            kol = kol + odin
            C27 = fields2(kol)
            kol = kol + odin
            D27 = fields2(kol)
            kol = kol + odin
            E27 = fields2(kol)
            kol = kol + odin
            F27 = fields2(kol)
            kol = kol + odin
            G27 = fields2(kol)
            kol = kol + odin
            H27 = fields2(kol)
            kol = kol + odin
            fr27 = fields2(kol)


            ' Slot 28: indices 243 to 251.
            kol = kol + odin
            A28 = Trim(fields2(kol))
            If A28.Length > 2 Then
                ktk = 28
            End If
            kol = kol + odin
            B28 = fields2(kol)
            kol = kol + odin
            C28 = fields2(kol)
            kol = kol + odin
            D28 = fields2(kol)
            kol = kol + odin
            E28 = fields2(kol)
            kol = kol + odin
            F28 = fields2(kol)
            kol = kol + odin
            G28 = fields2(kol)
            kol = kol + odin
            H28 = fields2(kol)
            kol = kol + odin
            fr28 = fields2(kol)


            ' Slot 29: indices 252 to 260.
            kol = kol + odin
            A29 = Trim(fields2(kol))
            If A29.Length > 2 Then
                ktk = 29
            End If
            kol = kol + odin
            B29 = fields2(kol)
            kol = kol + odin
            C29 = fields2(kol)
            kol = kol + odin
            D29 = fields2(kol)
            kol = kol + odin
            E29 = fields2(kol)
            kol = kol + odin
            F29 = fields2(kol)
            kol = kol + odin
            G29 = fields2(kol)
            kol = kol + odin
            H29 = fields2(kol)
            kol = kol + odin
            fr29 = fields2(kol)


            ' Slot 30: indices 261 to 269, the highest index read; if trimmed A30 exceeds two
            ' characters, ktk becomes 30 and the check below then finds the table full.
            kol = kol + odin
            A30 = Trim(fields2(kol))
            If A30.Length > 2 Then
                ktk = 30
            End If
            kol = kol + odin
            B30 = fields2(kol)
            kol = kol + odin
            C30 = fields2(kol)
            kol = kol + odin
            D30 = fields2(kol)
            kol = kol + odin
            E30 = fields2(kol)
            kol = kol + odin
            F30 = fields2(kol)
            kol = kol + odin
            G30 = fields2(kol)
            kol = kol + odin
            H30 = fields2(kol)
            kol = kol + odin
            fr30 = fields2(kol)
            ' kol ends at 270, one past the last field read; nothing reads it after this.
            kol = kol + odin

            ' Move to the slot after the highest used one. Example: slots 1, 2 and 5 used gives
            ' ktk 5 and then 6; no used slot gives 0 and then 1; slot 30 used gives 31.
            ktk = ktk + odin
            ' When ktk is 31, a message is shown and Close is requested, but the rest of this
            ' handler still runs: TextBox2 shows "КТК31", none of the slot branches below match,
            ' and the boxes get A to H as they stand.
            If ktk > 30 Then
                MessageBox.Show(" Ліміт КТК для системи вичерпаний", "Повідомлення")
                Me.Close()
            End If

            ' TextBox2 gets "КТК" plus the slot number, which is at least four characters, so it
            ' passes Button1's length check unless the user shortens it.
            TextBox2.Text = "КТК" & ktk

            ' Copy the chosen slot into the working values A to H (Em holds E) so they can be
            ' shown. The slot's A has at most two non-space characters, but B to H show whatever
            ' the file holds for that slot.
            If ktk = 1 Then
                A = A1
                B = B1
                C = C1
                D = D1
                Em = E1
                F = F1
                G = G1
                H = H1
            End If
            If ktk = 2 Then
                A = A2
                B = B2
                C = C2
                D = D2
                Em = E2
                F = F2
                G = G2
                H = H2
            End If
            If ktk = 3 Then
                A = A3
                B = B3
                C = C3
                D = D3
                Em = E3
                F = F3
                G = G3
                H = H3
            End If
            If ktk = 4 Then
                A = A4
                B = B4
                C = C4
                D = D4
                Em = E4
                F = F4
                G = G4
                H = H4
            End If
            If ktk = 5 Then
                A = A5
                B = B5
                C = C5
                D = D5
                Em = E5
                F = F5
                G = G5
                H = H5
            End If
            ' Slots 6 to 30 repeat the same copy; the branches exclude each other because ktk has
            ' a single value.
            If ktk = 6 Then
                A = A6
                B = B6
                C = C6
                D = D6
                Em = E6
                F = F6
                G = G6
                H = H6
            End If
            If ktk = 7 Then
                A = A7
                B = B7
                C = C7
                D = D7
                Em = E7
                F = F7
                G = G7
                H = H7
            End If
            If ktk = 8 Then
                A = A8
                B = B8
                C = C8
                D = D8
                Em = E8
                F = F8
                G = G8
                H = H8
            End If
            If ktk = 9 Then
                A = A9
                B = B9
                C = C9
                D = D9
                Em = E9
                F = F9
                G = G9
                H = H9
            End If
            If ktk = 10 Then
                A = A10
                B = B10
                C = C10
                D = D10
                Em = E10
                F = F10
                G = G10
                H = H10
            End If
            ' Slot 11 and onward follow the same pattern, with the slot's fifth value going into
            ' Em.
            If ktk = 11 Then
                A = A11
                B = B11
                C = C11
                D = D11
                Em = E11
                F = F11
                G = G11
                H = H11
            End If
            If ktk = 12 Then
                A = A12
                B = B12
                C = C12
                D = D12
                Em = E12
                F = F12
                G = G12
                H = H12
            End If
            If ktk = 13 Then
                A = A13
                B = B13
                C = C13
                D = D13
                Em = E13
                F = F13
                G = G13
                H = H13
            End If
            If ktk = 14 Then
                A = A14
                B = B14
                C = C14
                D = D14
                Em = E14
                F = F14
                G = G14
                H = H14
            End If
            If ktk = 15 Then
                A = A15
                B = B15
                C = C15
                D = D15
                Em = E15
                F = F15
                G = G15
                H = H15
            End If
            ' Branch for slot 16; like every branch here it copies only the eight text values,
            ' leaving fr16 to Timer1_Tick.
            If ktk = 16 Then
                A = A16
                B = B16
                C = C16
                D = D16
                Em = E16
                F = F16
                G = G16
                H = H16
            End If
            If ktk = 17 Then
                A = A17
                B = B17
                C = C17
                D = D17
                Em = E17
                F = F17
                G = G17
                H = H17
            End If
            If ktk = 18 Then
                A = A18
                B = B18
                C = C18
                D = D18
                Em = E18
                F = F18
                G = G18
                H = H18
            End If
            If ktk = 19 Then
                A = A19
                B = B19
                C = C19
                D = D19
                Em = E19
                F = F19
                G = G19
                H = H19
            End If
            If ktk = 20 Then
                A = A20
                B = B20
                C = C20
                D = D20
                Em = E20
                F = F20
                G = G20
                H = H20
            End If
            ' Branch for slot 21.
            If ktk = 21 Then
                A = A21
                B = B21
                C = C21
                D = D21
                Em = E21
                F = F21
                G = G21
                H = H21
            End If
            If ktk = 22 Then
                A = A22
                B = B22
                C = C22
                D = D22
                Em = E22
                F = F22
                G = G22
                H = H22
            End If
            If ktk = 23 Then
                A = A23
                B = B23
                C = C23
                D = D23
                Em = E23
                F = F23
                G = G23
                H = H23
            End If
            If ktk = 24 Then
                A = A24
                B = B24
                C = C24
                D = D24
                Em = E24
                F = F24
                G = G24
                H = H24
            End If
            If ktk = 25 Then
                A = A25
                B = B25
                C = C25
                D = D25
                Em = E25
                F = F25
                G = G25
                H = H25
            End If
            ' Branch for slot 26.
            If ktk = 26 Then
                A = A26
                B = B26
                C = C26
                D = D26
                Em = E26
                F = F26
                G = G26
                H = H26
            End If
            If ktk = 27 Then
                A = A27
                B = B27
                C = C27
                D = D27
                Em = E27
                F = F27
                G = G27
                H = H27
            End If
            If ktk = 28 Then
                A = A28
                B = B28
                C = C28
                D = D28
                Em = E28
                F = F28
                G = G28
                H = H28
            End If
            If ktk = 29 Then
                A = A29
                B = B29
                C = C29
                D = D29
                Em = E29
                F = F29
                G = G29
                H = H29
            End If
            ' Slot 30 is the last slot that can be edited; ktk 31 skips every branch.
            If ktk = 30 Then
                A = A30
                B = B30
                C = C30
                D = D30
                Em = E30
                F = F30
                G = G30
                H = H30
            End If

            ' B goes to TextBox6 and C to TextBox5. Timer1_Tick reads them back with the same
            ' mapping, so each value returns to the same slot field.
            TextBox3.Text = A
            TextBox6.Text = B
            TextBox5.Text = C
            TextBox7.Text = D
            TextBox8.Text = Em
            TextBox9.Text = F
            TextBox10.Text = G
            TextBox11.Text = H
        End If

    End Sub
    ''' <summary>
    ''' Turns all 30 slots into one string and overwrites glfile2. Each of the 270 values is
    ''' followed by " ######## ", so the text ends with a separator and parses back into one extra
    ''' trailing field after index 269. Load reads only up to 269.
    ''' </summary>
    Sub sohr()
        ' Slot 1 comes first and slots 2 to 30 follow in order, matching the layout Load expects:
        ' slot n at indices 9(n-1) to 9n-1.
        Dim rtext As String = A1 & " ######## " & B1 & " ######## " & C1 & " ######## " & D1 & " ######## " & E1 & " ######## " & F1 & " ######## " & G1 & " ######## " & H1 & " ######## " & fr1 & " ######## "
        rtext = rtext & A2 & " ######## " & B2 & " ######## " & C2 & " ######## " & D2 & " ######## " & E2 & " ######## " & F2 & " ######## " & G2 & " ######## " & H2 & " ######## " & fr2 & " ######## "
        rtext = rtext & A3 & " ######## " & B3 & " ######## " & C3 & " ######## " & D3 & " ######## " & E3 & " ######## " & F3 & " ######## " & G3 & " ######## " & H3 & " ######## " & fr3 & " ######## "
        rtext = rtext & A4 & " ######## " & B4 & " ######## " & C4 & " ######## " & D4 & " ######## " & E4 & " ######## " & F4 & " ######## " & G4 & " ######## " & H4 & " ######## " & fr4 & " ######## "
        rtext = rtext & A5 & " ######## " & B5 & " ######## " & C5 & " ######## " & D5 & " ######## " & E5 & " ######## " & F5 & " ######## " & G5 & " ######## " & H5 & " ######## " & fr5 & " ######## "
        rtext = rtext & A6 & " ######## " & B6 & " ######## " & C6 & " ######## " & D6 & " ######## " & E6 & " ######## " & F6 & " ######## " & G6 & " ######## " & H6 & " ######## " & fr6 & " ######## "
        rtext = rtext & A7 & " ######## " & B7 & " ######## " & C7 & " ######## " & D7 & " ######## " & E7 & " ######## " & F7 & " ######## " & G7 & " ######## " & H7 & " ######## " & fr7 & " ######## "
        rtext = rtext & A8 & " ######## " & B8 & " ######## " & C8 & " ######## " & D8 & " ######## " & E8 & " ######## " & F8 & " ######## " & G8 & " ######## " & H8 & " ######## " & fr8 & " ######## "
        rtext = rtext & A9 & " ######## " & B9 & " ######## " & C9 & " ######## " & D9 & " ######## " & E9 & " ######## " & F9 & " ######## " & G9 & " ######## " & H9 & " ######## " & fr9 & " ######## "
        rtext = rtext & A10 & " ######## " & B10 & " ######## " & C10 & " ######## " & D10 & " ######## " & E10 & " ######## " & F10 & " ######## " & G10 & " ######## " & H10 & " ######## " & fr10 & " ######## "
        rtext = rtext & A11 & " ######## " & B11 & " ######## " & C11 & " ######## " & D11 & " ######## " & E11 & " ######## " & F11 & " ######## " & G11 & " ######## " & H11 & " ######## " & fr11 & " ######## "
        rtext = rtext & A12 & " ######## " & B12 & " ######## " & C12 & " ######## " & D12 & " ######## " & E12 & " ######## " & F12 & " ######## " & G12 & " ######## " & H12 & " ######## " & fr12 & " ######## "
        rtext = rtext & A13 & " ######## " & B13 & " ######## " & C13 & " ######## " & D13 & " ######## " & E13 & " ######## " & F13 & " ######## " & G13 & " ######## " & H13 & " ######## " & fr13 & " ######## "
        rtext = rtext & A14 & " ######## " & B14 & " ######## " & C14 & " ######## " & D14 & " ######## " & E14 & " ######## " & F14 & " ######## " & G14 & " ######## " & H14 & " ######## " & fr14 & " ######## "
        rtext = rtext & A15 & " ######## " & B15 & " ######## " & C15 & " ######## " & D15 & " ######## " & E15 & " ######## " & F15 & " ######## " & G15 & " ######## " & H15 & " ######## " & fr15 & " ######## "
        rtext = rtext & A16 & " ######## " & B16 & " ######## " & C16 & " ######## " & D16 & " ######## " & E16 & " ######## " & F16 & " ######## " & G16 & " ######## " & H16 & " ######## " & fr16 & " ######## "
        rtext = rtext & A17 & " ######## " & B17 & " ######## " & C17 & " ######## " & D17 & " ######## " & E17 & " ######## " & F17 & " ######## " & G17 & " ######## " & H17 & " ######## " & fr17 & " ######## "
        rtext = rtext & A18 & " ######## " & B18 & " ######## " & C18 & " ######## " & D18 & " ######## " & E18 & " ######## " & F18 & " ######## " & G18 & " ######## " & H18 & " ######## " & fr18 & " ######## "
        rtext = rtext & A19 & " ######## " & B19 & " ######## " & C19 & " ######## " & D19 & " ######## " & E19 & " ######## " & F19 & " ######## " & G19 & " ######## " & H19 & " ######## " & fr19 & " ######## "
        rtext = rtext & A20 & " ######## " & B20 & " ######## " & C20 & " ######## " & D20 & " ######## " & E20 & " ######## " & F20 & " ######## " & G20 & " ######## " & H20 & " ######## " & fr20 & " ######## "
        rtext = rtext & A21 & " ######## " & B21 & " ######## " & C21 & " ######## " & D21 & " ######## " & E21 & " ######## " & F21 & " ######## " & G21 & " ######## " & H21 & " ######## " & fr21 & " ######## "
        rtext = rtext & A22 & " ######## " & B22 & " ######## " & C22 & " ######## " & D22 & " ######## " & E22 & " ######## " & F22 & " ######## " & G22 & " ######## " & H22 & " ######## " & fr22 & " ######## "
        rtext = rtext & A23 & " ######## " & B23 & " ######## " & C23 & " ######## " & D23 & " ######## " & E23 & " ######## " & F23 & " ######## " & G23 & " ######## " & H23 & " ######## " & fr23 & " ######## "
        rtext = rtext & A24 & " ######## " & B24 & " ######## " & C24 & " ######## " & D24 & " ######## " & E24 & " ######## " & F24 & " ######## " & G24 & " ######## " & H24 & " ######## " & fr24 & " ######## "
        rtext = rtext & A25 & " ######## " & B25 & " ######## " & C25 & " ######## " & D25 & " ######## " & E25 & " ######## " & F25 & " ######## " & G25 & " ######## " & H25 & " ######## " & fr25 & " ######## "
        rtext = rtext & A26 & " ######## " & B26 & " ######## " & C26 & " ######## " & D26 & " ######## " & E26 & " ######## " & F26 & " ######## " & G26 & " ######## " & H26 & " ######## " & fr26 & " ######## "
        rtext = rtext & A27 & " ######## " & B27 & " ######## " & C27 & " ######## " & D27 & " ######## " & E27 & " ######## " & F27 & " ######## " & G27 & " ######## " & H27 & " ######## " & fr27 & " ######## "
        rtext = rtext & A28 & " ######## " & B28 & " ######## " & C28 & " ######## " & D28 & " ######## " & E28 & " ######## " & F28 & " ######## " & G28 & " ######## " & H28 & " ######## " & fr28 & " ######## "
        rtext = rtext & A29 & " ######## " & B29 & " ######## " & C29 & " ######## " & D29 & " ######## " & E29 & " ######## " & F29 & " ######## " & G29 & " ######## " & H29 & " ######## " & fr29 & " ######## "
        ' Values are joined as they are; a value that itself contains "########" would shift every
        ' later field on the next load.
        rtext = rtext & A30 & " ######## " & B30 & " ######## " & C30 & " ######## " & D30 & " ######## " & E30 & " ######## " & F30 & " ######## " & G30 & " ######## " & H30 & " ######## " & fr30 & " ######## "

        ' Line breaks become a literal "<br>" so the table stays on one line. The parser in Load
        ' reads line by line and keeps only the last record, so a raw line break would split the
        ' table.
        rtext = Replace(rtext, vbNewLine, "<br>")
        ' Overwrites the whole companion file (append is False), including every slot other than
        ' ktk, which keeps the values read at Load time.
        My.Computer.FileSystem.WriteAllText(glfile2, rtext, False)

    End Sub
    ''' <summary>
    ''' Saves only if every checked box has at least three characters after trimming. TextBox10,
    ''' which holds G, is the one editing box not checked, so G may be short or empty.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Reset to 0, then any short box sets it back to 1; once set to 1 it stays 1 for the rest
        ' of this click.
        polnota = 0
        ' TextBox1 and TextBox4 are checked here, but Timer1_Tick does not copy them into the
        ' slot.
        If Trim(TextBox1.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox2.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox3.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox4.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox5.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox6.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox7.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox8.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox9.Text).Length < 3 Then
            polnota = 1
        End If
        If Trim(TextBox11.Text).Length < 3 Then
            polnota = 1
        End If

        ' Timer1_Tick is called directly so the slot holds the latest box text even if the timer
        ' has not fired since the last edit. sohr must follow it, and Close comes last, after the
        ' file is written.
        If polnota = 0 Then
            Timer1_Tick(Timer1, EventArgs.Empty)
            sohr()
            Me.Close()
        Else
            ' Nothing is saved, and the form stays open so the user can fill in the short fields.
            MessageBox.Show(" Всі поля повинні бути заповнені", "Повідомлення")
        End If

    End Sub
    ''' <summary>
    ''' Working copy of the edited slot's eight values; Load fills them from the slot, and
    ''' Timer1_Tick fills them from the boxes. Em holds the fifth value, shown in TextBox8.
    ''' </summary>
    Dim A, B, C, D, Em, F, G, H As String

    ''' <summary>
    ''' Copies the eight boxes into slot ktk and stamps its ninth field. It runs on each timer tick
    ''' and once from Button1; with ktk outside 1 to 30 it only refreshes A to H.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        A = TextBox3.Text
        B = TextBox6.Text
        C = TextBox5.Text
        D = TextBox7.Text
        Em = TextBox8.Text
        F = TextBox9.Text
        G = TextBox10.Text
        H = TextBox11.Text

        ' Example: fr 7 and filename8 "abc" give "7  abc", with two spaces between them.
        Dim statindifricator As String = fr & "  "
        statindifricator = statindifricator & filename8

        ' Only slot ktk changes; every other slot keeps what Load read, so sohr writes it back
        ' unchanged.
        If ktk = 1 Then
            A1 = A
            B1 = B
            C1 = C
            D1 = D
            E1 = Em
            F1 = F
            G1 = G
            H1 = H
            fr1 = statindifricator
        End If
        If ktk = 2 Then
            A2 = A
            B2 = B
            C2 = C
            D2 = D
            E2 = Em
            F2 = F
            G2 = G
            H2 = H
            fr2 = statindifricator
        End If
        If ktk = 3 Then
            A3 = A
            B3 = B
            C3 = C
            D3 = D
            E3 = Em
            F3 = F
            G3 = G
            H3 = H
            fr3 = statindifricator
        End If
        If ktk = 4 Then
            A4 = A
            B4 = B
            C4 = C
            D4 = D
            E4 = Em
            F4 = F
            G4 = G
            H4 = H
            fr4 = statindifricator
        End If
        If ktk = 5 Then
            A5 = A
            B5 = B
            C5 = C
            D5 = D
            E5 = Em
            F5 = F
            G5 = G
            H5 = H
            fr5 = statindifricator
        End If
        If ktk = 6 Then
            A6 = A
            B6 = B
            C6 = C
            D6 = D
            E6 = Em
            F6 = F
            G6 = G
            H6 = H
            fr6 = statindifricator
        End If
        If ktk = 7 Then
            A7 = A
            B7 = B
            C7 = C
            D7 = D
            E7 = Em
            F7 = F
            G7 = G
            H7 = H
            fr7 = statindifricator
        End If
        If ktk = 8 Then
            A8 = A
            B8 = B
            C8 = C
            D8 = D
            E8 = Em
            F8 = F
            G8 = G
            H8 = H
            fr8 = statindifricator
        End If
        If ktk = 9 Then
            A9 = A
            B9 = B
            C9 = C
            D9 = D
            E9 = Em
            F9 = F
            G9 = G
            H9 = H
            fr9 = statindifricator
        End If
        ' Branch for slot 10; it writes the same nine values as the branches above it.
        If ktk = 10 Then
            A10 = A
            B10 = B
            C10 = C
            D10 = D
            E10 = Em
            F10 = F
            G10 = G
            H10 = H
            fr10 = statindifricator
        End If
        If ktk = 11 Then
            A11 = A
            B11 = B
            C11 = C
            D11 = D
            E11 = Em
            F11 = F
            G11 = G
            H11 = H
            fr11 = statindifricator
        End If
        If ktk = 12 Then
            A12 = A
            B12 = B
            C12 = C
            D12 = D
            E12 = Em
            F12 = F
            G12 = G
            H12 = H
            fr12 = statindifricator
        End If
        If ktk = 13 Then
            A13 = A
            B13 = B
            C13 = C
            D13 = D
            E13 = Em
            F13 = F
            G13 = G
            H13 = H
            fr13 = statindifricator
        End If
        If ktk = 14 Then
            A14 = A
            B14 = B
            C14 = C
            D14 = D
            E14 = Em
            F14 = F
            G14 = G
            H14 = H
            fr14 = statindifricator
        End If
        If ktk = 15 Then
            A15 = A
            B15 = B
            C15 = C
            D15 = D
            E15 = Em
            F15 = F
            G15 = G
            H15 = H
            fr15 = statindifricator
        End If
        If ktk = 16 Then
            A16 = A
            B16 = B
            C16 = C
            D16 = D
            E16 = Em
            F16 = F
            G16 = G
            H16 = H
            fr16 = statindifricator
        End If
        If ktk = 17 Then
            A17 = A
            B17 = B
            C17 = C
            D17 = D
            E17 = Em
            F17 = F
            G17 = G
            H17 = H
            fr17 = statindifricator
        End If
        If ktk = 18 Then
            A18 = A
            B18 = B
            C18 = C
            D18 = D
            E18 = Em
            F18 = F
            G18 = G
            H18 = H
            fr18 = statindifricator
        End If
        If ktk = 19 Then
            A19 = A
            B19 = B
            C19 = C
            D19 = D
            E19 = Em
            F19 = F
            G19 = G
            H19 = H
            fr19 = statindifricator
        End If
        ' Branch for slot 20.
        If ktk = 20 Then
            A20 = A
            B20 = B
            C20 = C
            D20 = D
            E20 = Em
            F20 = F
            G20 = G
            H20 = H
            fr20 = statindifricator
        End If
        If ktk = 21 Then
            A21 = A
            B21 = B
            C21 = C
            D21 = D
            E21 = Em
            F21 = F
            G21 = G
            H21 = H
            fr21 = statindifricator
        End If
        If ktk = 22 Then
            A22 = A
            B22 = B
            C22 = C
            D22 = D
            E22 = Em
            F22 = F
            G22 = G
            H22 = H
            fr22 = statindifricator
        End If
        If ktk = 23 Then
            A23 = A
            B23 = B
            C23 = C
            D23 = D
            E23 = Em
            F23 = F
            G23 = G
            H23 = H
            fr23 = statindifricator
        End If
        If ktk = 24 Then
            A24 = A
            B24 = B
            C24 = C
            D24 = D
            E24 = Em
            F24 = F
            G24 = G
            H24 = H
            fr24 = statindifricator
        End If
        If ktk = 25 Then
            A25 = A
            B25 = B
            C25 = C
            D25 = D
            E25 = Em
            F25 = F
            G25 = G
            H25 = H
            fr25 = statindifricator
        End If
        If ktk = 26 Then
            A26 = A
            B26 = B
            C26 = C
            D26 = D
            E26 = Em
            F26 = F
            G26 = G
            H26 = H
            fr26 = statindifricator
        End If
        If ktk = 27 Then
            A27 = A
            B27 = B
            C27 = C
            D27 = D
            E27 = Em
            F27 = F
            G27 = G
            H27 = H
            fr27 = statindifricator
        End If
        If ktk = 28 Then
            A28 = A
            B28 = B
            C28 = C
            D28 = D
            E28 = Em
            F28 = F
            G28 = G
            H28 = H
            fr28 = statindifricator
        End If
        If ktk = 29 Then
            A29 = A
            B29 = B
            C29 = C
            D29 = D
            E29 = Em
            F29 = F
            G29 = G
            H29 = H
            fr29 = statindifricator
        End If
        ' Slot 30 is the last branch; if ktk is 31, the tick leaves every slot as it is.
        If ktk = 30 Then
            A30 = A
            B30 = B
            C30 = C
            D30 = D
            E30 = Em
            F30 = F
            G30 = G
            H30 = H
            fr30 = statindifricator
        End If
    End Sub
    ''' <summary>
    ''' Closes without calling sohr, so the table keeps its contents, although Load may already have
    ''' created or reset glfile2 from the template.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Although it is named after TextChanged, this handles Click: it sets box 3 (value A) as the
    ''' target for PictureBox202 and shows that picture.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Click
        TB = 3
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 6, which holds B.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.Click
        TB = 6
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 5, which holds C.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Click
        TB = 5
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 7, which holds D.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.Click
        TB = 7
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 8, which holds Em.
    ''' </summary>
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.Click
        TB = 8
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 9, which holds F.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.Click
        TB = 9
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Click on box 11, which holds H. No Click handler in this class covers TextBox10, so clicking
    ''' it leaves TB and PictureBox202 as they were.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.Click
        TB = 11
        PictureBox202.Visible = True
    End Sub
    ''' <summary>
    ''' Handles GotFocus: entering TextBox1, TextBox2 or TextBox4 clears the target and hides
    ''' PictureBox202, so the larger editor is not offered for these boxes.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TB = 0
        PictureBox202.Visible = False
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TB = 0
        PictureBox202.Visible = False
    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        TB = 0
        PictureBox202.Visible = False
    End Sub
    ''' <summary>
    ''' Marker read once in Load and used by PictureBox202_Click.
    ''' </summary>
    Private perenos As String
    ''' <summary>
    ''' Opens Form46 modally with the target box's text, then writes the edited text back after
    ''' turning perenos into line breaks. TB chooses both the source and the target; with TB 0 the
    ''' dialog opens without text and nothing is written back.
    ''' </summary>
    Private Sub PictureBox202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox202.Click
        ' Hidden first, so it stays hidden after the dialog until another click on one of the
        ' boxes shows it again.
        PictureBox202.Visible = False
        ' A new Form46 is created on each click and disposed at the end, after its RichTextBox1
        ' text has been read.
        Dim Form3 As New Form46
        If TB = 3 Then
            Form3.RichTextBox1.Text = TextBox3.Text
        End If
        If TB = 6 Then
            Form3.RichTextBox1.Text = TextBox6.Text
        End If
        If TB = 5 Then
            Form3.RichTextBox1.Text = TextBox5.Text
        End If
        If TB = 7 Then
            Form3.RichTextBox1.Text = TextBox7.Text
        End If
        If TB = 8 Then
            Form3.RichTextBox1.Text = TextBox8.Text
        End If
        If TB = 9 Then
            Form3.RichTextBox1.Text = TextBox9.Text
        End If
        If TB = 11 Then
            Form3.RichTextBox1.Text = TextBox11.Text
        End If
        ' ShowDialog blocks until Form46 closes. Its result is not checked, so the text is copied
        ' back however the dialog was closed.
        Form3.ShowDialog()

        ' Replace turns each occurrence of perenos into vbNewLine before the text goes back into
        ' the box.
        If TB = 3 Then
            TextBox3.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 6 Then
            TextBox6.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 5 Then
            TextBox5.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 7 Then
            TextBox7.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 8 Then
            TextBox8.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 9 Then
            TextBox9.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        If TB = 11 Then
            TextBox11.Text = Replace(Form3.RichTextBox1.Text, perenos, vbNewLine)
        End If
        ' Dispose must come after the reads above, which use RichTextBox1.
        Form3.Dispose()
    End Sub
End Class
End Namespace
