<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>CheckSchedule through the Outlook stand-in, and the tray tooltip that doUpdates writes.</summary>
Public Class ScheduleTests

    ''' <summary>
    ''' The globals are shared by all tests and a new instance is built per test, so each test
    ''' starts from these settings. The assembly attribute keeps tests from running on them at the
    ''' same time.
    ''' </summary>
    Public Sub New()
        displayNote = True
        displayPopup = False
        displayExternal = False
        RedMeetings = False
        includeFree = False
        includeTentative = False
    End Sub

    ''' <summary>
    ''' last_Status is set to -1 first, so the value returned is the one this CheckSchedule call
    ''' wrote; when reading the schedule fails, it stays -1.
    ''' </summary>
    Private Function Check(ByVal yellow As Integer, ByVal red As Integer) As Integer
        YellowTime = yellow
        RedTime = red
        last_Status = -1
        CheckSchedule()
        Return last_Status
    End Function

    Private Function Tooltip() As String
        Return fNoteIcon.NotifyIcon1.Text
    End Function

    <Fact>
    Public Sub StatusFollowsHowSoonTheNextEventStarts()
        UseCalendar(Minutes(-30), Minutes(-20), "busy")
        Assert.Equal(0, Check(15, 5))
        Assert.Equal("No more events today.", Tooltip())

        ' With the next event 5 minutes away, yellow 2 leaves it outside the window (1). Yellow 10
        ' with red 1 puts it inside yellow only (2), and red 6 puts it inside red (3).
        UseCalendar(Minutes(-30), Minutes(-20), "busy", Minutes(5), Minutes(30), "busy")
        Dim start As Date = Now.AddMinutes(5)
        Assert.Equal(1, Check(2, 1))
        Assert.Equal("Next event at " & start.ToShortTimeString, Tooltip())
        Assert.Equal(2, Check(10, 1))
        Assert.Equal(3, Check(10, 6))
        ' Red is only tested inside the yellow window.
        Assert.Equal(1, Check(2, 10))
    End Sub

    <Fact>
    Public Sub AnEventUnderWayIsStatusFourOnlyWithRedMeetings()
        ' The event runs from 10 minutes ago to 10 minutes from now, so it is under way.
        UseCalendar(Minutes(-10), Minutes(10), "busy")
        Assert.Equal(0, Check(15, 5))
        RedMeetings = True
        Assert.Equal(4, Check(15, 5))
        Assert.Equal("Currently in an event.", Tooltip())
    End Sub

    <Fact>
    Public Sub FreeAndTentativeEventsAreSkippedUnlessIncluded()
        ' The busy event is 30 minutes away, beyond yellow 10, which gives 1. The tentative one at
        ' 6 minutes is inside yellow but outside red 4, which gives 2. The free one at 3 minutes
        ' is inside red, which gives 3.
        UseCalendar(Minutes(3), Minutes(10), "free", Minutes(6), Minutes(10), "tentative", Minutes(30), Minutes(40), "busy")
        Assert.Equal(1, Check(10, 4))
        includeTentative = True
        Assert.Equal(2, Check(10, 4))
        includeFree = True
        Assert.Equal(3, Check(10, 4))
    End Sub

    <Fact>
    Public Sub ThePopupAndTheSplashKeyOutTheBackgroundColourOfTheirImages()
        ' The pixel at (10,10) of each image is taken as its background colour.
        Dim popupImage As Drawing.Bitmap = New Resources.ResourceManager(GetType(form_Popup)).GetObject("$this.BackgroundImage")
        Assert.Equal(popupImage.GetPixel(10, 10), New form_Popup().TransparencyKey)
        Dim splashImage As Drawing.Bitmap = New Resources.ResourceManager(GetType(form_Splash)).GetObject("PictureBox1.Image")
        Assert.Equal(splashImage.GetPixel(10, 10), New form_Splash().TransparencyKey)
    End Sub

    <Fact>
    Public Sub AnUnreadableCalendarReportsAnError()
        Environment.SetEnvironmentVariable("OUTLOOK_CALENDAR", "/nonexistent/calendar.xml")
        Assert.Equal(-1, Check(15, 5))
        Assert.Equal("Error reading schedule. Trying again...", Tooltip())
    End Sub
End Class
