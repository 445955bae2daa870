''' <summary>
''' Tests the main window's startup and its two state switches. StartMain queues closers for the
''' first-run dialogs before it shows the window, and the other test classes reuse it to get a ready
''' main window. The tests compare the hidden state before vhod with the visible menus and running
''' Timer1 after it, and check the counters and re-enabled launchers after sakr.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Starts the main window as the program does (My.Forms.haccp) on a fresh moduli.</summary>
    Friend Shared Function StartMain() As haccp
        ' A first start registers the market operator: Form102 (which first shows Form108).
        WhenShown(Of Form108)(Sub(f)
                                  f.Close()
                                  WhenShown(Of Form102)(Sub(g) g.Close())
                              End Sub)
        Dim main = Ui.Main
        main.Show()
        Pump()
        Return main
    End Function

    <Fact>
    Public Sub StartsWithItsMenusHiddenBehindTheActivationCheck()
        Run(Sub()
                Dim main = StartMain()
                Assert.False(main.MenuStrip1.Visible)
                Assert.False(main.ToolStrip1.Visible)
                Assert.False(main.GroupBox1.Visible)
                ' Panel1 is 0 high here and 34 after vhod, so its height tells the two states
                ' apart.
                Assert.Equal(0, main.Panel1.Height)
                Assert.True(File.Exists("moduli/liz.haccp"))
            End Sub)
    End Sub

    <Fact>
    Public Sub VhodShowsTheMenusAndStartsTheDueCheck()
        Run(Sub()
                Dim main = StartMain()
                main.vhod()
                Assert.True(main.MenuStrip1.Visible)
                Assert.True(main.ToolStrip1.Visible)
                Assert.True(main.GroupBox1.Visible)
                Assert.Equal(34, main.Panel1.Height)
                Assert.True(main.Timer1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SakrTellsTheChildrenToCloseAndEnablesTheLaunchers()
        Run(Sub()
                Dim main = StartMain()
                ' baga14 is set to 1 and the launchers are disabled first, so the asserts prove
                ' that sakr itself changes them. It sets both counters to 7.
                main.baga14 = 1
                main.PictureBox3.Enabled = False
                main.ToolStripButton3.Enabled = False
                main.sakr()
                Assert.Equal(7, main.baga14)
                Assert.Equal(7, main.baga206)
                Assert.True(main.PictureBox3.Enabled)
                Assert.True(main.ToolStripButton3.Enabled)
            End Sub)
    End Sub
End Class
