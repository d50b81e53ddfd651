''' <summary>
''' Tray-icon user control that loads saved preferences and then checks the schedule. startUp reads
''' each setting into its variable before running the first CheckSchedule. After that, the refresh
''' timer and the Force Refresh menu item run CheckSchedule again. Double-clicking the notify icon
''' or choosing the Config menu item opens configuration, Quit calls shutdownApp, and a separate
''' timer hides the control.
''' </summary>
Public Class form_NoteIcon
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' The handler only turns its own timer off and does nothing else, so each enabling of
    ''' timer_AutoUpdate gives one tick at most.
    ''' </summary>
    Private Sub timer_AutoUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_AutoUpdate.Tick
        timer_AutoUpdate.Enabled = False
    End Sub

    ''' <summary>
    ''' Every preference is read before CheckSchedule runs, so the first check runs after all of
    ''' these values are set.
    ''' </summary>
    Public Sub startUp()

        ' at load of the form or app, load pref values
        YellowTime = myPrefs.GetSettingStr("Preferences", "YellowMinutes", "15")
        RedTime = myPrefs.GetSettingStr("Preferences", "RedMinutes", "5")
        RedMeetings = myPrefs.GetSettingStr("Preferences", "RedDuringMeetings", False)
        AlertNoMoreMeetings = myPrefs.GetSettingStr("Preferences", "AlertNoMoreMeetings", True)
        includeFree = myPrefs.GetSettingStr("Preferences", "IncludeFreeMeetings", False)
        includeTentative = myPrefs.GetSettingStr("Preferences", "IncludeTentativeMeetings", True)
        displayNote = myPrefs.GetSettingStr("Preferences", "DisplayNoteArea", True)
        displayExternal = myPrefs.GetSettingStr("Preferences", "DisplayExternal", False)
        displayPopup = myPrefs.GetSettingStr("Preferences", "DisplayPopup", False)
        ' Location, device, port, baud, channel and brightness values are read with GetSettingInt
        ' rather than GetSettingStr.
        popupLoc = myPrefs.GetSettingInt("Preferences", "PopupLocation", 0)
        deviceType = myPrefs.GetSettingInt("Preferences", "DeviceType", 0)
        AmbPort = myPrefs.GetSettingInt("Preferences", "AmbPort", 0)
        AmbBrightness = myPrefs.GetSettingInt("Preferences", "OrbBrightness", 1)
        BBElecType = myPrefs.GetSettingInt("Preferences", "BBType", 0)
        BBPort = myPrefs.GetSettingInt("Preferences", "BBPort", 0)
        BBBaud = myPrefs.GetSettingInt("Preferences", "BBBaud", 0)
        BBChannel = myPrefs.GetSettingInt("Preferences", "BBChannel", 0)
        CustomPort = myPrefs.GetSettingInt("Preferences", "CustomPort", 0)
        customBaud = myPrefs.GetSettingInt("Preferences", "CustomBaud", 0)
        OverTheAir = myPrefs.GetSettingStr("Preferences", "OverTheAir", False)
        orbInfo_serialnum = myPrefs.GetSettingStr("Preferences", "OrbSerial", "")
        ' The four custom command strings come from the "CustomCommands" section, and each is
        ' given an empty third argument.
        custom_AllClear = myPrefs.GetSettingStr("CustomCommands", "AllClear", "")
        custom_DayClear = myPrefs.GetSettingStr("CustomCommands", "DayClear", "")
        custom_YellowAlert = myPrefs.GetSettingStr("CustomCommands", "YellowAlert", "")
        custom_RedAlert = myPrefs.GetSettingStr("CustomCommands", "RedAlert", "")

        ' then do the first check schedule.
        CheckSchedule()

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon does the same thing as the Config menu item.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        'show the config
        showConfigure()
    End Sub

    Private Sub menuitem_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuitem_Quit.Click
        shutdownApp()
    End Sub

    Private Sub menuitem_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuitem_Config.Click
        showConfigure()
    End Sub

    ''' <summary>
    ''' The timer is never disabled here, so it keeps setting Visible to False on every tick while
    ''' it stays enabled.
    ''' </summary>
    Private Sub timer_HideMe_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_HideMe.Tick
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Enabled is set to True only after CheckSchedule returns.
    ''' </summary>
    Private Sub timer_RefreshSchedule_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_RefreshSchedule.Tick
        CheckSchedule()
        timer_RefreshSchedule.Enabled = True
    End Sub

    ''' <summary>
    ''' The schedule is checked at once, and timer_RefreshSchedule is left as it is.
    ''' </summary>
    Private Sub menuitem_ForceRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuitem_ForceRefresh.Click
        CheckSchedule()
    End Sub
End Class
