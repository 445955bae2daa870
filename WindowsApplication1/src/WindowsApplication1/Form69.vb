' Swaps the staged copy into place: the live .\moduli is renamed to moduli_u, then .\moduli_s is
' renamed to moduli. Afterwards the user is offered deletion of moduli_u through Form45. Button1
' shows the overlay and starts Timer1, and the tick does the work once.
Namespace WindowsApplication1
Public Class Form69
    Private Sub Form69_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label2.Size = New Size(408, 245)
        Label2.Location = New Point(0, 0)
        Label2.Visible = False
        Label2.BringToFront()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Label2.Visible = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Button1.Visible = False
        Button2.Visible = False
        If My.Computer.FileSystem.DirectoryExists(".\moduli") = True Then
            ' This rename must come first, because moduli_s cannot take the name moduli while that
            ' folder exists. RenameDirectory takes a bare new name, not a path.
            My.Computer.FileSystem.RenameDirectory(".\moduli", "moduli_u")
        End If
        If My.Computer.FileSystem.DirectoryExists(".\moduli_s") = True Then
            My.Computer.FileSystem.RenameDirectory(".\moduli_s", "moduli")

        End If

        ' If moduli_u is kept here, Form68 refuses the next copy until it is removed.
        If My.Computer.FileSystem.DirectoryExists(".\moduli_u") = True Then
            MessageBox.Show(" Чтобы завершить копирование сервера необходимо удалить временные файлы.", "Сообщение")
            Dim F45 As New Form45
            F45.Label1.Text = "Удалить ненужные файлы"
            F45.ShowDialog()
            If F45.Dialog = 1 Then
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

        End If

    End Sub
End Class
End Namespace
