' Implements a settings dialog that loads stored preferences into its controls when it opens and
' writes them back only when OK is pressed after a change. Almost every control's change handler
' sets prefsChanged. OK saves through saveSettings, restarts fNoteIcon and then sets the schedule
' refresh interval from the red lead time. Cancel discards the edits. The shared configOpen flag
' is set on Load and cleared on every exit path. The dialog can also query a serial-attached orb
' for its details, and run an update check whose outcome is shown and stored.
Imports System.Configuration
Imports System.ComponentModel

Public Class form_Config

    ' Used to determine if settings have changed and need saved.
    Private prefsChanged As Boolean = False

    ' Used for communicating with the ambient orb device
    Private m_CommPort As New Rs232
    ''' <summary>
    ''' Set once the dialog's Load handler has finished, so user edits are not lost on OK.
    ''' </summary>
    Private m_IsModemFound As Boolean = False
    Private m_ModemPort As Integer = 0
    ''' <summary>
    ''' Filled by btn_orbCheck_Click with the raw reply from the device and read by parseOrbInfo, so
    ''' a query must finish before parsing.
    ''' </summary>
    Private orb_Message As String


    ' Used to fade effect as dialog is opened.
    Public Sub fadeIn()

        ' Starts the fade-in timer; each tick raises Opacity by 0.1, so going from 0 to 1 takes
        ' about ten ticks, roughly 100 ms.
        timer_FadeIn.Interval = 10
        timer_FadeIn.Enabled = True

    End Sub

    ' Used to fade effect as dialog is closed.
    Public Sub fadeOut()

        ' Starts the fade-out timer, which lowers Opacity by 0.1 per 10 ms tick until it reaches
        ' 0.
        timer_FadeOut.Interval = 10
        timer_FadeOut.Enabled = True

    End Sub

    ''' <summary>
    ''' Stops its own timer once the form is fully opaque; otherwise it steps Opacity up and keeps
    ''' the timer running.
    ''' </summary>
    Private Sub timer_FaderIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_FadeIn.Tick

        If Me.Opacity = 1 Then
            Me.timer_FadeIn.Enabled = False
        Else : Me.Opacity += 0.1
            Me.timer_FadeIn.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The mirror of the fade-in tick: it steps Opacity down and stops its timer at 0.
    ''' </summary>
    Private Sub timer_FaderOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_FadeOut.Tick


        If Me.Opacity = 0 Then
            Me.timer_FadeOut.Enabled = False
        Else : Me.Opacity -= 0.1
            Me.timer_FadeOut.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Closes without saving, since saveSettings is only reached from OK; configOpen is also
    ''' cleared here because this path disposes the form directly.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        prefsChanged = False
        configOpen = False
        Me.Dispose()
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click

        ' Values assigned during Load raise these same change events, so prefsChanged can already
        ' be True before the user edits anything.
        If prefsChanged = True Then
            Call saveSettings("Preferences")
            ' Runs after the save so fNoteIcon restarts with the values just written.
            fNoteIcon.startUp()

        End If

        ' Adjust refresh delay of schedule.
        ' Set to happen just before the red alert starts, so the info is up to date
        Dim intMinutes As Integer = CInt(combo_RedMinutes.Text)
        ' CInt throws on text that is not a number, so combo_RedMinutes must hold a numeric entry
        ' when OK is pressed.
        If intMinutes < 9 Then
            ' The refresh fires one minute before the red lead time. For example, red 5 gives
            ' (5-1)*60*1000 = 240000 ms, and red 1 gives one minute. For red of 9 minutes or more,
            ' the interval stays at 9 minutes.
            fNoteIcon.timer_RefreshSchedule.Interval = (Math.Max(intMinutes - 1, 1) * 60) * 1000
        Else
            ' For example, a red lead time of 15 minutes falls here and gives a refresh every
            ' 540000 ms.
            fNoteIcon.timer_RefreshSchedule.Interval = 540000 '9 min
        End If

        prefsChanged = False
        configOpen = False
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Writes every control's value to myPrefs under the "Preferences" and "CustomCommands"
    ''' sections; any other section name writes nothing.
    ''' </summary>
    Private Sub saveSettings(ByVal whichSettings As String)

        Dim intSaveType As Integer = 1

        If whichSettings = "Preferences" Then
            ' Boolean and CheckState values are passed to SaveSettingStr as strings; Load reads
            ' them back with GetSettingStr and lets VB convert them back to their control types.
            myPrefs.SaveSettingStr("Preferences", "AutoUpdate", cbox_VersionCheck.CheckState)
            myPrefs.SaveSettingStr("Preferences", "YellowMinutes", combo_YellowMinutes.Text)
            myPrefs.SaveSettingStr("Preferences", "RedMinutes", combo_RedMinutes.Text)
            myPrefs.SaveSettingStr("Preferences", "IncludeFreeMeetings", cbox_includeFree.Checked)
            myPrefs.SaveSettingStr("Preferences", "IncludeTentativeMeetings", cbox_includeTentative.Checked)
            myPrefs.SaveSettingStr("Preferences", "RedDuringMeetings", cbox_redForDuration.Checked)
            myPrefs.SaveSettingStr("Preferences", "AlertNoMoreMeetings", cbox_alertNoMore.Checked)
            myPrefs.SaveSettingStr("Preferences", "DisplayNoteArea", cbox_displayNote.Checked)
            myPrefs.SaveSettingStr("Preferences", "DisplayPopup", cbox_displayPopup.Checked)
            myPrefs.SaveSettingStr("Preferences", "DisplayExternal", cbox_displayExternal.Checked)
            ' Index-based settings store SelectedIndex, so reordering a combo's items changes what
            ' a stored value means.
            myPrefs.SaveSettingInt("Preferences", "DeviceType", combo_deviceType.SelectedIndex)
            ' Only the orb radio state is stored; the beacon radio is restored as its opposite on
            ' Load.
            myPrefs.SaveSettingStr("Preferences", "AmbType", ambType_Orb.Checked)
            myPrefs.SaveSettingInt("Preferences", "AmbPort", combo_AmbPort.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "BBPort", combo_BBPort.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "PopupLocation", combo_popupLoc.SelectedIndex)
            myPrefs.SaveSettingStr("Preferences", "OverTheAir", cbox_OverTheAir.Checked)
            myPrefs.SaveSettingStr("Preferences", "OrbSerial", tbox_orbInfo_serialnum.Text)
            myPrefs.SaveSettingInt("Preferences", "OrbBrightness", combo_AmbBrightness.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "CustomPort", combo_CustomPort.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "BBBaud", combo_BBBaud.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "CustomBaud", combo_customBaud.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "BBType", combo_BBElecType.SelectedIndex)
            myPrefs.SaveSettingInt("Preferences", "BBChannel", combo_BBChannel.SelectedIndex)

            ' Save Custom commands for serial port/parrallel port
            myPrefs.SaveSettingStr("CustomCommands", "AllClear", tbox_custom_AllClear.Text)
            myPrefs.SaveSettingStr("CustomCommands", "DayClear", tbox_custom_DayClear.Text)
            myPrefs.SaveSettingStr("CustomCommands", "YellowAlert", tbox_custom_YellowAlert.Text)
            myPrefs.SaveSettingStr("CustomCommands", "RedAlert", tbox_custom_RedAlert.Text)


        Else
            intSaveType = 0     ' If this is false, we didn't actually update anything.
        End If

    End Sub


    ' Retrieves preferences from last session, or applies a default set.
    ' Sets dialog configuration to match those settings.
    Private Sub form_Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myAssembly As New AssemblyInfo()

        ' Shared flag that other code can check to tell whether this dialog is open.
        configOpen = True


        ' The default "1" converts to CheckState.Checked, so update checking is on when nothing is
        ' stored.
        cbox_VersionCheck.CheckState = myPrefs.GetSettingStr("Preferences", "AutoUpdate", "1")
        lbl_CurrentVersion.Text = String.Format("{0}", myAssembly.Version)
        lbl_LastChecked.Text = myPrefs.GetSettingStr("AutoUpdate", "LastChecked", "Never")
        lbl_NewVersion.Text = myPrefs.GetSettingStr("AutoUpdate", "MostRecent", "Unknown")
        ' The stored newest version is compared with the running one as version numbers, part by
        ' part, and only when a check has stored a version rather than "Unknown".
        Dim newest As Version = Nothing
        If Version.TryParse(lbl_NewVersion.Text, newest) AndAlso newest > New Version(lbl_CurrentVersion.Text) Then 'There's a new version
            btn_VersionCheck.Text = "Get Update Now"
        End If

        ' Defaults of 15 minutes for yellow and 5 minutes for red apply when nothing is stored.
        combo_YellowMinutes.Text = myPrefs.GetSettingStr("Preferences", "YellowMinutes", "15")
        combo_RedMinutes.Text = myPrefs.GetSettingStr("Preferences", "RedMinutes", "5")
        ' The Boolean defaults are passed to GetSettingStr, and the returned strings are converted
        ' back to Boolean when assigned to Checked.
        cbox_includeFree.Checked = myPrefs.GetSettingStr("Preferences", "IncludeFreeMeetings", False)
        cbox_includeTentative.Checked = myPrefs.GetSettingStr("Preferences", "IncludeTentativeMeetings", True)
        cbox_redForDuration.Checked = myPrefs.GetSettingStr("Preferences", "RedDuringMeetings", False)
        cbox_alertNoMore.Checked = myPrefs.GetSettingStr("Preferences", "AlertNoMoreMeetings", True)
        cbox_displayNote.Checked = myPrefs.GetSettingStr("Preferences", "DisplayNoteArea", True)
        cbox_displayPopup.Checked = myPrefs.GetSettingStr("Preferences", "DisplayPopup", False)
        cbox_displayExternal.Checked = myPrefs.GetSettingStr("Preferences", "DisplayExternal", True)

        ' Load Device info
        combo_deviceType.SelectedIndex = myPrefs.GetSettingInt("Preferences", "DeviceType", 0)
        ' The stored string is converted to Boolean; an orb selection is the default, and exactly
        ' one of the two radios ends up checked.
        If myPrefs.GetSettingStr("Preferences", "AmbType", True) Then
            ambType_Orb.Checked = True
            ambType_Beacon.Checked = False
        Else : ambType_Beacon.Checked = True
            ambType_Orb.Checked = False
        End If
        combo_AmbPort.SelectedIndex = myPrefs.GetSettingInt("Preferences", "AmbPort", 0)
        combo_AmbBrightness.SelectedIndex = myPrefs.GetSettingInt("Preferences", "OrbBrightness", 0)
        combo_BBElecType.SelectedIndex = myPrefs.GetSettingInt("Preferences", "BBType", 0)
        combo_BBPort.SelectedIndex = myPrefs.GetSettingInt("Preferences", "BBPort", 0)
        combo_BBBaud.SelectedIndex = myPrefs.GetSettingInt("Preferences", "BBBaud", 0)
        combo_BBChannel.SelectedIndex = myPrefs.GetSettingInt("Preferences", "BBChannel", 0)
        combo_CustomPort.SelectedIndex = myPrefs.GetSettingInt("Preferences", "CustomPort", 0)
        combo_customBaud.SelectedIndex = myPrefs.GetSettingInt("Preferences", "CustomBaud", 0)
        combo_popupLoc.SelectedIndex = myPrefs.GetSettingInt("Preferences", "PopupLocation", 0)
        ' Setting this can run cbox_OverTheAir_CheckedChanged, which clears the orb info fields.
        cbox_OverTheAir.Checked = myPrefs.GetSettingStr("Preferences", "OverTheAir", False)
        ' Must follow the OverTheAir assignment, or the handler it triggers could blank the serial
        ' number just loaded.
        tbox_orbInfo_serialnum.Text = myPrefs.GetSettingStr("Preferences", "OrbSerial", "")

        ' Load Custom interface messages
        tbox_custom_AllClear.Text = myPrefs.GetSettingStr("CustomCommands", "AllClear", "")
        tbox_custom_DayClear.Text = myPrefs.GetSettingStr("CustomCommands", "DayClear", "")
        tbox_custom_YellowAlert.Text = myPrefs.GetSettingStr("CustomCommands", "YellowAlert", "")
        tbox_custom_RedAlert.Text = myPrefs.GetSettingStr("CustomCommands", "RedAlert", "")

        ' load info about program
        Try

            Me.lbl_Title.Text = myAssembly.Title
            Me.lbl_Version.Text = String.Format("Version {0}", myAssembly.Version)
            Me.lbl_Copyright.Text = myAssembly.Copyright
            Me.tbox_Description.Text = myAssembly.Description

        Catch ex As System.Exception
            ' Any failure reading the assembly details is reported in a message box, and the
            ' preferences already loaded stay in place.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub cbox_VersionCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        prefsChanged = True
    End Sub

    Private Sub tbox_KeyCombo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        prefsChanged = True
    End Sub

    Private Sub form_Config_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        configOpen = False
    End Sub


    ''' <summary>
    ''' Records the outcome of an update check in the labels and in the "AutoUpdate" section of
    ''' myPrefs so the next Load can show it.
    ''' </summary>
    Private Sub btn_VersionCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_VersionCheck.Click

        ' Element 0 selects the outcome; only results 2, 3 and 4 carry a version in element 1 and
        ' the web page choice in element 2.
        Dim myStrings As Array = myAutoUpdate.CheckForUpdates("AmbientSchedule", "Default")
        ' Returns an array with values: 
        'Sucess/Fail(1,2,3,4,5)
        'Version number
        'Web Page to go to for Updating: 1 = SoftwareProduct, 2 = Registration, 3 = Both

        If myStrings.GetValue(0) = 2 Then
            ' Result 2 means the installed version is current; the check time and the reported
            ' version are still saved.
            lbl_UpdateStatus.Text = "Update Status: Version data received. You have the current version."
            lbl_LastChecked.Text = Date.Now
            lbl_NewVersion.Text = myStrings.GetValue(1)
            myPrefs.SaveSettingStr("AutoUpdate", "LastChecked", lbl_LastChecked.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "MostRecent", lbl_NewVersion.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "Webpages", myStrings.GetValue(2))
        ElseIf myStrings.GetValue(0) = 3 Then
            lbl_UpdateStatus.Text = "Update Status: An updated version is available. Download declined."
            lbl_LastChecked.Text = Date.Now
            lbl_NewVersion.Text = myStrings.GetValue(1)
            btn_VersionCheck.Text = "Get Update Now"
            myPrefs.SaveSettingStr("AutoUpdate", "LastChecked", lbl_LastChecked.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "MostRecent", lbl_NewVersion.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "Webpages", myStrings.GetValue(2))
        ElseIf myStrings.GetValue(0) = 4 Then
            lbl_UpdateStatus.Text = "Update Status: An updated version was available. Download accepted."
            lbl_LastChecked.Text = Date.Now
            lbl_NewVersion.Text = myStrings.GetValue(1)
            myPrefs.SaveSettingStr("AutoUpdate", "LastChecked", lbl_LastChecked.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "MostRecent", lbl_NewVersion.Text)
            myPrefs.SaveSettingStr("AutoUpdate", "Webpages", myStrings.GetValue(2))

        Else
            ' Any other result updates only the status label; the stored check time and version
            ' stay as they were.
            lbl_UpdateStatus.Text = "Update Status: Unable to receive data."
        End If

    End Sub

    Private Sub cbox_DisplayNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_displayNote.CheckedChanged
        prefsChanged = True
    End Sub

    Private Sub cbox_DisplayExternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_displayExternal.CheckedChanged
        prefsChanged = True
    End Sub

    Private Sub combo_RedMinutes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_RedMinutes.SelectedIndexChanged
        prefsChanged = True

        'Ensure that Yellow < Red < Free state
        If combo_RedMinutes.SelectedIndex < combo_YellowMinutes.SelectedIndex Then
            ' Keeps yellow's index at or below red's; for example, red moved to index 1 while
            ' yellow is at 3 pulls yellow down to 1. The yellow handler this triggers then finds
            ' the two equal and changes nothing more.
            combo_YellowMinutes.SelectedIndex = combo_RedMinutes.SelectedIndex
        End If

    End Sub

    Private Sub combo_YellowMinutes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_YellowMinutes.SelectedIndexChanged
        prefsChanged = True

        'Ensure that Yellow < Red
        If combo_YellowMinutes.SelectedIndex > combo_RedMinutes.SelectedIndex Then
            ' Pushes red up to match; for example, yellow moved to index 4 while red is at 2 moves
            ' red to 4.
            combo_RedMinutes.SelectedIndex = combo_YellowMinutes.SelectedIndex
        End If

    End Sub

    ''' <summary>
    ''' Shared handler for both serial-port combos.
    ''' </summary>
    Private Sub combo_serialport_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo_AmbPort.SelectedIndexChanged, combo_CustomPort.SelectedIndexChanged
        prefsChanged = True
    End Sub

    Private Sub combo_deviceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_deviceType.SelectedIndexChanged
        prefsChanged = True
    End Sub

    ' When pressed, communicates with the Ambient Orb to get pertinent info
    ' And display it to the user.
    ' Invokes parseOrbInfo()
    Private Sub btn_orbCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_orbCheck.Click
        ' Queries the orb over a serial port and fills the info fields. Any failure, including one
        ' inside parseOrbInfo, lands in the catch below, which closes the port and clears the
        ' fields.
        Try

            orb_Message = ""

            ' The port number is taken from the combo's text, not its index; the line runs at
            ' 19200 baud, 8 data bits, no parity and 1 stop bit, with a 4096 buffer.
            m_CommPort.Open(Int(combo_AmbPort.Text), 19200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 4096)
            'Send a command
            m_CommPort.Write("~I" & vbCr)
            'This is a bad way to do it, but the Orb is slow and I don't know how to check to see if it's transmitting.
            System.Threading.Thread.Sleep(300)
            ' The fixed 300 ms wait gives the device time to answer before reading; DoEvents lets
            ' pending window messages run meanwhile.
            Application.DoEvents()
            ' Read the response

            Try
                ' Reads in one-byte calls and appends InputStreamString each time, until Read
                ' returns -1. An exception from Read also ends the loop and keeps what was
                ' collected.
                While m_CommPort.Read(1) <> -1
                    orb_Message = orb_Message & m_CommPort.InputStreamString
                End While
            Catch ex As Exception
                'Do nothing, this just throws an exception when it has nothing to read
            End Try

            ' Close and we're done
            m_CommPort.Close()

            ' Parsing happens only after the port is closed, and it works on whatever orb_Message
            ' holds.
            parseOrbInfo()

        Catch ex As Exception
            ' Resets the fields to the same empty state that cbox_OverTheAir_CheckedChanged uses,
            ' with brightness at index 1.
            m_CommPort.Close()
            MessageBox.Show("Unable to communicate with device")
            tbox_orbInfo_pid.Text = ""
            tbox_orbInfo_vid.Text = ""
            combo_AmbBrightness.SelectedIndex = 1
            tbox_orbInfo_pager.Text = ""
            tbox_orbInfo_copywrite.Text = ""
            tbox_orbInfo_serialnum.Text = ""
        Finally
            ' Disable the timer
            tmrReadCommPort.Enabled = False
        End Try

    End Sub

    Private Sub tmrReadCommPort_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReadCommPort.Tick
        ' Do Nothing here....
    End Sub

    Private Sub parseorbinfo2()
        Dim i As Integer = 0    'counter
        Dim temp_char As Char
        Dim temp_all As String = ""
        Dim temp_ascii As Array


        temp_ascii = orb_Message.ToCharArray

        MsgBox(temp_ascii.Length)
        For i = 0 To orb_Message.Length

        Next

    End Sub

    ' Parses the Response string from the Ambient Orb for the relevant info
    ' and displays it to the user.
    Private Sub parseOrbInfo()
        Dim temp_char As Char

        ' Only a reply that begins with "!" is parsed; any other reply leaves the fields
        ' unchanged. Mid counts from 1 while Chars counts from 0.
        If Mid(orb_Message, 1, 1) = "!" Then
            ' Two characters are combined big-endian; for example, codes 1 and 2 give 1*256+2 =
            ' 258. Str adds a leading space to non-negative numbers.
            tbox_orbInfo_pid.Text = Str(Asc(Mid(orb_Message, 3, 1)) * 256 + Asc(Mid(orb_Message, 4, 1)))
            tbox_orbInfo_vid.Text = Str(Asc(Mid(orb_Message, 5, 1)) * 256 + Asc(Mid(orb_Message, 6, 1)))
            ' The serial number is built from characters 7 to 15, split into three groups of three
            ' and joined with hyphens.
            tbox_orbInfo_serialnum.Text = Mid(orb_Message, 7, 3) & "-" & Mid(orb_Message, 10, 3) & "-" & Mid(orb_Message, 13, 3)

            ' Chars(23) is the 24th character; codes 0, 1 and 2 select the brightness index of the
            ' same number, and any other code falls back to index 1. A reply shorter than 24
            ' characters throws here.
            Select Case Asc(orb_Message.Chars(23))
                Case 0
                    combo_AmbBrightness.SelectedIndex = 0
                Case 1
                    combo_AmbBrightness.SelectedIndex = 1
                Case 2
                    combo_AmbBrightness.SelectedIndex = 2
                Case Else
                    combo_AmbBrightness.SelectedIndex = 1
            End Select

            ' Chars(25) is the 26th character; a value other than "T" or "F" leaves the pager text
            ' as it was.
            temp_char = orb_Message.Chars(25)
            Select Case temp_char

                Case "T" : tbox_orbInfo_pager.Text = "Ignoring Pager Data"
                Case "F" : tbox_orbInfo_pager.Text = "Receiving Pager Data"
            End Select

            ' Everything from the 30th character to the end is shown; Mid returns an empty string
            ' if the reply is shorter.
            tbox_orbInfo_copywrite.Text = Mid(orb_Message, 30)

        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub cbox_redForDuration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_redForDuration.CheckedChanged

        prefsChanged = True

    End Sub

    Private Sub cbox_alertNoMore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_alertNoMore.CheckedChanged
        prefsChanged = True

    End Sub


    Private Sub cbox_includeTentative_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_includeTentative.CheckedChanged
        prefsChanged = True

    End Sub

    Private Sub cbox_includeFree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_includeFree.CheckedChanged
        prefsChanged = True

    End Sub

    Private Sub cbox_displayPopup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_displayPopup.CheckedChanged
        prefsChanged = True

    End Sub

    Private Sub combo_popupLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_popupLoc.SelectedIndexChanged
        prefsChanged = True

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub combo_BBPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_BBPort.SelectedIndexChanged
        prefsChanged = True

    End Sub

    Private Sub combo_BBElecType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_BBElecType.SelectedIndexChanged
        prefsChanged = True

    End Sub

    Private Sub combo_BBBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_BBBaud.SelectedIndexChanged
        prefsChanged = True

    End Sub


    Private Sub combo_CustomPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_CustomPort.SelectedIndexChanged
        prefsChanged = True

    End Sub

    Private Sub combo_customBaud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_customBaud.SelectedIndexChanged
        prefsChanged = True

    End Sub

    Private Sub tbox_custom_AllClear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_custom_AllClear.TextChanged
        prefsChanged = True

    End Sub

    Private Sub tbox_custom_YellowAlert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_custom_YellowAlert.TextChanged
        prefsChanged = True

    End Sub

    Private Sub tbox_custom_RedAlert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_custom_RedAlert.TextChanged
        prefsChanged = True

    End Sub

    Private Sub tbox_custom_DayClear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_custom_DayClear.TextChanged
        prefsChanged = True

    End Sub

    Private Sub cbox_OverTheAir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbox_OverTheAir.CheckedChanged
        prefsChanged = True

        ' Checked means the device is not queried over the port, so the query controls are
        ' disabled and the serial number becomes editable for manual entry.
        If cbox_OverTheAir.Checked = True Then
            btn_orbCheck.Enabled = False
            combo_AmbPort.Enabled = False
            tbox_orbInfo_pid.Enabled = False
            tbox_orbInfo_pid.Text = ""
            tbox_orbInfo_vid.Enabled = False
            tbox_orbInfo_vid.Text = ""
            combo_AmbBrightness.Enabled = False
            combo_AmbBrightness.SelectedIndex = 1
            tbox_orbInfo_pager.Enabled = False
            tbox_orbInfo_pager.Text = ""
            tbox_orbInfo_copywrite.Enabled = False
            tbox_orbInfo_copywrite.Text = ""
            ' Made writable so the serial can be typed in, and saved as OrbSerial on OK.
            tbox_orbInfo_serialnum.ReadOnly = False

        Else
            btn_orbCheck.Enabled = True
            combo_AmbPort.Enabled = True
            tbox_orbInfo_pid.Enabled = True
            tbox_orbInfo_pid.Text = ""
            tbox_orbInfo_vid.Enabled = True
            tbox_orbInfo_vid.Text = ""
            combo_AmbBrightness.Enabled = True
            combo_AmbBrightness.SelectedIndex = 1
            tbox_orbInfo_pager.Enabled = True
            tbox_orbInfo_pager.Text = ""
            tbox_orbInfo_copywrite.Enabled = True
            tbox_orbInfo_copywrite.Text = ""
            ' Without over-the-air mode the serial is cleared and made read-only, since
            ' btn_orbCheck_Click fills it from the device.
            tbox_orbInfo_serialnum.Text = ""
            tbox_orbInfo_serialnum.ReadOnly = True

        End If

    End Sub
End Class
