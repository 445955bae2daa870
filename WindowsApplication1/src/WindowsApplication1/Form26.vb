' Builds HTML report fragments from the files under the moduli folder and, on load, can place
' shortcuts to the program. Form26_Load reads date stamps and a cut-off value, calls Form_Load for
' the shortcuts and starts Timer1, whose tick closes the form. The report methods pass data
' through the class fields instead of parameters. obnulfile sets the obnul cut-off, which obnule
' applies to the shared files list. analis, analis1 and analis2 append count tables to GLTABL,
' prosrocka writes a due-date table to GLTABLp, dni and robota append a monthly day calendar to
' MT, and interfail writes a page with a form that posts the report. The counting methods build
' paths and rows from god and the markup fields as they stand, so these must be set first.
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO

Namespace WindowsApplication1
Public Class Form26
    Public f36 As New Form36
    ''' <summary>
    ''' Pieces of text joined into the reports. GLTABL collects the count tables that sagrus builds.
    ''' interfail places REESTR and hacsagolj in front of the page text and cuts BODI_ud and BODI2
    ''' out of it.
    ''' </summary>
    Dim BODI, BODI_ud, BODI2, hacsagolj, NASVMONIT1, NASVMONIT2, TABL1, TABL1a, TABL2, GLTABL As String
    Dim GLTABL1, GLTABL2, GLTABL3, GLTABLp, FRAGMENT, SAGOLOV, REESTR, shem, zit1 As String
    ''' <summary>
    ''' Row and cell pieces joined by analis, analis1 and analis2. robota also sets T to
    ''' "&lt;td&gt;" and TD to "&lt;/td&gt;", so the values these hold at counting time depend on
    ''' whether robota ran first.
    ''' </summary>
    Dim TR1, TR2, TD, T, TD1, TD2, TD3, TD4, A, nasvamon, nasv As String
    ''' <summary>
    ''' kolvo, nesootv and risenie hold the filtered counts of .haccp, .n and .r files for one
    ''' module. bukf chooses whether the last two columns are printed. nm is the module folder
    ''' number, 1001 to 2000.
    ''' </summary>
    Dim kolvo, nesootv, risenie, gugaus, nm, bukf As Integer
    Dim dv As Long
    Dim sapis, mod2, mod3 As String
    ''' <summary>
    ''' File list shared with obnule. Each caller fills it with GetFiles just before calling obnule,
    ''' which reads it.
    ''' </summary>
    Dim files As ReadOnlyCollection(Of String)
    ''' <summary>
    ''' god is the year without its century, as the "20" &amp; god labels show. It also names the
    ''' year folders that analis, analis2 and robota open. Form26_Load sets vd_sohr and vd_sohr2.
    ''' </summary>
    Dim god, god2, put, vd, vd_sohr, vd_sohr2, filename_tmp, Tex As String
    ''' <summary>
    ''' Each array holds the last row parsed from a delimited file. fields2 and fields3 serve shema
    ''' and nasvktk, fields_graf a schedule file, and fields_ktk and fields_ktk2 a .blok file and
    ''' its _ktk companion.
    ''' </summary>
    Dim fields3(), perenos, fields2(), fields_graf(), fields_ktk(), fields_ktk2() As String
    ''' <summary>
    ''' obnule fills this with the files that pass the obnul cut-off. Callers read only its Count.
    ''' </summary>
    Dim Masif As New List(Of String)
    Dim op1, sele As String
    ''' <summary>
    ''' Calendar HTML that robota appends to for each row it reads. Nothing in this class clears it.
    ''' </summary>
    Dim MT As String
    Dim numo As Integer
    ''' <summary>
    ''' Cut-off for obnule, read by obnulfile. With 0, only file names whose leading number is above
    ''' zero are kept.
    ''' </summary>
    Public obnul As Long
    ''' <summary>
    ''' Day flags used by robota. Z1 to Z31 each hold "--" or their own two-digit day, and Z holds
    ''' the field being tested.
    ''' </summary>
    Dim Z, Z1, Z2, Z3, Z4, Z5, Z6, Z7, Z8, Z9, Z10, Z11, Z12, Z13, Z14, Z15, Z16, Z17, Z18, Z19 As String
    Dim Z20, Z21, Z22, Z23, Z24, Z25, Z26, Z27, Z28, Z29, Z30, Z31 As String
    Dim mmes, filip As String

    ''' <summary>
    ''' a_ras is the load-time date number minus the value read from atin3.haccp.
    ''' </summary>
    Dim a_ras As Integer
    Dim at3 As String
    Dim at As Integer
    Private Sub Form26_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps the form above other windows until Timer1 closes it.
        TopMost = True

        Dim a1, den1, mes1, god1, chas1, min1 As String
        ' The two-character pieces at offsets 8, 3 and 0 are joined in that order and read as one
        ' Integer, so the pieces "24", "05" and "17" give 240517.
        Dim DATA4 As String = Data_cas()
        den1 = DATA4.Substring(8, 2)
        mes1 = DATA4.Substring(3, 2)
        a1 = DATA4.Substring(0, 2)
        chas1 = DATA4.Substring(11, 2)
        min1 = DATA4.Substring(14, 2)
        ' A missing or blank atin3.haccp leaves at at 0, so a_ras then equals the whole date
        ' number. Text that is not a number makes the conversion to Integer throw.
        If My.Computer.FileSystem.FileExists("moduli\atin3.haccp") = True Then
            at3 = My.Computer.FileSystem.ReadAllText("moduli\atin3.haccp")
            at3 = Trim(at3)
            If at3 = "" Then at3 = 0
            at = Trim(at3)
        Else
            at = 0
        End If
        Dim gagg As Integer
        gagg = CInt(den1 & mes1 & a1)
        a_ras = gagg - at

        ' Each value prefers its saved text file and falls back to Data_cas2 or Data_cas.
        ' prosrocka slices vd_sohr2 at fixed offsets, so the saved text needs the same character
        ' layout as Data_cas output.
        If My.Computer.FileSystem.FileExists(".\moduli\datsohr.txt") = True Then
            vd_sohr = My.Computer.FileSystem.ReadAllText(".\moduli\datsohr.txt")
            vd_sohr = Trim(vd_sohr)
        Else
            vd_sohr = Data_cas2()
        End If

        If My.Computer.FileSystem.FileExists(".\moduli\datsohr2.txt") = True Then
            vd_sohr2 = My.Computer.FileSystem.ReadAllText(".\moduli\datsohr2.txt")
            vd_sohr2 = Trim(vd_sohr2)
        Else
            vd_sohr2 = Data_cas()
        End If

        ' Shortcuts are written before the timer starts, so the form stays open at least until
        ' they are done.
        Form_Load()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer first prevents another tick while the form is closing.
        Timer1.Stop()
        Close()
    End Sub
    Public Sub Form_Load()
        ' Works only when haccp.Avtosagrus is 1. The WScript.Shell COM object is late-bound
        ' through CreateObject, so its members are resolved at run time, not checked at compile
        ' time.
        If haccp.Avtosagrus = 1 Then
            ' Папка автозагрузки
            Dim startup_path As String = Application.StartupPath & "\haccp.exe"
            Dim obj1 As String
            Dim shortcut As String
            Dim WScriptShell As Object
            Dim myShortcut As Object
            Dim fileExists As Boolean
            ' Создаем ярлык для программы 
            ' В Windows 7 в папку автозагрузки
            fileExists = My.Computer.FileSystem.FileExists("C:\hpp2.ico")
            If fileExists = False Then
                My.Computer.FileSystem.CopyFile("moduli\hpp2.ico", "C:\hpp2.ico")
            End If

            WScriptShell = CreateObject("WScript.Shell")
            ' The startup shortcut goes to Programs\Startup. When that folder is missing, the
            ' second folder name below is tried instead. If neither folder exists, no startup
            ' shortcut is made. WindowStyle 1 requests a normal window.
            obj1 = My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup"
            Dim programs As String = My.Computer.FileSystem.SpecialDirectories.Programs & "\Автозагрузка"
            Dim DirectoryExists As Boolean
            Dim documentsDirectory As String
            DirectoryExists = My.Computer.FileSystem.DirectoryExists(obj1)
            If DirectoryExists = True Then
                myShortcut = WScriptShell.CreateShortcut(obj1 + "\HACCP.lnk")
                myShortcut.TargetPath = startup_path
                myShortcut.WindowStyle = 1
                myShortcut.IconLocation = "C:\hpp2.ico"
                myShortcut.Description = "Виклик програми HACCP-TRADING"
                myShortcut.WorkingDirectory = Application.StartupPath
                myShortcut.Save()
            Else
                DirectoryExists = My.Computer.FileSystem.DirectoryExists(programs)
                If DirectoryExists = True Then
                    myShortcut = WScriptShell.CreateShortcut(programs + "\HACCP.lnk")
                    myShortcut.TargetPath = startup_path
                    myShortcut.WindowStyle = 1
                    myShortcut.IconLocation = "C:\hpp2.ico"
                    myShortcut.Description = "Виклик програми HACCP-TRADING"
                    myShortcut.WorkingDirectory = Application.StartupPath
                    myShortcut.Save()
                End If
            End If
            ' The desktop shortcut is saved on every call while Avtosagrus is 1, whichever startup
            ' folder was used.
            WScriptShell = CreateObject("WScript.Shell")
            documentsDirectory = WScriptShell.SpecialFolders("Desktop")

            myShortcut = WScriptShell.CreateShortcut(documentsDirectory + "\HACCP.lnk")
            myShortcut.TargetPath = startup_path
            myShortcut.WindowStyle = 1
            myShortcut.IconLocation = "C:\hpp2.ico"
            myShortcut.Description = "Виклик програми HACCP-TRADING"
            myShortcut.WorkingDirectory = Application.StartupPath
            myShortcut.Save()
        End If

    End Sub

    Public Sub interfail()
        Dim sourcefile As String = "moduli\otcet.htm"
        Dim dataFile As String
        ' Only the first line of setinter_otcet.txt is kept as the base address. When the file is
        ' missing, put_internet_otcet keeps whatever value it already had.
        If My.Computer.FileSystem.FileExists("moduli\setinter_otcet.txt") = True Then
            If My.Computer.FileSystem.FileExists("moduli\setinter_otcet.txt") = True Then
                put_internet_otcet = Trim(My.Computer.FileSystem.ReadAllText("moduli\setinter_otcet.txt"))
                Dim pi As Integer = put_internet_otcet.IndexOf(vbCrLf)
                If pi > -1 Then
                    put_internet_otcet = Trim(put_internet_otcet.Substring(0, pi))
                End If
            End If
        End If
        ' otcet.htm must exist, or ReadAllText throws.
        Tex = My.Computer.FileSystem.ReadAllText(sourcefile)

        Dim REESTR2 As String = Tex.Replace(BODI_ud, "")
        REESTR2 = REESTR2.Replace(BODI2, "")
        REESTR2 = REESTR & hacsagolj & REESTR2
        ' Single quotes are replaced by a marker because the text is placed in a single-quoted
        ' value attribute below. A raw quote would end that attribute early and cut off the posted
        ' text.
        REESTR2 = REESTR2.Replace("'", "######*######")
        ' The page holds one submit button and two hidden fields: kod from haccp.ikod and zap with
        ' the prepared text. It posts to svit.php under the configured base address.
        dataFile = "<html><head> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'><form name='form1' method='post' action=' " & put_internet_otcet & "svit.php'><input type='submit' name='Submit' value='Зафиксировать работу системы в интернете'><input type='hidden' name='kod' value='" & haccp.ikod & "'><input type='hidden' name='zap' value='" & REESTR2 & "'></form></body></html>"
        ' False overwrites any earlier otcet_publik.htm instead of appending.
        My.Computer.FileSystem.WriteAllText(".\moduli\otcet_publik.htm", dataFile, False)
    End Sub
    ''' <summary>
    ''' Calls robota once for each month number 1 to 12. Months without a registr file add nothing.
    ''' Every call appends to MT, so the caller must clear MT before building a fresh calendar.
    ''' </summary>
    Public Sub dni()
        mmes = 1
        robota()
        mmes = 2
        robota()
        mmes = 3
        robota()
        mmes = 4
        robota()
        mmes = 5
        robota()
        mmes = 6
        robota()
        mmes = 7
        robota()
        mmes = 8
        robota()
        mmes = 9
        robota()
        mmes = 10
        robota()
        mmes = 11
        robota()
        mmes = 12
        robota()
    End Sub
    Public Sub obnulfile()

        ' Resets the cut-off to 0 before reading. When obnul.haccp exists, its text is converted
        ' to Long, and text that is not a number makes that conversion throw. This must run before
        ' the counting methods for the cut-off to apply.
        obnul = 0

        Dim fileExists As Boolean

        fileExists = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")
        If fileExists = True Then
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp")
            obnul = Trim(obnul)
        End If
    End Sub
    Public Sub sagrus()

        ' Rebuilds GLTABL from empty. The first two passes use bukf 0 and show all four columns.
        ' The next two use bukf 1 and blank the nesootv and risenie cells. analis2 then adds the
        ' scheme blocks. nasvamon is the section title printed before each table.
        GLTABL = ""

        bukf = 0
        nasvamon = "Хронологічні моніторинги:"
        ' put is the prefix that the module number is appended to, so "./moduli/mod" leads to
        ' "./moduli/mod1001/protokol.haccp".
        put = "./moduli/mod"
        analis()
        bukf = 0
        nasvamon = "Процесуальні моніторинги:"
        put = "./moduli/moduli/mod"
        analis()


        bukf = 1
        nasvamon = "Протоколювання заходів:"
        put = "./moduli/moduli3/mod"
        analis1()
        bukf = 1
        nasvamon = "Протоколювання подій:"
        put = "./moduli/moduli2/mod"
        analis1()

        analis2()
    End Sub
    Public Sub prosrocka()

        Dim kia, lev, pro_a, pro_c As String
        Dim metka, pro_den, pro_chas, pro_dn, pro_mes, pro_god As Integer
        Dim pro_ched As Long
        Dim praw, dta_ched As Long
        Dim plyn, mss, prostr, vyp, kogda, grafik, nap, tren As String
        Dim al, am, ak, aj, an As String
        Dim zadiz, met As String
        Dim metka2 As Integer
        Dim DATA4 As String = vd_sohr2

        Dim den1, mes1, god1 As String
        ' god1 is also the year prefix given to schedule dates below.
        god1 = DATA4.Substring(8, 2)
        mes1 = DATA4.Substring(3, 2)
        den1 = DATA4.Substring(0, 2)

        Dim gggg As String = DATA4.Substring(11, 2)
        Dim ssss As String = DATA4.Substring(14, 2)

        ' The pieces at offsets 8, 3, 0, 11 and 14 are joined in that order, so "24", "05", "17",
        ' "09" and "30" give gag = 2405170930.
        Dim gag As Long = (CLng(god1 & mes1 & den1 & gggg & ssss))
        nap = "Годовой график "
        GLTABLp = ""
        Dim TRp = "<table width='96%' border='1' bordercolor='#000000' cellspacing='0'><tr><td><p style='font-size: 10pt'><b>Наименование мероприятия</b></font></td><td><p style='font-size: 10pt'><b>Дата последненго<br> проведения</b></td><td><p style='font-size: 10pt'><b>Когда проводится</b></font></td><td><p style='font-size: 10pt'><b>Примечание</b></font></td></tr>"
        tren = "-"
        mss = "-"
        prostr = "-"
        Dim kolkz As Integer

        Dim FRAGMENTp As String = ""
        Dim fr As String = ""
        Dim metk As String
        If My.Computer.FileSystem.DirectoryExists(".\moduli") Then
            ' Folders at any depth under .\moduli are visited, but only those holding
            ' protokol.haccp add anything.
            Dim myDirectories As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(".\moduli", FileIO.SearchOption.SearchAllSubDirectories)
            kolkz = myDirectories.Count
            Dim kz = (myDirectories.Count)
            For jj As Integer = 0 To kolkz - 1
                ' These per-folder values are reset on each pass. tren, mss and prostr are set
                ' once before the loop and carry over between folders.
                pro_ched = gag
                pro_den = 0
                metka = 0
                vyp = "0"
                pro_god = 0
                pro_mes = 0
                pro_dn = 0
                pro_chas = 0
                al = "0"
                am = "0"
                ak = "0"
                aj = "0"
                an = "0"
                dta_ched = 0

                nap = "Річний графік"
                pro_a = ""
                zadiz = ""
                kogda = ""
                grafik = ""
                pro_c = ""
                metka2 = 0
                met = myDirectories.Item(jj)
                pro_a = met
                If My.Computer.FileSystem.FileExists(met & "\protokol.haccp") = True Then
                    If My.Computer.FileSystem.FileExists(met & "\1.haccp") = True Then
                        ' 1.haccp holds the last-run stamp, and an empty file counts as "0". The
                        ' five two-character pieces are read only for text longer than 7
                        ' characters, and Substring(8, 2) then needs at least 10 characters.
                        vyp = (My.Computer.FileSystem.ReadAllText(met & "\1.haccp"))
                        If vyp = "" Then vyp = "0"
                        If vyp.Length > 7 Then
                            al = vyp.Substring(0, 2)
                            am = vyp.Substring(2, 2)
                            ak = vyp.Substring(4, 2)
                            aj = vyp.Substring(6, 2)
                            an = vyp.Substring(8, 2)
                        End If
                        ' pro_ched is the plain difference of the two digit stamps, not calendar
                        ' time: gag 2405170930 minus vyp 2405150930 gives 20000. When 1.haccp is
                        ' missing, pro_ched stays equal to gag.
                        pro_ched = gag - Val(vyp)
                    End If
                    ' Interval files are tried in the order 1cas, 1den, 1mes, 1plan, 1grafik. A
                    ' later file is read only when every earlier one exists and is empty. A
                    ' missing 1cas.haccp ends the chain, which leaves kogda and grafik empty and
                    ' gives the folder no row.
                    If My.Computer.FileSystem.FileExists(met & "\1cas.haccp") = True Then
                        kogda = (My.Computer.FileSystem.ReadAllText(met & "\1cas.haccp"))
                        If kogda.Length > 0 Then
                            tren = My.Computer.FileSystem.ReadAllText(met & "\protokol.haccp")
                            pro_c = "С интервалом " & kogda & "ч."
                            ' metka2 scales the interval to the stamp digits: hours times 100,
                            ' days times 10000, months times 1000000.
                            metka2 = Val(kogda) * 100
                            pro_chas = Val(kogda)
                        Else
                            If My.Computer.FileSystem.FileExists(met & "\1den.haccp") = True Then
                                kogda = (My.Computer.FileSystem.ReadAllText(met & "\1den.haccp"))
                                If kogda.Length > 0 Then
                                    tren = My.Computer.FileSystem.ReadAllText(met & "\protokol.haccp")
                                    pro_c = "З інтервалом " & kogda & "дн."
                                    metka2 = Val(kogda) * 10000
                                    pro_dn = Val(kogda)
                                Else
                                    If My.Computer.FileSystem.FileExists(met & "\1mes.haccp") = True Then
                                        kogda = (My.Computer.FileSystem.ReadAllText(met & "\1mes.haccp"))
                                        If kogda.Length > 0 Then
                                            tren = My.Computer.FileSystem.ReadAllText(met & "\protokol.haccp")
                                            pro_c = "З иінтервалом " & kogda & "міс."
                                            metka2 = Val(kogda) * 1000000
                                            pro_mes = Val(kogda)
                                        Else
                                            If My.Computer.FileSystem.FileExists(met & "\1plan.haccp") = True Then
                                                kogda = (My.Computer.FileSystem.ReadAllText(met & "\1plan.haccp"))
                                                If kogda.Length > 0 Then
                                                    tren = My.Computer.FileSystem.ReadAllText(met & "\protokol.haccp")
                                                    pro_c = "Щодня в <br>" & kogda.Replace("#12131415161718#", "<br>")
                                                    ' A daily plan counts as a one-day interval (10000).
                                                    ' pro_den makes the status read "Щодня" instead of
                                                    ' "Скоро".
                                                    metka2 = 10000
                                                    pro_den = 1
                                                Else
                                                    If My.Computer.FileSystem.FileExists(met & "\1grafik.haccp") = True Then
                                                        grafik = (My.Computer.FileSystem.ReadAllText(met & "\1grafik.haccp"))
                                                        If grafik.Length > 0 Then
                                                            tren = My.Computer.FileSystem.ReadAllText(met & "\protokol.haccp")
                                                            ' Only the last row read survives in fields_graf. In
                                                            ' each entry longer than four characters, kia comes
                                                            ' from characters 0-1 and lev from characters 3-4.
                                                            ' With god1 "24", the entry "15.06" gives praw
                                                            ' 2406150000.
                                                            Using myTextFieldParser As New FileIO.TextFieldParser(met & "\1grafik.haccp")
                                                                Dim currentRow As String()
                                                                Dim delim2() As String = {"#12131415161718#"}
                                                                myTextFieldParser.SetDelimiters(delim2)
                                                                While Not myTextFieldParser.EndOfData
                                                                    ' Acquires each row with the while loop
                                                                    currentRow = myTextFieldParser.ReadFields()
                                                                    fields_graf = currentRow
                                                                End While
                                                            End Using
                                                            Dim xx_max1 As Integer = fields_graf.Length
                                                            For i As Integer = 0 To xx_max1 - 1
                                                                Dim stroka As String = Trim(fields_graf(i))
                                                                If stroka.Length > 4 Then
                                                                    kia = stroka.Substring(0, 2)
                                                                    lev = stroka.Substring(3, 2)
                                                                    praw = CLng(Val(god1 & lev & kia & "0000"))
                                                                    ' dta_ched takes the first listed date that is later
                                                                    ' than the last run, so entries must be in ascending
                                                                    ' order for it to be the next due date. If no date
                                                                    ' is later, dta_ched stays 0 and the row below shows
                                                                    ' as overdue.
                                                                    If (praw > Val(vyp) AndAlso metka < 1) Then
                                                                        dta_ched = praw
                                                                        metka = 1
                                                                    End If
                                                                    ' Every listed date is appended to nap for the third
                                                                    ' column, including dates already past.
                                                                    nap = nap & "<br>20" & god1 & "." & lev & "." & kia
                                                                End If
                                                            Next

                                                        End If
                                                    End If
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Every path here contains \moduli\, so each folder first gets the first
                    ' section note. Paths under \moduli\moduli3\ replace that note. Folders under
                    ' \moduli\moduli\ set mop to 1 and add no row.
                    If pro_a.IndexOf("\moduli\") > -1 Then
                        zadiz = "<br><i>(Хронологічні моніторинги)</i>"
                    End If
                    Dim mop = 0
                    If pro_a.IndexOf("\moduli\moduli\") > -1 Then
                        mop = 1
                    Else
                        mop = 0
                    End If
                    If pro_a.IndexOf("\moduli\moduli3\") > -1 Then
                        zadiz = "<br><i>(Протоколювання заходів)</i>"
                    End If
                    ' A row appears once pro_ched is within 20000 of metka2, and it turns red once
                    ' pro_ched exceeds metka2. With a 3-day interval (metka2 30000), pro_ched
                    ' 20000 reads "Скоро", and 30100 is overdue.
                    If kogda.Length > 0 AndAlso pro_ched > (metka2 - 20000) Then
                        prostr = "Скоро"
                        If pro_den = 1 Then
                            prostr = "Щодня"
                        End If
                        If pro_ched > metka2 Then
                            prostr = "<font color='#FF0000'>Прострочено</font>"
                        End If

                        ' mss first gets the numeric sum only so its length can be tested. A sum
                        ' longer than six digits is replaced by the last-run stamp, formatted as
                        ' 20al.am.ak with the time aj:an. A folder never run (vyp 0) gets the
                        ' never-done text and a blank status.
                        If Val(vyp) > 0 Then
                            mss = metka2 + Val(vyp)
                            If mss.Length > 6 Then
                                plyn = al & "." & am & "." & ak & " в " & aj & ":" & an
                                mss = plyn
                                mss = "20" & mss
                            End If
                        Else
                            mss = "Жодного разу не проводилося"
                            prostr = "&nbsp;"
                        End If
                        If mop = 0 Then
                            FRAGMENTp = FRAGMENTp & "<tr><td><p style='font-size: 10pt'><b>" & tren & "</b>" & zadiz & "</font></td><td><p style='font-size: 10pt'>" & mss & "</font></td><td><p style='font-size: 10pt'>" & pro_c & "</font></td><td><p style='font-size: 10pt'>" & prostr & "</font></td></tr>"
                        End If
                    End If
                    ' Schedule rows compare gag with the chosen date directly: "Скоро" within
                    ' 20000 before it, red after it.
                    If grafik.Length > 0 AndAlso gag > (dta_ched - 20000) Then
                        prostr = "Скоро"
                        If gag > dta_ched Then
                            prostr = "<font color='#FF0000'>Просрочено</font>"
                        End If

                        If Val(vyp) <= 0 Then
                            mss = "Жодного разу не проводилося"
                            prostr = "&nbsp;"
                        Else
                            mss = "20" & al & "." & am & "." & ak & " в " & aj & ":" & an
                        End If
                        If mop = 0 Then
                            FRAGMENTp = FRAGMENTp & "<tr><td><p style='font-size: 10pt'><b>" & tren & "</b>" & zadiz & "</font></td><td><p style='font-size: 10pt'>" & mss & "</font></td><td><p style='font-size: 10pt'>" & nap & "</font></td><td><p style='font-size: 10pt'>" & prostr & "</font></td></tr>"
                        End If
                    End If
                End If
            Next
        End If
        '  Проверка ктк
        zadiz = ""
        ' Each .blok file is found at any depth, but it is reopened by its bare name directly
        ' under .\moduli\shem.
        If My.Computer.FileSystem.DirectoryExists(".\moduli\shem") Then


            Dim myArray1 As ReadOnlyCollection(Of String)
            myArray1 =
                My.Computer.FileSystem.GetFiles(
                     ".\moduli\shem", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.blok")
            Dim jeep1 As Integer = (myArray1.Count)
            For jj As Integer = 0 To jeep1 - 1
                Dim resh_zdod As String = ""
                Dim metka3 As String

                pro_a = ""
                met = ""
                metk = ""
                tren = ""
                metk = myArray1.Item(jj)
                metk = My.Computer.FileSystem.GetName(metk)
                If My.Computer.FileSystem.FileExists(".\moduli\shem\" + metk) = True Then
                    ' Files of 100 characters or less are skipped. For the others, only the last
                    ' "########"-separated row is kept. Its field 400 is the block title, so that
                    ' row needs at least 401 fields.
                    If My.Computer.FileSystem.ReadAllText(".\moduli\shem\" + metk).Length > 100 Then
                        Using TextFieldParser_zp As New TextFieldParser(".\moduli\shem\" + metk)
                            Dim currentRow_zp As String()
                            Dim delim_zp() As String = {"########"}
                            TextFieldParser_zp.SetDelimiters(delim_zp)
                            While Not TextFieldParser_zp.EndOfData
                                ' Acquires each row with the while loop
                                currentRow_zp = TextFieldParser_zp.ReadFields()
                                fields_ktk = currentRow_zp
                            End While
                            ' Конец. Цикл по строкам файла ZRP 
                        End Using
                        resh_zdod = fields_ktk(400)


                        If Trim(resh_zdod).Length > 1 Then


                            ' Dots are removed from the file name to get the block folder:
                            ' "3.blok" gives "3blok", which matches the .\moduli\shem\3blok\
                            ' folders that analis2 also reads. The _ktk companion is opened
                            ' without an existence check, so it must exist whenever the title is
                            ' set.
                            met = metk.Replace(".", "")
                            Using TextFieldParser_ktk As New TextFieldParser(".\moduli\shem\" + metk + "_ktk")
                                Dim currentRow_ktk As String()
                                Dim delim_ktk() As String = {"########"}
                                TextFieldParser_ktk.SetDelimiters(delim_ktk)
                                While Not TextFieldParser_ktk.EndOfData
                                    ' Acquires each row with the while loop
                                    currentRow_ktk = TextFieldParser_ktk.ReadFields()
                                    fields_ktk2 = currentRow_ktk
                                End While
                                ' Конец. Цикл по строкам файла ZRP 
                            End Using
                            ' The .blok row must have more than 239 fields. Slots 1 to 30 are then
                            ' checked, with tt stepping by 9 (0, 9, ... 261), so fields_ktk2 needs
                            ' at least 262 fields. A slot counts only when its trimmed field is
                            ' longer than two characters.
                            If fields_ktk.Length > 239 Then

                                Dim tt = 0
                                For jjj As Integer = 1 To 30
                                    pro_den = 0
                                    metka = 0
                                    vyp = "0"
                                    pro_god = 0
                                    pro_mes = 0
                                    pro_dn = 0
                                    pro_chas = 0
                                    al = "0"
                                    am = "0"
                                    ak = "0"
                                    aj = "0"
                                    an = "0"
                                    dta_ched = 0

                                    nap = "Річний графік "
                                    pro_a = ""
                                    zadiz = ""
                                    kogda = ""
                                    grafik = ""
                                    pro_c = ""
                                    metka2 = 0
                                    fr = ""

                                    metka3 = CStr(Trim(fields_ktk2(tt)))
                                    If metka3.Length > 2 Then

                                        ' fr is the slot number as text and names the slot folder:
                                        ' slot 2 of block 3blok is .\moduli\shem\3blok\2.
                                        fr = jjj

                                        pro_a = ".\moduli\shem\" + met + "\" + fr
                                        ' Unlike the folder pass, the interval files are read only
                                        ' when 1.haccp exists. The same exists-and-empty chain
                                        ' applies.
                                        If My.Computer.FileSystem.FileExists(pro_a + "\1.haccp") = True Then
                                            vyp = (My.Computer.FileSystem.ReadAllText(pro_a + "\1.haccp"))
                                            If vyp = "" Then vyp = "0"
                                            If vyp.Length > 7 Then
                                                al = vyp.Substring(0, 2)
                                                am = vyp.Substring(2, 2)
                                                ak = vyp.Substring(4, 2)
                                                aj = vyp.Substring(6, 2)
                                                an = vyp.Substring(8, 2)
                                            End If

                                            pro_ched = gag - Val(vyp)
                                            If My.Computer.FileSystem.FileExists(pro_a + "\1cas.haccp") = True Then
                                                kogda = (My.Computer.FileSystem.ReadAllText(pro_a + "\1cas.haccp"))
                                                If kogda.Length > 0 Then
                                                    pro_c = "З інтервалом " & kogda & "г."
                                                    metka2 = Val(kogda) * 100
                                                    pro_chas = Val(kogda)
                                                Else
                                                    If My.Computer.FileSystem.FileExists(pro_a + "\1den.haccp") = True Then
                                                        kogda = (My.Computer.FileSystem.ReadAllText(pro_a + "\1den.haccp"))
                                                        If kogda.Length > 0 Then
                                                            pro_c = "З інтервалом " & kogda & "дн."
                                                            metka2 = Val(kogda) * 10000
                                                            pro_dn = Val(kogda)
                                                        Else
                                                            If My.Computer.FileSystem.FileExists(pro_a + "\1mes.haccp") = True Then
                                                                kogda = (My.Computer.FileSystem.ReadAllText(pro_a + "\1mes.haccp"))
                                                                If kogda.Length > 0 Then
                                                                    pro_c = "З інтервалом " & kogda & "міс."
                                                                    metka2 = Val(kogda) * 1000000
                                                                    pro_mes = Val(kogda)
                                                                Else
                                                                    If My.Computer.FileSystem.FileExists(pro_a + "\1plan.haccp") = True Then
                                                                        kogda = (My.Computer.FileSystem.ReadAllText(pro_a + "\1plan.haccp"))
                                                                        If kogda.Length > 0 Then
                                                                            pro_c = "Щодня в <br>" & kogda.Replace("#12131415161718#", "<br>")
                                                                            metka2 = 10000
                                                                            pro_den = 1
                                                                        Else
                                                                            If My.Computer.FileSystem.FileExists(pro_a + "\1grafik.haccp") = True Then
                                                                                grafik = (My.Computer.FileSystem.ReadAllText(pro_a + "\1grafik.haccp"))
                                                                                If grafik.Length > 0 Then
                                                                                    Using myTextFieldParser As New FileIO.TextFieldParser(pro_a + "\1grafik.haccp")
                                                                                        Dim currentRow As String()
                                                                                        Dim delim2() As String = {"#12131415161718#"}
                                                                                        myTextFieldParser.SetDelimiters(delim2)
                                                                                        While Not myTextFieldParser.EndOfData
                                                                                            ' Acquires each row with the while loop
                                                                                            currentRow = myTextFieldParser.ReadFields()
                                                                                            fields_graf = currentRow
                                                                                        End While
                                                                                    End Using

                                                                                    Dim xx_max1 As Integer = fields_graf.Length
                                                                                    For i As Integer = 0 To xx_max1 - 1
                                                                                        Dim stroka As String = Trim(fields_graf(i))
                                                                                        If stroka.Length > 4 Then
                                                                                            kia = stroka.Substring(0, 2)
                                                                                            lev = stroka.Substring(3, 2)
                                                                                            praw = CLng(Val(god1 & lev & kia & "0000"))

                                                                                            If (praw > Val(vyp) AndAlso metka < 1) Then
                                                                                                dta_ched = praw
                                                                                                metka = 1
                                                                                            End If
                                                                                            nap = nap & "<br>20" & god1 & "." & lev & "." & kia
                                                                                        End If
                                                                                    Next

                                                                                End If
                                                                            End If
                                                                        End If

                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If

                                            End If
                                            ' Slot rows are added whatever the path, with the
                                            ' block title and slot number in the first column. A
                                            ' slot whose pro_ched is not yet within 20000 of
                                            ' metka2 gets no row.
                                            If kogda.Length > 0 Then
                                                tren = resh_zdod & "<br><b> КТК № " & fr & "</b>"
                                                If pro_ched > (metka2 - 20000) Then
                                                    prostr = "Скоро"
                                                    If pro_den = 1 Then
                                                        prostr = "Щодня"
                                                    End If
                                                    If pro_ched > metka2 Then
                                                        prostr = "<font color='#FF0000'>Прострочено</font>"
                                                    End If

                                                    If Val(vyp) > 0 Then
                                                        mss = metka2 + Val(vyp)
                                                        If mss.Length > 6 Then
                                                            plyn = al & "." & am & "." & ak & " в " & aj & ":" & an
                                                            mss = plyn
                                                            mss = "20" & mss
                                                        End If
                                                    Else
                                                        mss = "Жодного разу не проводилося"
                                                        prostr = "&nbsp;"
                                                    End If

                                                    FRAGMENTp = FRAGMENTp & "<tr><td><p style='font-size: 10pt'>" & tren & zadiz & "</font></td><td><p style='font-size: 10pt'>" & mss & "</font></td><td><p style='font-size: 10pt'>" & pro_c & "</font></td><td><p style='font-size: 10pt'>" & prostr & "</font></td></tr>"
                                                End If
                                            End If

                                            ' Schedule rows for slots use the same thresholds as
                                            ' the folder pass: "Скоро" within 20000 before
                                            ' dta_ched, red after it.
                                            If grafik.Length > 0 Then
                                                tren = resh_zdod & "<br><b> КТК № " & fr & "</b>"
                                                If gag > (dta_ched - 20000) Then
                                                    prostr = "Скоро"
                                                    If gag > dta_ched Then
                                                        prostr = "<font color='#FF0000'>Просрочено</font>"
                                                    End If

                                                    If Val(vyp) <= 0 Then
                                                        mss = "Жодного разу не проводилося"
                                                        prostr = "&nbsp;"
                                                    Else
                                                        mss = "20" & al & "." & am & "." & ak & " в " & aj & ":" & an
                                                    End If

                                                    FRAGMENTp = FRAGMENTp & "<tr><td><p style='font-size: 10pt'>" & tren & zadiz & "</font></td><td><p style='font-size: 10pt'>" & mss & "</font></td><td><p style='font-size: 10pt'>" & nap & "</font></td><td><p style='font-size: 10pt'>" & prostr & "</font></td></tr>"
                                                End If
                                            End If

                                        End If
                                    End If


                                    ' tt advances on every pass, including skipped slots, so slot
                                    ' jjj always reads field (jjj - 1) * 9.
                                    tt = tt + 9
                                Next
                            End If
                        End If
                    End If
                End If
            Next
        End If

        ' TRp opens the table with its header row, the collected rows follow, and TABL2 comes
        ' after them. The result goes into GLTABLp, which was emptied at the start.
        GLTABLp = GLTABLp & "<p style='font-size: 13pt'><b>Своєчасність виконання заходів</b></font><br><br>" & TRp & FRAGMENTp & TABL2 & "<br><br>"

    End Sub
    Public Sub robota()
        ' Reads moduli\registr\<god>\<mmes>\1.haccp. Each "########"-separated row becomes one
        ' calendar block appended to MT, so a file with several rows gives the month several
        ' blocks.
        filip = "moduli\registr\" & god & "\" & mmes & "\1.haccp"
        If My.Computer.FileSystem.FileExists(filip) = True Then


            Using TextFieldParser_zgz As New TextFieldParser(filip)
                Dim currentRow_zgz As String()
                Dim delim_zgz() As String = {"########"}
                TextFieldParser_zgz.SetDelimiters(delim_zgz)
                While Not TextFieldParser_zgz.EndOfData
                    ' Acquires each row with the while loop
                    currentRow_zgz = TextFieldParser_zgz.ReadFields()

                    ' Every day starts as "--". Only a field that trims to exactly "01" to "31"
                    ' marks its day, so "1" marks nothing, and a repeated day simply marks it
                    ' again.
                    Z1 = "--"
                    Z2 = "--"
                    Z3 = "--"
                    Z4 = "--"
                    Z5 = "--"
                    Z6 = "--"
                    Z7 = "--"
                    Z8 = "--"
                    Z9 = "--"
                    Z10 = "--"
                    Z11 = "--"
                    Z12 = "--"
                    Z13 = "--"
                    Z14 = "--"
                    Z15 = "--"
                    Z16 = "--"
                    Z17 = "--"
                    Z18 = "--"
                    Z19 = "--"
                    Z20 = "--"
                    Z21 = "--"
                    Z22 = "--"
                    Z23 = "--"
                    Z24 = "--"
                    Z25 = "--"
                    Z26 = "--"
                    Z27 = "--"
                    Z28 = "--"
                    Z29 = "--"
                    Z30 = "--"
                    Z31 = "--"


                    For i As Integer = 0 To currentRow_zgz.Length - 1
                        Z = Trim(currentRow_zgz(i))


                        If Z = "01" Then
                            Z1 = "01"
                        End If
                        If Z = "02" Then
                            Z2 = "02"
                        End If
                        If Z = "03" Then
                            Z3 = "03"
                        End If
                        If Z = "04" Then
                            Z4 = "04"
                        End If
                        If Z = "05" Then
                            Z5 = "05"
                        End If
                        If Z = "06" Then
                            Z6 = "06"
                        End If
                        If Z = "07" Then
                            Z7 = "07"
                        End If
                        If Z = "08" Then
                            Z8 = "08"
                        End If
                        If Z = "09" Then
                            Z9 = "09"
                        End If
                        If Z = "10" Then
                            Z10 = "10"
                        End If
                        If Z = "11" Then
                            Z11 = "11"
                        End If
                        If Z = "12" Then
                            Z12 = "12"
                        End If
                        If Z = "13" Then
                            Z13 = "13"
                        End If
                        If Z = "14" Then
                            Z14 = "14"
                        End If
                        If Z = "15" Then
                            Z15 = "15"
                        End If
                        If Z = "16" Then
                            Z16 = "16"
                        End If
                        If Z = "17" Then
                            Z17 = "17"
                        End If
                        If Z = "18" Then
                            Z18 = "18"
                        End If
                        If Z = "19" Then
                            Z19 = "19"
                        End If
                        If Z = "20" Then
                            Z20 = "20"
                        End If
                        If Z = "21" Then
                            Z21 = "21"
                        End If
                        If Z = "22" Then
                            Z22 = "22"
                        End If
                        If Z = "23" Then
                            Z23 = "23"
                        End If
                        If Z = "24" Then
                            Z24 = "24"
                        End If
                        If Z = "25" Then
                            Z25 = "25"
                        End If
                        If Z = "26" Then
                            Z26 = "26"
                        End If
                        If Z = "27" Then
                            Z27 = "27"
                        End If
                        If Z = "28" Then
                            Z28 = "28"
                        End If
                        If Z = "29" Then
                            Z29 = "29"
                        End If
                        If Z = "30" Then
                            Z30 = "30"
                        End If
                        If Z = "31" Then
                            Z31 = "31"
                        End If

                    Next
                    Dim MT1 As String = "<table width='96%' border='1' cellspacing='0' bordercolor='#000000'><tr>"
                    Dim MT2 As String = "</tr></table>"
                    T = "<td>"
                    TD = "</td>"
                    ' Days 1 to 16 fill the first table row. Days 17 to 31 plus a blank cell fill
                    ' the second, so both rows have 16 cells.
                    Dim MT3 As String = T & Z1 & TD & T & Z2 & TD & T & Z3 & TD & T & Z4 & TD & T & Z5 & TD & T & Z6 & TD & T & Z7 & TD & T & Z8 & TD & T & Z9 & TD & T & Z10 & TD & T & Z11 & TD & T & Z12 & TD & T & Z13 & TD & T & Z14 & TD & T & Z15 & TD & T & Z16 & TD & "</tr><tr>" & T & Z17 & TD & T & Z18 & TD & T & Z19 & TD & T & Z20 & TD & T & Z21 & TD & T & Z22 & TD & T & Z23 & TD & T & Z24 & TD & T & Z25 & TD & T & Z26 & TD & T & Z27 & TD & T & Z28 & TD & T & Z29 & TD & T & Z30 & TD & T & Z31 & TD & T & "&nbsp;</td>"
                    Dim mmes1 As String = ""
                    ' mmes is a String compared with numbers. dni passes 1 to 12, and any other
                    ' value leaves the month name empty.
                    If mmes = 1 Then
                        mmes1 = "Январь"
                    End If
                    If mmes = 2 Then
                        mmes1 = "Февраль"
                    End If
                    If mmes = 3 Then
                        mmes1 = "Март"
                    End If
                    If mmes = 4 Then
                        mmes1 = "Апрель"
                    End If
                    If mmes = 5 Then
                        mmes1 = "Май"
                    End If
                    If mmes = 6 Then
                        mmes1 = "Июнь"
                    End If
                    If mmes = 7 Then
                        mmes1 = "Июль"
                    End If
                    If mmes = 8 Then
                        mmes1 = "Август"
                    End If
                    If mmes = 9 Then
                        mmes1 = "Сентябрь"
                    End If
                    If mmes = 10 Then
                        mmes1 = "Октябрь"
                    End If
                    If mmes = 11 Then
                        mmes1 = "Ноябрь"
                    End If
                    If mmes = 12 Then
                        mmes1 = "Декабрь"
                    End If
                    ' The day count is the number of fields minus one, so "01########05########"
                    ' splits into "01", "05" and "" and shows 2 days. The subtraction binds
                    ' tighter than &, so it is done before joining.
                    MT = MT & "<b>Дни работы с системой за " & mmes1 & " 20" & god & "г. (" & currentRow_zgz.Length - 1 & " дн.)</b>" & MT1 & MT3 & MT2 & "<br>"



                End While
                ' Конец. Цикл по строкам файла ZRP 
            End Using


        End If


    End Sub
    ''' <summary>
    ''' Scans folders put &amp; 1001 to put &amp; 2000. For each folder with protokol.haccp, the
    ''' title is that file's text and the counts come from its god year folder, each filtered by
    ''' obnule. Only modules with at least one counted .haccp file get a row.
    ''' </summary>
    Public Sub analis()
        FRAGMENT = " "
        A = ""
        numo = 0

        For ii As Integer = 1 To 1000
            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"
            nm = 1000 + ii

            mod2 = put & nm & "/protokol.haccp"
            mod3 = put & nm & "/" & god
            If My.Computer.FileSystem.FileExists(mod2) = True Then


                nasv = (My.Computer.FileSystem.ReadAllText(mod2))


                If My.Computer.FileSystem.DirectoryExists(mod3) = True Then

                    ' Each GetFiles replaces the shared files list, and obnule refills Masif from
                    ' it, so each count must be read right after its own obnule call. When a
                    ' search finds nothing, the count stays 0 and the old Masif is not read.
                    files =
       My.Computer.FileSystem.GetFiles(
    mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                    If files.Count > 0 Then
                        obnule()

                        nesootv = Masif.Count
                    End If


                    files =
      My.Computer.FileSystem.GetFiles(
   mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                    If files.Count > 0 Then
                        obnule()

                        risenie = Masif.Count
                    End If
                    files =
  My.Computer.FileSystem.GetFiles(
mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                    If files.Count > 0 Then
                        obnule()
                        kolvo = Masif.Count
                        If kolvo > 0 Then
                            numo = numo + 1
                            gugaus = 1
                        End If
                    End If
                End If


                If kolvo > 0 Then

                    ' bukf 0 shows nesootv and risenie; bukf 1 blanks those two cells.
                    If bukf = 0 Then


                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2
                    Else


                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
                    End If
                End If


            End If
        Next
        ' numo counts the modules that got a row in this pass. If it is zero, one row of blank
        ' cells is added so the table is not empty.
        If numo < 1 Then
            FRAGMENT = FRAGMENT & TR1 & TD1 & "&nbsp;" & TD & TD2 & "&nbsp;" & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
        End If


        ' Appends the section title and the table to GLTABL, with TABL1 as the head piece.
        GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1 & FRAGMENT & TABL2 & "<br><br>"

    End Sub
    ''' <summary>
    ''' Runs the same scan as analis. The only difference is the head piece TABL1a used when the
    ''' table is appended to GLTABL.
    ''' </summary>
    Public Sub analis1()
        FRAGMENT = " "

        A = ""
        numo = 0

        For ii As Integer = 1 To 1000
            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"
            nm = 1000 + ii

            mod2 = put & nm & "/protokol.haccp"
            mod3 = put & nm & "/" & god
            If My.Computer.FileSystem.FileExists(mod2) = True Then


                nasv = (My.Computer.FileSystem.ReadAllText(mod2))


                If My.Computer.FileSystem.DirectoryExists(mod3) = True Then

                    files =
       My.Computer.FileSystem.GetFiles(
    mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                    If files.Count > 0 Then
                        obnule()

                        nesootv = Masif.Count
                    End If


                    files =
      My.Computer.FileSystem.GetFiles(
   mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                    If files.Count > 0 Then
                        obnule()

                        risenie = Masif.Count
                    End If
                    files =
  My.Computer.FileSystem.GetFiles(
mod3, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                    If files.Count > 0 Then
                        obnule()
                        kolvo = Masif.Count
                        If kolvo > 0 Then
                            numo = numo + 1
                            gugaus = 1
                        End If
                    End If
                End If


                If kolvo > 0 Then

                    If bukf = 0 Then


                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2
                    Else


                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
                    End If
                End If


            End If
        Next
        If numo < 1 Then
            FRAGMENT = FRAGMENT & TR1 & TD1 & "&nbsp;" & TD & TD2 & "&nbsp;" & TD & TD3 & "&nbsp;" & TD & TD4 & "&nbsp;" & TD & TR2
        End If


        GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1a & FRAGMENT & TABL2 & "<br><br>"

    End Sub
    ''' <summary>
    ''' Walks the block folders .\moduli\shem\1blok to 1000blok, and inside each one, slots 1 to 30
    ''' that have a folder for year god. Each such slot gives a row even when all its counts are 0.
    ''' </summary>
    Public Sub analis2()
        FRAGMENT = " "

        numo = 0

        For jj As Integer = 1 To 1000

            nasv = ""
            kolvo = "0"
            nesootv = "0"
            risenie = "0"

            Dim put2, met2 As String
            put2 = ".\moduli\shem\" & jj & "blok\"
            If My.Computer.FileSystem.DirectoryExists(put2) Then
                ' FRAGMENT restarts for each block folder, so each table holds only that block's
                ' slots.
                FRAGMENT = " "
                Dim jjj As Integer = 1
                Dim sel_shem As Boolean

                Do
                    met2 = ".\moduli\shem\" & jj & "blok\" & jjj & "\" & god
                    kolvo = "0"
                    nesootv = "0"
                    risenie = "0"
                    ' shem names the block's scheme file, .\moduli\shem\<jj>.blok. When it exists,
                    ' shema loads fields2 and zit1, and nasvktk turns slot jjj into op1. Otherwise
                    ' the table title and op1 stay empty.
                    shem = ".\moduli\shem\" & jj & ".blok"


                    If My.Computer.FileSystem.DirectoryExists(met2) = True Then
                        sel_shem = My.Computer.FileSystem.FileExists(shem)
                        If sel_shem = True Then
                            shema()
                            ' sele is a String, but nasvktk compares and multiplies it as a
                            ' number.
                            sele = jjj
                            op1 = ""
                            nasvktk()
                        Else
                            zit1 = ""
                            op1 = ""
                        End If
                        ' nasvamon takes the block title and is used when the table is appended
                        ' after the slot loop.
                        nasvamon = zit1


                        ' The row label is "KTK" with the slot number, followed by op1 in
                        ' brackets.
                        nasv = "KTK" & jjj & " " & "(" & op1 & ")"

                        files = My.Computer.FileSystem.GetFiles(
met2, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")
                        ' Here .haccp is counted first. numo rises only when at least one .haccp
                        ' file passes the obnul filter.
                        If files.Count > 0 Then
                            obnule()
                            kolvo = Masif.Count
                            If kolvo > 0 Then
                                numo = numo + 1
                                gugaus = 1
                            End If
                        End If

                        files = My.Computer.FileSystem.GetFiles(
met2, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.n")
                        If files.Count > 0 Then
                            obnule()

                            nesootv = Masif.Count
                        End If
                        files = My.Computer.FileSystem.GetFiles(
  met2, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.r")
                        If files.Count > 0 Then
                            obnule()

                            risenie = Masif.Count
                        End If
                        FRAGMENT = FRAGMENT & TR1 & TD1 & nasv & TD & TD2 & kolvo & TD & TD3 & nesootv & TD & TD4 & risenie & TD & TR2


                    End If

                    jjj = jjj + 1
                Loop Until jjj > 30

                ' The table is added only once numo exceeds 0, and numo is reset only here. Its
                ' title is field 400 of the block's .blok file.
                If numo > 0 Then
                    numo = 0
                    GLTABL = GLTABL & NASVMONIT1 & nasvamon & NASVMONIT2 & TABL1 & FRAGMENT & TABL2 & "<br><br>"
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Keeps the entries of files whose name starts with a number above obnul. The first ten
    ''' characters go through Val, so "2405170930.haccp" gives 2405170930. Val reads only leading
    ''' digits, so "12abcdefgh" counts as 12. A name shorter than ten characters makes Substring
    ''' throw.
    ''' </summary>
    Public Sub obnule()

        Masif.Clear()

        For i As Integer = 0 To files.Count - 1
            dv = CLng(Val(My.Computer.FileSystem.GetName(files.Item(i)).Substring(0, 10)))
            If dv > obnul Then
                Masif.Add(files.Item(i))

            End If

        Next
    End Sub
    ''' <summary>
    ''' Turns slot number sele into the op1 label. Slot n reads fields2(n * 9 - 1), so slot 2 reads
    ''' fields2(17). An entry longer than six characters holds a three-character number followed by
    ''' a scheme file name. A shorter entry is only the number, so the file test below fails and op1
    ''' stays empty.
    ''' </summary>
    Public Sub nasvktk()
        op1 = ""
        If sele > 0 Then
            Dim lllt = CInt(Val(sele)) * 9
            Dim nasv3 As String
            Dim fail_shem As String
            ' fields2 here is whatever shema loaded last, which is the _ktk row when that
            ' companion exists.
            Dim fff2 As String = fields2(lllt - 1)
            If fff2.Length > 6 Then
                nasv3 = CInt(Trim(fff2.Substring(0, 3)))
                fail_shem = Trim(fff2.Substring(3))
            Else
                nasv3 = CInt(Trim(fff2))
                fail_shem = ""
            End If
            Dim text_m As String

            ' The number times 4 gives met2, and op1 comes from fields3(met2 - 4), so number 2
            ' reads fields3(4).
            Dim met2 As Integer = (Val(nasv3)) * 4
            fail_shem = ".\moduli\shem\" & fail_shem
            If My.Computer.FileSystem.FileExists(fail_shem) = True Then

                text_m = My.Computer.FileSystem.ReadAllText(fail_shem)
                ' Files of 100 characters or less leave op1 empty. For longer files, only the last
                ' row is kept in fields3.
                If text_m.Length > 100 Then


                    Using TextFieldParser_zpxm As New TextFieldParser(fail_shem)
                        Dim currentRow_zpxm As String()
                        Dim delim_zpxm() As String = {"########"}
                        TextFieldParser_zpxm.SetDelimiters(delim_zpxm)
                        While Not TextFieldParser_zpxm.EndOfData
                            ' Acquires each row with the while loop
                            currentRow_zpxm = TextFieldParser_zpxm.ReadFields()
                            fields3 = currentRow_zpxm
                        End While
                        ' Конец. Цикл по строкам файла ZRP 
                    End Using
                    op1 = Trim(fields3(met2 - 4))
                    ' Text from position 26 onward is kept, so the field needs at least 26
                    ' characters. Each <br> then becomes a line break.
                    op1 = op1.Substring(26)
                    op1 = Replace(op1, "<br>", vbCrLf)
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the scheme file named by shem. fields2 and zit1 come from its last row, and zit1 is
    ''' field 400, so every row needs at least 401 fields.
    ''' </summary>
    Public Sub shema()
        ' Читаем файл Шема
        zit1 = ""
        Dim moduli_t9r As String = shem
        Using TextFieldParser_zp As New TextFieldParser(moduli_t9r)
            Dim currentRow_zp As String()
            Dim delim_zp() As String = {"########"}
            TextFieldParser_zp.SetDelimiters(delim_zp)
            While Not TextFieldParser_zp.EndOfData
                ' Acquires each row with the while loop
                currentRow_zp = TextFieldParser_zp.ReadFields()
                fields2 = currentRow_zp
                zit1 = currentRow_zp(400)

            End While
            ' Конец. Цикл по строкам файла ZRP 
        End Using
        ' When a _ktk companion exists, its last row replaces fields2, so nasvktk indexes the
        ' companion's fields instead of the scheme's. zit1 still comes from the scheme file.
        If My.Computer.FileSystem.FileExists(moduli_t9r & "_ktk") = True Then
            Dim moduli_t9r2 As String = moduli_t9r & "_ktk"
            Using TextFieldParser_zp2 As New TextFieldParser(moduli_t9r2)
                Dim currentRow_zp2 As String()
                Dim delim_zp2() As String = {"########"}
                TextFieldParser_zp2.SetDelimiters(delim_zp2)
                While Not TextFieldParser_zp2.EndOfData
                    ' Acquires each row with the while loop
                    currentRow_zp2 = TextFieldParser_zp2.ReadFields()
                    fields2 = currentRow_zp2


                End While
                ' Конец. Цикл по строкам файла ZRP 
            End Using
        End If

    End Sub

End Class
End Namespace
