Namespace WindowsApplication1
''' <summary>
''' Runs one part-2 monitoring (./moduli/moduli/mod&lt;numerato&gt;/): the operator picks himself in
''' Form11 and gives his password, then records the result. The record is what Form15 reads:
''' &lt;yy&gt;/&lt;yyMMddHHmm&gt;.haccp with the side files .n, .r, .detal and .holod.
''' </summary>
Public Class Form16

    Public numerato As Integer
    Public f11 As New Form11
    Const razd As String = "#12131415161718#"
    Dim papka, oper, parol As String
    Dim sameri As Boolean

    ' Form14 reuses one instance for every monitoring, so the folder is read on every show.
    Private Sub Form16_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        papka = "./moduli/moduli/mod" & numerato & "/"
        Label1.Text = chitat("protokol.haccp")
        TextBox4.Text = "Тип контролю: " & chitat("nasv.haccp") & vbCrLf & "Інструкція з проведення:" & vbCrLf &
            chitat("instrukcia.haccp") & vbCrLf & "Вимога нормативного документа: " & chitat("gran.haccp")
        oper = "" : parol = ""
        Label2.Text = "Оператор HACCP не вибраний"
        TextBox1.Text = "" : TextBox2.Text = "" : TextBox3.Text = "" : TextBox5.Text = "" : TextBox6.Text = ""
        RadioButton1.Checked = True
        Panel1.Enabled = False
        If ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 0
        If My.Computer.FileSystem.FileExists(papka & "laborator.haccp") Then
            Label7.Text = "Протокол лабораторних досліджень (номер, ким виданий, дата видачі):"
        Else
            Label7.Text = "Примітка:"
        End If
        ' The measurement points that are on (t<n> = 6), with the names and limits Form6 keeps.
        sameri = My.Computer.FileSystem.FileExists(papka & "sameri.haccp")
        DataGridView1.Rows.Clear()
        DataGridView1.Visible = sameri
        If sameri Then
            For n = 1 To 18
                If Val(chitat("t" & n & ".haccp")) = 6 Then
                    DataGridView1.Rows.Add(chitat("k" & n & ".haccp"), chitat("kn" & n & ".haccp"), chitat("kv" & n & ".haccp"), "")
                End If
            Next
        End If
    End Sub

    ' A file of the monitoring as text to show ("" when missing).
    Function chitat(imya As String) As String
        If Not My.Computer.FileSystem.FileExists(papka & imya) Then Return ""
        Return Trim(My.Computer.FileSystem.ReadAllText(papka & imya).Replace("<br>", vbCrLf).Replace("<b>", "").Replace("</b>", ""))
    End Function

    ' The operator chooses himself in the operators register.
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        f11.f11oper = "" : f11.f11parol = ""
        f11.WindowState = FormWindowState.Normal
        f11.ShowDialog()
        oper = Trim(f11.f11oper) : parol = Trim(f11.f11parol)
        If oper.Length < 2 Then
            oper = ""
            Label2.Text = "Оператор HACCP не вибраний"
        Else
            Label2.Text = "Оператор HACCP - " & oper
        End If
    End Sub

    ' The result can be entered only after the chosen operator's password.
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If oper = "" Then
            MessageBox.Show("Потрібно вибрати оператора HACCP", "Повідомлення")
        ElseIf Trim(TextBox1.Text) <> parol Then
            MessageBox.Show(" Введіть правильний пароль оператора", "Повідомлення")
        Else
            Panel1.Enabled = True
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim nevid As String = ""
        Dim holod As String = ""
        ' Each reading is checked against its limits as Form5 does: one at or outside them is a
        ' nonconformity.
        For Each r As DataGridViewRow In DataGridView1.Rows
            Dim pok As String = Trim(CStr(r.Cells(3).Value))
            If pok = "" Then
                MessageBox.Show("Введіть показання приладів", "Повідомлення")
                Exit Sub
            End If
            holod = holod & r.Cells(0).Value & razd & r.Cells(1).Value & razd & r.Cells(2).Value & razd & pok & razd
            If poza_norm(pok, CStr(r.Cells(1).Value), CStr(r.Cells(2).Value)) Then
                nevid = nevid & r.Cells(0).Value & ": " & pok & " (норма " & r.Cells(1).Value & " - " & r.Cells(2).Value & ")" & vbCrLf
            End If
        Next
        If RadioButton2.Checked Then
            If Trim(TextBox2.Text).Length < 3 Then
                MessageBox.Show("Опишіть характер виявлених порушень", "Повідомлення")
                Exit Sub
            End If
            nevid = Trim(TextBox2.Text) & vbCrLf & nevid
        End If
        zapis(Trim(nevid), holod, Trim(TextBox3.Text))
        Close()
    End Sub

    ''' <summary>
    ''' Writes the run: the record (kind, "dd.MM.yy   в HH:mm", instructions, -, paper-file code,
    ''' operator, extra caption, extra value, each followed by the delimiter), .detal (the
    ''' programme's name), .n and .r when a nonconformity was found, .holod for measurements;
    ''' then 1.haccp = the stamp and an emptied otlog.haccp.
    ''' </summary>
    Sub zapis(nevid As String, holod As String, rishennia As String)
        Dim t As Date = Date.Now
        Dim ic As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        Dim sap As String = t.ToString("yyMMddHHmm", ic)
        Dim dir As String = papka & t.ToString("yy", ic)
        If Not My.Computer.FileSystem.DirectoryExists(dir) Then My.Computer.FileSystem.CreateDirectory(dir)
        Dim vid As String = chitat("nasv.haccp")
        If vid = "" Then vid = Label1.Text
        Dim instr As String = ""
        If My.Computer.FileSystem.FileExists(papka & "instrukcia.haccp") Then instr = My.Computer.FileSystem.ReadAllText(papka & "instrukcia.haccp")
        Dim pole() As String = {vid, t.ToString("dd.MM.yy", ic) & "   в " & t.ToString("HH:mm", ic), instr, "-", TextBox5.Text, oper, Label7.Text, TextBox6.Text}
        Dim sss As String = ""
        For Each p As String In pole
            sss = sss & Trim(p).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>") & razd
        Next
        Dim imya As String = dir & "/" & sap
        My.Computer.FileSystem.WriteAllText(imya & ".haccp", sss, False)
        My.Computer.FileSystem.WriteAllText(imya & ".detal", Label1.Text, False)
        If nevid <> "" Then
            My.Computer.FileSystem.WriteAllText(imya & ".n", nevid, False)
            If rishennia <> "" Then My.Computer.FileSystem.WriteAllText(imya & ".r", rishennia, False)
        End If
        If sameri Then My.Computer.FileSystem.WriteAllText(imya & ".holod", holod, False)
        My.Computer.FileSystem.WriteAllText(papka & "1.haccp", sap, False)
        My.Computer.FileSystem.WriteAllText(papka & "otlog.haccp", String.Empty, False)
        ' In network mode what was written goes to the same path under the server folder too.
        S_pusk = 0
        For Each fail In {imya & ".haccp", imya & ".detal", imya & ".n", imya & ".r", imya & ".holod", papka & "1.haccp", papka & "otlog.haccp"}
            If My.Computer.FileSystem.FileExists(fail) Then sapis_set_fail(fail, "moduli\moduli")
        Next
    End Sub

    ' Postpones the monitoring: otlog.haccp gets the yyMMddHHmm stamp of now plus the hours chosen.
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim godyn As Integer = Val(ComboBox1.Text)
        If godyn < 1 Then godyn = 1
        My.Computer.FileSystem.WriteAllText(papka & "otlog.haccp", Date.Now.AddHours(godyn).ToString("yyMMddHHmm", System.Globalization.CultureInfo.InvariantCulture), False)
        Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
End Namespace
