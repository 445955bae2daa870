' Copies files from a network share to matching paths under the working directory, adding only
' files that are missing locally, and reports how many were copied. Load reads the share root from
' the first line of moduli\set.txt and preselects a two-digit year in S_god. Button1 checks the
' network and the share folder, then starts Timer1. The tick runs replikacia for S_god, and also
' for the year before when no local marker file exists. The shared counter fo accumulates copies
' across both passes.
Namespace WindowsApplication1
Public Class Form66
    Dim S_cislo As Integer
    Dim S_str, S_str1, S_sm, S_put, S_F_user, S_F_server, S_fileContents, S_data, S_god As String
    Dim S_papka As String
    Dim S_files As ObjectModel.ReadOnlyCollection(Of String)

    ''' <summary>
    ''' Running total of copied files. It is never reset, so Timer1_Tick gets per-year counts by
    ''' taking differences.
    ''' </summary>
    Dim fo As Integer = 0

    Private Sub Form66_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Label6 is sized to cover the form and stays hidden until Button1 shows it during the
        ' copy.
        Label6.Size = New System.Drawing.Size(370, 246)
        Label6.Location = New System.Drawing.Point(12, 7)
        Label6.Visible = False
        Label6.BringToFront()

        If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
            ' Only the first line of the file is used, trimmed on both sides.
            S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
            If S_put.IndexOf(vbCrLf) > -1 Then
                S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
            End If
        End If

        ' One trailing slash is removed so that later "\" joins do not double it. The emptiness
        ' check also covers a missing set.txt, where S_put stays Nothing and Substring would
        ' throw.
        If Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "\" Then
            S_put = S_put.Substring(0, S_put.Length - 1)
        ElseIf Not String.IsNullOrEmpty(S_put) AndAlso S_put.Substring(S_put.Length - 1) = "/" Then
            S_put = S_put.Substring(0, S_put.Length - 1)
        End If

        Label1.Text = S_put & "\" & S_katalog

        ' подстановка года

        S_data = Data_cas2()

        ' Characters 8–9 of the Data_cas2 result are taken as the year. This needs a string of at
        ' least 10 characters.
        S_god = S_data.Substring(8, 2)

        ' A String plus an Integer adds numerically here, so "24" becomes 2024.
        ComboBox1.Text = S_god + 2000

        For i = 2012 To 2100
            ComboBox1.Items.Add(i)
        Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label6.Visible = True
        If My.Computer.Network.IsAvailable Then
            ' контроль существования основного сетевого ресурса
            If My.Computer.FileSystem.DirectoryExists(S_put & "\" & S_katalog) Then
                ' The copy runs in the tick rather than here, so the message loop can paint Label6
                ' before the blocking work starts.
                Timer1.Start()

            Else
                MessageBox.Show(" Не могу найти сетевой ресурс " + S_put & "\" & S_katalog, "Сообщение")
                Me.Close()
            End If
        Else
            MessageBox.Show(" Нет сети", "Сообщение")
            Me.Close()
        End If

    End Sub
    Sub replikacia()
        If My.Computer.Network.IsAvailable Then
            If My.Computer.FileSystem.DirectoryExists(S_put) Then


                ' A folder is copied only when its year folder exists locally, protokol.haccp
                ' exists there or S_protokol is 1, and the same year folder exists on the share.
                For j = 1 To 10000
                    S_papka = S_prefix & (S_koren + j)
                    S_sm = Application.StartupPath
                    S_str = ""
                    S_str1 = ""
                    S_F_user = ""
                    S_F_server = ""


                    ' Обновление журналов  за 2012 год и последующие

                    If My.Computer.FileSystem.DirectoryExists(S_katalog & "\" & S_papka & "\" & S_god) _
                               AndAlso (My.Computer.FileSystem.FileExists(S_katalog & "\" & S_papka & "\protokol.haccp") _
                                    Or S_protokol = 1) Then

                        If My.Computer.FileSystem.DirectoryExists(S_put & "\" & S_katalog & "\" & S_papka & "\" & S_god) Then

                            'сбор всех файлов
                            S_files =
                              My.Computer.FileSystem.GetFiles(
                              S_put & "\" & S_katalog & "\" & S_papka & "\" & S_god,
                              FileIO.SearchOption.SearchAllSubDirectories, "*")

                            ' Сколько всего файлов

                            S_cislo = S_files.Count
                            For i = 0 To S_cislo - 1
                                S_F_server = S_files(i) ' Серверный файл по полному пути
                                ' For example, S_put "\\srv\d" and server file
                                ' "\\srv\d\K\P1\24\a.txt" give "\K\P1\24\a.txt", used locally as
                                ' ".\K\P1\24\a.txt".
                                S_F_user = Replace(S_F_server, S_put, "") ' пользовательский по неполному


                                ' Existing local files are never overwritten. Missing ones are
                                ' recreated as text, with their parent folders created first.
                                If Not My.Computer.FileSystem.FileExists("." & S_F_user) Then 'если клиентского файла нет то сбросить серверный файл и перметнуть его
                                    S_fileContents = My.Computer.FileSystem.ReadAllText(S_F_server)
                                    My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.GetParentPath("." & S_F_user))
                                    My.Computer.FileSystem.WriteAllText("." & S_F_user, S_fileContents, False)
                                    fo = fo + 1
                                End If

                            Next

                        End If

                    End If

                Next


            Else
                MessageBox.Show(" Не могу найти сетевой ресурс" & vbCrLf & S_put, "Сообщение")
            End If
        Else
            MessageBox.Show(" Нет сети" & vbCrLf & "Локальная сеть отключена", "Сообщение")
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Dim u As Integer = 0
        Dim nu As Integer = 0
        Dim sg As String = ""
        Timer1.Stop()
        Application.DoEvents()
        replikacia()
        ' u holds the current year's count before any previous-year pass.
        u = fo


        ' проверка существования целевого каталога - got за предыдущий год
        If Not My.Computer.FileSystem.FileExists(S_katalog & "\" & S_god & ".ric") Then
            ' S_god converts numerically and is stored back as a string, so "24" becomes "23". It
            ' is restored to "24" after nu is measured.
            S_god = S_god - 1
            replikacia()
            nu = fo - u
            sg = vbCrLf & " Обновлено " & nu & " записей за 20" & S_god & "год"
            S_god = S_god + 1
            ' создание в файловом каталоге в S_katalog текущего и за предыдущий год файл фиксирующей обновление на рабочей станции
            My.Computer.FileSystem.WriteAllText(S_katalog & "\" & S_god & ".ric", "", True)

        End If

        ' The first count is always for S_god. sg adds the previous year only when that pass ran.
        MessageBox.Show(" Обновлено " & u & " записей за 20" & S_god & "год" & sg, "Сообщение")

        ' S_protokol is cleared so the bypass of the protokol.haccp check lasts for this run only.
        S_protokol = 0
        Me.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim n As Integer
        ' The selected year is converted from text, so 2024 sets S_god to "24".
        n = ComboBox1.Text
        S_god = n - 2000
    End Sub


End Class
End Namespace
