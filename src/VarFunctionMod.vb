Imports IWshRuntimeLibrary
''' <summary>
''' Public members here are program-wide globals read without qualification; UpdateCheck uses
''' CSAlertUG this way.
''' </summary>
Module VarFunctionMod
    '' Declare main file locations
    Public CSAlertDirectory As String
    ''' <summary>
    ''' Used as the help file of the update window, so it must be set before that window opens.
    ''' </summary>
    Public CSAlertUG As String   '' User guide location

    '' Program Status
    Public StartupComplete As Boolean
    Public StartupFolder As String
    Public ShortcutFile As String

    '' Program Options

    '' General Options
    Public LoadOnStartup As Boolean

    '' Alert Options
    Public PopupWindow As Boolean
    Public PopupWindowLocation As Integer
    Public PopupWindowOrangeAlert As Integer
    Public PopupWindowRedAlert As Integer
    Public PlaySound As Boolean
    Public SoundFile As String

    ''Store intervals at which program can alert the user
    Public Alert60 As Boolean
    ''' <summary>
    ''' One flag per alert threshold in the name. Each AlertN has a matching CompletedAlertN below,
    ''' so add or remove them in pairs.
    ''' </summary>
    Public Alert45 As Boolean
    Public Alert30 As Boolean
    Public Alert15 As Boolean
    Public Alert10 As Boolean
    Public Alert7 As Boolean
    Public Alert5 As Boolean
    Public Alert4 As Boolean
    Public Alert3 As Boolean
    Public Alert2 As Boolean
    Public Alert1 As Boolean
    Public Alert0 As Boolean


    '' Class Details

    '' Total number of classes recorded
    Public TotalClasses As Integer

    '' Class Name and Times
    Public ClassDetails As String

    '' Stores the names of all the classes
    Public ClassTitle() As String

    '' Stores the days
    Public ClassDayMon() As Integer
    Public ClassDayTue() As Integer
    Public ClassDayWed() As Integer
    Public ClassDayThu() As Integer
    Public ClassDayFri() As Integer
    Public ClassDaySat() As Integer
    Public ClassDaySun() As Integer

    '' Stores the time the class begins
    Public ClassTime() As Date

    '' Class window feedback
    Public UpdateClasses As Boolean  '' Calls the main form to update the classes
    Public AlertAcknowledged As Boolean '' Is the alert acknowledged  

    '' Defines the class the user wants to edit
    Public ClassToEdit As Integer

    '' Stores the color of the popup
    Public PopupAlertColor As Integer

    '' Stores the information for the popup
    Public PopupAlertDetails As String

    '' Stores the time until the next class
    Public MinutesUntilClass As Integer  '' Stores the time between the current time and the start of the class.
    Public CurrentTime As DateTime      '' Sets the current time
    Public TimeDifference As TimeSpan   '' Stores the difference between the current time and the class start time.
    Public NextClassTitle As String     '' Stores the class name
    ''' <summary>
    ''' The three string fields below hold the hours, minutes and seconds separately. They are not
    ''' tied to this TimeSpan, so set them together.
    ''' </summary>
    Public NextClassStartTime As TimeSpan   '' Stores the class start time
    Public NextClassNumber As Integer   '' Stores the number of the next class
    Public NextClassStartTimeHours As String    '' Stores the hours of the starttime of the next class
    Public NextClassStartTimeMinutes As String  '' Stores the minutes of the start time of the next class
    Public NextClassStartTimeSeconds As String  '' Stores the seconds of the start time of the next class
    Public CheckTime As DateTime    '' Stores the time compared with the current time

    '' Stores the intervals at which program can alert the user
    Public CompletedAlert60 As Boolean
    Public CompletedAlert45 As Boolean
    Public CompletedAlert30 As Boolean
    Public CompletedAlert15 As Boolean
    Public CompletedAlert10 As Boolean
    Public CompletedAlert7 As Boolean
    Public CompletedAlert5 As Boolean
    Public CompletedAlert4 As Boolean
    Public CompletedAlert3 As Boolean
    Public CompletedAlert2 As Boolean
    Public CompletedAlert1 As Boolean
    Public CompletedAlert0 As Boolean

    '' The alert intervals in the order of the option lists; PopupWindowOrangeAlert and
    '' PopupWindowRedAlert hold an index into this list.
    Public ReadOnly AlertIntervals() As Integer = {60, 45, 30, 15, 10, 7, 5, 4, 3, 2, 1, 0}

    '' Fit every class array to TotalClasses, keeping the classes already in them
    Public Sub ResizeClassArrays()
        ReDim Preserve ClassTitle(TotalClasses - 1)
        ReDim Preserve ClassDayMon(TotalClasses - 1)
        ReDim Preserve ClassDayTue(TotalClasses - 1)
        ReDim Preserve ClassDayWed(TotalClasses - 1)
        ReDim Preserve ClassDayThu(TotalClasses - 1)
        ReDim Preserve ClassDayFri(TotalClasses - 1)
        ReDim Preserve ClassDaySat(TotalClasses - 1)
        ReDim Preserve ClassDaySun(TotalClasses - 1)
        ReDim Preserve ClassTime(TotalClasses - 1)
    End Sub

    '' Split ClassDetails into the class arrays: classes are separated by Chr(13), and each holds
    '' the title, the seven day codes and the time, separated by tabs.
    Public Sub ReadClassDetails()
        Dim k As Integer
        Dim Classes() As String = Split(ClassDetails, Chr(13))

        ResizeClassArrays()
        For k = 0 To TotalClasses - 1
            Dim Fields() As String = Split(Classes(k), vbTab)
            ClassTitle(k) = Fields(0)
            ClassDayMon(k) = Fields(1)
            ClassDayTue(k) = Fields(2)
            ClassDayWed(k) = Fields(3)
            ClassDayThu(k) = Fields(4)
            ClassDayFri(k) = Fields(5)
            ClassDaySat(k) = Fields(6)
            ClassDaySun(k) = Fields(7)
            ClassTime(k) = Fields(8)
        Next
    End Sub

    '' Join the class arrays back into ClassDetails
    Public Sub WriteClassDetails()
        Dim k As Integer

        ClassDetails = ""
        For k = 0 To TotalClasses - 1

            If k = 0 Then ClassDetails = ClassTitle(k) Else ClassDetails = ClassDetails & Chr(13) & ClassTitle(k)
            ClassDetails = ClassDetails & vbTab & ClassDayMon(k)
            ClassDetails = ClassDetails & vbTab & ClassDayTue(k)
            ClassDetails = ClassDetails & vbTab & ClassDayWed(k)
            ClassDetails = ClassDetails & vbTab & ClassDayThu(k)
            ClassDetails = ClassDetails & vbTab & ClassDayFri(k)
            ClassDetails = ClassDetails & vbTab & ClassDaySat(k)
            ClassDetails = ClassDetails & vbTab & ClassDaySun(k)
            ClassDetails = ClassDetails & vbTab & ClassTime(k)

        Next
    End Sub

    '' Find the next class from CurrentTime on, then alert once at each enabled interval before it
    Public Sub CheckForAlerts()
        FindNextClass()
        If NextClassNumber < 0 Then Exit Sub

        AlertAt(60, Alert60, CompletedAlert60)
        AlertAt(45, Alert45, CompletedAlert45)
        AlertAt(30, Alert30, CompletedAlert30)
        AlertAt(15, Alert15, CompletedAlert15)
        AlertAt(10, Alert10, CompletedAlert10)
        AlertAt(7, Alert7, CompletedAlert7)
        AlertAt(5, Alert5, CompletedAlert5)
        AlertAt(4, Alert4, CompletedAlert4)
        AlertAt(3, Alert3, CompletedAlert3)
        AlertAt(2, Alert2, CompletedAlert2)
        AlertAt(1, Alert1, CompletedAlert1)
        AlertAt(0, Alert0, CompletedAlert0)
    End Sub

    '' The next class is the next start of any class on a day it meets; a class stays next
    '' through its starting minute. NextClassNumber is -1 when no class meets on any day.
    Public Sub FindNextClass()
        Dim k As Integer
        Dim NextNumber As Integer = -1
        Dim NextStart As DateTime = DateTime.MaxValue

        For k = 0 To TotalClasses - 1
            For Each DayCode As Integer In {ClassDayMon(k), ClassDayTue(k), ClassDayWed(k), ClassDayThu(k), ClassDayFri(k), ClassDaySat(k), ClassDaySun(k)}
                If DayCode <> 7 Then
                    ' Day codes are DayOfWeek values, so this is the class's start on that day this week
                    Dim StartTime As DateTime = CurrentTime.Date.AddDays((DayCode - CurrentTime.DayOfWeek + 7) Mod 7) + ClassTime(k).TimeOfDay
                    If StartTime.AddMinutes(1) <= CurrentTime Then StartTime = StartTime.AddDays(7)
                    If StartTime < NextStart Then
                        NextStart = StartTime
                        NextNumber = k
                    End If
                End If
            Next
        Next

        ' A new next start, of another class or on another day, alerts afresh
        If NextNumber <> NextClassNumber Or NextStart <> CheckTime Then
            CompletedAlert60 = False
            CompletedAlert45 = False
            CompletedAlert30 = False
            CompletedAlert15 = False
            CompletedAlert10 = False
            CompletedAlert7 = False
            CompletedAlert5 = False
            CompletedAlert4 = False
            CompletedAlert3 = False
            CompletedAlert2 = False
            CompletedAlert1 = False
            CompletedAlert0 = False
            AlertAcknowledged = False
        End If

        NextClassNumber = NextNumber
        CheckTime = NextStart
        If NextNumber < 0 Then Exit Sub

        NextClassTitle = ClassTitle(NextNumber)
        NextClassStartTime = ClassTime(NextNumber).TimeOfDay
        NextClassStartTimeHours = NextClassStartTime.Hours.ToString("00")
        NextClassStartTimeMinutes = NextClassStartTime.Minutes.ToString("00")
        NextClassStartTimeSeconds = NextClassStartTime.Seconds.ToString("00")

        ' Whole minutes left, rounded up, so the starting minute itself is 0
        TimeDifference = CheckTime - CurrentTime
        MinutesUntilClass = Math.Ceiling(TimeDifference.TotalMinutes)
    End Sub

    Private Sub AlertAt(ByVal Minutes As Integer, ByVal AlertOn As Boolean, ByRef AlertCompleted As Boolean)
        If MinutesUntilClass <> Minutes Or Not AlertOn Or AlertCompleted Then Exit Sub

        AlertCompleted = True
        If AlertAcknowledged Then Exit Sub

        If PopupWindow Then
            SetPopupAlertColor()
            PopupAlertDetails = NextClassTitle & " begins in " & MinutesUntilClass & " minute(s), at " & _
                NextClassStartTimeHours & ":" & NextClassStartTimeMinutes & "."
            Dim Popup As New PopupAlert
            Popup.Show()
        End If

        If PlaySound Then
            If SoundFile = "Default" Then
                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
            Else
                My.Computer.Audio.Play(SoundFile)
            End If
        End If
    End Sub

    '' Red at or under the red interval, else orange at or under the orange one, else yellow
    Public Sub SetPopupAlertColor()
        If MinutesUntilClass <= AlertIntervals(PopupWindowRedAlert) Then
            PopupAlertColor = 1
        ElseIf MinutesUntilClass <= AlertIntervals(PopupWindowOrangeAlert) Then
            PopupAlertColor = 2
        Else
            PopupAlertColor = 3
        End If
    End Sub

    '' Make the Startup folder's shortcut to this program, or delete it
    Public Sub SetLoadOnStartup(ByVal LoadIt As Boolean)
        If LoadIt Then
            Dim Shell As New WshShell
            Dim Shortcut As IWshShortcut = Shell.CreateShortcut(ShortcutFile)
            Shortcut.TargetPath = Reflection.Assembly.GetExecutingAssembly().Location
            Shortcut.WorkingDirectory = CSAlertDirectory
            Shortcut.Save()
        Else
            IO.File.Delete(ShortcutFile)
        End If
        LoadOnStartup = LoadIt
    End Sub
End Module
