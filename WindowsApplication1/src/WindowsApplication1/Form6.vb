' Edits eighteen numbered control points stored as small text files under the folder path in
' adreso. Each point has a name, a lower norm, an upper norm and an on/off flag. grupa2 walks the
' eighteen groups of controls, pointing the shared slot fields at one group at a time and calling
' grupa, which reads point n into those slots. Each group's two buttons either toggle that point's
' flag through Bata2, or save every point that is on through Bata1, which uses tvkl to read a flag
' and sapis to write the three values. Both actions end by calling grupa2, so the boxes are
' reloaded from disk after every change.
Namespace WindowsApplication1
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder of the current monitoring, assigned by the caller before the form is shown. Paths are
    ''' built by plain concatenation, so adreso "D:\m1" and point 4 give "D:\m1/kn4.haccp".
    ''' </summary>
    Public adreso As String
    ''' <summary>
    ''' Current-slot fields: grupa and sapis act on whatever controls these refer to, so a caller
    ''' must point them at the intended group before each call.
    ''' </summary>
    Dim Ob As GroupBox
    Dim Ob1, Ob2, Ob3 As TextBox
    Dim Bat1, Bat2 As Button
    ''' <summary>
    ''' n is the point counter that grupa advances during a grupa2 pass; ton is the point number a
    ''' toggle button hands to Bata2.
    ''' </summary>
    Dim n, ton As Integer
    ''' <summary>
    ''' Path of the file last read or written. grupa, Bata2 and sapis all reuse it, so its value
    ''' only means something right after it is set.
    ''' </summary>
    Dim mod1 As String
    ''' <summary>
    ''' nobi is the point number that Bata1 steps from 1 to 18 and that tvkl and sapis build their
    ''' paths from. t_dlina is the flag value tvkl read for that point. nobi2 receives the number of
    ''' the pressed save button.
    ''' </summary>
    Dim nobi2, t_dlina, nobi As Integer

    ''' <summary>
    ''' Point k uses GroupBox k, TextBox 3k-2 (upper norm), TextBox 3k-1 (lower norm), TextBox 3k
    ''' (name), Button 2k-1 (save) and Button 2k (toggle). For example, point 14 is GroupBox14,
    ''' TextBox40 to TextBox42, Button27 and Button28.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox

    ' Callers reuse one instance for different monitorings (adreso), so the points are read again
    ' on every show, not only on the first Load.
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load, MyBase.VisibleChanged
        ' VisibleChanged also fires when the form is hidden; the Visible test skips the reread in
        ' that case.
        If Visible Then grupa2()
    End Sub

    ''' <summary>
    ''' Refreshes all eighteen groups from disk. n is reset to 0 first because grupa increments it
    ''' before use, so the k-th call reads point k. The blocks must stay in this order, or a group
    ''' would show another point's files.
    ''' </summary>
    Public Sub grupa2()
        n = 0
        Ob = GroupBox1
        Bat1 = Button1
        Bat2 = Button2
        Ob1 = TextBox1
        Ob2 = TextBox2
        Ob3 = TextBox3
        Call grupa()
        Ob = GroupBox2
        Bat1 = Button3
        Bat2 = Button4
        Ob1 = TextBox4
        Ob2 = TextBox5
        Ob3 = TextBox6
        Call grupa()
        Ob = GroupBox3
        Bat1 = Button5
        Bat2 = Button6
        Ob1 = TextBox7
        Ob2 = TextBox8
        Ob3 = TextBox9
        Call grupa()
        Ob = GroupBox4
        Bat1 = Button7
        Bat2 = Button8
        Ob1 = TextBox10
        Ob2 = TextBox11
        Ob3 = TextBox12
        Call grupa()
        Ob = GroupBox5
        Bat1 = Button9
        Bat2 = Button10
        Ob1 = TextBox13
        Ob2 = TextBox14
        Ob3 = TextBox15
        Call grupa()
        Ob = GroupBox6
        Bat1 = Button11
        Bat2 = Button12
        Ob1 = TextBox16
        Ob2 = TextBox17
        Ob3 = TextBox18
        Call grupa()
        Ob = GroupBox7
        Bat1 = Button13
        Bat2 = Button14
        Ob1 = TextBox19
        Ob2 = TextBox20
        Ob3 = TextBox21
        Call grupa()
        Ob = GroupBox8
        Bat1 = Button15
        Bat2 = Button16
        Ob1 = TextBox22
        Ob2 = TextBox23
        Ob3 = TextBox24
        Call grupa()
        Ob = GroupBox9
        Bat1 = Button17
        Bat2 = Button18
        Ob1 = TextBox25
        Ob2 = TextBox26
        Ob3 = TextBox27
        Call grupa()
        Ob = GroupBox10
        Bat1 = Button19
        Bat2 = Button20
        Ob1 = TextBox28
        Ob2 = TextBox29
        Ob3 = TextBox30
        Call grupa()
        Ob = GroupBox11
        Bat1 = Button21
        Bat2 = Button22
        Ob1 = TextBox31
        Ob2 = TextBox32
        Ob3 = TextBox33
        Call grupa()
        Ob = GroupBox12
        Bat1 = Button23
        Bat2 = Button24
        Ob1 = TextBox34
        Ob2 = TextBox35
        Ob3 = TextBox36
        Call grupa()
        Ob = GroupBox13
        Bat1 = Button25
        Bat2 = Button26
        Ob1 = TextBox37
        Ob2 = TextBox38
        Ob3 = TextBox39
        Call grupa()
        Ob = GroupBox14
        Bat1 = Button27
        Bat2 = Button28
        Ob1 = TextBox40
        Ob2 = TextBox41
        Ob3 = TextBox42
        Call grupa()
        Ob = GroupBox15
        Bat1 = Button29
        Bat2 = Button30
        Ob1 = TextBox43
        Ob2 = TextBox44
        Ob3 = TextBox45
        Call grupa()
        Ob = GroupBox16
        Bat1 = Button31
        Bat2 = Button32
        Ob1 = TextBox46
        Ob2 = TextBox47
        Ob3 = TextBox48
        Call grupa()
        Ob = GroupBox17
        Bat1 = Button33
        Bat2 = Button34
        Ob1 = TextBox49
        Ob2 = TextBox50
        Ob3 = TextBox51
        Call grupa()
        Ob = GroupBox18
        Bat1 = Button35
        Bat2 = Button36
        Ob1 = TextBox52
        Ob2 = TextBox53
        Ob3 = TextBox54
        ' After this last call n is 18, matching the last flag file t18.haccp.
        Call grupa()
    End Sub

    ''' <summary>
    ''' Shows point n (after n = n + 1) in the current slots: Ob3 the name from k&lt;n&gt;, Ob2 the lower
    ''' norm from kn&lt;n&gt;, Ob1 the upper norm from kv&lt;n&gt;. A missing file leaves its box empty. The
    ''' point is on when t&lt;n&gt; reads 6; otherwise its boxes are disabled.
    ''' </summary>
    Public Sub grupa()
        ' grupa is the only place n grows, which ties the point number to the order of calls from
        ' grupa2.
        n = n + 1
        ' The boxes are cleared before reading because the same instance is reused for different
        ' folders; without this a missing file would leave the previous monitoring's text in view.
        Ob3.Text = ""
        Ob2.Text = ""
        Ob1.Text = ""
        ' Example: with adreso "D:\m1" and n = 3, the name is read from "D:\m1/k3.haccp".
        mod1 = adreso + "/k" & n & ".haccp"
        If My.Computer.FileSystem.FileExists(mod1) Then Ob3.Text = My.Computer.FileSystem.ReadAllText(mod1)
        mod1 = adreso + "/kn" & n & ".haccp"
        If My.Computer.FileSystem.FileExists(mod1) Then Ob2.Text = My.Computer.FileSystem.ReadAllText(mod1)
        mod1 = adreso + "/kv" & n & ".haccp"
        If My.Computer.FileSystem.FileExists(mod1) Then Ob1.Text = My.Computer.FileSystem.ReadAllText(mod1)

        Dim vkl As Integer = 0
        mod1 = adreso + "/t" & n & ".haccp"
        ' Val takes the leading number of the file text, so an empty flag file gives 0 and the
        ' point counts as off; vkl also stays 0 when the file is missing.
        If My.Computer.FileSystem.FileExists(mod1) Then vkl = Val(My.Computer.FileSystem.ReadAllText(mod1))
        ' Only the exact value 6 counts as on here, the same test that Bata1 applies through tvkl.
        If vkl = 6 Then
            ' The toggle caption reflects the flag just read: one text when the point is on, the
            ' other when it is off.
            Bat2.Text = "Вимкнути"
        Else
            Bat2.Text = "Увімкнути"
        End If
        ' The enabled state uses the same test as Bata1's save check, so the boxes enabled after a
        ' refresh are the ones that Bata1 will write.
        Ob1.Enabled = (vkl = 6)
        Ob2.Enabled = (vkl = 6)
        Ob3.Enabled = (vkl = 6)
    End Sub

    ''' <summary>
    ''' Each toggle handler passes its point number through ton, following Button 2k to point k; for
    ''' example, Button12 gives point 6.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ton = 1
        Call Bata2()

    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ton = 2
        Call Bata2()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ton = 3
        Call Bata2()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ton = 4
        Call Bata2()

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ton = 5
        Call Bata2()

    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ton = 6
        Call Bata2()

    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ton = 7
        Call Bata2()

    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ton = 8
        Call Bata2()

    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ton = 9
        Call Bata2()

    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ton = 10
        Call Bata2()

    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ton = 11
        Call Bata2()

    End Sub
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        ton = 12
        Call Bata2()

    End Sub
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        ton = 13
        Call Bata2()

    End Sub
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ton = 14
        Call Bata2()

    End Sub
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ton = 15
        Call Bata2()

    End Sub
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ton = 16
        Call Bata2()

    End Sub
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        ton = 17
        Call Bata2()

    End Sub
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ton = 18
        Call Bata2()

    End Sub

    ''' <summary>
    ''' Toggles the on/off flag of point ton. A missing flag file (a new monitoring) counts as off.
    ''' </summary>
    Public Sub Bata2()

        ' Example: ton = 7 with adreso "D:\m1" gives "D:\m1/t7.haccp".
        mod1 = adreso + "/t" & ton & ".haccp"
        Dim line As String = ""
        ' line stays empty when the file is missing, which Val turns into 0 below.
        If My.Computer.FileSystem.FileExists(mod1) Then line = My.Computer.FileSystem.ReadAllText(mod1)
        ' Assigning Val's result back to the String variable turns "6" into "6" and empty text
        ' into "0". The test below then converts it to a number, so "6" gives 6 > 0 and the point
        ' is switched off.
        line = Val(line)
        If line > 0 Then
            ' Switching off truncates the flag file to empty text rather than deleting it; tvkl
            ' and grupa then read it as 0.
            My.Computer.FileSystem.WriteAllText(mod1, String.Empty, False)
        Else
            ' Switching on appends "6". For a missing or empty file the content becomes exactly
            ' "6", which grupa and tvkl read as on.
            My.Computer.FileSystem.WriteAllText(mod1, "6", True)

        End If
        ' Rereading every group updates this point's caption and enabled boxes.
        Call grupa2()
    End Sub
    ''' <summary>
    ''' Each save handler passes its point number through nobi2, following Button 2k-1 to point k;
    ''' for example, Button3 gives point 2. All of them run the same Bata1 pass.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        nobi2 = 1
        Call Bata1()

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        nobi2 = 2
        Call Bata1()

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        nobi2 = 3
        Call Bata1()

    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        nobi2 = 4
        Call Bata1()

    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        nobi2 = 5
        Call Bata1()

    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        nobi2 = 6
        Call Bata1()

    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        nobi2 = 7
        Call Bata1()

    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        nobi2 = 8
        Call Bata1()

    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        nobi2 = 9
        Call Bata1()

    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        nobi2 = 10
        Call Bata1()

    End Sub
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        nobi2 = 11
        Call Bata1()

    End Sub
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        nobi2 = 12
        Call Bata1()

    End Sub
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        nobi2 = 13
        Call Bata1()

    End Sub
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        nobi2 = 14
        Call Bata1()

    End Sub
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        nobi2 = 15
        Call Bata1()

    End Sub
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        nobi2 = 16
        Call Bata1()

    End Sub
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        nobi2 = 17
        Call Bata1()

    End Sub
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        nobi2 = 18
        Call Bata1()

    End Sub


    ''' <summary>
    ''' Saves each point whose flag reads 6, from point 1 to 18. tvkl and sapis both read nobi, so
    ''' before each call nobi must hold the point number and the slots must hold that point's boxes.
    ''' Files of points that are off are left as they are. The final grupa2 reloads the boxes so
    ''' they show the values as written; for example, a lower norm typed as "3abc" comes back as
    ''' "3".
    ''' </summary>
    Public Sub Bata1()
        ' Starting at 1 and adding 1 before each later block keeps nobi equal to the block's point
        ' number.
        nobi = 1
        Call tvkl()
        ' tvkl leaves t_dlina at 0 for a missing flag file, so such a point is skipped.
        If t_dlina = 6 Then
            Ob1 = TextBox1
            Ob2 = TextBox2
            Ob3 = TextBox3
            Call sapis()
        End If

        ' The second block handles point 2. Swapping blocks without also swapping their boxes
        ' would save one point's text into another point's files.
        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox4
            Ob2 = TextBox5
            Ob3 = TextBox6
            Call sapis()
        End If


        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox7
            Ob2 = TextBox8
            Ob3 = TextBox9
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox10
            Ob2 = TextBox11
            Ob3 = TextBox12
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox13
            Ob2 = TextBox14
            Ob3 = TextBox15
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox16
            Ob2 = TextBox17
            Ob3 = TextBox18
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox19
            Ob2 = TextBox20
            Ob3 = TextBox21
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox22
            Ob2 = TextBox23
            Ob3 = TextBox24
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox25
            Ob2 = TextBox26
            Ob3 = TextBox27
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox28
            Ob2 = TextBox29
            Ob3 = TextBox30
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox31
            Ob2 = TextBox32
            Ob3 = TextBox33
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox34
            Ob2 = TextBox35
            Ob3 = TextBox36
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox37
            Ob2 = TextBox38
            Ob3 = TextBox39
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox40
            Ob2 = TextBox41
            Ob3 = TextBox42
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox43
            Ob2 = TextBox44
            Ob3 = TextBox45
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox46
            Ob2 = TextBox47
            Ob3 = TextBox48
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox49
            Ob2 = TextBox50
            Ob3 = TextBox51
            Call sapis()
        End If

        nobi = nobi + 1
        Call tvkl()
        If t_dlina = 6 Then
            Ob1 = TextBox52
            Ob2 = TextBox53
            Ob3 = TextBox54
            Call sapis()
        End If

        ' The reload also resets n through grupa2, so later refreshes start again from point 1.
        Call grupa2()
    End Sub


    Public Sub tvkl()
        ' t_dlina is cleared first so the last point's value cannot carry over. A missing flag
        ' file leaves it 0, so the point is not treated as on.
        t_dlina = 0

        Dim Path1 As String
        ' Example: nobi = 5 gives adreso followed by "/t5.haccp", the same file that grupa reads
        ' for point 5.
        Path1 = adreso + "/t" & nobi & ".haccp"
        If Not My.Computer.FileSystem.FileExists(Path1) Then Exit Sub
        Dim Opis As String = My.Computer.FileSystem.ReadAllText(Path1)
        ' Val reads the leading number, so "6" and "06" both give 6, while empty text gives 0.
        t_dlina = Val(Opis)

    End Sub

    Public Sub sapis()

        ' Both norms are compared through Val, so an empty box counts as 0; for example, a lower
        ' norm "5" with an empty upper norm gives 5 > 0 and shows the first message.
        If Val(Ob2.Text) > Val(Ob1.Text) Then
            MessageBox.Show("Нижня межа норми не може бути більше верхньої", "Помилка")
        End If
        ' Two empty norm boxes are both 0 and reach this message.
        If Val(Ob2.Text) = Val(Ob1.Text) Then
            MessageBox.Show("Нижня межа норми не може бути однаковою з верхньої", "Помилка")
        End If
        ' The name is stored without leading or trailing spaces.
        Dim pr As String = Trim(Ob3.Text)
        mod1 = adreso + "/k" & nobi & ".haccp"
        ' The first write with append False creates or empties the file, and the second appends
        ' the text, so the file ends up holding only the new value.
        My.Computer.FileSystem.WriteAllText(mod1, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mod1, pr, True)
        ' Storing Val of the box keeps only its leading number, so non-numeric input is saved as 0
        ' and "12abc" as "12".
        Dim mu2 As String = Val(Ob2.Text)

        mod1 = adreso + "/kn" & nobi & ".haccp"
        My.Computer.FileSystem.WriteAllText(mod1, String.Empty, False)
        My.Computer.FileSystem.WriteAllText(mod1, mu2, True)
        ' The upper norm is stored the same way, taken from Ob1.
        Dim mu1 As String = Val(Ob1.Text)

        mod1 = adreso + "/kv" & nobi & ".haccp"
        My.Computer.FileSystem.WriteAllText(mod1, String.Empty, False)
        ' After this write all three files of point nobi hold the new values; the flag file is not
        ' touched here.
        My.Computer.FileSystem.WriteAllText(mod1, mu1, True)

    End Sub

End Class
End Namespace
