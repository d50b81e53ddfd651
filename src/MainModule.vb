Imports System.IO

Module MainModule
    'Form Instances
    Public fNoteIcon As New form_NoteIcon
    Public displayNote As Boolean = True
    Public displayExternal As Boolean = False

    'Auto update globals
    Public myAutoUpdate As New AutoUpdate


    'XMLSetting File globals
    Public myPrefs As New XMLSettings.Settings("AmbientSched", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DalleLor\AmbientSched.xml")

    'App globals
    Public orbInfo_serialnum As String

    'Prefences globals
    Public RedMeetings As Boolean
    Public AlertNoMoreMeetings As Boolean
    Public configOpen As Boolean = False
    Public displayPopup As Boolean
    Public popupLoc As Integer
    Public YellowTime As Integer = 0
    Public RedTime As Integer = 0
    Public includeFree As Boolean
    Public includeTentative As Boolean
    Public deviceType As Integer

    Public AmbPort As Integer
    Public AmbBrightness As Integer

    Public BBElecType As Integer
    Public BBPort As Integer
    Public BBBaud As Integer
    Public BBChannel As Integer

    Public CustomPort As Integer
    Public customBaud As Integer
    Public OverTheAir As Boolean

    Public custom_AllClear As String
    Public custom_DayClear As String
    Public custom_YellowAlert As String
    Public custom_RedAlert As String

    'Other Globals
    Public last_Status As Integer = 0

    Public Sub main()
        'Startup form
        Dim startup As New form_Splash
        configOpen = True

        'Check for prev instance
        If PrevInstance() Then
            'More than one instance of the current process exists.

            fNoteIcon.NotifyIcon1.Visible = False
            Application.Exit()
        Else
            startup.ShowDialog()
            configOpen = False
            'Make sure all of our preference file settings are there
            verifyPrefs()

            'Initialize out AutoUpdate Object
            myAutoUpdate.AutoUpdate_OnAppStart()

            'Setup notification area icon
            fNoteIcon.startUp()

            'Start a run loop
            Application.Run()
        End If

    End Sub

    Public Function PrevInstance() As Boolean

        ' The count includes this process, so more than one means another process with the same
        ' name is running, whether or not it is this program.
        Dim RunningProcess As Process() = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        'More than one instance of the current process exists.
        If RunningProcess.Length > 1 Then
            PrevInstance = True
        Else
            PrevInstance = False
        End If

    End Function

    Public Sub shutdownApp()
        'Send all clear out
        If displayExternal = True And deviceType = 0 Then

            Dim myserial As New Rs232

            Try
                ' The port passed is AmbPort + 1, the same as in sendAmbientUpdate, so this clear
                ' reaches the same lamp the updates went to.
                myserial.Open(AmbPort + 1, 19200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 512)
                myserial.Write("~GT")
                myserial.Close()
            Catch
            End Try
        End If

        fNoteIcon.NotifyIcon1.Visible = False
        Application.Exit()

    End Sub

    Public Sub showConfigure()

        If configOpen = False Then
            Dim conf As New form_Config

            conf.Opacity = 0
            conf.Show()
            conf.Focus()
            conf.fadeIn()


        End If


    End Sub

    Public Sub showPopup(ByVal status As Integer)
        Dim popup As New form_Popup
        Dim a As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim oStream As Stream

        Select Case status
            Case 0
                'No more meetings
                oStream = a.GetManifestResourceStream("AmbientSchedule.sp100grn.bmp")
            Case 1
                'No more meetings
                oStream = a.GetManifestResourceStream("AmbientSchedule.sp100grn.bmp")
            Case 2
                'Yellow Alert
                oStream = a.GetManifestResourceStream("AmbientSchedule.sp100yellow.bmp")
            Case 3
                'Red Alert
                oStream = a.GetManifestResourceStream("AmbientSchedule.sp100red.bmp")
            Case 4
                'Currently in a meeting
                oStream = a.GetManifestResourceStream("AmbientSchedule.sp100red.bmp")

        End Select

        If oStream Is Nothing Then Exit Sub

        Dim orgBitmap As Bitmap = Image.FromStream(oStream)
        ' The pixel at (1,1) sets the transparent colour, so the bitmap's corner area must hold
        ' the background colour.
        orgBitmap.MakeTransparent(orgBitmap.GetPixel(1, 1))

        popup.BackgroundImage = orgBitmap

        popup.Opacity = 0
        popup.Show()
        popup.Focus()

        popup.fadeIn()
    End Sub

    Public Sub verifyPrefs()
        Dim fileCreated As Boolean = False
        Dim fileExists As Boolean = False
        Dim schemaVerify As Boolean = False
        Dim fileSchema As String
        Dim myInfo As New AssemblyInfo

        'First, make sure that directory C:\Documents and Settings\UserName\My Documents\DalleLor is there. Create it if it isnt'


        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DalleLor") Then
            ' If the folder cannot be created, fileCreated stays False and the message below asks
            ' for the folder to be made by hand.
            Try
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DalleLor")
                fileCreated = True
            Catch
                fileCreated = False
            End Try
        Else
            fileCreated = True
        End If

        'Make sure the file is there
        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DalleLor\AmbientSched.xml") Then
            'If the file isnt' there copy it from this folder.
            If fileCreated And File.Exists(Environment.CurrentDirectory & "\Defaults.xml") Then
                File.Copy(Environment.CurrentDirectory & "\Defaults.xml", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DalleLor\AmbientSched.xml") 'Copy FILENAME if it exists from this folder to the defined location
                fileExists = True
                fileExists = False ' temp override so we always get prefs from setup
            Else
                fileExists = False
            End If

        Else
            fileExists = True
        End If

        If fileCreated = False Then
            MsgBox("Unable to create preferences folder. Please create a folder titled DalleLor inside of your My Documents folder.")
        End If

        If fileExists = False Then
            showConfigure()
        End If

        If fileExists = True Then
            'Get File Schema in the root node
            Dim currentSchema As String
            ' The schema is written as "Major.Minor" of this assembly, so a build changing only
            ' the build or revision number keeps the same schema.
            currentSchema = myInfo.VersionMajor & "." & myInfo.VersionMinor
            fileSchema = myPrefs.GetSettingStr("Preferences", "Schema", "unknown")
            schemaVerify = verifySchema(currentSchema, fileSchema)
        End If


        If schemaVerify = True Then
        End If

    End Sub

    Public Function verifySchema(ByVal currentSchema As String, ByVal fileSchema As String) As Boolean
        verifySchema = True

        If currentSchema = fileSchema Then
            verifySchema = False
        Else
            verifySchema = False
            If verifySchema = False Then
                myPrefs.SaveSettingStr("Preferences", "Schema", currentSchema)
            End If
        End If
    End Function

    Public Function updateSchema(ByVal fileSchema As String) As Boolean
        updateSchema = True
        updateSchema = False
    End Function


#Region " OUTLOOK CODE "
    Public Function RefreshDate()
        Dim rightNow As String = ""
        rightNow = Now.ToShortDateString & " " & Date.Now.ToShortTimeString

        Return rightNow

    End Function

    Function CheckSchedule()

        Dim objOutlook As New Microsoft.Office.Interop.Outlook.ApplicationClass
        Dim [nameSpace] As Microsoft.Office.Interop.Outlook.NameSpace
        Dim calendarFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
        Dim calendarItems As Microsoft.Office.Interop.Outlook.Items
        Dim nextAppt As Microsoft.Office.Interop.Outlook.AppointmentItem
        Dim curAppt As Microsoft.Office.Interop.Outlook.AppointmentItem
        Dim apptIteration As Boolean
        Dim search As String
        Dim watchEvent As TimeSpan

        ' Status codes: 0 no more items today, 1 next item beyond YellowTime, 2 within YellowTime
        ' minutes, 3 within RedTime minutes, 4 in an item now (only when RedMeetings is set), 5
        ' error.
        Dim Status As Integer

        apptIteration = True
        Status = 1

        Try

            'DO THE START TIME CHECKS FIRST

            'Build string to search
            search = "[Start] >= '" & RefreshDate() & "' and [Start] < '" & Now.ToShortDateString & " " & "11:59 pm'"

            'Search by selection

            [nameSpace] = objOutlook.Session

            calendarFolder = [nameSpace].GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar)
            calendarItems = calendarFolder.Items
            ' Items are sorted by start before IncludeRecurrences is set, because Outlook only
            ' expands recurring occurrences in a collection sorted by Start. Restrict returns a
            ' new collection, so it is sorted again after.
            calendarItems.Sort("[Start]", False)
            calendarItems.IncludeRecurrences = True
            'Do the restrict
            calendarItems = calendarItems.Restrict(search)
            'Sort by start time
            calendarItems.Sort("[Start]", False)

            'GET THE FIRST ITEM AND START CHECKING
            'Get the first item in the calendar items list.
            'We need the on the first item that isn't a free or tentative item
            Try
                apptIteration = True
                ' GetFirst and GetNext give Nothing at the end of the restricted set, which
                ' TypeName reports as "Nothing".
                nextAppt = calendarItems.GetFirst

            Catch
                apptIteration = False
            End Try

            While apptIteration
                If TypeName(nextAppt) <> "Nothing" Then
                    ' Free and tentative items are skipped unless includeFree or includeTentative
                    ' is set. The first item that is not skipped, or Nothing, ends the loop.
                    If (nextAppt.BusyStatus = Microsoft.Office.Interop.Outlook.OlBusyStatus.olFree And includeFree = False) _
                        Or (nextAppt.BusyStatus = Microsoft.Office.Interop.Outlook.OlBusyStatus.olTentative And includeTentative = False) Then

                        'Keep getting events until we run out of applicable events. ignore free or tentative
                        Try
                            nextAppt = calendarItems.GetNext

                        Catch
                            apptIteration = False
                        End Try
                    Else
                        'item is an event and has a status that isn break from the loop
                        apptIteration = False
                        'We have found the next event. 
                    End If
                Else
                    'This item is nothing the end of the events restricted set has been reached
                    apptIteration = False
                    'No more events left
                End If
            End While

            If TypeName(nextAppt) <> "Nothing" Then
                Status = 1
                watchEvent = nextAppt.Start.Subtract(System.DateTime.Now)
                ' Red is only tested inside the yellow branch, so a RedTime above YellowTime can
                ' only turn red below YellowTime. Example: YellowTime 15, RedTime 5 and a start
                ' 3.5 minutes away gives 3. With both at 0, an upcoming item stays at 1.
                If watchEvent.TotalMinutes < YellowTime Then
                    Status = 2
                    watchEvent = nextAppt.Start.Subtract(System.DateTime.Now)
                    If watchEvent.TotalMinutes < RedTime Then
                        'Make sure that our first meeting of the day isnt red waiting in this loop
                        Status = 3
                    End If
                End If
            Else
                Status = 0
            End If

            'DO THE RED CHECK TO SEE IF WE SHOULD IGNORE ANY UPCOMING MEETINGS
            If RedMeetings = True Then
                'Gets the next event. DO A CLEAR.
                search = "[Start] <= '" & RefreshDate() & "' and [Start] < '" & Now.ToShortDateString & " " & "11:59 pm' and [End] >= '" & RefreshDate() & "'"

                'Need to do a search for start time < rightNow and endtime > rightnow

                'search for events right now
                [nameSpace] = objOutlook.GetNamespace("MAPI")
                calendarFolder = [nameSpace].GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderCalendar)
                calendarItems = calendarFolder.Items
                calendarItems.Sort("[Start]", False)
                calendarItems.IncludeRecurrences = True
                'Do the restrict
                calendarItems = calendarItems.Restrict(search)
                'Sort by start time
                calendarItems.Sort("[Start]", False)

                'Get the first item in the calendar items list.
                Try
                    curAppt = calendarItems.GetFirst
                    If TypeName(curAppt) <> "Nothing" Then
                        Status = 4
                        ' The item under way replaces the upcoming one, so doUpdates gets its
                        ' start time.
                        nextAppt = curAppt
                    End If
                Catch

                End Try
            End If

            'TAKE ACTIONS BASED ON THE STATUS
            If Status = 0 Then
                ' Status 0 has no event time, so a fixed date is passed. The tooltip does not show
                ' it for 0 or 5.
                doUpdates(Status, "1/1/1")
            Else
                doUpdates(Status, nextAppt.Start)
            End If

            ' This is set only after doUpdates, so the popup check compares against the previous
            ' read. An error leaves it unchanged, so the next good read is compared against the
            ' status before the error.
            last_Status = Status

        Catch EX As Exception
            ' Any failure reading Outlook reports status 5. showPopup has no bitmap for 5, so no
            ' popup appears for it.
            doUpdates(5, "1/1/1")
        End Try

        'Release our Outlook objects
        objOutlook = Nothing
        nextAppt = Nothing
        [nameSpace] = Nothing
        calendarItems = Nothing

    End Function


    Function doUpdates(ByVal status As Integer, ByVal nextEvent As DateTime)
        'All of our notify,http, serial calls come here

        Dim oStream As Stream
        Dim a As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()

        'NOTIFY ICON UPDATE
        fNoteIcon.NotifyIcon1.Text = "Ambient Schedule"

        If displayNote Then
            ' The icon shown until now is released once a new one replaces it.
            Dim oldIcon As Drawing.Icon = fNoteIcon.NotifyIcon1.Icon
            Select Case status
                Case 0
                    'No more meetings
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asg16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
                Case 1
                    'No more meetings
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asg16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
                Case 2
                    'Yellow Alert
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asy16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
                Case 3
                    'Red Alert
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asr16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
                Case 4
                    'Currently in a meeting
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asr16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
                Case 5
                    'Error starting up
                    oStream = a.GetManifestResourceStream("AmbientSchedule.asr16.ico")
                    fNoteIcon.NotifyIcon1.Icon = New Drawing.Icon(oStream)
            End Select
            ' The icon has read the whole stream, so both can go.
            If oStream IsNot Nothing Then oStream.Close()
            If oldIcon IsNot Nothing AndAlso oldIcon IsNot fNoteIcon.NotifyIcon1.Icon Then oldIcon.Dispose()

            If status = 0 Then
                fNoteIcon.NotifyIcon1.Text = "No more events today."
            ElseIf status = 4 Then
                fNoteIcon.NotifyIcon1.Text = "Currently in an event."
            ElseIf status = 5 Then
                fNoteIcon.NotifyIcon1.Text = "Error reading schedule. Trying again..."
            Else
                fNoteIcon.NotifyIcon1.Text = "Next event at " & _
                     nextEvent.ToShortTimeString
            End If
        End If


        'POPUP
        If displayPopup = True And status <> last_Status Then
            showPopup(status)
        End If

        'SERIAL/HTTP
        If displayExternal = True Then
            sendExternal(status)
        End If

    End Function

    Function sendExternal(ByVal status As Integer)

        'Send to the specific type of device
        Select Case deviceType
            Case 0
                'Ambient
                sendAmbientUpdate(status)
            Case 1
                'X10
                sendBBUpdate(status)
            Case 2
                'Custom
                sendCustomUpdate(status)
        End Select
    End Function

    Function sendAmbientUpdate(ByVal status As Integer)
        Dim rawlamp As Integer = 0
        Dim blink As Integer = 0

        Dim byteoutperiod As Integer = 0
        Dim byteoutoffset As Integer = 0

        Dim myserial As New Rs232

        Select Case status
            Case 0
                'No more meetings
                rawlamp = 12
                blink = 0

                If AlertNoMoreMeetings Then
                    ' A day with no more items blinks only when AlertNoMoreMeetings is set. Status
                    ' 1 uses the same colour without blinking.
                    blink = 2
                End If
            Case 1
                'No more meetings
                rawlamp = 12
                blink = 0
            Case 2
                'Yellow Alert
                rawlamp = 6
                blink = 0
            Case 3
                'Red Alert
                rawlamp = 0
                blink = 0
            Case 4
                'Currently in a meeting
                rawlamp = 0
                blink = 0

                ' CheckSchedule only produces status 4 while RedMeetings is set.
                If RedMeetings Then
                    blink = 4
                End If
            Case 5
                'Error starting up
                rawlamp = 36
                blink = 6
        End Select


        'Send it to the lamp
        'Do a clear first
        Try
            ' Each command opens and closes the port on its own, and failures are swallowed, so a
            ' missing lamp never stops the tray update and a failed clear still lets the later
            ' writes run.
            myserial.Open(AmbPort + 1, 19200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 512)
            myserial.Write("~GT")
            myserial.Close()
        Catch
        End Try


        Try
            myserial.Open(AmbPort + 1, 19200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 512)
            myserial.Write("~R" & AmbBrightness)
            myserial.Close()
        Catch
        End Try

        ' The lamp code is rawlamp + 37 * blink, written as two base-94 digits, each offset by 32
        ' so both land in printable characters 32 to 125. Example: status 5 gives 36 + 37 * 6 =
        ' 258, so period is 258 \ 94 + 32 = 34 and offset is 258 Mod 94 + 32 = 102.
        byteoutperiod = ((rawlamp + (37 * blink)) \ 94) + 32
        byteoutoffset = ((rawlamp + (37 * blink)) Mod 94) + 32

        Try
            myserial.Open(AmbPort + 1, 19200, 8, Rs232.DataParity.Parity_None, Rs232.DataStopBit.StopBit_1, 512)
            myserial.Write("~A" & Chr(byteoutperiod) & Chr(byteoutoffset))
            myserial.Close()
        Catch
        End Try


        myserial = Nothing

    End Function

    Function sendBBUpdate(ByVal status As Integer)

    End Function

    Function sendCustomUpdate(ByVal status As Integer)

    End Function


#End Region
End Module
