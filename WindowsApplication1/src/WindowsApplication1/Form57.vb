' Runs the activation screen. At load it reads a per-installation index from a file, or creates it
' from a random number on first run, and derives the displayed program number from it. It also
' counts the remaining trial launches from the length of a marker file. The index picks the
' expected code out of the '#'-separated list in haccp.nomera_sertifikatov, and the trial and
' activate buttons reread that list on each click. A correct code records the activation in files,
' optionally reports it online and passes the code's position to haccp.testPos. The order buttons
' gather registration details from the numbered fort files, then either write an HTML page or open
' a site, and close haccp.
Namespace WindowsApplication1
''' <summary>
''' The fields are set in Form57_Load and read by the click handlers, so the handlers depend on Load
''' having run first.
''' </summary>
Public Class Form57
    ''' <summary>
    ''' Character count of moduli\vhod.haccp, or 0 when the file is absent; it serves as the number
    ''' of trial launches already used.
    ''' </summary>
    Dim dlina As Integer
    ''' <summary>
    ''' Remaining trial launches, 10 minus dlina; when it is negative the trial button is hidden.
    ''' </summary>
    Dim ras_vhod As Integer
    ''' <summary>
    ''' Trimmed copy of haccp.nomera_sertifikatov, searched by Button1 for the '#'-wrapped code.
    ''' </summary>
    Dim sss As String
    ''' <summary>
    ''' Index into the '#'-split code list, persisted in power2.haccp so it stays the same across
    ''' launches.
    ''' </summary>
    Dim nomeres As Integer
    ''' <summary>
    ''' Blink phase for Label2, flipped between 0 and 1 by Timer1_Tick.
    ''' </summary>
    Dim tim As Integer
    ''' <summary>
    ''' Always 6000 minus nomeres, and sent with every order or report so the code issued can be
    ''' matched to this installation.
    ''' </summary>
    Dim nomerprogram As Integer
    Dim z() As String
    Dim aaa As String
    ''' <summary>
    ''' Not assigned anywhere in this form; only Button3 reads it, appending it to the order text
    ''' before the program number.
    ''' </summary>
    Public arahamia As String

    Private Sub Form57_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Starts the Label2 blink, which keeps running until an order button calls Timer1.Stop.
        Timer1.Start()
        tim = 0


        ' Trimming removes only outer whitespace, so any leading or trailing '#' survives and
        ' Button1's "#code#" search can still match the first and last entries.
        sss = haccp.nomera_sertifikatov
        sss = Trim(sss)

        Dim efg() As String
        Dim dd As String

        Dim generator As New Random()
        generator = New Random(System.DateTime.Now.Millisecond)
        ' Next(1, 2000) returns 1 to 1999. The value is used only when power2.haccp does not exist
        ' yet.
        nomeres = generator.Next(1, 2000)

        Dim ff As Boolean


        ' The first run saves the random index and later runs read it back, so nomeres and the
        ' program number stay fixed for this installation. A file whose text is not a number makes
        ' the implicit Integer conversion throw.
        ff = My.Computer.FileSystem.FileExists("moduli\power\power2.haccp")
        If ff = False Then
            My.Computer.FileSystem.WriteAllText("moduli\power\power2.haccp", nomeres, False)
        Else
            nomeres = My.Computer.FileSystem.ReadAllText("moduli\power\power2.haccp")
        End If


        Dim efg6 As Integer
        Dim generator6 As New Random()
        generator6 = New Random(System.DateTime.Now.Millisecond)
        ' The two-digit numbers from 10 to 98 are persisted the same way and only decorate the
        ' displayed program number.
        efg6 = generator.Next(10, 99)

        Dim ef6 As Boolean
        ef6 = My.Computer.FileSystem.FileExists("moduli\power\power6.haccp")
        If ef6 = False Then
            My.Computer.FileSystem.WriteAllText("moduli\power\power6.haccp", efg6, False)
        Else
            efg6 = My.Computer.FileSystem.ReadAllText("moduli\power\power6.haccp")
        End If

        Dim efg7 As Integer
        Dim generator7 As New Random()
        generator7 = New Random(System.DateTime.Now.Millisecond)
        efg7 = generator.Next(10, 99)

        Dim ef7 As Boolean
        ef7 = My.Computer.FileSystem.FileExists("moduli\power\power7.haccp")
        If ef7 = False Then
            My.Computer.FileSystem.WriteAllText("moduli\power\power7.haccp", efg7, False)
        Else
            efg7 = My.Computer.FileSystem.ReadAllText("moduli\power\power7.haccp")
        End If


        ' Example: a stored nomeres of 1234 gives nomerprogram 4766, and with efg6 = 42 and efg7 =
        ' 57 the label reads "Номер програми:  42A4766B57".
        nomerprogram = 6000 - nomeres
        Label6.Text = "Номер програми:  " & efg6 & "A" & nomerprogram & "B" & efg7

        ' The clamp comes after nomerprogram is computed, so it only limits the index that the
        ' click handlers use on the code list.
        If nomeres > 2000 Then
            nomeres = 2000
        End If

        If nomeres < 1 Then
            nomeres = 1
        End If


        efg = sss.Split("#")

        Dim t As Boolean

        ' The file's content is ignored; only its length counts. Each successful activation in
        ' Button1 appends a run of spaces to it.
        t = My.Computer.FileSystem.FileExists("moduli\vhod.haccp")
        If t = True Then
            dd = My.Computer.FileSystem.ReadAllText("moduli\vhod.haccp")
            dlina = dd.Length
        Else
            dlina = 0
        End If

        ' Example: a 3-character file gives 7 remaining launches, and a 12-character file gives
        ' -2, which clears the label and hides Button2.
        ras_vhod = 10 - dlina
        Label3.Text = "Залишилося ознайомлювальних завантажень - " & ras_vhod
        If ras_vhod < 0 Then
            Label3.Text = ""
            Button2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Continues in trial mode: it sets testPos to 1 and dovidka_aktsvazia to 0 on haccp and closes
    ''' the form without asking for a code.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        z = haccp.nomera_sertifikatov.Split("#")
        ' Needs more than nomeres '#'-separated entries in the list, otherwise the indexing throws
        ' IndexOutOfRangeException before the trial flags are set.
        aaa = z(nomeres)
        aaa = Trim(aaa)
        haccp.testPos = 1
        haccp.dovidka_aktsvazia = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the typed activation code against the entry that nomeres selects. On a match it
    ''' records the activation, reports it when the network is up and passes the code's position to
    ''' haccp.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        z = haccp.nomera_sertifikatov.Split("#")
        ' The expected code comes from the untrimmed property, split on '#' and then trimmed on
        ' its own, so spaces around an entry do not block a match.
        aaa = z(nomeres)
        aaa = Trim(aaa)

        Dim ddd As String
        ddd = TextBox2.Text
        ddd = Trim(ddd)

        Dim ddd2 As String

        ddd2 = ddd
        ' Wrapping the code in '#' makes InStr match only a whole entry: "#B#" in "#A#B#" is found
        ' at position 3, while "B" alone would also hit inside "AB".
        ddd = "#" & ddd & "#"
        Dim k As Integer
        ' InStr is 1-based and gives 0 when there is no match, so k is 0 if the entered code is
        ' not enclosed by '#' in sss.
        k = InStr(sss, ddd)

        ' The entry is compared exactly and case-sensitively after trimming. The position k plays
        ' no part in this decision.
        If ddd2 = aaa Then
            Dim f96 As New Form96
            ' Form96 is shown modally first, and its suma value is read later when the report
            ' suffix is built.
            f96.ShowDialog()

            ' Overwrites vhodd.haccp with the '#'-wrapped code that was accepted.
            My.Computer.FileSystem.WriteAllText("moduli\vhodd.haccp", ddd, False)
            ' Appends with append=True, so every activation makes vhod.haccp longer and lowers
            ' ras_vhod at the next load.
            My.Computer.FileSystem.WriteAllText("moduli\vhod.haccp", "                                   ", True)

            Dim suuffix As String = ""
            Dim s As Boolean

            ' The online report is skipped without a message when there is no network, and
            ' activation still completes.
            If My.Computer.Network.IsAvailable() Then
                suuffix = ""
                s = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
                If s = True Then
                    suuffix = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
                    ' fort files hold encrypted text, so each one is passed through
                    ' CoreCrypt.DecryptBytes before use.
                    suuffix = CoreCrypt.DecryptBytes("", suuffix)
                    suuffix = Trim(suuffix)
                    ' The suffix is built only when fort2.haccp exists; otherwise the URL carries
                    ' just the program number and a trailing space.
                    suuffix = f96.suma & "гр. субъект- " & suuffix
                End If

                Dim f201 As New Form201
                ' The suffix is joined to the query string without escaping, after a space.
                f201.sajt = "https://registry.example/reestr-activacii.php?nomerprogram=" & nomerprogram & " " & suuffix
                f201.ShowDialog()

            End If

            ' haccp receives the code's 1-based position in sss rather than a flag; in trial mode
            ' Button2 sets 1 instead.
            haccp.testPos = k
            Me.Close()
        Else
            ' On a wrong code nothing is written and the form stays open for another try.
            MessageBox.Show("Код активації введено неправильно", "Повідомлення")
        End If
    End Sub

    ''' <summary>
    ''' Orders a code by writing the registration details into an HTML page built from two template
    ''' files, then shows Form92 and closes haccp.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim fff As String


        fff = Application.StartupPath
        Dim position1 As Integer
        ' A startup path containing "\AppData\" is treated as running from inside an archive, and
        ' no order is made.
        position1 = fff.IndexOf("\AppData\")
        If position1 > 0 Then
            MessageBox.Show("Програма знаходиться всередині архівного файлу. Перед тім як замовляти код активації, витягніть папку з програмою з архівного файлу, збережіть її окремо.", "Повідомлення")
        Else

            If My.Computer.Network.IsAvailable() Then

                ' Stops the Label2 blink before the form closes.
                Timer1.Stop()


                Dim xx1 As String
                ' 1.txt and 2.txt are the parts written before and after the details in 2.htm, and
                ' kavika.txt holds text to hide in them; a missing file makes ReadAllText throw.
                xx1 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\1.txt")

                Dim xx2 As String
                xx2 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\2.txt")

                Dim xx3 As String
                xx3 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\kavika.txt")
                xx3 = Trim(xx3)

                Dim dd As String
                Dim sufix As String
                Dim nomer As String
                Dim s As Boolean
                ' The twelve blocks below add one labelled value per existing fort1 to fort12
                ' file, in numeric order, and skip any file that is absent, label included.
                dd = "Из программы " & nomerprogram & " : "

                nomer = 1
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & " -1- " & sufix
                End If

                nomer = 2
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & "субъект- " & sufix
                End If

                nomer = 3
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ",  директор- " & sufix
                End If

                nomer = 4
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", юр. адресс- " & sufix
                End If

                nomer = 5
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", факт. адресс: область- " & sufix
                End If

                nomer = 6
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", населенный пункт- " & sufix
                End If

                nomer = 7
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", район- " & " " & sufix
                End If

                nomer = 8
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", улица- " & " " & sufix
                End If

                nomer = 9
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & " № " & sufix
                End If

                nomer = 10
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", код- " & sufix
                End If

                nomer = 11
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", дата и время регистрации- " & sufix
                End If

                nomer = 12
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", тип объекта " & sufix
                End If

                ' Every occurrence of the trimmed kavika.txt text in the assembled details is
                ' replaced with "^^^^^^".
                dd = Replace(dd, xx3, "^^^^^^")

                ' arahamia goes in after the masking step, so its text is never replaced.
                dd = dd & arahamia & ", Программа № " & nomerprogram


                ' HtmlEncode escapes the details, so characters such as < and & in the decrypted
                ' values show as text inside the template.
                My.Computer.FileSystem.WriteAllText("moduli\kodaktiv\2.htm", xx1 & System.Net.WebUtility.HtmlEncode(dd) & xx2, False)



                ' The handler keeps running after Me.Close(), so Form92 is still shown and haccp
                ' closed afterwards.
                Me.Close()

                Dim f92 As New Form92
                f92.ShowInTaskbar = True
                f92.ShowDialog()
                haccp.Close()

            Else
                MessageBox.Show(" Немає мережі" & vbCrLf & "Підключіть комп'ютер до Інтернету і повторіть операцію", "Повідомлення")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick flips Label2 and tim together, so the label blinks at the timer's interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        If tim = 0 Then
            Label2.Visible = True
            tim = 1
        Else
            Label2.Visible = False
            tim = 0
        End If

    End Sub

    ''' <summary>
    ''' Opens the certificate page in Form93 with the program number and the subject from fort2,
    ''' then closes haccp once that dialog returns.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        Dim suuffix As String = ""
        Dim s As Boolean

        ' fort2.haccp is read whether or not the network is up; without the file the suffix stays
        ' empty.
        s = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
        If s = True Then
            suuffix = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
            suuffix = CoreCrypt.DecryptBytes("", suuffix)
            suuffix = Trim(suuffix)
            suuffix = "субъект- " & suuffix
        End If

        If My.Computer.Network.IsAvailable() Then

            Dim f93 As New Form93

            f93.ShowInTaskbar = True
            ' Uses the parameter name nomerprogram1, and the suffix is appended unescaped after a
            ' space.
            f93.sajt = "https://registry.example/mob-sert/6pc.php?nomerprogram1=" & nomerprogram & " " & suuffix
            f93.ShowDialog()

            haccp.Close()

        Else
            MessageBox.Show(" Немає мережі" & vbCrLf & "Підключіть комп'ютер до Інтернету і повторіть операцію", "Повідомлення")
        End If
    End Sub

    ''' <summary>
    ''' Builds the same labelled details as Button3 but sends them in a URL to the default browser
    ''' instead of writing 2.htm.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim fff As String


        fff = Application.StartupPath
        Dim position1 As Integer
        position1 = fff.IndexOf("\AppData\")
        If position1 > 0 Then
            MessageBox.Show("Програма знаходиться всередині архівного файлу. Перед тім як замовляти код активації, витягніть папку з програмою з архівного файлу, збережіть її окремо.", "Повідомлення")
        Else
            If My.Computer.Network.IsAvailable() Then

                Timer1.Stop()


                Dim xx1 As String
                xx1 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\1.txt")

                Dim xx2 As String
                xx2 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\2.txt")

                Dim xx3 As String
                xx3 = My.Computer.FileSystem.ReadAllText("moduli\kodaktiv\kavika.txt")
                xx3 = Trim(xx3)

                Dim dd As String
                Dim sufix As String
                Dim nomer As String
                Dim s As Boolean
                dd = "Из программы " & nomerprogram & " : "

                nomer = 1
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & " -1- " & sufix
                End If

                nomer = 2
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & "субъект- " & sufix
                End If

                nomer = 3
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ",  директор- " & sufix
                End If

                nomer = 4
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", юр. адресс- " & sufix
                End If

                nomer = 5
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", факт. адресс: область- " & sufix
                End If

                nomer = 6
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", населенный пункт- " & sufix
                End If

                nomer = 7
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", район- " & " " & sufix
                End If

                nomer = 8
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", улица- " & " " & sufix
                End If

                nomer = 9
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & " № " & sufix
                End If

                nomer = 10
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", код- " & sufix
                End If

                nomer = 11
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", дата и время регистрации- " & sufix
                End If

                nomer = 12
                s = My.Computer.FileSystem.FileExists("moduli\fort" & nomer & ".haccp")
                If s = True Then
                    sufix = ""
                    sufix = My.Computer.FileSystem.ReadAllText("moduli\fort" & nomer & ".haccp")
                    sufix = CoreCrypt.DecryptBytes("", sufix)
                    sufix = Trim(sufix)
                    dd = dd & ", тип объекта " & sufix
                End If

                ' The same masking as in Button3, applied before the text is escaped for the URL.
                dd = Replace(dd, xx3, "^^^^^^")

                ' Unlike Button3, arahamia is not appended here.
                dd = dd & ", Программа № " & nomerprogram


                ' EscapeDataString percent-encodes the whole details string, so spaces, Cyrillic
                ' letters and separators survive inside the single program parameter.
                System.Diagnostics.Process.Start("https://registry.example/kodaktivacii/61pc.php?program=" & Uri.EscapeDataString(dd))

                Me.Close()
                haccp.Close()
            Else
                MessageBox.Show(" Немає мережі" & vbCrLf & "Підключіть комп'ютер до Інтернету і повторіть операцію", "Повідомлення")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the certificate page in the browser rather than in Form93, using the parameter name
    ''' nomerprogram and an escaped subject suffix.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim suuffix As String = ""
        Dim s As Boolean

        s = My.Computer.FileSystem.FileExists("moduli\fort2.haccp")
        If s = True Then
            suuffix = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
            suuffix = CoreCrypt.DecryptBytes("", suuffix)
            suuffix = Trim(suuffix)
            suuffix = "субъект- " & suuffix
        End If

        If My.Computer.Network.IsAvailable() Then

            ' Only the suffix is escaped. The space between it and the program number stays
            ' literal in the URL.
            System.Diagnostics.Process.Start("https://registry.example/mob-sert/6pc.php?nomerprogram=" & nomerprogram & " " & Uri.EscapeDataString(suuffix))
            Me.Close()
            haccp.Close()

        Else
            MessageBox.Show(" Немає мережі" & vbCrLf & "Підключіть комп'ютер до Інтернету і повторіть операцію", "Повідомлення")
        End If
    End Sub
End Class
End Namespace
