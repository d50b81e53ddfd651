''' <summary>Writes calendar files for the Outlook stand-in and points it at them.</summary>
Module Calendar
    ' Each event is start, end (both relative to now) and busy status.
    Sub UseCalendar(ParamArray events() As Object)
        Dim xml As String = "<calendar>"
        For i As Integer = 0 To events.Length - 1 Step 3
            xml &= String.Format("<appointment start='{0:s}' end='{1:s}' busyStatus='{2}' subject='Test' />", _
                Now.Add(events(i)), Now.Add(events(i + 1)), events(i + 2))
        Next
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "calendar-test.xml")
        File.WriteAllText(path, xml & "</calendar>")
        Environment.SetEnvironmentVariable("OUTLOOK_CALENDAR", path)
    End Sub

    Function Minutes(ByVal count As Double) As TimeSpan
        Return TimeSpan.FromMinutes(count)
    End Function
End Module
