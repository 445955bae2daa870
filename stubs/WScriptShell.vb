' Stand-in for the Windows Script Host COM server "WScript.Shell", which this machine cannot have.
' Only what Form26 calls: SpecialFolders(name) gives the folder, and CreateShortcut(path) makes a
' shortcut whose Save writes its settings as text to that path.
Namespace WindowsApplication1

    <System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WScriptShell
        Public Function SpecialFolders(name As Object) As String
            Dim folder As Environment.SpecialFolder
            If [Enum].TryParse(CStr(name), True, folder) Then Return Environment.GetFolderPath(folder)
            Return ""
        End Function

        Public Function CreateShortcut(path As Object) As WScriptShortcut
            Return New WScriptShortcut With {.FullName = CStr(path)}
        End Function
    End Class

    Public Class WScriptShortcut
        Public Property FullName As String
        Public Property TargetPath As String
        Public Property WindowStyle As Integer
        Public Property IconLocation As String
        Public Property Description As String
        Public Property WorkingDirectory As String

        Public Sub Save()
            My.Computer.FileSystem.WriteAllText(FullName, "TargetPath=" & TargetPath & vbLf & "WorkingDirectory=" & WorkingDirectory & vbLf &
                "WindowStyle=" & WindowStyle & vbLf & "IconLocation=" & IconLocation & vbLf & "Description=" & Description & vbLf, False)
        End Sub
    End Class
End Namespace
