' Edits and grows a column of caption labels (LabelA to LabelA18) and text boxes (RichTextBox1 to
' RichTextBox18) for the item selected in ListBox1, with their text kept in files under
' "./moduli/hr/mod" followed by Masif of the selected index. Clicking a caption or a box passes a
' file path and its current text to f7, shows it modally, and calls pola once it returns. In the
' Add region, fields are revealed and removed from the bottom one at a time: an add button writes
' a prompt caption and shows the next field, and a remove button asks Form45 for confirmation,
' empties the caption file and calls ocis to empty that field's per-row files. Each add and remove
' first calls sapr_sohr and acts only when S_sapr_sohr is 1, and they all share the mod3 and bukv
' fields.
Namespace WindowsApplication1
Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption 4 runs the same steps as redag, written inline, with file_L4 and L4. Both values are
    ''' set before ShowDialog because the call is modal and blocks, so anything set after it would
    ''' come too late for this edit.
    ''' </summary>
    Private Sub LabelA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA4.Click
        f7.otkr_file = file_L4
        f7.tekst_file = L4
        ' The box size and window state are set again on every open, so each edit starts from the
        ' same layout whatever an earlier session left behind.
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        ' ShowDialog blocks until f7 closes, so pola on the next line always runs after the edit
        ' is finished, never during it.
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 5 uses file_L5 and L5 and is otherwise identical to LabelA4_Click. Any change to how
    ''' f7 is prepared has to be repeated in every one of these handlers and in redag.
    ''' </summary>
    Private Sub LabelA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA5.Click
        f7.otkr_file = file_L5
        f7.tekst_file = L5
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 6 uses file_L6 and L6 and repeats the same inline f7 setup, modal show and pola
    ''' call.
    ''' </summary>
    Private Sub LabelA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA6.Click
        f7.otkr_file = file_L6
        f7.tekst_file = L6
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 7 uses file_L7 and L7, with the same setup, modal show and follow-up pola call as
    ''' the other caption handlers.
    ''' </summary>
    Private Sub LabelA7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA7.Click
        f7.otkr_file = file_L7
        f7.tekst_file = L7
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 8 uses file_L8 and L8, with the same steps in the same order as LabelA4_Click.
    ''' </summary>
    Private Sub LabelA8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA8.Click
        f7.otkr_file = file_L8
        f7.tekst_file = L8
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 9 uses file_L9 and L9, with the same fixed size, Normal window state and modal show.
    ''' </summary>
    Private Sub LabelA9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA9.Click
        f7.otkr_file = file_L9
        f7.tekst_file = L9
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 10 uses file_L10 and L10, with the same inline copy of the redag steps followed by
    ''' pola.
    ''' </summary>
    Private Sub LabelA10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA10.Click
        f7.otkr_file = file_L10
        f7.tekst_file = L10
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 11 uses file_L11 and L11. The path and the text must come from the same index, or
    ''' the editor would show one caption's text while writing to another caption's file.
    ''' </summary>
    Private Sub LabelA11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA11.Click
        f7.otkr_file = file_L11
        f7.tekst_file = L11
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 12 uses file_L12 and L12, with the same setup, modal show and pola call.
    ''' </summary>
    Private Sub LabelA12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA12.Click
        f7.otkr_file = file_L12
        f7.tekst_file = L12
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 13 uses file_L13 and L13, with the same steps as the other caption handlers.
    ''' </summary>
    Private Sub LabelA13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA13.Click
        f7.otkr_file = file_L13
        f7.tekst_file = L13
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 14 uses file_L14 and L14, with the same steps as the other caption handlers.
    ''' </summary>
    Private Sub LabelA14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA14.Click
        f7.otkr_file = file_L14
        f7.tekst_file = L14
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 15 uses file_L15 and L15, with the same steps as the other caption handlers.
    ''' </summary>
    Private Sub LabelA15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA15.Click
        f7.otkr_file = file_L15
        f7.tekst_file = L15
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 16 uses file_L16 and L16, with the same steps as the other caption handlers.
    ''' </summary>
    Private Sub LabelA16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA16.Click
        f7.otkr_file = file_L16
        f7.tekst_file = L16
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 17 uses file_L17 and L17, with the same steps as the other caption handlers.
    ''' </summary>
    Private Sub LabelA17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA17.Click
        f7.otkr_file = file_L17
        f7.tekst_file = L17
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Caption 18, the last field, uses file_L18 and L18, with the same steps as the other caption
    ''' handlers.
    ''' </summary>
    Private Sub LabelA18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA18.Click
        f7.otkr_file = file_L18
        f7.tekst_file = L18
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
        pola()
    End Sub

    ''' <summary>
    ''' Captions 0 to 3 (LabelA is the caption of the section name, file aa): Form7 on the caption
    ''' file, as LabelA4_Click.
    ''' </summary>
    Private Sub LabelA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA.Click, LabelA1.Click, LabelA2.Click, LabelA3.Click
        ' The position of sender in this array picks the entry in both arrays below, so all three
        ' lists must stay in the same order. Sender is always one of the four handled labels, so n
        ' is 0 to 3. A label added to the Handles list but not to this array would give n = -1,
        ' and files(-1) would throw.
        Dim n As Integer = Array.IndexOf(New Object() {LabelA, LabelA1, LabelA2, LabelA3}, sender)
        ' Both arrays are built on each click, so they hold the current values of the fields at
        ' that moment. For example, a click on LabelA2 gives n = 2 and passes file_L2 and L2.
        Dim files() As String = {file_L0, file_L1, file_L2, file_L3}
        Dim texts() As String = {L0, L1, L2, L3}
        redag(files(n), texts(n))
        pola()
    End Sub

    ''' <summary>
    ''' The texts of the chosen subsection: Form7 on the file pola read into the box.
    ''' </summary>
    Private Sub RichTextBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click, RichTextBox2.Click, RichTextBox3.Click, RichTextBox4.Click, RichTextBox5.Click, RichTextBox6.Click, RichTextBox7.Click, RichTextBox8.Click, RichTextBox9.Click, RichTextBox10.Click, RichTextBox11.Click, RichTextBox12.Click, RichTextBox13.Click, RichTextBox14.Click, RichTextBox15.Click, RichTextBox16.Click, RichTextBox17.Click, RichTextBox18.Click
        ' The same lookup as for the captions, covering 18 boxes. A click on RichTextBox5 gives n
        ' = 4, which selects file_r5 and r5. The order of this array must match the order of the
        ' two arrays below it.
        Dim n As Integer = Array.IndexOf(New Object() {RichTextBox1, RichTextBox2, RichTextBox3, RichTextBox4, RichTextBox5, RichTextBox6, RichTextBox7, RichTextBox8, RichTextBox9, RichTextBox10, RichTextBox11, RichTextBox12, RichTextBox13, RichTextBox14, RichTextBox15, RichTextBox16, RichTextBox17, RichTextBox18}, sender)
        Dim files() As String = {file_r1, file_r2, file_r3, file_r4, file_r5, file_r6, file_r7, file_r8, file_r9, file_r10, file_r11, file_r12, file_r13, file_r14, file_r15, file_r16, file_r17, file_r18}
        Dim texts() As String = {r1, r2, r3, r4, r5, r6, r7, r8, r9, r10, r11, r12, r13, r14, r15, r16, r17, r18}
        ' Here redag opens the editor and returns only after it closes, so pola runs after the
        ' edit.
        redag(files(n), texts(n))
        pola()
    End Sub

    ''' <summary>
    ''' Opens f7 (Form7) modally on fil with tekst as its starting text; f7 writes the file on Ok.
    ''' </summary>
    Sub redag(ByVal fil As String, ByVal tekst As String)
        f7.otkr_file = fil
        f7.tekst_file = tekst
        ' The same fixed size and Normal state are used as in the inline caption handlers, so both
        ' ways of opening f7 look the same.
        f7.TextBox1.Size = New System.Drawing.Size(709, 471)
        f7.WindowState = FormWindowState.Normal
        f7.ShowDialog()
    End Sub


#Region "Add"

    ''' <summary>
    ''' Adds field 2. Each add button in this region hides itself and its remove partner, then shows
    ''' the next caption, box, add button and remove button. Because of this, only the bottom field
    ''' ever has a visible remove button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The add goes ahead only when S_sapr_sohr is 1 after this call. For any other value,
        ' nothing is shown and no file is written.
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button1.Visible = False
            LabelA2.Visible = True
            LabelA2.Text = "Введіть назву"
            RichTextBox2.Visible = True
            Button2.Visible = True
            Button32.Visible = True
            ' The path is built from the item selected in ListBox1, and the two-letter file name
            ' marks the field: cc for field 2, dd for 3, and so on up to tt for 18, with j
            ' skipped. mod3 is a shared field, so it is set again right before each write.
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/cc"
            ' Passing False overwrites the caption file with the prompt that the label now shows,
            ' so the file and the label start with the same text.
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 2 and brings back Button1. Each remove button asks for confirmation in a new
    ''' Form45, and only dr.Dialog = 1 changes anything. Any other result leaves the files and the
    ''' layout as they were.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/cc"
                ' The caption file is overwritten with empty text rather than deleted, so a later
                ' add can overwrite the same path again.
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button1.Visible = True
                LabelA2.Visible = False
                RichTextBox2.Visible = False
                Button2.Visible = False
                Button32.Visible = False
                ' bukv must be set before ocis runs, because ocis builds its file names and picks
                ' the box to clear from bukv. Here c empties the c files for every row and clears
                ' RichTextBox2.
                bukv = "c"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds field 3 (caption file dd) and hides Button2 and Button32, so field 2 can no longer be
    ''' removed while field 3 is shown.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button2.Visible = False
            Button32.Visible = False
            LabelA3.Visible = True
            LabelA3.Text = "Введіть назву"
            RichTextBox3.Visible = True
            Button3.Visible = True
            Button33.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/dd"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 3. It empties the file dd, shows Button2 and Button32 again so field 2 becomes
    ''' removable, and clears the d files through ocis.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/dd"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button2.Visible = True
                Button32.Visible = True
                LabelA3.Visible = False
                RichTextBox3.Visible = False
                Button3.Visible = False
                Button33.Visible = False
                bukv = "d"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 4 (caption file ee) and shows Button4 and Button34 for the next step.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button3.Visible = False
            Button33.Visible = False
            LabelA4.Visible = True
            LabelA4.Text = "Введіть назву"
            RichTextBox4.Visible = True
            Button4.Visible = True
            Button34.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ee"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 4. It empties ee, brings back Button3 and Button33, and passes e to ocis.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ee"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button3.Visible = True
                Button33.Visible = True
                LabelA4.Visible = False
                RichTextBox4.Visible = False
                Button4.Visible = False
                Button34.Visible = False
                bukv = "e"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 5 (caption file ff) and shows Button5 and Button35.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button4.Visible = False
            Button34.Visible = False
            LabelA5.Visible = True
            LabelA5.Text = "Введіть назву"
            RichTextBox5.Visible = True
            Button5.Visible = True
            Button35.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ff"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 5. It empties ff, brings back Button4 and Button34, and passes f to ocis.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ff"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button4.Visible = True
                Button34.Visible = True
                LabelA5.Visible = False
                RichTextBox5.Visible = False
                Button5.Visible = False
                Button35.Visible = False
                bukv = "f"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 6 (caption file gg) and shows Button6 and Button36.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button5.Visible = False
            Button35.Visible = False
            LabelA6.Visible = True
            LabelA6.Text = "Введіть назву"
            RichTextBox6.Visible = True
            Button6.Visible = True
            Button36.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/gg"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 6. It empties gg, brings back Button5 and Button35, and passes g to ocis.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/gg"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button5.Visible = True
                Button35.Visible = True
                LabelA6.Visible = False
                RichTextBox6.Visible = False
                Button6.Visible = False
                Button36.Visible = False
                bukv = "g"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 7 (caption file hh) and shows Button7 and Button37.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button6.Visible = False
            Button36.Visible = False
            LabelA7.Visible = True
            LabelA7.Text = "Введіть назву"
            RichTextBox7.Visible = True
            Button7.Visible = True
            Button37.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/hh"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 7. It empties hh, brings back Button6 and Button36, and passes h to ocis.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/hh"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button6.Visible = True
                Button36.Visible = True
                LabelA7.Visible = False
                RichTextBox7.Visible = False
                Button7.Visible = False
                Button37.Visible = False
                bukv = "h"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 8 (caption file ii) and shows Button8 and Button38.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button7.Visible = False
            Button37.Visible = False
            LabelA8.Visible = True
            LabelA8.Text = "Введіть назву"
            RichTextBox8.Visible = True
            Button8.Visible = True
            Button38.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ii"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 8. It empties ii, brings back Button7 and Button37, and passes i to ocis.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ii"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button7.Visible = True
                Button37.Visible = True
                LabelA8.Visible = False
                RichTextBox8.Visible = False
                Button8.Visible = False
                Button38.Visible = False
                bukv = "i"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 9. Its caption file is kk, because the letter sequence goes from i straight to k.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button8.Visible = False
            Button38.Visible = False
            LabelA9.Visible = True
            LabelA9.Text = "Введіть назву"
            RichTextBox9.Visible = True
            Button9.Visible = True
            Button39.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/kk"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 9. It empties kk, brings back Button8 and Button38, and passes k to ocis,
    ''' which maps k to RichTextBox9.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/kk"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button8.Visible = True
                Button38.Visible = True
                LabelA9.Visible = False
                RichTextBox9.Visible = False
                Button9.Visible = False
                Button39.Visible = False
                bukv = "k"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 10 (caption file ll) and shows Button10 and Button40.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button9.Visible = False
            Button39.Visible = False
            LabelA10.Visible = True
            LabelA10.Text = "Введіть назву"
            RichTextBox10.Visible = True
            Button10.Visible = True
            Button40.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ll"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 10. It empties ll, brings back Button9 and Button39, and passes l to ocis.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ll"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button9.Visible = True
                Button39.Visible = True
                LabelA10.Visible = False
                RichTextBox10.Visible = False
                Button10.Visible = False
                Button40.Visible = False
                bukv = "l"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 11 (caption file mm) and shows Button11 and Button41.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button10.Visible = False
            Button40.Visible = False
            LabelA11.Visible = True
            LabelA11.Text = "Введіть назву"
            RichTextBox11.Visible = True
            Button11.Visible = True
            Button41.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/mm"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 11. It empties mm, brings back Button10 and Button40, and passes m to ocis.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/mm"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button10.Visible = True
                Button40.Visible = True
                LabelA11.Visible = False
                RichTextBox11.Visible = False
                Button11.Visible = False
                Button41.Visible = False
                bukv = "m"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 12 (caption file nn) and shows Button12 and Button42.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button11.Visible = False
            Button41.Visible = False
            LabelA12.Visible = True
            LabelA12.Text = "Введіть назву"
            RichTextBox12.Visible = True
            Button12.Visible = True
            Button42.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/nn"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 12. It empties nn, brings back Button11 and Button41, and passes n to ocis.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/nn"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button11.Visible = True
                Button41.Visible = True
                LabelA12.Visible = False
                RichTextBox12.Visible = False
                Button12.Visible = False
                Button42.Visible = False
                bukv = "n"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 13 (caption file oo) and shows Button13 and Button43.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button12.Visible = False
            Button42.Visible = False
            LabelA13.Visible = True
            LabelA13.Text = "Введіть назву"
            RichTextBox13.Visible = True
            Button13.Visible = True
            Button43.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/oo"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 13. It empties oo, brings back Button12 and Button42, and passes o to ocis.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/oo"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button12.Visible = True
                Button42.Visible = True
                LabelA13.Visible = False
                RichTextBox13.Visible = False
                Button13.Visible = False
                Button43.Visible = False
                bukv = "o"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 14 (caption file pp) and shows Button14 and Button44.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button13.Visible = False
            Button43.Visible = False
            LabelA14.Visible = True
            LabelA14.Text = "Введіть назву"
            RichTextBox14.Visible = True
            Button14.Visible = True
            Button44.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/pp"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 14. It empties pp, brings back Button13 and Button43, and passes p to ocis.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/pp"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button13.Visible = True
                Button43.Visible = True
                LabelA14.Visible = False
                RichTextBox14.Visible = False
                Button14.Visible = False
                Button44.Visible = False
                bukv = "p"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 15 (caption file qq) and shows Button15 and Button45.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button14.Visible = False
            Button44.Visible = False
            LabelA15.Visible = True
            LabelA15.Text = "Введіть назву"
            RichTextBox15.Visible = True
            Button15.Visible = True
            Button45.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/qq"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 15. It empties qq, brings back Button14 and Button44, and passes q to ocis.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/qq"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button14.Visible = True
                Button44.Visible = True
                LabelA15.Visible = False
                RichTextBox15.Visible = False
                Button15.Visible = False
                Button45.Visible = False
                bukv = "q"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 16 (caption file rr) and shows Button16 and Button46.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button15.Visible = False
            Button45.Visible = False
            LabelA16.Visible = True
            LabelA16.Text = "Введіть назву"
            RichTextBox16.Visible = True
            Button16.Visible = True
            Button46.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/rr"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 16. It empties rr, brings back Button15 and Button45, and passes r to ocis.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/rr"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button15.Visible = True
                Button45.Visible = True
                LabelA16.Visible = False
                RichTextBox16.Visible = False
                Button16.Visible = False
                Button46.Visible = False
                bukv = "r"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 17 (caption file ss) and shows Button17 and Button47.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button16.Visible = False
            Button46.Visible = False
            LabelA17.Visible = True
            LabelA17.Text = "Введіть назву"
            RichTextBox17.Visible = True
            Button17.Visible = True
            Button47.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ss"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 17. It empties ss, brings back Button16 and Button46, and passes s to ocis.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/ss"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button16.Visible = True
                Button46.Visible = True
                LabelA17.Visible = False
                RichTextBox17.Visible = False
                Button17.Visible = False
                Button47.Visible = False
                bukv = "s"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds field 18 (caption file tt), the last one. Only the remove button Button48 is shown,
    ''' with no further add button, so the column stops at 18 fields.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Button17.Visible = False
            Button47.Visible = False
            LabelA18.Visible = True
            LabelA18.Text = "Введіть назву"
            RichTextBox18.Visible = True
            Button48.Visible = True
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/tt"
            My.Computer.FileSystem.WriteAllText(mod3, "Введіть назву", False)
        End If
    End Sub
    ''' <summary>
    ''' Removes field 18. It empties tt, brings back Button17 and Button47 so field 18 can be added
    ''' again, and passes t to ocis.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        sapr_sohr()
        If S_sapr_sohr = 1 Then
            Dim dr As New Form45
            dr.Label1.Text = "Видалити нижнє текстове поле"
            dr.ShowDialog()
            If dr.Dialog = 1 Then
                mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/tt"
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
                Button17.Visible = True
                Button47.Visible = True
                LabelA18.Visible = False
                RichTextBox18.Visible = False
                Button48.Visible = False
                bukv = "t"
                ocis()
            End If
            If dr.Dialog = 2 Then
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Empties the texts of the item whose caption was just removed (letter bukv) in every
    ''' subsection of the section, so adding the item again starts blank.
    ''' </summary>
    Sub ocis()
        ' ocis overwrites the shared mod3 on each pass, so after it returns mod3 holds the path of
        ' the last ListBox2 row, not the caption file.
        Dim j As Integer
        ' There is one path for each row of ListBox2. If ListBox2 is empty, the loop does nothing
        ' and only the matching box below is cleared.
        For j = 0 To ListBox2.Items.Count - 1
            ' The file name is the single letter in bukv followed by Masif2 of the row. For
            ' example, bukv c and row 0 give the path ending in "/c" followed by Masif2(0).
            mod3 = "./moduli/hr/mod" & Masif(ListBox1.SelectedIndex) & "/" & bukv & Masif2(j)
            ' Only files that already exist are emptied, so rows that never had text for this
            ' field do not get new empty files.
            If My.Computer.FileSystem.FileExists(mod3) = True Then
                My.Computer.FileSystem.WriteAllText(mod3, "", False)
            End If
        Next
        ' This maps each letter to its box: b to RichTextBox1 through t to RichTextBox18, with j
        ' skipped in the same way as in the caption file names. A letter not listed leaves every
        ' box unchanged.
        Select Case bukv
            Case "b" : RichTextBox1.Text = ""
            Case "c" : RichTextBox2.Text = ""
            Case "d" : RichTextBox3.Text = ""
            Case "e" : RichTextBox4.Text = ""
            Case "f" : RichTextBox5.Text = ""
            Case "g" : RichTextBox6.Text = ""
            Case "h" : RichTextBox7.Text = ""
            Case "i" : RichTextBox8.Text = ""
            Case "k" : RichTextBox9.Text = ""
            Case "l" : RichTextBox10.Text = ""
            Case "m" : RichTextBox11.Text = ""
            Case "n" : RichTextBox12.Text = ""
            Case "o" : RichTextBox13.Text = ""
            Case "p" : RichTextBox14.Text = ""
            Case "q" : RichTextBox15.Text = ""
            Case "r" : RichTextBox16.Text = ""
            Case "s" : RichTextBox17.Text = ""
            Case "t" : RichTextBox18.Text = ""
        End Select
    End Sub

End Class
End Namespace
