Imports System.Reflection

' The program's windows share its module's globals and My.Settings, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormHelpers

    Friend ReadOnly Property Settings As Class_Alert.My.MySettings
        Get
            Return Class_Alert.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The program as it starts: default settings, then a timetable stored in them.</summary>
    Friend Sub StartFresh(Optional ByVal Details As String = "", Optional ByVal Total As Integer = 0)
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Dispose()
        Next
        ' A new user: Mono keeps the settings in <local data>/<company>/<test host>_<evidence>/user.config
        Dim LocalData As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
        LocalData.Create()
        For Each Company As IO.DirectoryInfo In LocalData.GetDirectories()
            For Each Saved As IO.DirectoryInfo In Company.GetDirectories("ClassAlert.Tests_*")
                IO.File.Delete(IO.Path.Combine(Saved.FullName, "user.config"))
            Next
        Next
        Settings.Reload()
        Settings.ClassDetails = Details
        Settings.TotalClasses = Total
        StartupComplete = False
        AlertAcknowledged = False
        UpdateClasses = False
    End Sub

    ''' <summary>One class as EditClass writes it: title, day codes Monday to Sunday, time.</summary>
    Friend Function StoredClass(ByVal Title As String, ByVal Days As String, ByVal Time As String) As String
        Return Title & vbTab & Replace(Days, " ", vbTab) & vbTab & CStr(TimeValue(Time))
    End Function

    ''' <summary>Processes window messages until Done is true, for at most ten seconds.</summary>
    Friend Sub Pump(ByVal Done As Func(Of Boolean))
        Dim Deadline As Date = Now.AddSeconds(10)
        Do Until Done() OrElse Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Runs Act on the first visible form that Match picks, from inside the modal loop that shows it.</summary>
    Friend Sub WhenShown(ByVal Match As Func(Of Form, Boolean), ByVal Act As Action(Of Form))
        Dim Waiter As New Timer With {.Interval = 50}
        AddHandler Waiter.Tick,
            Sub()
                Dim Found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Open) Open.Visible AndAlso Match(Open))
                If Found Is Nothing Then Return
                Waiter.Dispose()
                Act(Found)
            End Sub
        Waiter.Start()
    End Sub

    Friend Sub WhenShown(Of T As Form)(ByVal Act As Action(Of T))
        WhenShown(Function(Open) TypeOf Open Is T, Sub(Open) Act(DirectCast(Open, T)))
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a PictureBox.</summary>
    Friend Sub ClickOn(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {EventArgs.Empty})
    End Sub

End Module
