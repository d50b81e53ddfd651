' Stand-in for Internet Explorer, a host program this machine lacks. AutoUpdate_Dialog starts it by
' its Windows path with the update page's address; this prints the address it was asked to open.
Module Browser
    Public Sub Main(ByVal args() As String)
        Console.WriteLine("Browser stand-in: open " & String.Join(" ", args))
    End Sub
End Module
