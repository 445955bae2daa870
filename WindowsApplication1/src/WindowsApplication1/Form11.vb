' Lets the user pick one operator from the file oper.haccp and hands the choice back through the
' public fields f11oper and f11parol. On load, each line of the file is split into pairs of
' fields. The first field of each pair is shown as a grid row, and both fields are stored in
' parallel lists. Clicking a row copies that pair into the public fields and clicks the form's
' cancel button. Timers clear the initial grid selection and briefly flash a hint label if nothing
' has been clicked yet.
Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic.FileIO
Imports System.IO


Namespace WindowsApplication1
''' <summary>
''' Вікно для вибору одного оператора ХАССП із усіх наявних
''' </summary>
Public Class Form11
    Private Ttadl As String
    Private Tstr1 As String
    Private Tstr2 As String
    Private Tstr As String
    Private mod2 As String
    Private Zstr As Integer
    Private Z As Integer
    Private a As Integer
    Private a2 As Integer
    Private zit1 As String
    Private zit2 As String
    Private numerato As Integer
    Private nS As Integer
    ''' <summary>
    ''' Set to 1 once a row is clicked, so Timer2 no longer shows the hint.
    ''' </summary>
    Private otmsob As Integer
    Private nK As Integer
    Private tekst_file As String
    ''' <summary>
    ''' Masif holds the second field of each pair; Masif2 holds the first. Both follow the grid row
    ''' order, so one index selects a matching pair.
    ''' </summary>
    Private Masif As New List(Of String)
    Private Masif2 As New List(Of String)

    Public f11oper As String
    Public f11parol As String

    ''' <summary>
    ''' AN counts Timer2 ticks and BN counts Timer9 ticks.
    ''' </summary>
    Private AN, BN As Integer


    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        AN = 0
        BN = 0
        Label116.Visible = False
        Label116.Size = New Size(381, 150)
        Label116.Location = New Point(130, 200)
        Me.otmsob = 0
        Label1.Visible = False

        Timer1.Start()

        Me.Zstr = 0
        Me.Z = 0
        Me.DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Me.DataGridView1.Rows.Clear()
        Me.mod2 = "./moduli/oper/oper.haccp"
        If My.Computer.FileSystem.FileExists(Me.mod2) = True Then
            Dim path = Me.mod2, Delimiter = "#12131415161718#"
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(path)
                With parser
                    .SetDelimiters(Delimiter)
                    Dim row() As String
                    Do While Not .EndOfData
                        row = .ReadFields

                        ' Pairs per line are (fields − 1) / 2. For example, 5 fields give 4 / 2 =
                        ' 2 pairs, read as fields 0/1 and 2/3.
                        Me.Z = row.Length - 1
                        Me.a = 0
                        Me.a2 = 0

                        Me.Z = CType(Me.Z / 2, Integer)

                        For index = 1 To Me.Z
                            Me.zit1 = row(a)
                            ' Stored names use <br> for line breaks; the grid cells wrap them as
                            ' real new lines.
                            Me.zit1 = Me.zit1.Replace("<br>", vbCrLf)
                            Masif2.Add(Me.zit1)
                            Me.a2 = a + 1
                            Me.zit2 = row(a2)
                            Masif.Add(Me.zit2)
                            Me.a += 2
                            Me.DataGridView1.Rows.Add(Me.zit1)
                        Next
                    Loop
                End With
            End Using
            Me.Timer2.Start()
        Else
            Me.Label1.Visible = True
        End If 'наявності файла oper.haccp

        Me.DataGridView1.ClearSelection()
        ' Z still holds the pair count of the last line read, so the label also appears when that
        ' line gives no pairs.
        If Me.Z < 1 Then
            Me.Label1.Visible = True
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A negative row index means the header was clicked, which maps to no operator.
        If e.RowIndex < 0 Then Exit Sub
        'намічаємо, що в списку є переміщення курсору
        Me.otmsob = 1
        Me.nS = e.RowIndex
        ' Grid rows were added in the same order as Masif2 and Masif, so the row index picks the
        ' matching pair.
        Me.f11oper = Me.Masif2(Me.nS)
        Me.f11parol = Me.Masif(Me.nS)
        Me.CancelButton.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The grid may select its first row when shown, so the selection is cleared once more
        ' after load.
        Me.DataGridView1.ClearSelection()
        Me.Timer1.Stop()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        AN += 1
        ' On the first tick, the hint is shown only if no row has been clicked yet. On the second
        ' tick it is hidden and the timer stops.
        If Me.otmsob = 0 AndAlso Me.AN < 2 Then
            Me.Label116.Visible = True
            Me.Label116.Text = "Наведіть курсор на будь-якого фахівця в списку" & vbCrLf & "і клікніть мишею"
            Me.Timer9.Start()
        End If
        If Me.AN > 1 Then
            Me.Timer2.Stop()
            Me.Label116.Visible = False
            Me.AN = 0
        End If
    End Sub

    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        ' Ticks 2 to 5 toggle the label off, on, off and on. The timer then stops with the label
        ' visible and resets its count.
        BN += 1
        If Me.BN = 2 Then Me.Label116.Visible = False
        If Me.BN = 3 Then Me.Label116.Visible = True
        If Me.BN = 4 Then Me.Label116.Visible = False
        If Me.BN = 5 Then
            Me.Label116.Visible = True
            Me.Timer9.Stop()
            BN = 0
        End If
    End Sub
End Class
End Namespace
