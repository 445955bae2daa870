' Builds an HTML summary of a food-safety plan by counting and reading files under the moduli
' folder, then shows it in an embedded browser and offers it to Word or to a save dialog. The Load
' handler turns each count or flag into an HTML fragment field, calls fort to add the decrypted
' operator details, joins all fragments in a fixed order and writes .\moduli\inspektor\1.html.
' Button1 then reveals the browser and loads that file. The export handlers read 1.html back from
' disk rather than the in-memory text, and each export runs only when haccp.dovidka_aktsvazia is
' positive; otherwise the shared f91 dialog is shown. All paths are relative to the current
' directory, so the form expects to run with the program folder as its working directory.
Namespace WindowsApplication1
Public Class Form63


    ''' <summary>
    ''' Both counters are reset to zero in Load: blok_shem counts numbered .blok files longer than
    ''' 100 characters, and kkt_shem holds a net control-point total computed from the .blok_ktk
    ''' files.
    ''' </summary>
    Dim blok_shem As Integer
    Dim kkt_shem As Integer
    ''' <summary>
    ''' Each html_ field holds one fragment that Load concatenates with the &amp; operator; a
    ''' fragment whose source was absent stays Nothing, and &amp; treats that as an empty string, so
    ''' missing parts simply drop out of the report.
    ''' </summary>
    Dim html_n As String
    Dim html_s As String

    Dim html_s1 As String
    Dim html_k As String
    Dim html_opus As String
    Dim html_bs As String
    Dim html_kkt As String
    Dim html_predumov As String
    Dim html_dop_sah As String
    Dim html_podij As String
    Dim html_personal As String
    Dim html_fort As String
    Dim html_text As String
    Dim html_analis As String
    Dim html_sfera As String
    Dim html_haccp As String
    Dim html_dat As String

    ''' <summary>
    ''' analis_text collects the text of every matched block file, so the two phrase searches run
    ''' once over a single string; the two InStr results are kept in analis_njmer and analis_njmer2.
    ''' </summary>
    Dim analis_text As String
    Dim analis_njmer As Integer
    Dim analis_njmer2 As Integer

    Dim enot As String

    Dim edrpou As String
    Dim edrpou1 As String
    Dim sov As String
    Dim sov1 As String
    Dim urida As String
    Dim urida1 As String
    Dim fio As String
    Dim fio1 As String
    Dim obl As String
    Dim obl1 As String
    Dim gorod As String
    Dim gorod1 As String
    Dim rajon As String
    Dim rajon1 As String
    Dim ulica As String
    Dim ulica1 As String
    Dim dom As String
    Dim dom1 As String
    Dim mobila As String
    Dim mobila1 As String
    Dim mail As String
    Dim mail1 As String
    Dim tip As String
    Dim tip1 As String

    Dim vd As String
    Dim SS1 As String
    Dim SS2 As String
    Dim SS3 As String
    Dim S11 As String

    Dim dlin_edrpou1 As Integer

    ''' <summary>
    ''' filename_tmp always points at the most recent temp copy made by doc or by the save handler;
    ''' the Word handlers open whatever path it holds right after calling doc.
    ''' </summary>
    Dim filename_tmp As String
    Dim Tex As String
    Dim dat As String

    ''' <summary>
    ''' f91 is created once with this form and reused through ShowDialog each time an export is
    ''' refused.
    ''' </summary>
    Dim f91 As New Form91

    Private Sub Form63_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The export icons, Button2 and the browser stay hidden in the compact 370x273 first view
        ' until Button1 reveals the report.
        PictureBox2.Visible = False
        PictureBox6.Visible = False
        PictureBox3.Visible = False
        Button2.Visible = False
        Label1.Location = New System.Drawing.Point(24, 15)

        ' The timestamp is taken once at load, so the report carries the time it was built, not
        ' the time it is opened or saved.
        dat = Data_cas()
        html_dat = "<br><br><p><br><span class='стиль1'><b>Дата і час створення довідки:</span> " + dat + "</b></p>"

        Me.Size = New Size(370, 273)
        WebBrowser1.Visible = False

        Dim File_Ex As Boolean
        ' The four template pieces n, s, s1 and k are optional; n opens the joined report and k
        ' closes it.
        File_Ex = My.Computer.FileSystem.FileExists(".\moduli\inspektor\s.txt")
        If File_Ex = True Then
            html_s = My.Computer.FileSystem.ReadAllText(".\moduli\inspektor\s.txt")
        End If

        File_Ex = My.Computer.FileSystem.FileExists(".\moduli\inspektor\n.txt")
        If File_Ex = True Then
            html_n = My.Computer.FileSystem.ReadAllText(".\moduli\inspektor\n.txt")
        End If

        File_Ex = My.Computer.FileSystem.FileExists(".\moduli\inspektor\s1.txt")
        If File_Ex = True Then
            html_s1 = My.Computer.FileSystem.ReadAllText(".\moduli\inspektor\s1.txt")
        End If

        File_Ex = My.Computer.FileSystem.FileExists(".\moduli\inspektor\k.txt")
        If File_Ex = True Then
            html_k = My.Computer.FileSystem.ReadAllText(".\moduli\inspektor\k.txt")
        End If


        blok_shem = 0
        kkt_shem = 0

        Dim file_blok As String
        Dim file_blok_text As String
        Dim Array_mas_blok() As String
        Dim mas_blok_txt As String

        ' The pattern *.blok* searched through all subdirectories also matches .blok_ktk files and
        ' any other extension starting with blok, and all of their text feeds the phrase search.
        ' GetFiles throws if the shem folder does not exist.
        Dim listing = My.Computer.FileSystem.GetFiles(".\moduli\shem\",
                       FileIO.SearchOption.SearchAllSubDirectories, "*.blok*")
        Dim list_kol As Integer = listing.Count
        ' iii runs from 0 while i runs from 1, so listing(0) through listing(count-1) are read; an
        ' empty listing skips the loop.
        Dim iii As Integer = 0
        For i As Integer = 1 To list_kol
            file_blok = listing(iii)
            iii = iii + 1
            mas_blok_txt = My.Computer.FileSystem.ReadAllText(file_blok)

            analis_text = analis_text & mas_blok_txt
        Next

        ' InStr returns a 1-based position or 0, so the sum is positive when either phrase
        ' appears; for example, first phrase absent (0) and second found at 40 gives 40 and sets
        ' the analysis line.
        analis_njmer = InStr(analis_text, "Опасный фактор")
        analis_njmer2 = InStr(analis_text, "Небезпечний фактор")
        analis_njmer = analis_njmer + analis_njmer2
        If analis_njmer > 0 Then
            html_analis = "<br>Проведений аналіз небезпечних факторів - так"
        End If

        ' Only the top-level names 1.blok through 1000.blok are probed here, and a file counts
        ' only when its text exceeds 100 characters, so near-empty schemes are not reported.
        Dim jj As Integer = 0
        Dim ii As Integer = 0
        For jjj As Integer = 1 To 1000
            jj = jjj
            file_blok = ".\moduli\shem\" & jj & ".blok"
            file_blok_text = My.Computer.FileSystem.FileExists(file_blok)
            If file_blok_text = True Then
                mas_blok_txt = My.Computer.FileSystem.ReadAllText(file_blok)
                If mas_blok_txt.Length > 100 Then
                    blok_shem = blok_shem + 1
                End If
            End If
        Next
        html_bs = "<br>Складено блок схем  - " & blok_shem

        Dim mas_kritkontrtok() As String
        Dim mas_blok_txtktk As String

        Dim file_blok_ktk As String
        Dim file_blok_text_ktk As Boolean
        ' Files 0.blok_ktk through 30.blok_ktk are examined, each against markers built from its
        ' own number j.
        For j As Integer = 0 To 30
            file_blok_ktk = ".\moduli\shem\" & j & ".blok_ktk"
            file_blok_text_ktk = My.Computer.FileSystem.FileExists(file_blok_ktk)
            If file_blok_text_ktk = True Then
                mas_blok_txt = My.Computer.FileSystem.ReadAllText(file_blok_ktk)
                mas_blok_txtktk = mas_blok_txt
                ' Split returns one more piece than there are separators, so Length - 1 is the
                ' number of "j.blok ########" markers added to the total; three markers give four
                ' pieces and add 3.
                mas_kritkontrtok = Split(mas_blok_txt, j & ".blok ########")
                kkt_shem = kkt_shem + mas_kritkontrtok.Length - 1

                ' S11 is a cleaned copy: space-padded numbers from 0 to 99 are removed in
                ' ascending order, then every remaining space, so a second marker can be matched
                ' regardless of spacing.
                S11 = mas_blok_txtktk
                S11 = S11.Replace(" 0 ", "")
                S11 = S11.Replace(" 1 ", "")
                S11 = S11.Replace(" 2 ", "")
                S11 = S11.Replace(" 3 ", "")
                S11 = S11.Replace(" 4 ", "")
                S11 = S11.Replace(" 5 ", "")
                S11 = S11.Replace(" 6 ", "")
                S11 = S11.Replace(" 7 ", "")
                S11 = S11.Replace(" 8 ", "")
                S11 = S11.Replace(" 9  ", "")

                S11 = S11.Replace(" 10 ", "")
                S11 = S11.Replace(" 11 ", "")
                S11 = S11.Replace(" 12 ", "")
                S11 = S11.Replace(" 13 ", "")
                S11 = S11.Replace(" 14 ", "")
                S11 = S11.Replace(" 15 ", "")
                S11 = S11.Replace(" 16 ", "")
                S11 = S11.Replace(" 17 ", "")
                S11 = S11.Replace(" 18 ", "")
                S11 = S11.Replace(" 19  ", "")

                S11 = S11.Replace(" 20 ", "")
                S11 = S11.Replace(" 21 ", "")
                S11 = S11.Replace(" 22 ", "")
                S11 = S11.Replace(" 23 ", "")
                S11 = S11.Replace(" 24 ", "")
                S11 = S11.Replace(" 25 ", "")
                S11 = S11.Replace(" 26 ", "")
                S11 = S11.Replace(" 27 ", "")
                S11 = S11.Replace(" 28 ", "")
                S11 = S11.Replace(" 29  ", "")

                S11 = S11.Replace(" 30 ", "")
                S11 = S11.Replace(" 31 ", "")
                S11 = S11.Replace(" 32 ", "")
                S11 = S11.Replace(" 33 ", "")
                S11 = S11.Replace(" 34 ", "")
                S11 = S11.Replace(" 35 ", "")
                S11 = S11.Replace(" 36 ", "")
                S11 = S11.Replace(" 37 ", "")
                S11 = S11.Replace(" 38 ", "")
                S11 = S11.Replace(" 39  ", "")

                S11 = S11.Replace(" 40 ", "")
                S11 = S11.Replace(" 41 ", "")
                S11 = S11.Replace(" 42 ", "")
                S11 = S11.Replace(" 43 ", "")
                S11 = S11.Replace(" 44 ", "")
                S11 = S11.Replace(" 45 ", "")
                S11 = S11.Replace(" 46 ", "")
                S11 = S11.Replace(" 47 ", "")
                S11 = S11.Replace(" 48 ", "")
                S11 = S11.Replace(" 49  ", "")

                S11 = S11.Replace(" 50 ", "")
                S11 = S11.Replace(" 51 ", "")
                S11 = S11.Replace(" 52 ", "")
                S11 = S11.Replace(" 53 ", "")
                S11 = S11.Replace(" 54 ", "")
                S11 = S11.Replace(" 55 ", "")
                S11 = S11.Replace(" 56 ", "")
                S11 = S11.Replace(" 57 ", "")
                S11 = S11.Replace(" 58 ", "")
                S11 = S11.Replace(" 59  ", "")

                S11 = S11.Replace(" 60 ", "")
                S11 = S11.Replace(" 61 ", "")
                S11 = S11.Replace(" 62 ", "")
                S11 = S11.Replace(" 63 ", "")
                S11 = S11.Replace(" 64 ", "")
                S11 = S11.Replace(" 65 ", "")
                S11 = S11.Replace(" 66 ", "")
                S11 = S11.Replace(" 67 ", "")
                S11 = S11.Replace(" 68 ", "")
                S11 = S11.Replace(" 69  ", "")

                S11 = S11.Replace(" 70 ", "")
                S11 = S11.Replace(" 71 ", "")
                S11 = S11.Replace(" 72 ", "")
                S11 = S11.Replace(" 73 ", "")
                S11 = S11.Replace(" 74 ", "")
                S11 = S11.Replace(" 75 ", "")
                S11 = S11.Replace(" 76 ", "")
                S11 = S11.Replace(" 77 ", "")
                S11 = S11.Replace(" 78 ", "")
                S11 = S11.Replace(" 79  ", "")

                S11 = S11.Replace(" 80 ", "")
                S11 = S11.Replace(" 81 ", "")
                S11 = S11.Replace(" 82 ", "")
                S11 = S11.Replace(" 83 ", "")
                S11 = S11.Replace(" 84 ", "")
                S11 = S11.Replace(" 85 ", "")
                S11 = S11.Replace(" 86 ", "")
                S11 = S11.Replace(" 87 ", "")
                S11 = S11.Replace(" 88 ", "")
                S11 = S11.Replace(" 89  ", "")

                S11 = S11.Replace(" 90 ", "")
                S11 = S11.Replace(" 91 ", "")
                S11 = S11.Replace(" 92 ", "")
                S11 = S11.Replace(" 93 ", "")
                S11 = S11.Replace(" 94 ", "")
                S11 = S11.Replace(" 95 ", "")
                S11 = S11.Replace(" 96 ", "")
                S11 = S11.Replace(" 97 ", "")
                S11 = S11.Replace(" 98 ", "")
                S11 = S11.Replace(" 99  ", "")
                S11 = S11.Replace(" ", "")

                Dim mas_blokpotokiktk() As String
                ' Each occurrence of sixteen # directly followed by j.blok in the cleaned text is
                ' subtracted; with three markers found earlier and one occurrence here, the file
                ' contributes 3 - 1 = 2.
                mas_blokpotokiktk = Split(S11, "################" & j & ".blok")
                kkt_shem = kkt_shem - mas_blokpotokiktk.Length + 1
            End If
        Next

        ' Any positive net total adds the fixed six-line HACCP fragment; zero or a negative total
        ' leaves html_haccp empty, while the count line below prints the total as it is.
        If kkt_shem > 0 Then
            html_haccp = "<br>Проведено встановлення критичних меж для ККТ – так" +
            "<br>Розроблені процедури моніторингів – так" +
            "<br>Розроблені коригувальні дії – так" +
            "<br>Розроблені процедури верифікації (перевірки) – так" +
            "<br>Забезпечене ведення протоколів, записів в електронній формі – так" +
            "<br>Складений план HACCP – так" +
            "<br>"
        End If

        html_kkt = "<br>Визначено KKТ - " & kkt_shem

        Dim mod_moduly As String
        Dim mod_moduly_text As String

        ' Prerequisite programs are counted by probing folders mod1000 through mod2000 (1001
        ' names, since ii1 = 1000 + jj) for protokol.haccp under two roots, and both roots add
        ' into the same total.
        Dim i_predumova As Integer = 0

        Dim ii1 As Integer = 0
        ' jj is reused as the loop variable here and in the following probes; each loop restarts
        ' it at 0.
        For jj = 0 To 1000
            ii1 = 1000 + jj
            mod_moduly = "./moduli/mod" & ii1 & "/protokol.haccp"
            mod_moduly_text = My.Computer.FileSystem.FileExists(mod_moduly)
            If mod_moduly_text = True Then
                i_predumova = i_predumova + 1
            End If
        Next

        For jj = 0 To 1000
            ii1 = 1000 + jj
            mod_moduly = "./moduli/moduli/mod" & ii1 & "/protokol.haccp"
            mod_moduly_text = My.Computer.FileSystem.FileExists(mod_moduly)
            If mod_moduly_text = True Then
                i_predumova = i_predumova + 1
            End If
        Next

        html_predumov = "<br>Розроблено програм передумов - " + CType(i_predumova, String)


        ' The same 1001-folder probe under moduli3 counts additional-measure programs; only the
        ' existence of protokol.haccp matters, never its content.
        Dim i_dod_zah As Integer = 0
        Dim ii2 As Integer = 0
        For jj = 0 To 1000
            ii2 = 1000 + jj
            mod_moduly = "./moduli/moduli3/mod" & ii2 & "/protokol.haccp"
            mod_moduly_text = My.Computer.FileSystem.FileExists(mod_moduly)
            If mod_moduly_text = True Then
                i_dod_zah = i_dod_zah + 1
            End If
        Next

        html_dop_sah = "<br>Розроблено програм додаткових заходів - " + CType(i_dod_zah, String)

        ' The probe under moduli2 counts event-logging programs in the same way.
        Dim i_monitor As Integer = 0
        Dim ii3 As Integer = 0
        For jj = 0 To 1000
            ii3 = 1000 + jj
            mod_moduly = "./moduli/moduli2/mod" & ii3 & "/protokol.haccp"
            mod_moduly_text = My.Computer.FileSystem.FileExists(mod_moduly)
            If mod_moduly_text = True Then
                i_monitor = i_monitor + 1
            End If
        Next

        html_podij = "<br>Розроблено програм протоколювання подій - " + CType(i_monitor, String)

        Dim file_oper As String
        Dim file_oper_text As Boolean
        Dim masiv_oper() As String
        Dim mas_oper_text As String
        Dim k_oper_text As String = ""
        Dim kilkist As Integer = 0
        Dim vidilnik_text As String 'Текст на основі якого розбивається строка на масив
        Dim count_str As Integer 'Кількість строк в текст файл
        Dim k_oper As Integer
        Dim k_oper_text1 As String

        file_oper = "./moduli/oper/oper.haccp"
        file_oper_text = My.Computer.FileSystem.FileExists(file_oper)
        If file_oper_text = True Then
            ' TextFieldParser accepts this whole multi-character string as one delimiter, so each
            ' line of oper.haccp is split wherever that marker appears.
            vidilnik_text = "#12131415161718#"
            Using parser As New FileIO.TextFieldParser(file_oper)
                parser.SetDelimiters(vidilnik_text)
                Do Until parser.EndOfData
                    ' Read the next line.
                    masiv_oper = parser.ReadFields
                    ' The field count is derived as (fields - 1) / 2; / is floating division and
                    ' the assignment to Integer rounds half to even, so 5 fields give 2, 4 fields
                    ' give 1.5 rounded to 2, and 6 fields give 2.5 rounded to 2.
                    kilkist = masiv_oper.Length - 1 ' кол-ство строк в строке
                    kilkist = kilkist / 2
                    k_oper = 0
                    ' Only fields at even indexes 0, 2, 4 and so on become list entries; the
                    ' odd-indexed fields between them are skipped, and entries from all lines
                    ' accumulate in k_oper_text.
                    For iiii As Integer = 1 To kilkist
                        k_oper_text1 = masiv_oper(k_oper)
                        k_oper = k_oper + 2
                        k_oper_text = k_oper_text & "<br><br> - " & k_oper_text1
                    Next
                Loop
            End Using
        End If

        ' If oper.haccp is absent the heading is still emitted with an empty list, because
        ' k_oper_text starts as an empty string.
        html_personal = "<br><br><b>Персонал, який здійснює моніторинг:</b>" & k_oper_text & "</span>"

        Dim mod3 As String
        Dim mod3_text As Boolean
        Dim mas_mod3_text As String
        Dim kilkist_mod As Integer = 0

        Dim kol_file_mod3 As Integer

        Dim opus_gruppu As String
        ' Files whose names start with zzzzzz anywhere under hr/mod3 count as product-group
        ' descriptions only when their trimmed text is not empty.
        Dim listing2 = My.Computer.FileSystem.GetFiles("./moduli/hr/mod3/",
                       FileIO.SearchOption.SearchAllSubDirectories, "zzzzzz*")


        For i As Integer = 0 To listing2.Count - 1
            mod3 = listing2(i)
            mod3_text = My.Computer.FileSystem.FileExists(mod3)
            If mod3_text = True Then

                mas_mod3_text = My.Computer.FileSystem.ReadAllText(mod3)
                mas_mod3_text = Trim(mas_mod3_text)
                If mas_mod3_text.Length > 0 Then
                    kilkist_mod = kilkist_mod + 1
                End If

            End If
        Next

        html_opus = "<br>Складено повних описів груп харчових продуктів - " + CStr(kilkist_mod)


        Dim mod2 As String
        Dim mod2_text As Boolean
        Dim mas_mod2_text As String
        Dim kilkist_mod_sfera As Integer = 0

        Dim sfera_zastosuv As String
        ' Only top-level files in hr/mod1 whose names start with b are considered, and the file
        ' named exactly bb is excluded by the empty Then branch.
        Dim listing3 = My.Computer.FileSystem.GetFiles("./moduli/hr/mod1/",
                       FileIO.SearchOption.SearchTopLevelOnly, "b*")


        For i As Integer = 0 To listing3.Count - 1
            mod2 = listing3(i)
            mod2_text = My.Computer.FileSystem.FileExists(mod2)
            If mod2_text = True Then
                If FileIO.FileSystem.GetName(mod2) = "bb" Then
                Else
                    mas_mod2_text = My.Computer.FileSystem.ReadAllText(mod2)
                    mas_mod2_text = Trim(mas_mod2_text)
                    ' A scope counts only when its trimmed text is longer than 6 characters, so
                    ' very short placeholders are ignored.
                    If mas_mod2_text.Length > 6 Then
                        kilkist_mod_sfera = kilkist_mod_sfera + 1
                    End If
                End If
            End If
        Next

        ' This fragment first closes an open span and then opens a new styled one, which the
        ' closing tag at the end of html_personal ends.
        html_sfera = "</span><span class='стиль1'>Визначено сфер застосування системи НАССР - " + CStr(kilkist_mod_sfera)

        ' fort must run before the concatenation below, because it is the only code that fills
        ' html_fort.
        fort()

        ' The order fixes the report layout: template head, operator details, template s, scopes,
        ' descriptions, scheme count, analysis flag, control points, HACCP lines, the three
        ' program counts, personnel, template s1, timestamp and template k.
        html_text = html_n & html_fort & html_s & html_sfera & html_opus & html_bs & html_analis & html_kkt & html_haccp & html_predumov & html_dop_sah & html_podij & html_personal & html_s1 & html_dat & html_k

        ' Passing False overwrites the file, so each load replaces the previous report instead of
        ' appending to it.
        My.Computer.FileSystem.WriteAllText(".\moduli\inspektor\1.html", html_text, False)


    End Sub


    ''' <summary>
    ''' The form is maximized and switched from the compact view to the report view; the browser
    ''' gets an absolute path built from CurDir, so it resolves the same file that Load wrote
    ''' through a relative path.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.WindowState = FormWindowState.Maximized

        PictureBox2.Visible = True
        PictureBox6.Visible = True
        PictureBox3.Visible = True

        WebBrowser1.Visible = True
        Button2.Visible = True
        Button1.Visible = False
        Label1.Visible = False

        Dim File_Ex As Boolean

        File_Ex = My.Computer.FileSystem.FileExists(".\moduli\inspektor\1.html")
        If File_Ex = True Then
            Me.WebBrowser1.Navigate(CurDir() & "\moduli\inspektor\1.html")
            ' Navigation is asynchronous: on the first show there is no document yet.
            If Me.WebBrowser1.Document IsNot Nothing Then Me.WebBrowser1.Document.Encoding = "windows-1251"
        End If

    End Sub

    ''' <summary>
    ''' Ten optional files, fort2 through fort10 and fort12, are each read, passed through
    ''' CoreCrypt.DecryptBytes and appended to html_fort under a fixed label in file-number order.
    ''' The fort2 fragment assigns instead of appending and opens the styled span; only the fort12
    ''' fragment appends the closing span tag.
    ''' </summary>
    Sub fort()

        If My.Computer.FileSystem.FileExists("moduli\fort2.haccp") Then
            Dim sovSt1 As String
            sov1 = My.Computer.FileSystem.ReadAllText("moduli\fort2.haccp")
            sov1 = CoreCrypt.DecryptBytes("", sov1)
            html_fort = "<span class='стиль1'><br><b>Оператор ринку:</b> " & sov1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort3.haccp") Then
            Dim urSt1 As String
            urida1 = My.Computer.FileSystem.ReadAllText("moduli\fort3.haccp")
            urida1 = CoreCrypt.DecryptBytes("", urida1)
            html_fort = html_fort & "<br><b>Прізвище Ім'я По батькові керівника:</b> " & urida1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort4.haccp") Then
            Dim fiSt1 As String
            fio1 = My.Computer.FileSystem.ReadAllText("moduli\fort4.haccp")
            fio1 = CoreCrypt.DecryptBytes("", fio1)
            html_fort = html_fort & "<br><b>Юридична адреса:</b> " & fio1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort5.haccp") Then
            Dim oblaSt As String
            obl1 = My.Computer.FileSystem.ReadAllText("moduli\fort5.haccp")
            obl1 = CoreCrypt.DecryptBytes("", obl1)
            html_fort = html_fort & "<br><br><b>Адреса об'єкту:</b><br><b>Область:</b> " & obl1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort6.haccp") Then
            Dim gorodSt As String
            gorod1 = My.Computer.FileSystem.ReadAllText("moduli\fort6.haccp")
            gorod1 = CoreCrypt.DecryptBytes("", gorod1)
            html_fort = html_fort & "<br><b>Населений пункт:</b> " & gorod1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort7.haccp") Then
            Dim rSt As String
            rajon1 = My.Computer.FileSystem.ReadAllText("moduli\fort7.haccp")
            rajon1 = CoreCrypt.DecryptBytes("", rajon1)
            html_fort = html_fort & "<br><b>Район:</b> " & rajon1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort8.haccp") Then
            Dim ulSt As String
            ulica1 = My.Computer.FileSystem.ReadAllText("moduli\fort8.haccp")
            ulica1 = CoreCrypt.DecryptBytes("", ulica1)
            html_fort = html_fort & "<br><b>Вулиця:</b> " & ulica1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort9.haccp") Then
            Dim domSt1 As String
            dom1 = My.Computer.FileSystem.ReadAllText("moduli\fort9.haccp")
            dom1 = CoreCrypt.DecryptBytes("", dom1)
            html_fort = html_fort & "<br><b>Номер будинку:</b> " & dom1
        End If

        If My.Computer.FileSystem.FileExists("moduli\fort10.haccp") Then
            Dim telSt1 As String
            mobila1 = My.Computer.FileSystem.ReadAllText("moduli\fort10.haccp")
            mobila1 = CoreCrypt.DecryptBytes("", mobila1)
            html_fort = html_fort & "<br><br><b>ЄДРПОУ або ідентифікаційний код:</b> " & mobila1
        End If


        If My.Computer.FileSystem.FileExists("moduli\fort12.haccp") = True Then
            Dim tipSt1 As String
            tip1 = My.Computer.FileSystem.ReadAllText("moduli\fort12.haccp")
            tip1 = CoreCrypt.DecryptBytes("", tip1)
            html_fort = html_fort & "<br><b>Тип об'єкта:</b> " & tip1 & "</span>"
        End If

    End Sub

    ''' <summary>
    ''' The export runs only when haccp.dovidka_aktsvazia is positive. The haccp form loses TopMost
    ''' and is restored to normal size so the Word window can come to the front, doc makes a fresh
    ''' temp copy, and Word is started through late-bound COM and told to open that copy.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        If haccp.dovidka_aktsvazia > 0 Then
            MessageBox.Show("ВНИМАНИЕ!" & vbCrLf & vbCrLf &
                "В НЕКОТОРЫХ ОПЕРАЦИОННЫХ СИСТЕМАХ ДОКУМЕНТ МОЖЕТ СРАЗУ НЕ РАЗВОРАЧИВАТЬСЯ В ПОЛНЫЙ ЭКРАН." & vbCrLf & vbCrLf &
                "ВОЗНИКАЕТ ТОЛЬКО ЗНАЧОК (ИКОНКА) MICROSOFT WORD В НИЖНЕЙ ЧАСТИ ЭКРАНА МОНИТОРА." & vbCrLf & vbCrLf &
                "КЛИКНЕТЕ МЫШКОЙ НА ЭТОТ ЗНАЧОК, И ДОКУМЕНТ РАЗВЕРНЕТСЯ.  " & vbCrLf & vbCrLf &
                "УЧИТЫВАЙТЕ ТАКЖЕ, ЧТО MICROSOFT WORD НЕ МОЖЕТ ЗАГРУЖАТЬСЯ МГНОВЕННО. НЕКОТОРОЕ ВРЕМЯ ПРИОДЕТЬСЯ ПОДОЖДАТЬ. ", "Как открыть документ.")
            haccp.TopMost = False
            haccp.WindowState = Windows.Forms.FormWindowState.Normal
            doc()
            Dim objWord As Object
            objWord = CreateObject("Word.Application")
            objWord.Visible = True
            ' doc refreshes filename_tmp only when 1.html exists, so otherwise Word receives the
            ' previous temp path, or Nothing on first use.
            objWord.Documents.Open(filename_tmp)
        Else
            f91.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Copies the report into a new file from GetTempFileName, so each call leaves another temp
    ''' file and Word opens the HTML text under a .tmp name rather than the shared 1.html.
    ''' </summary>
    Sub doc()
        Dim html_file As String
        Dim html_file_text As Boolean

        html_file = ".\moduli\inspektor\1.html"
        html_file_text = My.Computer.FileSystem.FileExists(html_file)
        If html_file_text = True Then
            Tex = My.Computer.FileSystem.ReadAllText(html_file)
            filename_tmp = My.Computer.FileSystem.GetTempFileName()
            My.Computer.FileSystem.WriteAllText(filename_tmp, Tex, False)

        End If
    End Sub

    ''' <summary>
    ''' Only the dialog is prepared here; the file is written in the FileOk handler, which fires
    ''' only when the user confirms a name, so the ShowDialog result needs no check.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox6.Click
        If haccp.dovidka_aktsvazia > 0 Then
            Dim sov1 As String
            sov1 = "Довідка HACCP"
            SaveFileDialog1.FileName = sov1 & ".doc"
            SaveFileDialog1.DefaultExt = ".doc"
            SaveFileDialog1.Filter = "(*.doc)|*.doc"
            SaveFileDialog1.ShowDialog()
        Else
            f91.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The HTML text is written unchanged to the chosen .doc path, and a temp copy is made as well,
    ''' which also updates filename_tmp.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        Dim html_file As String
        Dim html_file_text As Boolean
        Dim FailName4 As String = SaveFileDialog1.FileName

        html_file = ".\moduli\inspektor\1.html"
        html_file_text = My.Computer.FileSystem.FileExists(html_file)
        If html_file_text = True Then
            Tex = My.Computer.FileSystem.ReadAllText(html_file)
            filename_tmp = My.Computer.FileSystem.GetTempFileName()
            My.Computer.FileSystem.WriteAllText(filename_tmp, Tex, False)
            My.Computer.FileSystem.WriteAllText(FailName4, Tex, False)

        End If
    End Sub

    ''' <summary>
    ''' The print icon shows only instructions; printing is left to Word after the document is
    ''' opened through the neighbouring icon.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        If haccp.dovidka_aktsvazia > 0 Then
            MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок  -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word. ", "Як роздрукувати документ.")
        Else
            f91.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the PictureBox2 handler: notice, restore the haccp form, temp copy through doc,
    ''' then open it in Word.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        If haccp.dovidka_aktsvazia > 0 Then
            MessageBox.Show("ВНИМАНИЕ!" & vbCrLf & vbCrLf &
                "В НЕКОТОРЫХ ОПЕРАЦИОННЫХ СИСТЕМАХ ДОКУМЕНТ МОЖЕТ СРАЗУ НЕ РАЗВОРАЧИВАТЬСЯ В ПОЛНЫЙ ЭКРАН." & vbCrLf & vbCrLf &
                "ВОЗНИКАЕТ ТОЛЬКО ЗНАЧОК (ИКОНКА) MICROSOFT WORD В НИЖНЕЙ ЧАСТИ ЭКРАНА МОНИТОРА." & vbCrLf & vbCrLf &
                "КЛИКНЕТЕ МЫШКОЙ НА ЭТОТ ЗНАЧОК, И ДОКУМЕНТ РАЗВЕРНЕТСЯ.  " & vbCrLf & vbCrLf &
                "УЧИТЫВАЙТЕ ТАКЖЕ, ЧТО MICROSOFT WORD НЕ МОЖЕТ ЗАГРУЖАТЬСЯ МГНОВЕННО. НЕКОТОРОЕ ВРЕМЯ ПРИОДЕТЬСЯ ПОДОЖДАТЬ. ", "Как открыть документ.")
            haccp.TopMost = False
            haccp.WindowState = Windows.Forms.FormWindowState.Normal
            doc()
            Dim objWord As Object
            objWord = CreateObject("Word.Application")
            objWord.Visible = True
            objWord.Documents.Open(filename_tmp)
        Else
            f91.ShowDialog()
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same as the PictureBox6 handler; both icons share SaveFileDialog1 and its single FileOk
    ''' handler.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        If haccp.dovidka_aktsvazia > 0 Then
            Dim sov1 As String
            sov1 = "Довідка HACCP"
            SaveFileDialog1.FileName = sov1 & ".doc"
            SaveFileDialog1.DefaultExt = ".doc"
            SaveFileDialog1.Filter = "(*.doc)|*.doc"
            SaveFileDialog1.ShowDialog()
        Else
            f91.ShowDialog()
        End If
    End Sub
End Class
End Namespace
