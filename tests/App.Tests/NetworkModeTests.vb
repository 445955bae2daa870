''' <summary>
''' Exercises the network mode, where the working copy under moduli is mirrored into a server folder
''' named in moduli/set.txt. ServerMode must run first in each test, because it writes the switch
''' file and the server path that the code under test reads. The tests cover three things: Form66
''' pulling missing records from the server, with the previous year pulled only once; records
''' written by sapis_set, Form16 and a control-point check showing up at the same relative path on
''' the server; and sapr_sohr refusing edits on a client.
''' </summary>
Public Class NetworkModeTests

    ''' <summary>Switches the working copy to network mode with a server folder beside it.</summary>
    Private Shared Function ServerMode() As String
        ' setvkl.haccp holding 1 turns network mode on. The server root is the first line of
        ' set.txt, and it is returned as a full path so tests can build server-side paths from it.
        Dim server = Path.GetFullPath("server")
        Directory.CreateDirectory(server)
        File.WriteAllText("moduli/setvkl.haccp", "1")
        File.WriteAllText("moduli/set.txt", server & vbCrLf & "second line")
        Return server
    End Function

    <Fact>
    Public Sub ResultsScreenOffersTheServerUpdateAtLoad()
        Run(Sub()
                ServerMode()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                Dim offered = False
                ' The offer is caught by a Form66 handler that is queued before Form15 shows,
                ' because Form15 raises it while it loads.
                WhenShown(Of Form66)(Sub(f)
                                         offered = True
                                         f.Close()
                                     End Sub)
                Dim f15 As New Form15 With {.MdiParent = main}
                f15.Show()
                Assert.True(offered)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCopiesOnlyMissingRecordsAndThePreviousYearOnce()
        Run(Sub()
                Dim server = ServerMode()
                ' These are two-digit year folder names, e.g. 26 and 25.
                Dim yy = Date.Now.ToString("yy"), before = Date.Now.AddYears(-1).ToString("yy")
                For Each d In {yy, before}
                    Directory.CreateDirectory("moduli/moduli/mod1001/" & d)
                    Directory.CreateDirectory(server & "/moduli/moduli/mod1001/" & d)
                Next
                File.WriteAllText("moduli/moduli/mod1001/protokol.haccp", "Прибирання")
                ' a.haccp exists on both sides, so the local copy must be kept. b.haccp and
                ' c.haccp exist only on the server, one per year, and they produce the two
                ' "Обновлено 1" counts.
                File.WriteAllText("moduli/moduli/mod1001/" & yy & "/a.haccp", "local")
                File.WriteAllText(server & "/moduli/moduli/mod1001/" & yy & "/a.haccp", "server")
                File.WriteAllText(server & "/moduli/moduli/mod1001/" & yy & "/b.haccp", "server b")
                File.WriteAllText(server & "/moduli/moduli/mod1001/" & before & "/c.haccp", "server c")
                ' These globals are set before the update runs, because they name the tree that
                ' Form66 walks.
                S_katalog = "moduli\moduli" : S_prefix = "mod" : S_koren = 1000

                Dim said = ""
                Dim f As New Form66
                f.Show()
                WhenMessage(Sub(t) said = t)
                Invoke(f, "Button1_Click", Nothing, EventArgs.Empty)
                ' Pump(500) gives the update and its message time to finish before the asserts.
                Pump(500)
                Assert.Contains("Обновлено 1 записей за 20" & yy, said)
                Assert.Contains("Обновлено 1 записей за 20" & before, said)
                Assert.Equal("local", File.ReadAllText("moduli/moduli/mod1001/" & yy & "/a.haccp"))
                Assert.Equal("server b", File.ReadAllText("moduli/moduli/mod1001/" & yy & "/b.haccp"))
                Assert.Equal("server c", File.ReadAllText("moduli/moduli/mod1001/" & before & "/c.haccp"))

                ' yy.ric is left in moduli/moduli after the first update. The second pass below
                ' checks that the previous year is then skipped.
                Assert.True(File.Exists("moduli/moduli/" & yy & ".ric"), String.Join(",", Directory.GetFiles("moduli/moduli")))
                ' The year before is fetched the first time only.
                File.Delete("moduli/moduli/mod1001/" & before & "/c.haccp")
                Dim again As New Form66
                again.Show()
                said = ""
                WhenMessage(Sub(t) said = t)
                Invoke(again, "Button1_Click", Nothing, EventArgs.Empty)
                Pump(500)
                Assert.DoesNotContain("за 20" & before, said)
                Assert.False(File.Exists("moduli/moduli/mod1001/" & before & "/c.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARecordIsAlsoWrittenToTheServer()
        Run(Sub()
                Dim server = ServerMode()
                Directory.CreateDirectory(server & "/moduli/moduli")
                ' sapis_set is expected to write S_sapis to S_file under S_katalog and to repeat
                ' it under the server root at the same relative path.
                S_pusk = 0 : S_katala = "moduli\moduli" : S_katalog = "moduli\moduli\mod1001\26"
                S_file = "2601011200.haccp" : S_sapis = "запис"
                sapis_set()
                Assert.Equal("запис", File.ReadAllText(server & "/moduli/moduli/mod1001/26/2601011200.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARunOfAMonitoringLandsInBothTrees()
        Run(Sub()
                Dim server = ServerMode()
                Directory.CreateDirectory(server & "/moduli/moduli")
                ' numerato 1001 points the run at mod1001. zapis writes the record and its stamp
                ' in 1.haccp.
                Dim f16 As New Form16 With {.numerato = 1001}
                f16.Show()
                f16.zapis("", "", "")
                Dim stamp = File.ReadAllText("moduli/moduli/mod1001/1.haccp")
                ' The first two characters of the stamp are the year folder, e.g. stamp 2601011200
                ' gives mod1001/26/2601011200.haccp.
                Dim rec = "/moduli/moduli/mod1001/" & stamp.Substring(0, 2) & "/" & stamp & ".haccp"
                Assert.Equal(File.ReadAllText("." & rec), File.ReadAllText(server & rec))
                Assert.Equal(stamp, File.ReadAllText(server & "/moduli/moduli/mod1001/1.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AControlPointCheckLandsInBothTrees()
        Run(Sub()
                Dim server = ServerMode()
                Dim main = MainWindowTests.StartMain()
                main.vhod()
                HaccpPlanTests.Chart()
                Dim f = HaccpPlanTests.Plan(main)
                Dim saved = ""
                ' The Form109 answer and the message capture are queued before the check form's
                ' Button1 is clicked, because the save raises both of them.
                HaccpPlanTests.Check(f, Sub(c)
                                            WhenShown(Of Form109)(Sub(n) n.Button1.PerformClick())
                                            WhenMessage(Sub(t) saved = t)
                                            c.Button1.PerformClick()
                                        End Sub)
                Dim yy = Date.Now.ToString("yy")
                ' Single fails unless exactly one record was written in this year's folder of
                ' shem/1blok/1.
                Dim rec = Directory.GetFiles("moduli/shem/1blok/1/" & yy, "*.haccp").Single()
                Assert.Equal(File.ReadAllText(rec), File.ReadAllText(server & "/moduli/shem/1blok/1/" & yy & "/" & Path.GetFileName(rec)))
                Assert.Contains(Path.GetFileName(rec), saved)
            End Sub)
    End Sub

    <Fact>
    Public Sub AClientRefusesEditsWithItsMessage()
        Run(Sub()
                ServerMode()
                Dim said = ""
                WhenMessage(Sub(t) said = t)
                ' On a client, sapr_sohr leaves S_sapr_sohr at 0 and its message says the machine
                ' is not a server.
                sapr_sohr()
                Assert.Equal(0, S_sapr_sohr)
                Assert.True(said.Contains("не является сервером"), said)
            End Sub)
    End Sub
End Class
