''' <summary>Runs a stand-in from stubs/ beside the tests and collects what it prints.</summary>
Public Class StandIn
    Implements IDisposable
    Private ReadOnly process As Process
    Private ReadOnly lines As New List(Of String)

    Public Sub New(ByVal program As String, ByVal folder As String, ByVal arguments As String)
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program) & """ " & arguments)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.WorkingDirectory = folder
        process = Process.Start(start)
        ' Output arrives on another thread, so the list is locked both here and in WaitFor. A
        ' Nothing line marks the end of output and is dropped.
        AddHandler process.OutputDataReceived, Sub(sender, e)
                                                   SyncLock lines
                                                       If e.Data IsNot Nothing Then lines.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        process.BeginOutputReadLine()
        WaitFor("")
    End Sub

    ' The first line printed that contains text, waiting up to ten seconds for it.
    Public Function WaitFor(ByVal text As String) As String
        ' Searches every line printed since start, not only new ones, so a line matched once
        ' matches again. After ten seconds it returns Nothing, which tests check with
        ' Assert.NotNull.
        Dim deadline As Date = Now.AddSeconds(10)
        Do
            SyncLock lines
                Dim found As String = lines.Find(Function(line) line.Contains(text))
                If found IsNot Nothing OrElse Now > deadline Then Return found
            End SyncLock
            Threading.Thread.Sleep(50)
        Loop
    End Function

    Public ReadOnly Property Id() As Integer
        Get
            Return process.Id
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
        process.WaitForExit()
    End Sub
End Class
