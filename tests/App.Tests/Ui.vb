Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The program runs on one UI thread, and VB's default form instances (haccp.xxx, My.Forms) live per
''' thread: every test body runs on this one thread, in a fresh copy of the shipped moduli folder.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Private ReadOnly shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "moduli")
    ''' <summary>What a test leaves running (answering timers) is disposed when it ends.</summary>
    Public ReadOnly AfterTest As New List(Of IDisposable)

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread in a new working folder holding a copy of moduli.</summary>
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             Environment.CurrentDirectory = NewData()
                             ' Module1 keeps the network mode once read; each test starts without it.
                             S_vkl = 0 : S_pusk = 0 : S_katala = Nothing
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             For Each d In AfterTest
                                 d.Dispose()
                             Next
                             AfterTest.Clear()
                             For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                 f.Dispose()
                             Next
                             Forms.GetType().GetProperty("haccp").SetValue(Forms, Nothing)
                             Dim data = Environment.CurrentDirectory
                             Environment.CurrentDirectory = Path.GetTempPath()
                             Try
                                 Directory.Delete(data, True)
                             Catch ex As IOException
                             End Try
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.ToString(), failure)
    End Sub

    Private Function NewData() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "haccp-test-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(shipped, Path.Combine(dir, "moduli"))
        Return dir
    End Function

    ''' <summary>The program's My.Forms: its default form instances.</summary>
    Public ReadOnly Property Forms As Object
        Get
            Dim myProject = GetType(haccp).Assembly.GetType("My.MyProject")
            Return myProject.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        End Get
    End Property

    ''' <summary>The main window as the program knows it (My.Forms.haccp).</summary>
    Public ReadOnly Property Main As haccp
        Get
            Return Forms.GetType().GetProperty("haccp").GetValue(Forms)
        End Get
    End Property

    ''' <summary>
    ''' Once a window of type T is shown (e.g. a modal dialog the code under test opens), runs
    ''' answer on it; answer usually ends by closing it.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(answer As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   answer(f)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Lets the UI thread handle its pending messages and timers for a while.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Calls a member of the program that is not Public (a handler, a Private Sub).</summary>
    Public Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return m.Invoke(target, args)
    End Function
    ''' <summary>Once a message box shows, closes it and hands its text to seen.</summary>
    Public Sub WhenMessage(Optional seen As Action(Of String) = Nothing)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AfterTest.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm")
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   If seen IsNot Nothing Then seen(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & MessageText(f))
                                   f.Close()
                               End Sub
        timer.Start()
    End Sub

    Private Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function
End Module
