' The program writes its paths Windows-style (".\moduli\fort2.haccp"). Under Mono, MONO_IOMAP=all
' lets reading and writing such paths work, but File.Exists / Directory.Exists (and so FileExists
' and DirectoryExists) answer False for a relative path with a backslash. My.Computer.FileSystem
' therefore hands the calls the program makes to Microsoft.VisualBasic.FileIO.FileSystem with "\"
' turned into "/"; the path strings in the code stay as they are.
Imports VbFs = Microsoft.VisualBasic.FileIO.FileSystem

Namespace My

    Partial Friend Class MyComputer

        ''' <summary>
        ''' Created once with MyComputer; every read of FileSystem returns this same instance, and
        ''' it keeps no state of its own.
        ''' </summary>
        Private ReadOnly _fs As New PathFileSystem

        ''' <summary>
        ''' Because of Shadows, My.Computer.FileSystem in this program is a PathFileSystem, so only
        ''' the members defined below exist for callers.
        ''' </summary>
        Public Shadows ReadOnly Property FileSystem As PathFileSystem
            Get
                Return _fs
            End Get
        End Property
    End Class

    Friend Class PathFileSystem

        ''' <summary>
        ''' Only backslashes change, so ".\moduli\fort2.haccp" becomes "./moduli/fort2.haccp". A
        ''' Nothing path goes through as Nothing, and the VB call it reaches decides the outcome.
        ''' </summary>
        Private Shared Function UnixPath(path As String) As String
            If path Is Nothing Then Return Nothing
            Return path.Replace("\", "/")
        End Function

        ''' <summary>
        ''' A new ServerComputer is built on each read, and the proxy it returns is not cached.
        ''' </summary>
        Public ReadOnly Property SpecialDirectories As Microsoft.VisualBasic.MyServices.SpecialDirectoriesProxy
            Get
                Return New Microsoft.VisualBasic.Devices.ServerComputer().FileSystem.SpecialDirectories
            End Get
        End Property

        Public Function FileExists(file As String) As Boolean
            ' The existence checks are where the conversion matters most, since they are the calls
            ' that answer False for a backslash path.
            Return VbFs.FileExists(UnixPath(file))
        End Function

        Public Function DirectoryExists(directory As String) As Boolean
            Return VbFs.DirectoryExists(UnixPath(directory))
        End Function

        Public Function ReadAllText(file As String) As String
            Return VbFs.ReadAllText(UnixPath(file))
        End Function

        Public Function ReadAllText(file As String, encoding As System.Text.Encoding) As String
            Return VbFs.ReadAllText(UnixPath(file), encoding)
        End Function

        Public Sub WriteAllText(file As String, text As String, append As Boolean)
            ' The append flag is forwarded unchanged: False replaces the file and True adds to its
            ' end.
            VbFs.WriteAllText(UnixPath(file), text, append)
        End Sub

        Public Sub WriteAllText(file As String, text As String, append As Boolean, encoding As System.Text.Encoding)
            VbFs.WriteAllText(UnixPath(file), text, append, encoding)
        End Sub

        Public Sub CreateDirectory(directory As String)
            VbFs.CreateDirectory(UnixPath(directory))
        End Sub

        Public Sub DeleteDirectory(directory As String, onDirectoryNotEmpty As Microsoft.VisualBasic.FileIO.DeleteDirectoryOption)
            ' The path is converted, and the option that decides what happens with a non-empty
            ' folder passes through as given.
            VbFs.DeleteDirectory(UnixPath(directory), onDirectoryNotEmpty)
        End Sub

        Public Sub DeleteDirectory(directory As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            VbFs.DeleteDirectory(UnixPath(directory), showUI, recycle)
        End Sub

        Public Sub DeleteDirectory(directory As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption, onUserCancel As Microsoft.VisualBasic.FileIO.UICancelOption)
            VbFs.DeleteDirectory(UnixPath(directory), showUI, recycle, onUserCancel)
        End Sub

        Public Sub CopyDirectory(sourceDirectoryName As String, destinationDirectoryName As String)
            ' Both ends are converted, so a source and a destination written in either style can
            ' be mixed.
            VbFs.CopyDirectory(UnixPath(sourceDirectoryName), UnixPath(destinationDirectoryName))
        End Sub

        Public Sub CopyFile(sourceFileName As String, destinationFileName As String)
            VbFs.CopyFile(UnixPath(sourceFileName), UnixPath(destinationFileName))
        End Sub

        Public Sub RenameFile(file As String, newName As String)
            ' Only the path is converted; newName goes through unchanged because the VB call takes
            ' a bare name, not a path.
            VbFs.RenameFile(UnixPath(file), newName)
        End Sub

        Public Sub RenameDirectory(directory As String, newName As String)
            VbFs.RenameDirectory(UnixPath(directory), newName)
        End Sub

        Public Function GetName(path As String) As String
            Return VbFs.GetName(UnixPath(path))
        End Function

        Public Function GetParentPath(path As String) As String
            Return VbFs.GetParentPath(UnixPath(path))
        End Function

        Public Function GetTempFileName() As String
            ' There is no path argument here, so the call is forwarded as it is.
            Return VbFs.GetTempFileName()
        End Function

        Public Function GetFiles(directory As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Return VbFs.GetFiles(UnixPath(directory))
        End Function

        Public Function GetFiles(directory As String, searchType As Microsoft.VisualBasic.FileIO.SearchOption, ParamArray wildcards As String()) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            ' The search option and wildcards pass through unchanged; only the folder is
            ' converted.
            Return VbFs.GetFiles(UnixPath(directory), searchType, wildcards)
        End Function

        ''' <summary>
        ''' Mono lists folders with "/"; a caller that names its folder with "\" gets them back with
        ''' "\", as Windows gives them (Form54 looks for "\moduli\..." in them).
        ''' </summary>
        Public Function GetDirectories(directory As String, searchType As Microsoft.VisualBasic.FileIO.SearchOption, ParamArray wildcards As String()) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Dim found = VbFs.GetDirectories(UnixPath(directory), searchType, wildcards)
            ' When the caller used no backslash, or passed Nothing, the listing comes back exactly
            ' as the VB call gave it.
            If directory Is Nothing OrElse Not directory.Contains("\") Then Return found
            Dim windowsStyle As New List(Of String)
            For Each d In found
                ' Every "/" in the entry is swapped, so for GetDirectories(".\moduli", ...) an
                ' entry "./moduli/mod1001" comes back as ".\moduli\mod1001".
                windowsStyle.Add(d.Replace("/", "\"))
            Next
            Return windowsStyle.AsReadOnly()
        End Function
    End Class
End Namespace
