' Part of the Orb and update-server stand-ins: their --name=value command-line options.
Module Arguments
    Public Function Setting(ByVal args() As String, ByVal name As String, ByVal defaultValue As String) As String
        For Each arg As String In args
            If arg.StartsWith("--" & name & "=") Then Return arg.Substring(name.Length + 3)
        Next
        Return defaultValue
    End Function
End Module
