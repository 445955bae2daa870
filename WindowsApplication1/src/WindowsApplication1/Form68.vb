' Copies a folder from a network share into the local program folder, staging it first. On load it
' takes the share root from the first line of moduli\set.txt and shows the user the source folder.
' Button1 refuses to go on while leftover moduli_s or moduli_u folders exist, and offers to delete
' them through Form45. Otherwise it shows a busy overlay and starts Timer1. The tick checks the
' setvkl flag, the network and the source folder, copies the share's moduli into .\moduli_s, then
' opens Form69 modally to swap that copy into place.
Namespace WindowsApplication1
Public Class Form68
    ''' <summary>
    ''' Share root with no trailing separator; set on Load and read by the tick handler as S_put
    ''' &amp; "\moduli".
    ''' </summary>
    Private S_put As String
    Private Sub Form68_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Label2 is stretched over the whole form as a busy overlay and stays hidden until copying
        ' starts.
        Label2.Size = New Size(540, 176)
        Label2.Location = New Point(0, 0)
        Label2.Visible = False
        Label2.BringToFront()
        If My.Computer.FileSystem.FileExists("moduli\set.txt") Then
            S_put = Trim(My.Computer.FileSystem.ReadAllText("moduli\set.txt"))
            ' Only the first line is kept, so a file holding "\\srv\data\" followed by more lines
            ' gives "\\srv\data\", and the step below turns it into "\\srv\data".
            If S_put.IndexOf(vbCrLf) > -1 Then S_put = Trim(S_put.Substring(0, S_put.IndexOf(vbCrLf)))
        End If
        ' When set.txt is missing, S_put stays Nothing; the empty string keeps Length and the
        ' concatenations below from failing.
        If S_put Is Nothing Then S_put = ""
        If S_put.Length > 0 Then
            ' Only one trailing separator is removed, so "X:\data\\" becomes "X:\data\".
            If S_put.Substring(S_put.Length - 1) = "\" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            ElseIf S_put.Substring(S_put.Length - 1) = "/" Then
                S_put = S_put.Substring(0, S_put.Length - 1)
            End If
        End If

        Label1.Text = "Сейчас информация Вашей системы будет полностью заменена информацией с  сетевого ресурса" & _
        vbCrLf & vbCrLf & S_put & "\moduli"
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' A staged copy left from an earlier run blocks a new copy. Even after cleanup this
        ' handler exits without copying, so the user must start again.
        If My.Computer.FileSystem.DirectoryExists(".\moduli_s") = True Then
            MessageBox.Show("ОПЕРАЦИЯ ОТМЕНЕНА" & vbCrLf & vbCrLf & "Удалите ненужные файлы и повторите операцию" & vbCrLf & vbCrLf & "Чтобы выполнить копирование сервера необходимо удалить каталог который остался с предыдущего обновления.", "Сообщение")
            Dim F45 As New Form45
            F45.Label1.Text = "Удалить ненужные файлы"
            F45.ShowDialog()
            If F45.Dialog = 1 Then
                ' With UICancelOption.DoNothing, cancelling the shell dialog raises no exception
                ' and the folder may remain.
                My.Computer.FileSystem.DeleteDirectory(".\moduli_s", _
                        Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, _
                       Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                       Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                If My.Computer.FileSystem.DirectoryExists(".\moduli_u") = True Then
                    My.Computer.FileSystem.DeleteDirectory(".\moduli_u", _
                            Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, _
                           Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                           Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                End If
                Me.Close()
            End If
            If F45.Dialog = 2 Then
                Me.Close()
            End If
            Exit Sub
        End If
        ' Unlike the branch above, this one falls through to the copy in the same click once
        ' moduli_u is gone.
        If My.Computer.FileSystem.DirectoryExists(".\moduli_u") = True Then
            MessageBox.Show(" Чтобы выполнить копирование сервера необходимо удалить каталог который остался с предыдущего обновления.", "Сообщение")
            Dim F45 As New Form45
            F45.Label1.Text = "Удалить ненужные файлы"
            F45.ShowDialog()
            If F45.Dialog = 1 Then
                My.Computer.FileSystem.DeleteDirectory(".\moduli_u", _
                        Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, _
                       Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                       Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            End If
            If F45.Dialog = 2 Then
                Me.Close()
            End If
            ' The folder was kept or its deletion was cancelled, so the copy does not start.
            If My.Computer.FileSystem.DirectoryExists(".\moduli_u") = True Then Exit Sub
        End If
        ' The copy runs from the timer so the overlay can paint before the blocking work begins.
        Label2.Visible = True
        Timer1.Start()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the copy runs only once.
        Timer1.Stop()


        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") = True Then
            ' Val reads a leading number, so text with no number gives 0 and fails the check
            ' below.
            S_vkl = CInt(Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp")))
        End If
        If S_vkl <> 1 Then
            MessageBox.Show("Данный компьютер не является  терминалом локальной сети", "Сообщение")
            Me.Close()
            Exit Sub
        End If
        If My.Computer.Network.IsAvailable = False Then
            MessageBox.Show(" Нет сети" & vbCrLf & "Копирование не возиожно", "Сообщение")
            Me.Close()
            Exit Sub
        End If



        If My.Computer.FileSystem.DirectoryExists(S_put & "\moduli") = False Then
            MessageBox.Show(" Не могу найти сетевой ресурс " & S_put & "\moduli", "Сообщение")
            Me.Close()
            Exit Sub
        End If
        Button1.Visible = False
        Button2.Visible = False
        Application.DoEvents()
        ' The copy goes to moduli_s, not moduli, so the live folder is untouched until Form69
        ' swaps them.
        My.Computer.FileSystem.CopyDirectory(S_put & "\moduli", ".\moduli_s")
        Dim F69 As New Form69
        F69.WindowState = FormWindowState.Normal
        F69.ShowDialog()
        Me.Close()

    End Sub


End Class
End Namespace
