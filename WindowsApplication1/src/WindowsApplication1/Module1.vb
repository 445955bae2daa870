' Holds the shared state and routines that decide whether scheduled records are due, and that copy
' saved files to a server folder. Mmerop, Mhrono and Mktk walk numbered module folders. Each
' compares the stored moment in a module's 1.haccp with the current time, packed as a YYMMDDhhmm
' number built from Data_cas, and sets its *_A flag to 1 when an interval or a schedule entry has
' passed. sapis_set and sapis_set1 read the network switch from moduli\setvkl.haccp and the server
' root from moduli\set.txt, then write S_sapis under that root. A failed sapis_set queues the
' local path through otlog, and sap_otlog later copies the queued files that still exist and
' empties the queues. Callers fill the S_ fields before calling these routines, and S_info
' collects the server paths written until informa shows and clears them.
Namespace WindowsApplication1
Module Module1
    ''' <summary>
    ''' Result of Mmerop: reset to 0 at the start of each call and set to 1 when at least one module
    ''' under ./moduli/moduli3 is found due.
    ''' </summary>
    Public Mmerop_A As Integer
    ''' <summary>
    ''' Scans ./moduli/moduli3/mod1001 to mod2000 and decides, module by module in ascending order,
    ''' whether a new record is due; the answer is left in Mmerop_A instead of being returned.
    ''' </summary>
    Sub Mmerop()
        Dim f As Boolean
        Dim otfoto As String
        Mmerop_A = 0
        Dim dt0den As String = CStr(1000)
        Dim prover_den As Integer
        Dim nnn As Integer
        Dim mass_dat(1000) As String
        Dim f1 As String
        Dim fn As Integer
        Dim dat1den As String
        Dim mod_nom As Integer
        Dim prov_fail As String
        Dim nn0 As Integer
        Dim faildaynast As String
        Dim faild As String
        ' Loop guard for the module scan: the While runs while it stays below 6, and setting it to
        ' 6 ends the scan at the Exit While further down.
        Dim NNAAZZ As Integer = 3
        Dim projaz As Int64
        prov_fail = 0
        Dim nnnn As Int64
        Dim qwerty1 As String
        Dim qwerty As Int64
        Dim mes As String
        Dim dat0den_fail As Boolean
        Dim dat0denP As Int64
        Dim dat_flag As Integer
        Dim dt0den_prov As Integer
        Dim fail_p As String
        Dim niz As Int64
        Dim verh As Int64
        Dim stroka As String
        Dim znac As Int64
        Dim den_p As String
        Dim mes_p As String
        Dim god_p As String
        ' Only folders that contain protokol.haccp count as modules; their numbers go into
        ' mass_dat in ascending order, with nnn as the count. The array has 1001 slots, enough for
        ' all 1000 candidates.
        For kkkk = 1 To 1000
            ' The Integer sum 1001..2000 is stored as text and becomes the folder name; for
            ' example, kkkk = 5 gives mod1005.
            mes = 1000 + kkkk
            f1 = "./moduli/moduli3/mod" + mes + "/protokol.haccp"
            f = My.Computer.FileSystem.FileExists(f1)
            If f = True Then otfoto = My.Computer.FileSystem.ReadAllText(f1)
            If f = True Then mass_dat(nnn) = mes
            If f = True Then nnn = nnn + 1
        Next kkkk
        ' Data_cas returns DD.MM.YYYY HH:MM:SS, so the offsets below take the year's last two
        ' digits from 8-9, month from 3-4, day from 0-1, hour from 11-12 and minute from 14-15;
        ' they rely on a four-digit year.
        qwerty1 = Data_cas()
        fn = 0
        Dim dendet As String
        Dim mendet As String
        Dim gdet As String
        Dim gden As String
        dendet = qwerty1.Substring(8, 2)
        mendet = qwerty1.Substring(3, 2)
        gden = qwerty1.Substring(0, 2)
        gdet = qwerty1.Substring(11, 2)
        Dim hden As String
        hden = qwerty1.Substring(14, 2)
        dat1den = dendet
        ' Packs the current moment as YYMMDDhhmm so that later moments are larger numbers; for
        ' example, 05.03.2024 14:07:09 gives 24 03 05 14 07 = 2403051407.
        qwerty = CType(dendet + mendet + gden + gdet + hden, Int64)
        ' One pass per collected module. The scan ends at the first module whose 1.haccp is
        ' missing, so modules after it are not checked in this call.
        While (NNAAZZ < 6)
            If CType(dt0den, Double) > 2000 Then NNAAZZ = 6
            ' Reset for each module: a module with no interval or schedule file keeps 0 here, so
            ' any positive gap since its stored moment makes it due.
            dat0denP = 0
            ' Takes the next collected module number; fn advances once per pass, so each module is
            ' visited once.
            dt0den = mass_dat(fn) : fn = fn + 1
            If Val(prov_fail) > 100 Then
                dt0den = prov_fail
                prov_fail = ""
            End If
            ' 1.haccp holds a packed YYMMDDhhmm moment that serves as the lower bound of the
            ' window checked below; whether the file exists decides whether the scan goes on.
            faildaynast = "./moduli/moduli3/mod" + dt0den + "/1.haccp"
            f = My.Computer.FileSystem.FileExists(faildaynast)
            ' Interval files are read in the order hours (1cas, ×100), days (1den, ×10000) and
            ' months (1mes, ×1000000). Each non-empty one overwrites dat0denP, so when several
            ' exist the last one read wins. For example, 1den holding 3 gives 30000, three steps
            ' in the day digits.
            faild = "./moduli/moduli3/mod" + dt0den + "/1cas.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                ' Val reads the leading number only, so text such as "12 h" yields 12, and text
                ' that does not start with a number yields 0.
                If nn0 > 0 Then dat0denP = Val(pro_den) * 100
            End If
            faild = "./moduli/moduli3/mod" + dt0den + "/1den.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                If nn0 > 0 Then dat0denP = Val(pro_den) * 10000
            End If
            faild = "./moduli/moduli3/mod" + dt0den + "/1mes.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                If nn0 > 0 Then dat0denP = Val(pro_den) * 1000000
            End If
            ' Lower bound of the window, kept as text; it stays "0" when 1.haccp is absent.
            Dim prov_den As String = 0
            If f = True Then
                prov_den = My.Computer.FileSystem.ReadAllText(faildaynast)
                ' An empty 1.haccp counts as 0, so the gap becomes the whole packed current time
                ' and the interval test passes.
                If prov_den = "" Then prov_den = 0
                nnnn = Val(prov_den)
                ' prover_den is never assigned in this method and stays 0, so these two lines turn
                ' a zero or negative stored value into 0.
                If nnnn = prover_den Then prov_den = 0
                If nnnn < prover_den Then prov_den = 0
                ' The gap is taken on the packed digits, not on real elapsed time. For example,
                ' now 2403051407 minus 2403041407 gives 10000, one day step, while 2403010000
                ' minus 2402290000 gives 720000.
                projaz = qwerty - Val(prov_den)
            End If
            ' A missing 1.haccp marks the end of the scan. The Exit While below runs before this
            ' module's flag test, so such a module never raises Mmerop_A.
            If f = False Then NNAAZZ = 6 : mod_nom = 6
            Dim fign As Integer = 0
            ' 1grafik.haccp entries are read as DD.MM of the current year; any entry falling
            ' strictly between the stored moment and now makes the module due.
            faild = "./moduli/moduli3/mod" + dt0den + "/1grafik.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                fttt = Trim(fttt) : nn0 = fttt.Length
                If nn0 > 0 Then
                    fail_p = faild
                    niz = CLng(prov_den)
                    verh = qwerty
                    ' With a non-empty schedule file, the interval test is switched off, because
                    ' no packed gap can exceed this value; only fign can then make the module due.
                    dat0denP = 1000000000000000000
                    Dim kol As Integer = 0
                    Dim fail_r As String = fail_p
                    ' Entries are separated by this marker text, the same one otlog appends after
                    ' each queued path.
                    Dim razd As String = "#12131415161718#"
                    Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                        parser.SetDelimiters(razd)
                        While Not parser.EndOfData
                            Dim polya As String() = parser.ReadFields()
                            kol = polya.Length
                            ' The field after the last marker is left out. For example, a line
                            ' with two entries, each followed by the marker, splits into three
                            ' fields with the third empty, and kol = 2.
                            kol = kol - 1
                            Dim nom As Integer = 0
                            For ind = 1 To kol
                                ' nom is declared inside the line loop, so it restarts at 0 for
                                ' every line and fields 0..kol-1 are visited.
                                stroka = polya(nom)
                                nom = nom + 1
                                stroka = Trim(stroka)
                                ' Each entry needs at least five characters after trimming, or
                                ' Substring throws.
                                Dim cas_m As String = stroka.Substring(3, 2)
                                Dim cas_c As String = stroka.Substring(0, 2)
                                ' Builds YYMMDD0000, midnight of that day in the current year. For
                                ' example, year 24 and entry 15.04 give 2404150000; with a stored
                                ' moment of 2404101200 and now 2404161000, it lies strictly
                                ' between them, so fign = 1.
                                znac = CLng(dat1den + cas_m + cas_c + "0000")
                                If znac < verh AndAlso znac > niz Then fign = 1
                            Next
                        End While
                    End Using
                End If
            End If
            ' 1plan.haccp entries are times of day such as 09.00; any of today's times falling
            ' strictly between the stored moment and now makes the module due.
            faild = "./moduli/moduli3/mod" + dt0den + "/1plan.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                fttt = Trim(fttt) : nn0 = fttt.Length
                If nn0 > 0 Then
                    fail_p = faild
                    niz = CLng(prov_den)
                    verh = qwerty
                    dat0denP = 1000000000000000000
                    ' These three carry year, month and day in that order, which gives the YYMMDD
                    ' prefix of today.
                    den_p = dendet
                    mes_p = mendet
                    god_p = gden
                    Dim kol As Integer = 0
                    Dim fail_r As String = fail_p
                    Dim razd As String = "#12131415161718#"
                    Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                        parser.SetDelimiters(razd)
                        While Not parser.EndOfData
                            Dim polya As String() = parser.ReadFields()
                            kol = polya.Length
                            kol = kol - 1
                            Dim nom As Integer = 0
                            For ind = 1 To kol
                                stroka = polya(nom)
                                nom = nom + 1
                                stroka = Trim(stroka)
                                ' Removing the dot joins hour and minute. For example, entry 09.00
                                ' on 05.03.2024 gives 2403050900; with a stored moment of
                                ' 2403042000 and now 2403051407, that time is inside the window.
                                znac = CLng(den_p + mes_p + god_p + stroka.Replace(".", ""))
                                If znac < verh AndAlso znac > niz Then fign = 1
                            Next
                        End While
                    End Using
                End If
            End If
            If dat_flag = 1 Then fign = 1 : dat_flag = 0
            ' Placed after all file reads, so a module without 1.haccp ends the scan instead of
            ' being tested.
            If NNAAZZ >= 6 Then Exit While
            ' Due when the gap since the stored moment exceeds the interval, or when a schedule
            ' entry fell inside the window.
            If projaz > dat0denP Or fign = 1 Then
                ' otlog.haccp in the module folder can hold the flag back. An empty file counts as
                ' 0, and when the comparison with the packed current time passes, Continue While
                ' moves to the next module without setting the flag, because dt0den_prov stays 0
                ' in this method.
                Dim fail_otlog As String = "./moduli/moduli3/mod" + dt0den + "/otlog.haccp"
                Dim est_otlog As Boolean = My.Computer.FileSystem.FileExists(fail_otlog)
                If est_otlog = True Then
                    otfoto = My.Computer.FileSystem.ReadAllText(fail_otlog)
                    otfoto = Trim(otfoto)
                    If otfoto <> "" Then
                    Else
                        otfoto = 0
                    End If
                    If Val(otfoto > Val(qwerty)) Then
                        If dt0den_prov < 1 Then Continue While
                        dt0den_prov = 0
                    End If
                End If
                ' Set and never cleared during the scan, so one due module is enough; the
                ' remaining modules are still visited.
                Mmerop_A = 1
            End If
        End While
    End Sub

    ''' <summary>
    ''' Result of Mhrono: reset to 0 on each call and set to 1 when a module under ./moduli is found
    ''' due.
    ''' </summary>
    Public Mhrono_A As Integer
    ''' <summary>
    ''' Applies the same due test as Mmerop, step for step, to ./moduli/mod1001 to mod2000; the two
    ''' methods differ only in the base folder, so a rule changed in one is not picked up by the
    ''' other.
    ''' </summary>
    Sub Mhrono()
        Dim f As Boolean
        Dim otfoto As String
        Mhrono_A = 0
        Dim dt0den As String = CStr(1000)
        Dim prover_den As Integer
        Dim nnn As Integer
        Dim mass_dat(1000) As String
        Dim f1 As String
        Dim fn As Integer
        Dim dat1den As String
        Dim mod_nom As Integer
        Dim prov_fail As String
        Dim nn0 As Integer
        Dim faildaynast As String
        Dim faild As String
        Dim NNAAZZ As Integer = 3
        Dim projaz As Int64
        prov_fail = 0
        Dim nnnn As Int64
        Dim qwerty1 As String
        Dim qwerty As Int64
        Dim mes As String
        Dim dat0den_fail As Boolean
        Dim dat0denP As Int64
        Dim dat_flag As Integer
        Dim dt0den_prov As Integer
        Dim fail_p As String
        Dim niz As Int64
        Dim verh As Int64
        Dim stroka As String
        Dim znac As Int64
        Dim den_p As String
        Dim mes_p As String
        Dim god_p As String
        ' Collects the numbers of folders holding protokol.haccp, in ascending order, into
        ' mass_dat.
        For kkkk = 1 To 1000
            mes = 1000 + kkkk
            f1 = "./moduli/mod" + mes + "/protokol.haccp"
            f = My.Computer.FileSystem.FileExists(f1)
            If f = True Then otfoto = My.Computer.FileSystem.ReadAllText(f1)
            If f = True Then mass_dat(nnn) = mes
            If f = True Then nnn = nnn + 1
        Next kkkk
        ' Current moment packed as YYMMDDhhmm from fixed offsets of Data_cas, as in Mmerop.
        qwerty1 = Data_cas()
        fn = 0
        Dim dendet As String
        Dim mendet As String
        Dim gdet As String
        Dim gden As String
        dendet = qwerty1.Substring(8, 2)
        mendet = qwerty1.Substring(3, 2)
        gden = qwerty1.Substring(0, 2)
        gdet = qwerty1.Substring(11, 2)
        Dim hden As String
        hden = qwerty1.Substring(14, 2)
        dat1den = dendet
        qwerty = CType(dendet + mendet + gden + gdet + hden, Int64)
        ' Stops at the first collected module without 1.haccp.
        While (NNAAZZ < 6)
            If CType(dt0den, Double) > 2000 Then NNAAZZ = 6
            dat0denP = 0
            dt0den = mass_dat(fn) : fn = fn + 1
            If Val(prov_fail) > 100 Then
                dt0den = prov_fail
                prov_fail = ""
            End If
            faildaynast = "./moduli/mod" + dt0den + "/1.haccp"
            f = My.Computer.FileSystem.FileExists(faildaynast)
            ' Interval files: the last non-empty one read wins, with hours ×100, days ×10000 and
            ' months ×1000000 in packed units.
            faild = "./moduli/mod" + dt0den + "/1cas.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                If nn0 > 0 Then dat0denP = Val(pro_den) * 100
            End If
            faild = "./moduli/mod" + dt0den + "/1den.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                If nn0 > 0 Then dat0denP = Val(pro_den) * 10000
            End If
            faild = "./moduli/mod" + dt0den + "/1mes.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                pro_den = Trim(pro_den) : nn0 = pro_den.Length
                If nn0 > 0 Then dat0denP = Val(pro_den) * 1000000
            End If
            Dim prov_den As String = 0
            If f = True Then
                prov_den = My.Computer.FileSystem.ReadAllText(faildaynast)
                If prov_den = "" Then prov_den = 0
                nnnn = Val(prov_den)
                If nnnn = prover_den Then prov_den = 0
                If nnnn < prover_den Then prov_den = 0
                ' Gap between now and the stored moment, in packed units.
                projaz = qwerty - Val(prov_den)
            End If
            If f = False Then NNAAZZ = 6 : mod_nom = 6
            Dim fign As Integer = 0
            faild = "./moduli/mod" + dt0den + "/1grafik.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                fttt = Trim(fttt) : nn0 = fttt.Length
                If nn0 > 0 Then
                    fail_p = faild
                    niz = CLng(prov_den)
                    verh = qwerty
                    ' A non-empty schedule file switches the interval test off.
                    dat0denP = 1000000000000000000
                    Dim kol As Integer = 0
                    Dim fail_r As String = fail_p
                    Dim razd As String = "#12131415161718#"
                    Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                        parser.SetDelimiters(razd)
                        While Not parser.EndOfData
                            Dim polya As String() = parser.ReadFields()
                            kol = polya.Length
                            kol = kol - 1
                            Dim nom As Integer = 0
                            For ind = 1 To kol
                                stroka = polya(nom)
                                nom = nom + 1
                                stroka = Trim(stroka)
                                Dim cas_m As String = stroka.Substring(3, 2)
                                Dim cas_c As String = stroka.Substring(0, 2)
                                ' Entry DD.MM becomes YYMMDD0000 of the current year.
                                znac = CLng(dat1den + cas_m + cas_c + "0000")
                                If znac < verh AndAlso znac > niz Then fign = 1
                            Next
                        End While
                    End Using
                End If
            End If
            faild = "./moduli/mod" + dt0den + "/1plan.haccp"
            dat0den_fail = My.Computer.FileSystem.FileExists(faild)
            If dat0den_fail = True Then
                Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                fttt = Trim(fttt) : nn0 = fttt.Length
                If nn0 > 0 Then
                    fail_p = faild
                    niz = CLng(prov_den)
                    verh = qwerty
                    dat0denP = 1000000000000000000
                    den_p = dendet
                    mes_p = mendet
                    god_p = gden
                    Dim kol As Integer = 0
                    Dim fail_r As String = fail_p
                    Dim razd As String = "#12131415161718#"
                    Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                        parser.SetDelimiters(razd)
                        While Not parser.EndOfData
                            Dim polya As String() = parser.ReadFields()
                            kol = polya.Length
                            kol = kol - 1
                            Dim nom As Integer = 0
                            For ind = 1 To kol
                                stroka = polya(nom)
                                nom = nom + 1
                                stroka = Trim(stroka)
                                ' Entry hh.mm becomes today's YYMMDDhhmm.
                                znac = CLng(den_p + mes_p + god_p + stroka.Replace(".", ""))
                                If znac < verh AndAlso znac > niz Then fign = 1
                            Next
                        End While
                    End Using
                End If
            End If
            If dat_flag = 1 Then fign = 1 : dat_flag = 0
            If NNAAZZ >= 6 Then Exit While
            ' A due module sets Mhrono_A unless the otlog.haccp check skips it through Continue
            ' While.
            If projaz > dat0denP Or fign = 1 Then
                Dim fail_otlog As String = "./moduli/mod" + dt0den + "/otlog.haccp"
                Dim est_otlog As Boolean = My.Computer.FileSystem.FileExists(fail_otlog)
                If est_otlog = True Then
                    otfoto = My.Computer.FileSystem.ReadAllText(fail_otlog)
                    otfoto = Trim(otfoto)
                    If otfoto <> "" Then
                    Else
                        otfoto = 0
                    End If
                    If Val(otfoto > Val(qwerty)) Then
                        If dt0den_prov < 1 Then Continue While
                        dt0den_prov = 0
                    End If
                End If
                Mhrono_A = 1
            End If
        End While
    End Sub
    ''' <summary>
    ''' Result of Mktk: 0 at the start of each call, and 1 once any numbered subfolder of any block
    ''' qualifies.
    ''' </summary>
    Public Mktk_A As Integer
    ''' <summary>
    ''' Walks .\moduli\shem\1blok to 1000blok. Within each existing block it checks numbered
    ''' subfolders 1, 2, 3 and so on with the same interval and schedule rules as Mmerop, reading
    ''' the current time once per block.
    ''' </summary>
    Sub Mktk()
        Mktk_A = 0
        Dim otfoto As String
        Dim nnn As Integer
        Dim mes As String
        Dim nazdir As String
        Dim projaz As Boolean
        Dim prover_den As String
        Dim nnnn As Int64
        Dim nn0 As Integer
        Dim qwerty1 As String
        Dim qwerty As Int64
        Dim dat0den_fail As Boolean
        Dim dat0den As String
        Dim faild As String
        Dim fail_est As Boolean
        Dim dat0denP As Integer
        Dim raznica As Int64
        Dim pred_den As Integer
        Dim fgg_nomer As Integer
        Dim dat_flag As Integer
        Dim dt0den_prov As Integer
        Dim fail_p As String
        Dim niz As Int64
        Dim verh As Int64
        Dim stroka As String
        Dim znac As Int64
        Dim den_p As String
        Dim mes_p As String
        Dim god_p As String

        For kkkk = 1 To 1000
            ' Block folders need not be contiguous; a missing block number is skipped and the next
            ' one is tried.
            mes = ".\moduli\shem\" + CStr(kkkk) + "blok\"
            dat0den_fail = My.Computer.FileSystem.DirectoryExists(mes)
            If dat0den_fail = True Then
                Dim prov_fail As String = 0
                Dim fgggg As Integer = 1
                Dim nnn2 As Integer = 0
                Dim dendet As String
                Dim mendet As String
                Dim gdet As String
                Dim gden As String
                Dim hden As String
                Dim dat0den_prov As Integer
                Dim dat0den_prov2 As Integer
                qwerty1 = Data_cas()
                dat0den_prov = 0
                dat0den_prov2 = 0
                dendet = qwerty1.Substring(8, 2)
                mendet = qwerty1.Substring(3, 2)
                gden = qwerty1.Substring(0, 2)
                gdet = qwerty1.Substring(11, 2)
                hden = qwerty1.Substring(14, 2)
                dat0den = dendet
                ' Packed YYMMDDhhmm of the moment this block is examined.
                qwerty = CType(dendet + mendet + gden + gdet + hden, Int64)
                ' fgggg never changes, so the loop ends only through Exit While. That happens at
                ' the first subfolder without 1.haccp, or after subfolder 31: prov_fail becomes 6
                ' once the count already exceeds 30, so subfolder 32 is read but never tested.
                While (fgggg < 30)
                    ' Tracks whether the current subfolder has any interval or schedule file with
                    ' content; it is reset for each subfolder.
                    dat0den_prov2 = 0
                    If nnn2 > 30 Then prov_fail = 6
                    dat0denP = 0
                    nnn2 = nnn2 + 1
                    If Val(fgg_nomer) > 100 Then nnn2 = fgg_nomer : fgg_nomer = ""
                    nazdir = mes + CStr(nnn2) + "/1.haccp"
                    projaz = My.Computer.FileSystem.FileExists(nazdir)
                    faild = mes + CStr(nnn2) + "/1cas.haccp"
                    fail_est = My.Computer.FileSystem.FileExists(faild)
                    If fail_est = True Then
                        Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                        pro_den = Trim(pro_den) : nn0 = pro_den.Length
                        ' Marks the subfolder as having a rule and sets the hour interval; 1den
                        ' and 1mes below overwrite the interval when they are present.
                        If nn0 > 0 Then dat0den_prov2 = 1 : dat0denP = Val(pro_den) * 100
                    End If
                    faild = mes + CStr(nnn2) + "/1den.haccp"
                    fail_est = My.Computer.FileSystem.FileExists(faild)
                    If fail_est = True Then
                        Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                        pro_den = Trim(pro_den) : nn0 = pro_den.Length
                        If nn0 > 0 Then dat0den_prov2 = 1 : dat0denP = Val(pro_den) * 10000
                    End If
                    faild = mes + CStr(nnn2) + "/1mes.haccp"
                    fail_est = My.Computer.FileSystem.FileExists(faild)
                    If fail_est = True Then
                        Dim pro_den As String = My.Computer.FileSystem.ReadAllText(faild)
                        pro_den = Trim(pro_den) : nn0 = pro_den.Length
                        If nn0 > 0 Then dat0den_prov2 = 1 : dat0denP = Val(pro_den) * 1000000
                    End If
                    ' Lower bound for this subfolder; it stays "0" when 1.haccp is absent.
                    prover_den = 0
                    If projaz = True Then
                        prover_den = My.Computer.FileSystem.ReadAllText(nazdir)
                        If prover_den = "" Then prover_den = 0
                        nnnn = Val(prover_den)
                        ' pred_den stays 0, so a zero or negative stored moment becomes 0.
                        If nnnn = pred_den Then prover_den = 0
                        If nnnn < pred_den Then prover_den = 0
                        raznica = qwerty - Val(prover_den)
                    End If
                    ' prov_fail = 6 makes the Exit While below end this block.
                    If projaz = False Then prov_fail = 6 : nnn = 6

                    Dim fign As Integer = 0
                    faild = mes + CStr(nnn2) + "/1grafik.haccp"
                    fail_est = My.Computer.FileSystem.FileExists(faild)
                    If fail_est = True Then
                        Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                        fttt = Trim(fttt) : nn0 = fttt.Length
                        If nn0 > 0 Then
                            dat0den_prov2 = 1
                            fail_p = faild
                            niz = CLng(prover_den)
                            verh = qwerty
                            ' The cap here is 100000000, one step in the year digits of the packed
                            ' time. With a schedule file, the interval test therefore still fires
                            ' once the stored moment is that far behind.
                            dat0denP = 100000000
                            Dim kol As Integer = 0
                            Dim nom As Integer = 0
                            Dim fail_r As String = fail_p
                            Dim razd As String = "#12131415161718#"
                            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                                parser.SetDelimiters(razd)
                                While Not parser.EndOfData
                                    Dim polya As String() = parser.ReadFields()
                                    kol = polya.Length
                                    kol = kol - 1
                                    For ind = 1 To kol
                                        stroka = polya(nom)
                                        nom = nom + 1
                                        stroka = Trim(stroka)
                                        Dim cas_m As String = stroka.Substring(3, 2)
                                        Dim cas_c As String = stroka.Substring(0, 2)
                                        ' dat0den holds the two year digits, so entry DD.MM
                                        ' becomes YYMMDD0000, as in Mmerop.
                                        znac = CLng(dat0den + cas_m + cas_c + "0000")
                                        If znac < verh AndAlso znac > niz Then fign = 1
                                    Next
                                End While
                            End Using
                        End If
                    End If

                    faild = mes + CStr(nnn2) + "/1plan.haccp"
                    fail_est = My.Computer.FileSystem.FileExists(faild)
                    If fail_est = True Then
                        Dim fttt As String = My.Computer.FileSystem.ReadAllText(faild)
                        fttt = Trim(fttt) : nn0 = fttt.Length
                        If nn0 > 0 Then
                            dat0den_prov2 = 1
                            fail_p = faild
                            niz = CLng(prover_den)
                            verh = qwerty
                            dat0denP = 100000000
                            den_p = dendet
                            mes_p = mendet
                            god_p = gden
                            Dim kol As Integer = 0
                            Dim nom As Integer = 0
                            Dim fail_r As String = fail_p
                            Dim razd As String = "#12131415161718#"
                            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail_r)
                                parser.SetDelimiters(razd)
                                While Not parser.EndOfData
                                    Dim polya As String() = parser.ReadFields()
                                    kol = polya.Length
                                    kol = kol - 1
                                    For ind = 1 To kol
                                        stroka = polya(nom)
                                        nom = nom + 1
                                        stroka = Trim(stroka)
                                        ' Entry hh.mm becomes today's YYMMDDhhmm.
                                        znac = CLng(den_p + mes_p + god_p + stroka.Replace(".", ""))
                                        If znac < verh AndAlso znac > niz Then fign = 1
                                    Next
                                End While
                            End Using
                        End If
                    End If
                    If dat_flag = 1 Then fign = 1 : dat_flag = 0
                    ' Placed before the flag test, so the subfolder that ends the block is never
                    ' counted.
                    If prov_fail >= 6 Then Exit While
                    If raznica > dat0denP Or fign = 1 Then
                        Dim fail_otlog As String = mes + CStr(nnn2) + "/otlog.haccp"
                        Dim est_otlog As Boolean = My.Computer.FileSystem.FileExists(fail_otlog)
                        If est_otlog = True Then
                            otfoto = My.Computer.FileSystem.ReadAllText(fail_otlog)
                            otfoto = Trim(otfoto)
                            If otfoto <> "" Then
                            Else
                                otfoto = 0
                            End If
                            If Val(otfoto > Val(qwerty)) Then
                                If dt0den_prov < 1 Then Continue While
                                dt0den_prov = 0
                            End If
                        End If
                        ' A due subfolder raises Mktk_A only if it has a rule file with content.
                        ' For example, a subfolder with just 1.haccp has raznica above dat0denP =
                        ' 0, yet stays unflagged.
                        If dat0den_prov2 Then dat0den_prov2 = 0 : Mktk_A = 1
                    End If
                End While
            End If
        Next kkkk
    End Sub
    Public paneha As Integer
    Public svotkl As Integer
    Public internet As Integer
    Public okot As Integer
    Public glfields As String()
    Public put_internet As String
    Public put_internet_video As String
    Public put_internet_otcet As String
    Public put_internet_sprav As String
    Public S_prefix As String
    Public S_koren As Integer
    ''' <summary>
    ''' Set by sapr_sohr and sapr_sohr2: 1 when the network switch is off, 0 when it is on.
    ''' </summary>
    Public S_sapr_sohr As Integer
    Public S_protokol As Integer
    ''' <summary>
    ''' Network switch, re-read from moduli\setvkl.haccp by the routines below, where 1 turns server
    ''' writing on; if the file is absent, the previous value is kept.
    ''' </summary>
    Public S_vkl As Integer
    ''' <summary>
    ''' Must be 1 for sapis_set1 to write; otherwise sapis_set1 cancels the write with a message.
    ''' </summary>
    Public S_server_skac As Integer
    ''' <summary>
    ''' A non-zero value hides sapis_set1's message after a local-only write.
    ''' </summary>
    Public otmen_lokal_info As Integer
    ''' <summary>
    ''' Starts at 0. Within this module it is only ever set to 1, after a failed server write; after
    ''' that, sapis_set queues without trying and sapis_set1 refuses to write.
    ''' </summary>
    Public S_pusk As Integer
    Public S_katalog2 As String
    ''' <summary>
    ''' S_katala is a folder that must already exist under S_put before sapis_set creates S_katalog;
    ''' S_katalog is the folder written into, and S_file is the file name there.
    ''' </summary>
    Public S_katalog As String
    Public S_katala As String
    Public S_file As String
    ''' <summary>
    ''' Local path that otlog queues when a server write fails; sap_otlog later copies that file.
    ''' </summary>
    Public S_user_put As String
    ''' <summary>
    ''' Text that sapis_set and sapis_set1 write to the server file.
    ''' </summary>
    Public S_sapis As String
    ''' <summary>
    ''' Queue file that otlog appends to; a value of length 1 or less turns queuing off.
    ''' </summary>
    Public S_otlog As String
    ''' <summary>
    ''' Server paths written so far, one per line, until informa shows and clears them.
    ''' </summary>
    Public S_info As String
    ''' <summary>
    ''' Local file name, text and append flag for sapis_set1; the flag is text passed where a
    ''' Boolean is expected, so it must convert to Boolean.
    ''' </summary>
    Public S_priam_filename As String
    Public S_priam_Text As String
    Public S_priam_False As String
    ''' <summary>
    ''' Entries from the last line of the queue file that sap_otlog parsed most recently.
    ''' </summary>
    Private S_fields As String()
    ''' <summary>
    ''' Server root taken from the first line of moduli\set.txt, trimmed and stripped of one
    ''' trailing slash; it keeps its previous value when set.txt is absent.
    ''' </summary>
    Private S_put As String
    Public S_udalen_dostup As String

    ''' <summary>
    ''' When the switch is on, writes S_sapis to S_put\S_katalog\S_file. On a failure it warns, sets
    ''' S_pusk and queues S_user_put; once S_pusk is set, later calls only queue. With the switch
    ''' off, it does nothing.
    ''' </summary>
    Public Sub sapis_set()
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then
            If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
                ' Only the first line of set.txt is used; for example, "D:\data\" followed by a
                ' second line ends up as "D:\data".
                S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
            End If
            ' Strips one trailing slash so the paths below get a single separator.
            If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If
            If S_pusk = 0 Then
                If My.Computer.Network.IsAvailable = True Then
                    ' S_katalog is created only when S_katala already exists on the server;
                    ' otherwise a missing S_katalog leads to the postponed-write branch.
                    If My.Computer.FileSystem.DirectoryExists(S_put + "\" + S_katala) = True Then
                        If My.Computer.FileSystem.DirectoryExists(S_put + "\" + S_katalog) = False Then
                            My.Computer.FileSystem.CreateDirectory(S_put + "\" + S_katalog)
                        End If
                    End If
                    If My.Computer.FileSystem.DirectoryExists(S_put + "\" + S_katalog) = True Then
                        ' Overwrites the server file and records its path in S_info for informa.
                        My.Computer.FileSystem.WriteAllText(S_put + "\" + S_katalog + "\" + S_file, S_sapis, False)
                        S_info = S_info + S_put + "\" + S_katalog + "\" + S_file + vbCrLf
                    Else
                        ' Warns that the server folder cannot be found and that the record is
                        ' prepared but postponed, then queues it.
                        MessageBox.Show(" Не могу найти сетевой ресурс " + S_put + "\" + S_katalog + vbCrLf + "Запись для сервера подготовлена но отложена", "Сообщение")
                        S_pusk = 1
                        otlog()
                    End If
                Else
                    ' No network: the same postponement, without any attempt to write.
                    MessageBox.Show(" Нет сети" + vbCrLf + "Запись для сервера подготовлена но отложена", "Сообщение")
                    S_pusk = 1
                    otlog()

                End If
            Else
                ' After an earlier failure in this session, the path is queued without any
                ' message.
                otlog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Form5's rule for a measurement, which the runs of Form1 and Form16 follow: the reading and
    ''' the limits are taken with Val, fractions kept, and a reading at or outside a limit is a
    ''' nonconformity.
    ''' </summary>
    Public Function poza_norm(pok As String, niz As String, verh As String) As Boolean
        ' Val stops at the first character it cannot read and accepts only "." as the decimal
        ' point, so "3,5" reads as 3. For example, reading 12.5 with limits 2 and 8 gives True,
        ' and 5 gives False.
        Dim p As Double = Val(pok), n As Double = Val(niz), v As Double = Val(verh)
        Return p <= n OrElse p >= v
    End Function

    ''' <summary>
    ''' Hands one file just written under ./moduli to sapis_set, for the same path under the server
    ''' folder (katala: the tree that must exist there), as Form52 does file by file.
    ''' </summary>
    Public Sub sapis_set_fail(fail As String, katala As String)
        S_otlog = "moduli\server.haccp" : S_katala = katala
        ' For fail = "./moduli/mod1001/1.haccp", this gives S_katalog = "moduli/mod1001" and
        ' S_file = "1.haccp". fail must have two characters before the folder part and a "/" after
        ' them, or Substring throws.
        S_katalog = fail.Substring(2, fail.LastIndexOf("/") - 2)
        S_file = fail.Substring(fail.LastIndexOf("/") + 1)
        ' The local path goes to S_user_put for queuing; sap_otlog later drops its first two
        ' characters to rebuild the server path.
        S_user_put = fail : S_sapis = My.Computer.FileSystem.ReadAllText(fail)
        sapis_set()
    End Sub
    ' ------------------------------------------------------------------------------
    Public Sub sapis_set1()
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then
            If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
                S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
            End If
            If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If
            If S_pusk = 0 Then
                If My.Computer.Network.IsAvailable = True Then
                    ' Unlike sapis_set, this routine never creates the folder, so S_katalog must
                    ' already exist on the server.
                    If My.Computer.FileSystem.DirectoryExists(S_put + "\" + S_katalog) = True Then
                        If S_server_skac = 1 Then
                            My.Computer.FileSystem.WriteAllText(S_put + "\" + S_katalog + "\" + S_file, S_sapis, False)
                            S_info = S_info + S_put + "\" + S_katalog + "\" + S_file + vbCrLf
                            ' The local write comes after the server write, so if the server write
                            ' throws, the local file is left untouched.
                            My.Computer.FileSystem.WriteAllText(S_priam_filename, S_priam_Text, S_priam_False)
                            MessageBox.Show(" Запись сделана  на сервере и на локальном компьютере", "Сообщение")
                        Else
                            ' Tells the user the write was cancelled because no update from the
                            ' local server had been done.
                            MessageBox.Show(" Запись отменена, Вы не сделали обновление с локального сервера  ", "Сообщение")
                        End If
                    Else
                        MessageBox.Show(" Не могу найти сетевой ресурс " + S_put + "\" + S_katalog + vbCrLf + "Запись для сервера и на локальном компьютере должны делаться одномоментно", "Сообщение")
                        ' Sets S_pusk, so later calls in this session reach the final branch and
                        ' refuse.
                        S_pusk = 1
                    End If
                Else
                    MessageBox.Show(" Нет сети" + vbCrLf + "Запись для сервера и на локальном компьютере должны делаться одномоментно", "Сообщение")
                    S_pusk = 1
                End If
            Else
                ' S_pusk is already set, so the write is refused outright.
                MessageBox.Show(" Нет возможности сделать запись", "Сообщение")
            End If
        Else
            My.Computer.FileSystem.WriteAllText(S_priam_filename, S_priam_Text, S_priam_False)
            If otmen_lokal_info = 0 Then MessageBox.Show(" Запиь сделана только на локальном компьютере", "Сообщение")
        End If
    End Sub

    Public Sub otlog()
        ' Appends the path and the marker with no line break, so the queue file stays one line;
        ' sap_otlog relies on that. For example, two failures give "./a/x<marker>./b/y<marker>".
        If S_otlog.Length > 1 Then
            My.Computer.FileSystem.WriteAllText(S_otlog, S_user_put + "#12131415161718#", True)
        End If
    End Sub

    Public Sub informa()
        ' Shows the collected server paths only if more than one character remains after trimming,
        ' then clears them, so each call reports only the writes since the previous one.
        S_info = Trim(S_info)
        Dim fgg As Integer = S_info.Length
        If fgg > 1 Then
            MessageBox.Show(" С О Х Р А Н Е Н О " + vbCrLf + vbCrLf + "в сетевой ресурс" + vbCrLf + S_info, "Сообщение")
        End If
        S_info = ""
    End Sub

    ''' <summary>
    ''' Allows an operation only when the network switch is off: S_sapr_sohr becomes 1 then.
    ''' Otherwise it becomes 0, and a message says the computer is on the local network but is not
    ''' the server, and that the network settings must be changed to continue.
    ''' </summary>
    Public Sub sapr_sohr()

        Dim st0 = "Данный компьютер подключен к локальной сети, но не является сервером." + vbCrLf
        Dim st1 = "Данная операция возможна либо на сервере, либо если это единственный компьютер "
        Dim st2 = "на котором установлена система безопасности пищевых продуктов, и он обладает всей полнотой полномочий управления." + vbCrLf
        Dim st22 = "Для продолжения операции измените сетевые настройки, радел локальная сеть."
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then
            S_sapr_sohr = 0
            MessageBox.Show(st0 + st1 + st2 + st22, "Сообщение")
        Else
            S_sapr_sohr = 1
        End If
    End Sub

    ''' <summary>
    ''' Same switch test as sapr_sohr, without the message.
    ''' </summary>
    Public Sub sapr_sohr2()
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then S_sapr_sohr = 0 Else S_sapr_sohr = 1
    End Sub

    ''' <summary>
    ''' Offers to copy every file queued in moduli\server.haccp, server2.haccp and server3.haccp to
    ''' the server root, then empties each queue it processed. All three queue files must exist,
    ''' since each is read without an existence check.
    ''' </summary>
    Public Sub sap_otlog()
        Dim fgg As Integer = 0
        Dim ostr As String = "#12131415161718#"
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        If S_vkl = 1 Then
            If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
                S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
                If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
            End If
            If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If
            ' More than three characters in any of the queues means entries are pending.
            If My.Computer.FileSystem.ReadAllText("moduli\server.haccp").Length > 3 Then fgg = 1
            If My.Computer.FileSystem.ReadAllText("moduli\server2.haccp").Length > 3 Then fgg = 1
            If My.Computer.FileSystem.ReadAllText("moduli\server3.haccp").Length > 3 Then fgg = 1

            If fgg = 1 Then
                MessageBox.Show("Имеются файлы подготовленые для записи на сервер", "Сообщение")
                Dim dlg45 As New Form45
                dlg45.Label1.Text = "Записать отложенные файлы на сервер"
                ' Only Dialog values 1 (copy) and 2 (declined) are acted on.
                dlg45.ShowDialog()
                If dlg45.Dialog = 1 Then
                    If My.Computer.Network.IsAvailable = True Then
                        ' The copy goes ahead only when S_put\moduli exists on the server.
                        If My.Computer.FileSystem.DirectoryExists(S_put + "\moduli") = True Then
                            Dim fail1 = "moduli\server.haccp"
                            Dim tek_str = My.Computer.FileSystem.ReadAllText(fail1)
                            tek_str = Trim(tek_str)
                            ' A queue without the marker is left as it is and is not emptied.
                            Dim prover As Integer = tek_str.IndexOf("#12131415161718#")
                            If prover > -1 Then

                                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail1)
                                    parser.SetDelimiters(ostr)
                                    While Not parser.EndOfData
                                        ' Each ReadFields call replaces S_fields, so only the last
                                        ' line survives; otlog writes no line breaks, so that line
                                        ' holds every entry.
                                        S_fields = parser.ReadFields()
                                    End While

                                End Using

                                For lll = 0 To S_fields.Length - 1
                                    Dim S_stroka = S_fields(lll)

                                    S_stroka = Trim(S_stroka)
                                    ' Skips the empty field after the final marker and any other
                                    ' field of three characters or fewer.
                                    If S_stroka.Length > 3 Then
                                        ' Drops the first two characters of the local path; for
                                        ' example, "./moduli/mod1001/1.haccp" becomes S_put +
                                        ' "\moduli\mod1001\1.haccp".
                                        Dim S_str0 = S_stroka.Substring(2)
                                        Dim S_str_mod = S_str0.Replace("/", "\")

                                        Dim S_str_out As String = S_put + "\" + S_str_mod


                                        ' A queued file no longer present locally is skipped. An
                                        ' existing one is copied with its current content, not the
                                        ' text it had when queued, and any missing server folders
                                        ' are created first.
                                        If My.Computer.FileSystem.FileExists(S_stroka) = True Then
                                            Dim S_out_str_mod As String = My.Computer.FileSystem.GetParentPath(S_str_out)
                                            Dim S_text As String = My.Computer.FileSystem.ReadAllText(S_stroka)
                                            If My.Computer.FileSystem.DirectoryExists(S_out_str_mod) = False Then
                                                My.Computer.FileSystem.CreateDirectory(S_out_str_mod)
                                            End If

                                            My.Computer.FileSystem.WriteAllText(S_str_out, S_text, False)

                                        End If
                                    End If
                                Next

                                ' Empties the queue even when some entries were skipped, so those
                                ' entries are not tried again.
                                My.Computer.FileSystem.WriteAllText(fail1, "", False)
                            End If

                            ' server2.haccp is processed in the same way.
                            fail1 = "moduli\server2.haccp"

                            tek_str = My.Computer.FileSystem.ReadAllText(fail1)
                            tek_str = Trim(tek_str)
                            prover = tek_str.IndexOf("#12131415161718#")

                            If prover > -1 Then

                                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail1)
                                    parser.SetDelimiters(ostr)
                                    While Not parser.EndOfData
                                        S_fields = parser.ReadFields()
                                    End While

                                End Using

                                For lll = 0 To S_fields.Length - 1
                                    Dim S_stroka = S_fields(lll)

                                    S_stroka = Trim(S_stroka)
                                    If S_stroka.Length > 3 Then
                                        Dim S_str0 = S_stroka.Substring(2)
                                        Dim S_str_mod = S_str0.Replace("/", "\")
                                        Dim S_str_out As String = S_put + "\" + S_str_mod

                                        If My.Computer.FileSystem.FileExists(S_stroka) = True Then
                                            Dim S_out_str_mod As String = My.Computer.FileSystem.GetParentPath(S_str_out)
                                            Dim S_text As String = My.Computer.FileSystem.ReadAllText(S_stroka)
                                            If My.Computer.FileSystem.DirectoryExists(S_out_str_mod) = False Then
                                                My.Computer.FileSystem.CreateDirectory(S_out_str_mod)
                                            End If

                                            My.Computer.FileSystem.WriteAllText(S_str_out, S_text, False)

                                        End If
                                    End If
                                Next

                                My.Computer.FileSystem.WriteAllText(fail1, "", False)
                            End If
                            ' Then server3.haccp, in the same way.
                            fail1 = "moduli\server3.haccp"

                            tek_str = My.Computer.FileSystem.ReadAllText(fail1)
                            tek_str = Trim(tek_str)
                            prover = tek_str.IndexOf("#12131415161718#")

                            If prover > -1 Then

                                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fail1)
                                    parser.SetDelimiters(ostr)
                                    While Not parser.EndOfData
                                        S_fields = parser.ReadFields()
                                    End While

                                End Using

                                For lll = 0 To S_fields.Length - 1
                                    Dim S_stroka = S_fields(lll)

                                    S_stroka = Trim(S_stroka)
                                    If S_stroka.Length > 3 Then
                                        Dim S_str0 = S_stroka.Substring(2)
                                        Dim S_str_mod = S_str0.Replace("/", "\")
                                        Dim S_str_out As String = S_put + "\" + S_str_mod

                                        If My.Computer.FileSystem.FileExists(S_stroka) = True Then
                                            Dim S_out_str_mod As String = My.Computer.FileSystem.GetParentPath(S_str_out)
                                            Dim S_text As String = My.Computer.FileSystem.ReadAllText(S_stroka)
                                            If My.Computer.FileSystem.DirectoryExists(S_out_str_mod) = False Then
                                                My.Computer.FileSystem.CreateDirectory(S_out_str_mod)
                                            End If

                                            My.Computer.FileSystem.WriteAllText(S_str_out, S_text, False)

                                        End If
                                    End If
                                Next

                                My.Computer.FileSystem.WriteAllText(fail1, "", False)
                            End If

                        Else
                            ' S_put\moduli is missing, so all three queues stay as they are.
                            MessageBox.Show(" Не могу найти сетевой ресурс ", "Сообщение")
                        End If
                    Else
                        MessageBox.Show(" Нет сети" + vbCrLf + "Запись сервере сделать невозможно", "Сообщение")
                    End If
                End If
                If dlg45.Dialog = 2 Then
                    ' The user declined, so the queues are kept for a later call.
                    MessageBox.Show("Операция по записи отложенных файлов на сервер была отклонена пользователем. ", "Сообщение")
                End If
            End If

        End If
    End Sub

    Public Sub sapadat()
        ' datsohr.txt gets the date as DD.MM.YYYY, and datsohr2.txt gets the full timestamp.
        My.Computer.FileSystem.WriteAllText(".\moduli\datsohr.txt", Data_cas2(), False)
        My.Computer.FileSystem.WriteAllText(".\moduli\datsohr2.txt", Data_cas(), False)
    End Sub

    ''' <summary>
    ''' Returns the current local time as DD.MM.YYYY HH:MM:SS, with day, month, hour, minute and
    ''' second padded to two digits; for example, 5 March 2024 at 14:07:09 gives "05.03.2024
    ''' 14:07:09". The scans above read fixed offsets from this string.
    ''' </summary>
    Public Function Data_cas() As String
        Dim G, M, D, Ch, Mn, Sec As String
        G = Date.Now.Day
        M = Date.Now.Month
        D = Date.Now.Year
        Ch = Date.Now.Hour
        Mn = Date.Now.Minute
        Sec = Date.Now.Second
        G = Trim(G)
        M = Trim(M)
        D = Trim(D)
        Ch = Trim(Ch)
        Mn = Trim(Mn)
        Sec = Trim(Sec)
        ' The year is not padded, and the offsets used by the scans assume it has four digits.
        If G.Length < 2 Then G = "0" + G
        If M.Length < 2 Then M = "0" + M
        If Ch.Length < 2 Then Ch = "0" + Ch
        If Mn.Length < 2 Then Mn = "0" + Mn
        If Sec.Length < 2 Then Sec = "0" + Sec
        Data_cas = G + "." + M + "." + D + " " + Ch + ":" + Mn + ":" + Sec
    End Function

    ''' <summary>
    ''' Returns the date part only, DD.MM.YYYY, with day and month padded as in Data_cas.
    ''' </summary>
    Public Function Data_cas2() As String
        Dim G, M, Y, Ch, Mn, Sec As String
        G = Date.Now.Day
        M = Date.Now.Month
        Y = Date.Now.Year
        Ch = Date.Now.Hour
        Mn = Date.Now.Minute
        Sec = Date.Now.Second
        G = Trim(G)
        M = Trim(M)
        Y = Trim(Y)
        Ch = Trim(Ch)
        Mn = Trim(Mn)
        Sec = Trim(Sec)
        If G.Length < 2 Then G = "0" + G
        If M.Length < 2 Then M = "0" + M
        If Ch.Length < 2 Then Ch = "0" + Ch
        If Mn.Length < 2 Then Mn = "0" + Mn
        If Sec.Length < 2 Then Sec = "0" + Sec
        Data_cas2 = G + "." + M + "." + Y
    End Function

End Module
End Namespace
