''' <summary>The preference file in $HOME/DalleLor: the first start's defaults, the schema and the lamp port.</summary>
Public Class PrefsTests
    Private ReadOnly folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "DalleLor")

    <Fact>
    Public Sub AFirstStartCopiesTheDefaultsAndTheNextRecordsTheSchema()
        ' Removing the folder makes verifyPrefs see a first start. The current folder is set to
        ' the test binaries, where the relative Defaults.xml is read from.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        configOpen = True

        verifyPrefs()
        Assert.Equal(File.ReadAllText("Defaults.xml"), File.ReadAllText(Path.Combine(folder, "AmbientSched.xml")))
        Assert.Equal("unknown", myPrefs.GetSettingStr("Preferences", "Schema", "unknown"))

        ' On the second call the schema is written as Major.Minor of the program's assembly; for
        ' example, version 1.4.x gives "1.4".
        verifyPrefs()
        Dim version As Version = GetType(form_NoteIcon).Assembly.GetName.Version
        Assert.Equal(version.Major & "." & version.Minor, myPrefs.GetSettingStr("Preferences", "Schema", "unknown"))
    End Sub

    <Fact>
    Public Sub APortSavedByTheConfigurationDialogIsTheOneStartUpLoads()
        Directory.CreateDirectory(folder)
        Dim conf As New form_Config
        conf.Show()
        ' Index 2 should come back as AmbPort 2 once OK saves and the settings are loaded again.
        conf.combo_AmbPort.SelectedIndex = 2
        conf.btn_OK.PerformClick()
        Assert.Equal(2, AmbPort)
    End Sub

    <Fact>
    Public Sub SavingARedOfOneMinuteRefreshesTheScheduleEveryMinute()
        Directory.CreateDirectory(folder)
        Dim conf As New form_Config
        conf.Show()
        ' Index 5 of the red list stands for one minute, so the refresh timer should run every
        ' 60000 ms.
        conf.combo_RedMinutes.SelectedIndex = 5
        conf.btn_OK.PerformClick()
        Assert.Equal(60000, fNoteIcon.timer_RefreshSchedule.Interval)
        Assert.Equal(1, RedTime)
    End Sub
End Class
