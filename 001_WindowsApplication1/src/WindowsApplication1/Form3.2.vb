Namespace WindowsApplication1
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' woswr_vibor is a String compared as a number. Nothing or "" counts as 0 and hides
        ' Button6, while non-numeric text throws on conversion.
        If woswr_vibor > 0 Then
            Button6.Visible = True
        Else
            Button6.Visible = False
        End If

        ' This only ever hides ListBox1. A value of 0 or less leaves it as the designer set it.
        ' The same string-to-number rule applies.
        If akt_vibor > 0 Then
            ListBox1.Visible = False
        End If

        S_katalog = "moduli"
        S_prefix = "mod"
        S_koren = 1000
        S_vkl = 0
        ' Val reads leading digits only. A missing file or text like "abc" leaves S_vkl at 0, and
        ' "1x" still gives 1 and runs obnov().
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If
        If S_vkl = 1 Then obnov()

        forma()

    End Sub
    ''' <summary>
    ''' Sets up both this form and the main haccp window, then reads the template pieces and loads
    ''' the current year.
    ''' </summary>
    Sub forma()


        Panel7.Location = New Point(0, 0)
        Panel7.Size = New Size(900, 752)
        Panel7.Visible = False

        haccp.GroupBox3.Visible = True
        haccp.Timer1.Start()
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList


        Me.WindowState = FormWindowState.Maximized
        haccp.Panel1.Size = New Size(0, 0)


        haccp.Label12.Text = "Результати хронологічного контролю"

        Timer1.Start()
        obnulfile()

        haccp.PictureBox2.Enabled = False
        haccp.ToolStripButton2.Enabled = False
        haccp.ПротоколToolStripMenuItem.Enabled = False


        ' A zero size hides the control while Visible stays True.
        Button3.Size = New Size(0, 0)
        tb1 = "--------"
        tb2 = "--------"
        tb3 = "--------"
        tb4 = "--------"
        tb5 = "--------"
        tb6 = "--------"
        tb7 = "--------"
        tb8 = "--------"
        tb9 = "--------"


        ' ReadAllText throws if any piece is missing, which aborts the load. The paths are
        ' relative to the working directory.
        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/2kolon.txt")

        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr1.txt")
        ' The licence text sits between the two column pieces, inside the fr0 and fr1.txt wrapper.
        fr1 = fr0 & kolon1 & haccp.Licensia & kolon2 & fr01 'kolonka tochki kontrolia
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr2.txt")
        fr3 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr3.txt")
        fr4 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr4.txt")
        fr5 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr5.txt")
        fr6 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr6.txt")
        fr7 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr7.txt")
        fr8 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr8.txt")
        fr9 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr9.txt")
        fr10 = My.Computer.FileSystem.ReadAllText("./moduli/protokol/fr10.txt")

        protolab = "Не предусмотрен"

        numasif = 0

        ' This is read before ComboBox1.Text is set below, so it holds the earlier combo text.
        papka_god = ComboBox1.Text


        ' Assumes fixed positions in vd, at least 16 characters: hour 0-1, day 3-4, two-digit year
        ' 8-9, minute 11-12. A shorter string throws.
        vd = Data_cas()
        'vd - текущее время
        a_god = vd.Substring(8, 2) 'год
        a_den = vd.Substring(3, 2) 'день
        a_cas = vd.Substring(0, 2) 'текущий час
        a_min = vd.Substring(11, 2) 'текущая минута
        a_min2 = vd.Substring(14, 2)

        ' The year must be set before monia() runs. The "20" prefix limits it to 2000–2099.
        ComboBox1.Text = "20" & a_god
        monia()

        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        GroupBox4.Size = New Size(0, 0)
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with every monitoring mod1001..mod2000 that has a protokol.haccp, and Masif
    ''' with its folder number at the same index. The first one is selected only if one was found.
    ''' </summary>
    Public Sub monia()
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        numasif = 0
        Dim fle As String
        Dim objekt As String
        For i = 1 To 1000
            objekt = 1000 + i
            fle = "./moduli/mod" & objekt & "/protokol.haccp"
            If My.Computer.FileSystem.FileExists(fle) Then
                ListBox1.Items.Add(My.Computer.FileSystem.ReadAllText(fle))
                Masif(numasif) = objekt
                numasif = numasif + 1
            End If
        Next
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

End Class
End Namespace
