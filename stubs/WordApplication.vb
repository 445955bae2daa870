' Stand-in for Microsoft Word's COM server "Word.Application", which this machine cannot have.
' The program only ever makes it visible and opens a document it has just written (an HTML or
' .doc file); this stand-in does what a viewer would do with that file: it shows its text in a
' window. CreateObject("Word.Application") finds it through its ProgId.
Namespace WindowsApplication1

    <System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.ProgId("Word.Application")>
    Public Class WordApplication
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New WordDocuments
    End Class

    Public Class WordDocuments
        Public Function Open(path As Object) As Form
            Dim file As String = CStr(path)
            Dim viewer As New Form With {.Text = file, .Width = 900, .Height = 600}
            Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
            If My.Computer.FileSystem.FileExists(file) Then box.Text = My.Computer.FileSystem.ReadAllText(file)
            viewer.Controls.Add(box)
            viewer.Show()
            Return viewer
        End Function
    End Class
End Namespace
