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
End Module
