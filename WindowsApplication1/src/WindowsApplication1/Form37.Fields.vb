' Fills Form37's screen from text files when an item in ListBox2 is selected: pola first blanks
' every label, rich text box and cached string, then reads a title file, eighteen content files
' and nineteen heading files from a module folder under ./moduli/hr. The folder number comes from
' Masif at ListBox1's selection. The content files also carry a suffix from Masif2 at ListBox2's
' selection, while the title and headings are shared by every ListBox2 entry of that module. Each
' loaded text goes both to a control and to a matching form field (Lab3, r1 to r18, L0 to L18),
' and each attempted path is kept in a file_ field. Headings are processed in a fixed order, so
' the last non-empty one decides which pair of buttons ends up visible.
Namespace WindowsApplication1
Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pola takes no arguments and returns nothing; it works only through the form's controls and
    ''' shared fields (mod3, fileExists, the file_ path fields and the cached strings), so like any
    ''' WinForms control access it has to run on the UI thread.
    ''' </summary>
    Sub pola()
        ' With nothing selected in ListBox2, SelectedIndex is -1 and the whole body is skipped,
        ' leaving every control and field as it was; this check covers ListBox2 only, not
        ' ListBox1, whose index is read further down.
        If (ListBox2.SelectedIndex > -1) Then
            ' All nineteen heading labels are blanked first, so a heading whose file is missing
            ' for the new selection shows nothing instead of the text left over from the
            ' previously selected item.
            LabelA.Text = ""
            LabelA1.Text = ""
            LabelA2.Text = ""
            LabelA3.Text = ""
            LabelA4.Text = ""
            LabelA5.Text = ""
            LabelA6.Text = ""
            LabelA7.Text = ""
            LabelA8.Text = ""
            LabelA9.Text = ""
            LabelA10.Text = ""
            LabelA11.Text = ""
            LabelA12.Text = ""
            LabelA13.Text = ""
            LabelA14.Text = ""
            LabelA15.Text = ""
            LabelA16.Text = ""
            LabelA17.Text = ""
            LabelA18.Text = ""

            ' Label3 carries the module title read from file a.
            Label3.Text = ""

            ' The eighteen boxes are emptied for the same reason: a content file that is absent
            ' for the new selection leaves its box blank rather than keeping the earlier text.
            RichTextBox1.Text = ""
            RichTextBox2.Text = ""
            RichTextBox3.Text = ""
            RichTextBox4.Text = ""
            RichTextBox5.Text = ""
            RichTextBox6.Text = ""
            RichTextBox7.Text = ""
            RichTextBox8.Text = ""
            RichTextBox9.Text = ""
            RichTextBox10.Text = ""
            RichTextBox11.Text = ""
            RichTextBox12.Text = ""
            RichTextBox13.Text = ""
            RichTextBox14.Text = ""
            RichTextBox15.Text = ""
            RichTextBox16.Text = ""
            RichTextBox17.Text = ""
            RichTextBox18.Text = ""

            ' The cached strings are reset in step with the controls; Lab3, L0 to L18 and r1 to
            ' r18 only receive new values when the matching file exists, so after pola a missing
            ' file reads as an empty string.
            Lab3 = ""
            L0 = ""
            L1 = ""
            L2 = ""
            L3 = ""
            L4 = ""
            L5 = ""
            L6 = ""
            L7 = ""
            L8 = ""
            L9 = ""
            L10 = ""
            L11 = ""
            L12 = ""
            L13 = ""
            L14 = ""
            L15 = ""
            L16 = ""
            L17 = ""
            L18 = ""

            ' r1 to r18 mirror RichTextBox1 to RichTextBox18 one to one and get exactly the same
            ' text.
            r1 = ""
            r2 = ""
            r3 = ""
            r4 = ""
            r5 = ""
            r6 = ""
            r7 = ""
            r8 = ""
            r9 = ""
            r10 = ""
            r11 = ""
            r12 = ""
            r13 = ""
            r14 = ""
            r15 = ""
            r16 = ""
            r17 = ""
            r18 = ""

            ' The title, heading 1, box 1 and Button1 are always shown for a selected item, even
            ' if none of their files exist; labels and boxes 2 to 18 are only ever made visible in
            ' this method, never hidden, so they keep their earlier visibility unless their own
            ' heading turns out non-empty.
            LabelA.Visible = True
            Label3.Visible = True
            LabelA1.Visible = True
            RichTextBox1.Visible = True
            Button1.Visible = True

            ' datamon is reset to a fixed "monitoring not carried out" status text on every
            ' selection; nothing later in pola changes it.
            datamon = "Моніторинг не проводився"


            ' i1 is the module number that every path below is built from.
            Dim i1 As Integer
            ' Masif maps ListBox1's position to a module number, and the result is concatenated
            ' straight into the paths; for i1 = 5 every file below is looked for in
            ' ./moduli/hr/mod5.
            i1 = Masif(ListBox1.SelectedIndex)

            'название
            Label3.Text = ""
            ' The paths are relative, so they resolve against the process's current working
            ' directory, which need not be the folder of the executable.
            mod3 = "./moduli/hr/mod" & i1 & "/a"
            ' file_lebel3 receives the title path whether or not the file exists, so it always
            ' reflects the current selection after pola runs.
            file_lebel3 = mod3
            ' fileExists and mod3 are form fields reused by every block; each block overwrites
            ' both before testing, so after pola they hold only the results for the last heading
            ' file, tt.
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            ' When the title file is absent, Label3 and Lab3 keep the empty text set by the reset
            ' above.
            If fileExists = True Then
                Dim file_text3 As String
                ' ReadAllText returns the whole file as one string with its line breaks; any
                ' exception it raises, such as for a locked file, is not caught here and ends pola
                ' with all later controls still blank.
                file_text3 = My.Computer.FileSystem.ReadAllText(mod3)
                Label3.Text = file_text3
                Lab3 = file_text3
                file_text3 = ""
            End If

            '1

            mod3 = "./moduli/hr/mod" & i1 & "/b" & Masif2(ListBox2.SelectedIndex)
            ' Content file 1 is letter b followed by the Masif2 value for ListBox2's selection;
            ' with i1 = 5 and a value of 3 the path is ./moduli/hr/mod5/b3. file_r1 stores that
            ' path before the existence test, so it is set even when the file is missing.
            file_r1 = mod3
            ' Content text is copied raw, with no trimming, so leading blank lines or trailing
            ' spaces in the file appear in the box and in r1 alike.
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text3 As String
                file_text3 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox1.Text = file_text3
                r1 = file_text3
                file_text3 = ""
            End If
            '2
            mod3 = "./moduli/hr/mod" & i1 & "/c" & Masif2(ListBox2.SelectedIndex)
            ' Letters run b, c, d, e, f, g, h, i, then k, l, m, n, o, p, q, r, s, t for boxes 1 to
            ' 18; j is skipped, so box 9 reads k and box 18 reads t.
            file_r2 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text4 As String
                file_text4 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox2.Text = file_text4
                r2 = file_text4
                file_text4 = ""
            End If
            '3
            mod3 = "./moduli/hr/mod" & i1 & "/d" & Masif2(ListBox2.SelectedIndex)
            ' Each content block stands alone: a missing d file only leaves box 3 and r3 empty and
            ' does not stop the blocks after it.
            file_r3 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text5 As String
                file_text5 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox3.Text = file_text5
                r3 = file_text5
                file_text5 = ""
            End If
            '4
            mod3 = "./moduli/hr/mod" & i1 & "/e" & Masif2(ListBox2.SelectedIndex)
            ' file_r4 to file_r18 follow the same rule as file_r1: the path is recorded first,
            ' then existence is checked.
            file_r4 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text6 As String
                file_text6 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox4.Text = file_text6
                r4 = file_text6
                file_text6 = ""
            End If
            '5
            mod3 = "./moduli/hr/mod" & i1 & "/f" & Masif2(ListBox2.SelectedIndex)
            file_r5 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text7 As String
                file_text7 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox5.Text = file_text7
                r5 = file_text7
                file_text7 = ""
            End If
            '6
            mod3 = "./moduli/hr/mod" & i1 & "/g" & Masif2(ListBox2.SelectedIndex)
            ' Box 6 uses letter g; with i1 = 5 and a Masif2 value of 3 the path is
            ' ./moduli/hr/mod5/g3.
            file_r6 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text8 As String
                file_text8 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox6.Text = file_text8
                r6 = file_text8
                file_text8 = ""
            End If
            '7
            mod3 = "./moduli/hr/mod" & i1 & "/h" & Masif2(ListBox2.SelectedIndex)
            file_r7 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text9 As String
                file_text9 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox7.Text = file_text9
                r7 = file_text9
                file_text9 = ""
            End If
            '8
            mod3 = "./moduli/hr/mod" & i1 & "/i" & Masif2(ListBox2.SelectedIndex)
            file_r8 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text10 As String
                file_text10 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox8.Text = file_text10
                r8 = file_text10
                file_text10 = ""
            End If
            '9
            mod3 = "./moduli/hr/mod" & i1 & "/k" & Masif2(ListBox2.SelectedIndex)
            ' Box 9 reads letter k, not j; a file named with j is never opened by pola.
            file_r9 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text11 As String
                file_text11 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox9.Text = file_text11
                r9 = file_text11
                file_text11 = ""
            End If
            '10
            mod3 = "./moduli/hr/mod" & i1 & "/l" & Masif2(ListBox2.SelectedIndex)
            file_r10 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text12 As String
                file_text12 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox10.Text = file_text12
                r10 = file_text12
                file_text12 = ""
            End If
            '11
            mod3 = "./moduli/hr/mod" & i1 & "/m" & Masif2(ListBox2.SelectedIndex)
            file_r11 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text13 As String
                file_text13 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox11.Text = file_text13
                r11 = file_text13
                file_text13 = ""
            End If
            '12
            mod3 = "./moduli/hr/mod" & i1 & "/n" & Masif2(ListBox2.SelectedIndex)
            file_r12 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text14 As String
                file_text14 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox12.Text = file_text14
                r12 = file_text14
                file_text14 = ""
            End If
            '13
            mod3 = "./moduli/hr/mod" & i1 & "/o" & Masif2(ListBox2.SelectedIndex)
            ' Box 13 reads letter o with the same suffix as every other content file.
            file_r13 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text15 As String
                file_text15 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox13.Text = file_text15
                r13 = file_text15
                file_text15 = ""
            End If
            '14
            mod3 = "./moduli/hr/mod" & i1 & "/p" & Masif2(ListBox2.SelectedIndex)
            file_r14 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text16 As String
                file_text16 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox14.Text = file_text16
                r14 = file_text16
                file_text16 = ""
            End If
            '15
            mod3 = "./moduli/hr/mod" & i1 & "/q" & Masif2(ListBox2.SelectedIndex)
            file_r15 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text17 As String
                file_text17 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox15.Text = file_text17
                r15 = file_text17
                file_text17 = ""
            End If
            '16
            mod3 = "./moduli/hr/mod" & i1 & "/r" & Masif2(ListBox2.SelectedIndex)
            file_r16 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text18 As String
                file_text18 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox16.Text = file_text18
                r16 = file_text18
                file_text18 = ""
            End If
            '17
            mod3 = "./moduli/hr/mod" & i1 & "/s" & Masif2(ListBox2.SelectedIndex)
            file_r17 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text19 As String
                file_text19 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox17.Text = file_text19
                r17 = file_text19
                file_text19 = ""
            End If
            '18
            mod3 = "./moduli/hr/mod" & i1 & "/t" & Masif2(ListBox2.SelectedIndex)
            ' Box 18 is the last content file; right after it mod3 is reused for the heading
            ' paths, so no content path remains in mod3 once pola returns.
            file_r18 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text20 As String
                file_text20 = My.Computer.FileSystem.ReadAllText(mod3)
                RichTextBox18.Text = file_text20
                r18 = file_text20
                file_text20 = ""
            End If


            'название пункта
            LabelA.Text = "Вимога стандарту"
            ' Heading 0 (file aa) has no Masif2 suffix, so all ListBox2 entries of a module share
            ' the same headings. LabelA gets its fixed default before the file is checked, so a
            ' missing aa still shows the default while L0 stays empty.
            mod3 = "./moduli/hr/mod" & i1 & "/aa"
            file_L0 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text21 As String
                file_text21 = My.Computer.FileSystem.ReadAllText(mod3)
                ' Trimming makes a file of only spaces or line breaks count as empty, so it falls
                ' back to the default as well.
                file_text21 = Trim(file_text21)
                If (file_text21.Length < 1) Then
                    file_text21 = "Вимога стандарту"
                End If

                LabelA.Text = file_text21

                ' Trim here acts on the number returned by Length, so the condition compares that
                ' length with zero; after the default above the length is at least 1, so this
                ' branch always runs when aa exists.
                If (Trim(file_text21.Length) > 0) Then
                    LabelA.Visible = True
                    Label3.Visible = True
                End If
                ' L0 holds the trimmed or defaulted heading, not the raw file text.
                L0 = file_text21
                file_text21 = ""
            End If

            'название пункта
            mod3 = "./moduli/hr/mod" & i1 & "/bb"
            ' Heading 1 (bb) follows the aa pattern with its own default; LabelA1 and RichTextBox1
            ' were already made visible at the start, so the visibility lines in this block have
            ' no further effect.
            file_L1 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                file_text = Trim(file_text)
                If (file_text.Length < 1) Then
                    ' An empty or whitespace-only bb file gives the label and L1 a fixed text
                    ' prompting for a name.
                    file_text = "Введіть назву"
                End If
                LabelA1.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA1.Visible = True
                    RichTextBox1.Visible = True
                End If
                L1 = file_text
                file_text = ""
            End If

            ' From heading 2 (cc) onward the text is neither trimmed nor defaulted: the raw file
            ' goes to the label and the L field, and an empty file leaves the label blank and
            ' visibility untouched.
            mod3 = "./moduli/hr/mod" & i1 & "/cc"
            file_L2 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)

                LabelA2.Text = file_text

                ' Because the text is not trimmed, a file holding only a space or a line break has
                ' length above zero and still switches on the row and its buttons.
                If (Trim(file_text.Length) > 0) Then
                    LabelA2.Visible = True
                    RichTextBox2.Visible = True
                    ' Setting RichTextBox2.Visible a second time has the same effect as once.
                    RichTextBox2.Visible = True

                    ' Buttons come in pairs: heading k, for k from 2 to 17, shows Button k and
                    ' Button 30+k and hides Button1 to Button k-1 and Button32 to Button 30+k-1.
                    ' Here k = 2, so Button2 and Button32 appear and Button1 is hidden.
                    Button1.Visible = False

                    Button2.Visible = True
                    Button32.Visible = True

                End If
                L2 = file_text
                file_text = ""
            End If
            '3
            mod3 = "./moduli/hr/mod" & i1 & "/dd"
            ' Heading 3 (dd) repeats the cc block one step on, so Button3 and Button33 replace
            ' Button2 and Button32. Because headings run in order, the last non-empty one wins:
            ' with cc, dd and ee present the end state shows Button4 and Button34, with Buttons 1
            ' to 3 and 32 to 33 hidden.
            file_L3 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA3.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA3.Visible = True
                    RichTextBox3.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = True
                    Button32.Visible = False
                    Button33.Visible = True
                End If
                ' L3, like L2 and the later L fields, keeps the raw file text including any
                ' whitespace.
                L3 = file_text
                file_text = ""
            End If


            '4
            mod3 = "./moduli/hr/mod" & i1 & "/ee"
            ' Each block hides only buttons below its own pair; buttons above it are not touched,
            ' so if ee is empty, Button5 and Button35 keep whatever visibility they had before
            ' pola ran.
            file_L4 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA4.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA4.Visible = True
                    RichTextBox4.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False

                    Button34.Visible = True

                End If
                L4 = file_text
                file_text = ""
            End If

            '5
            mod3 = "./moduli/hr/mod" & i1 & "/ff"
            ' Heading 5 (ff) shows Button5 and Button35; if ff is the last non-empty heading,
            ' every lower button in both series ends hidden.
            file_L5 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA5.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA5.Visible = True
                    RichTextBox5.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = True

                End If
                L5 = file_text
                file_text = ""
            End If

            '6
            mod3 = "./moduli/hr/mod" & i1 & "/gg"
            ' Heading 6 (gg) pairs Button6 with Button36.
            file_L6 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA6.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA6.Visible = True
                    RichTextBox6.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = True

                End If
                L6 = file_text
                file_text = ""
            End If

            '7
            mod3 = "./moduli/hr/mod" & i1 & "/hh"
            ' Heading 7 (hh) pairs Button7 with Button37.
            file_L7 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA7.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA7.Visible = True
                    RichTextBox7.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = True
                End If
                L7 = file_text
                file_text = ""
            End If

            '8
            mod3 = "./moduli/hr/mod" & i1 & "/ii"
            ' Heading 8 (ii) pairs Button8 with Button38.
            file_L8 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA8.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA8.Visible = True
                    RichTextBox8.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = True
                End If
                L8 = file_text
                file_text = ""
            End If

            '9
            mod3 = "./moduli/hr/mod" & i1 & "/kk"
            ' Heading 9 reads kk, matching content letter k for box 9; no jj file is read.
            file_L9 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA9.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA9.Visible = True
                    RichTextBox9.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = True
                End If
                L9 = file_text
                file_text = ""
            End If

            '10
            mod3 = "./moduli/hr/mod" & i1 & "/ll"
            ' Heading 10 (ll) pairs Button10 with Button40; for example, if only cc and ll are
            ' present, cc first shows Button2 and Button32, then ll hides them and shows Button10
            ' and Button40.
            file_L10 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA10.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA10.Visible = True
                    RichTextBox10.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = True
                End If
                L10 = file_text
                file_text = ""
            End If
            '11
            mod3 = "./moduli/hr/mod" & i1 & "/mm"
            ' Heading 11 (mm) pairs Button11 with Button41.
            file_L11 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA11.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA11.Visible = True
                    RichTextBox11.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = True
                End If
                L11 = file_text
                file_text = ""
            End If
            '12
            mod3 = "./moduli/hr/mod" & i1 & "/nn"
            ' Heading 12 (nn) pairs Button12 with Button42.
            file_L12 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA12.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA12.Visible = True
                    RichTextBox12.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = True
                End If
                L12 = file_text
                file_text = ""
            End If
            '13
            mod3 = "./moduli/hr/mod" & i1 & "/oo"
            ' Heading 13 (oo) pairs Button13 with Button43.
            file_L13 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA13.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA13.Visible = True
                    RichTextBox13.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = True
                End If
                L13 = file_text
                file_text = ""
            End If
            '14
            mod3 = "./moduli/hr/mod" & i1 & "/pp"
            ' Heading 14 (pp) pairs Button14 with Button44.
            file_L14 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA14.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA14.Visible = True
                    RichTextBox14.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = False
                    Button14.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = False
                    Button44.Visible = True
                End If
                L14 = file_text
                file_text = ""
            End If
            '15
            mod3 = "./moduli/hr/mod" & i1 & "/qq"
            ' Heading 15 (qq) pairs Button15 with Button45.
            file_L15 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA15.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA15.Visible = True
                    RichTextBox15.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = False
                    Button14.Visible = False
                    Button15.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = False
                    Button44.Visible = False
                    Button45.Visible = True
                End If
                L15 = file_text
                file_text = ""
            End If
            '16
            mod3 = "./moduli/hr/mod" & i1 & "/rr"
            ' Heading 16 (rr) pairs Button16 with Button46.
            file_L16 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA16.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA16.Visible = True
                    RichTextBox16.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = False
                    Button14.Visible = False
                    Button15.Visible = False
                    Button16.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = False
                    Button44.Visible = False
                    Button45.Visible = False
                    Button46.Visible = True
                End If
                L16 = file_text
                file_text = ""
            End If
            '17
            mod3 = "./moduli/hr/mod" & i1 & "/ss"
            ' Heading 17 (ss) is the last one that follows the pair rule, showing Button17 and
            ' Button47.
            file_L17 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA17.Text = file_text

                If (Trim(file_text.Length) > 0) Then
                    LabelA17.Visible = True
                    RichTextBox17.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = False
                    Button14.Visible = False
                    Button15.Visible = False
                    Button16.Visible = False
                    Button17.Visible = True
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = False
                    Button44.Visible = False
                    Button45.Visible = False
                    Button46.Visible = False
                    Button47.Visible = True
                End If
                L17 = file_text
                file_text = ""
            End If


            '18
            mod3 = "./moduli/hr/mod" & i1 & "/tt"
            ' Heading 18 (tt) departs from the pair rule: it hides Button1 to Button17 and
            ' Button32 to Button47 and shows only Button48, with no Button18 made visible.
            file_L18 = mod3
            fileExists = My.Computer.FileSystem.FileExists(mod3)
            If fileExists = True Then
                Dim file_text As String
                file_text = My.Computer.FileSystem.ReadAllText(mod3)
                LabelA18.Text = file_text

                ' As with the other raw headings, a tt file of only whitespace still passes this
                ' length test.
                If (Trim(file_text.Length) > 0) Then
                    LabelA18.Visible = True
                    RichTextBox18.Visible = True

                    Button1.Visible = False

                    Button2.Visible = False

                    Button3.Visible = False
                    Button4.Visible = False
                    Button5.Visible = False
                    Button6.Visible = False
                    Button7.Visible = False
                    Button8.Visible = False
                    Button9.Visible = False
                    Button10.Visible = False
                    Button11.Visible = False
                    Button12.Visible = False
                    Button13.Visible = False
                    Button14.Visible = False
                    Button15.Visible = False
                    Button16.Visible = False
                    ' Button17, shown by a non-empty ss, is hidden here once tt is non-empty.
                    Button17.Visible = False
                    Button32.Visible = False
                    Button33.Visible = False
                    Button34.Visible = False
                    Button35.Visible = False
                    Button36.Visible = False
                    Button37.Visible = False
                    Button38.Visible = False
                    Button39.Visible = False
                    Button40.Visible = False
                    Button41.Visible = False
                    Button42.Visible = False
                    Button43.Visible = False
                    Button44.Visible = False
                    Button45.Visible = False
                    Button46.Visible = False
                    Button47.Visible = False
                    ' Button48 is the only button pola makes visible for heading 18.
                    Button48.Visible = True
                End If
                ' L18 keeps the raw tt text; as with every other L field, it stays empty when the
                ' file is missing.
                L18 = file_text
                file_text = ""
            End If


        End If
    End Sub
End Class
End Namespace
