''' <summary>The lamp updates and the Check Port query, through the Orb stand-in on COM1.</summary>
Public Class OrbTests
    Implements IDisposable
    Private ReadOnly orb As StandIn

    Public Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "orb-test")
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        orb = New StandIn("OrbStandIn.exe", folder, "--serial=ABC123XYZ --product=258 --version=3 --pager=T --copyright=Test")
        displayNote = True
        displayPopup = False
        displayExternal = True
        deviceType = 0
        AmbPort = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        displayExternal = False
        orb.Dispose()
    End Sub

    <Fact>
    Public Sub ALampUpdateSendsClearBrightnessAndTheStatusColourCode()
        AmbBrightness = 2
        doUpdates(5, Now)
        Assert.NotNull(orb.WaitFor("~GT: clear"))
        Assert.NotNull(orb.WaitFor("~R2: brightness 2"))
        Assert.NotNull(orb.WaitFor("~A period 34 offset 102: colour 36, blink 6"))
    End Sub

    <Fact>
    Public Sub NoMoreEventsBlinksOnlyWithAlertNoMoreMeetings()
        AlertNoMoreMeetings = False
        doUpdates(0, Now)
        ' Status 0 gives colour 12; AlertNoMoreMeetings changes only the blink part.
        Assert.NotNull(orb.WaitFor("colour 12, blink 0"))
        AlertNoMoreMeetings = True
        doUpdates(0, Now)
        Assert.NotNull(orb.WaitFor("colour 12, blink 2"))
    End Sub

    <Fact>
    Public Sub QuitClearsTheLampAndHidesTheTrayIcon()
        Assert.True(fNoteIcon.NotifyIcon1.Visible)
        shutdownApp()
        Assert.NotNull(orb.WaitFor("~GT: clear"))
        Assert.False(fNoteIcon.NotifyIcon1.Visible)
    End Sub

    <Fact>
    Public Sub CheckPortFillsTheDeviceFieldsFromAReplyAndKeepsThemWithoutOne()
        AmbBrightness = 2
        doUpdates(1, Now)
        Dim conf As New form_Config
        conf.Show()
        conf.TabControl1.SelectedTab = conf.tab_Device
        conf.combo_AmbPort.SelectedIndex = 0
        conf.combo_AmbBrightness.SelectedIndex = 0
        conf.btn_orbCheck.PerformClick()
        Assert.Equal(" 258", conf.tbox_orbInfo_pid.Text)
        Assert.Equal(" 3", conf.tbox_orbInfo_vid.Text)
        Assert.Equal("ABC-123-XYZ", conf.tbox_orbInfo_serialnum.Text)
        Assert.Equal(2, conf.combo_AmbBrightness.SelectedIndex)
        Assert.Equal("Ignoring Pager Data", conf.tbox_orbInfo_pager.Text)
        Assert.Equal("Test", conf.tbox_orbInfo_copywrite.Text)

        ' A stopped lamp sends no reply, so nothing starts with "!".
        Process.Start("kill", "-STOP " & orb.Id).WaitForExit()
        conf.btn_orbCheck.PerformClick()
        Assert.Equal("ABC-123-XYZ", conf.tbox_orbInfo_serialnum.Text)
        Assert.Equal(" 258", conf.tbox_orbInfo_pid.Text)
        conf.Dispose()
    End Sub
End Class
