''' <summary>
''' Drives the first-start path: on showing Main, the test expects Form108 and then Form102,
''' answered by nested WhenShown handlers registered before the action that opens them. Form102's
''' Button1 refuses empty fields and marks them, or writes fort2 to fort12 and z.haccp, then Button3
''' confirms through Form58. Form57 reports 7 trial loads left and shows Button2 when
''' moduli/vhod.haccp holds three spaces, and hides Button2 with eleven. Its Button3 writes the code
''' request to moduli/kodaktiv/2.htm and shows Form92.
''' </summary>
Public Class FirstStartTests

    Private Shared Function OpenRegistration() As Form102
        Dim shown108 = False
        WhenShown(Of Form108)(Sub(f)
                                  shown108 = True
                                  f.Close()
                              End Sub)
        Dim f102 As New Form102
        f102.Show()
        Pump()
        Assert.True(shown108)
        Return f102
    End Function

    <Fact>
    Public Sub FirstStartOpensTheRegistration()
        Run(Sub()
                Dim shown = New List(Of String)
                WhenShown(Of Form108)(Sub(f)
                                          shown.Add("Form108")
                                          f.Close()
                                          WhenShown(Of Form102)(Sub(g)
                                                                    shown.Add("Form102")
                                                                    g.Close()
                                                                End Sub)
                                      End Sub)
                Main.Show()
                Pump()
                Assert.Equal({"Form108", "Form102"}, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesEmptyFieldsAndMarksThem()
        Run(Sub()
                Dim f = OpenRegistration()
                Dim said = ""
                WhenMessage(Sub(t) said = t)
                Invoke(f, "Button1_Click", Nothing, EventArgs.Empty)
                Assert.Contains("Не всі поля", said)
                Assert.True(f.Label102.Visible)
                Assert.True(f.Label112.Visible)
                Assert.False(File.Exists("moduli/fort2.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationWritesTheOperatorThenConfirms()
        Run(Sub()
                Dim f = OpenRegistration()
                For Each box In {f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5, f.TextBox6, f.TextBox7, f.TextBox8, f.TextBox9, f.TextBox10, f.TextBox12}
                    box.Text = "Тест " & box.Name
                Next
                Invoke(f, "Button1_Click", Nothing, EventArgs.Empty)
                Assert.True(f.GroupBox2.Visible)
                Assert.Equal("Тест TextBox2", f.Label202.Text)
                For Each n In {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
                    Assert.True(File.Exists("moduli/fort" & n & ".haccp"), "fort" & n)
                Next
                Assert.True(File.Exists("moduli/z.haccp"))
                Dim confirmed = False
                WhenShown(Of Form58)(Sub(g)
                                         confirmed = True
                                         g.Close()
                                     End Sub)
                Invoke(f, "Button3_Click", Nothing, EventArgs.Empty)
                Assert.True(confirmed)
                Assert.True(f.IsDisposed OrElse Not f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivationDialogCountsTheTrialLoadsLeft()
        Run(Sub()
                File.WriteAllText("moduli/vhod.haccp", "   ")
                Dim f As New Form57
                f.Show()
                Assert.Equal("Залишилося ознайомлювальних завантажень - 7", f.Label3.Text)
                Assert.True(f.Button2.Visible)
                File.WriteAllText("moduli/vhod.haccp", New String(" "c, 11))
                Dim g As New Form57
                g.Show()
                Assert.False(g.Button2.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub OrderingACodeWritesTheRequestAndShowsIt()
        Run(Sub()
                Dim f As New Form57
                f.Show()
                Dim shown = False
                WhenShown(Of Form92)(Sub(g)
                                         shown = True
                                         g.Close()
                                     End Sub)
                Invoke(f, "Button3_Click", Nothing, EventArgs.Empty)
                Assert.True(shown)
                Dim request = Net.WebUtility.HtmlDecode(File.ReadAllText("moduli/kodaktiv/2.htm"))
                Assert.StartsWith("<html>", request)
                Assert.Contains("Программа №", request)
            End Sub)
    End Sub
End Class
