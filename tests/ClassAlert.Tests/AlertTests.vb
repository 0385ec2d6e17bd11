''' <summary>
''' Tests of the alert logic, run on the module's globals without any window. A fixed timetable and
''' option set is prepared, CurrentTime is set by hand, and FindNextClass, CheckForAlerts or
''' SetPopupAlertColor is called directly. The results are then read back from the globals and from
''' the popup forms that are open.
''' </summary>
Public Class AlertTests

    ' Algebra at 9:00 on Monday and Wednesday, Biology at 13:30 on Friday, with the default options
    ' but no sound. 16 December 2026 is a Wednesday.
    Private Sub PrepareTwoClasses()
        StartFresh()
        TotalClasses = 2
        ClassDetails = StoredClass("Algebra", "1 7 3 7 7 7 7", "09:00") & Chr(13) & StoredClass("Biology", "7 7 7 7 5 7 7", "13:30")
        ' ReadClassDetails builds the class arrays that FindNextClass and CheckForAlerts read.
        ReadClassDetails()
        PopupWindow = True
        PlaySound = False
        PopupWindowLocation = 0
        PopupWindowOrangeAlert = 3
        PopupWindowRedAlert = 8
        Alert60 = False
        Alert45 = False
        Alert30 = True
        Alert15 = True
        Alert10 = True
        Alert7 = True
        Alert5 = True
        Alert4 = True
        Alert3 = True
        Alert2 = True
        Alert1 = True
        Alert0 = True
    End Sub

    Private Function OpenPopups() As Integer
        ' Popups are counted among the open forms, since CheckForAlerts shows them itself.
        Return Application.OpenForms.OfType(Of PopupAlert)().Count()
    End Function

    ''' <summary>
    ''' From Friday 14:00 the next start is Algebra on Monday at 9:00, 2 days and 19 hours away,
    ''' which is 67 × 60 = 4020 minutes.
    ''' </summary>
    <Theory>
    <InlineData("2026-12-18 14:00:00", 0, "2026-12-21 09:00:00", 4020)>
    <InlineData("2026-12-16 09:00:59", 0, "2026-12-16 09:00:00", 0)>
    <InlineData("2026-12-16 09:01:00", 1, "2026-12-18 13:30:00", 3149)>
    Public Sub FindsTheNextStartOfAnyClass(ByVal Current As String, ByVal Number As Integer, ByVal Start As String, ByVal Minutes As Integer)
        PrepareTwoClasses()
        CurrentTime = Date.Parse(Current)
        FindNextClass()

        Assert.Equal(Number, NextClassNumber)
        Assert.Equal(ClassTitle(Number), NextClassTitle)
        Assert.Equal(Date.Parse(Start), CheckTime)
        Assert.Equal(Minutes, MinutesUntilClass)
        Assert.Equal(Date.Parse(Start).ToString("HH:mm:ss"), NextClassStartTimeHours & ":" & NextClassStartTimeMinutes & ":" & NextClassStartTimeSeconds)
    End Sub

    <Fact>
    Public Sub AlertsOnceForEachStartAtAnEnabledInterval()
        PrepareTwoClasses()
        CurrentTime = #12/16/2026 8:55:00 AM#
        CheckForAlerts()

        ' At 8:55 five minutes remain and Alert5 is on, so one popup opens. It is colour 2, since
        ' five minutes is within the orange interval but above the red one.
        Assert.Equal(1, OpenPopups())
        Assert.Equal(2, PopupAlertColor)
        Assert.Equal("Algebra begins in 5 minute(s), at 09:00.", PopupAlertDetails)
        Assert.True(CompletedAlert5)

        CurrentTime = #12/16/2026 8:55:30 AM#
        CheckForAlerts()
        ' A second check in the same minute does not open another popup, because CompletedAlert5
        ' is already set.
        Assert.Equal(1, OpenPopups())

        ' Once the class has begun, the next start alerts afresh
        AlertAcknowledged = True
        CurrentTime = #12/16/2026 9:01:00 AM#
        CheckForAlerts()
        Assert.False(CompletedAlert5 Or AlertAcknowledged)
    End Sub

    <Theory>
    <InlineData("interval off")>
    <InlineData("acknowledged")>
    <InlineData("popup off")>
    Public Sub ShowsNoPopup(ByVal Reason As String)
        PrepareTwoClasses()
        ' At 8:54 six minutes remain, and no interval is set for six, so the first check opens
        ' nothing.
        CurrentTime = #12/16/2026 8:54:00 AM#
        CheckForAlerts()
        Select Case Reason
            Case "interval off" : Alert5 = False
            Case "acknowledged" : AlertAcknowledged = True
            Case "popup off" : PopupWindow = False
        End Select

        CurrentTime = #12/16/2026 8:55:00 AM#
        CheckForAlerts()
        Assert.Equal(0, OpenPopups())
        ' Switching off the popup or acknowledging it still marks the five-minute alert as done.
        ' Only a disabled interval leaves it unmarked.
        Assert.Equal(Reason <> "interval off", CompletedAlert5)
    End Sub

    <Theory>
    <InlineData(3, 1)>
    <InlineData(15, 2)>
    <InlineData(16, 3)>
    Public Sub ColoursRedAndOrangeAtOrUnderTheirIntervals(ByVal Minutes As Integer, ByVal Colour As Integer)
        PrepareTwoClasses()
        ' With the prepared indexes, 3 minutes comes out red (1), 15 still orange (2) and 16 the
        ' third colour (3).
        MinutesUntilClass = Minutes
        SetPopupAlertColor()
        Assert.Equal(Colour, PopupAlertColor)
    End Sub

End Class
