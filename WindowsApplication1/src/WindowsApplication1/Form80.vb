' A form whose button clears every 1.haccp file found in folders beneath .\moduli and then
' confirms with a message. The loop keeps its working paths in the class fields.
Imports Microsoft.VisualBasic.FileIO.FileSystem

Namespace WindowsApplication1
Public Class Form80

    Dim S_sub_dir_cislo As Integer

    Dim S_sub_dir As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
    Dim katalog As String
    Dim katalog2 As String
    Dim katalog3 As String
    Dim fpro As String
    Dim katalog_ud As String

    Private Sub Form80_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The message below appears only after the clearing finishes, since any exception here
        ' skips it.
        obnul_dat()

        MessageBox.Show("Обнулення дат проведення моніторингів виконано", "Повідомлення")

    End Sub

    ''' <summary>Empties the 1.haccp (date of the last monitoring done) of every folder under moduli.</summary>
    Public Sub obnul_dat()

        ' The path resolves against the current working directory. Only subfolders at any depth
        ' are listed, so a 1.haccp directly inside moduli is left untouched.
        S_sub_dir = My.Computer.FileSystem.GetDirectories(".\moduli", FileIO.SearchOption.SearchAllSubDirectories)
        S_sub_dir_cislo = S_sub_dir.Count

        For s = 0 To S_sub_dir_cislo - 1
            katalog = S_sub_dir.Item(s)
            katalog2 = My.Computer.FileSystem.GetName(katalog)
            katalog3 = katalog & "\"
            fpro = katalog3 & "1.haccp"

            ' Folders without the file are skipped, so no new file is created.
            If My.Computer.FileSystem.FileExists(fpro) Then
                ' Append set to False truncates the existing file to zero length.
                My.Computer.FileSystem.WriteAllText(fpro, "", False)
            End If

        Next

    End Sub
End Class
End Namespace
