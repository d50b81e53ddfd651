''' <summary>
''' Checks that values saved through one Settings object are read back by a fresh one from the same
''' file. Port is saved as 3 and then 4, and the last write wins. True and False go through string
''' conversion and come back as CBool-able text. A missing file, key or section gives the default.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SavedValuesAreReadBackAndMissingOnesGiveTheirDefault()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "settings-test.xml")
        File.Delete(path)
        Assert.Equal("none", New XMLSettings.Settings("Test", path).GetSettingStr("Preferences", "Port", "none"))

        Dim saved As New XMLSettings.Settings("Test", path)
        saved.SaveSettingInt("Preferences", "Port", 3)
        saved.SaveSettingStr("Preferences", "RedDuringMeetings", True)
        saved.SaveSettingStr("Preferences", "Port", 4)

        Dim reread As New XMLSettings.Settings("Test", path)
        Assert.Equal(4, reread.GetSettingInt("Preferences", "Port", 0))
        Assert.True(CBool(reread.GetSettingStr("Preferences", "RedDuringMeetings", False)))
        Assert.Equal(15, reread.GetSettingInt("Preferences", "YellowMinutes", 15))
        Assert.Equal("Never", reread.GetSettingStr("AutoUpdate", "LastChecked", "Never"))
    End Sub
End Class
