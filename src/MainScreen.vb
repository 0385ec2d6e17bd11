''' <summary>
''' Main window of the program: on Load it copies the stored options and timetable from My.Settings
''' into shared module globals, shows them in the controls, lists the classes and starts AlertTimer,
''' whose every tick sets CurrentTime and calls CheckForAlerts. The timetable lives in parallel
''' arrays indexed by class number, counted by TotalClasses, and the list rows use the same indexes.
''' Adding and editing go through the EditClass dialog, which reads ClassToEdit and reports a save
''' through UpdateClasses. The option handlers do nothing until StartupComplete is set at the end of
''' Load, so filling the controls does not write anything back.
''' </summary>
Public Class MainScreen

    'Paint form background
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        ' The gradient runs from CadetBlue at the top right to white at the bottom left.
        Dim br As New Drawing2D.LinearGradientBrush(New Point(Me.ClientSize.Width, 0), New Point(0, Me.ClientSize.Height), Color.CadetBlue, Color.White)
        ' The gradient ends are taken from the current client size, so a resized window repaints
        ' with the gradient stretched to fit.
        e.Graphics.FillRectangle(br, Me.ClientRectangle)
        ' A new brush is made on every paint, so it is disposed here to release its GDI+ resources
        ' at once.
        br.Dispose()
    End Sub

    Private Sub MainScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Main file locations; the user's guide must be set before EditClass or UpdateCheck opens
        CSAlertDirectory = My.Application.Info.DirectoryPath
        CSAlertUG = IO.Path.Combine(CSAlertDirectory, "ClassAlertGuide.html")
        StartupFolder = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        ShortcutFile = IO.Path.Combine(StartupFolder, "Class Alert.lnk")
        ' The load-on-startup option comes from whether the shortcut file exists, not from a
        ' stored setting, so the checkbox follows what is on disk.
        LoadOnStartup = IO.File.Exists(ShortcutFile)

        ' Copy the stored options and timetable into the program's globals
        PopupWindow = My.Settings.PopupWindow
        PopupWindowLocation = My.Settings.PopupWindowLocation
        PopupWindowOrangeAlert = My.Settings.PopupWindowOrange
        PopupWindowRedAlert = My.Settings.PopupWindowRed
        PlaySound = My.Settings.PlaySound
        SoundFile = My.Settings.SoundFile
        Alert60 = My.Settings.Alert60
        Alert45 = My.Settings.Alert45
        Alert30 = My.Settings.Alert30
        Alert15 = My.Settings.Alert15
        Alert10 = My.Settings.Alert10
        Alert7 = My.Settings.Alert7
        Alert5 = My.Settings.Alert5
        Alert4 = My.Settings.Alert4
        Alert3 = My.Settings.Alert3
        Alert2 = My.Settings.Alert2
        Alert1 = My.Settings.Alert1
        Alert0 = My.Settings.Alert0
        ' TotalClasses and ClassDetails are both assigned before ReadClassDetails runs, the same
        ' order the tests use.
        TotalClasses = My.Settings.TotalClasses
        ClassDetails = My.Settings.ClassDetails
        ' ReadClassDetails turns ClassDetails into the class arrays, which ListClasses and the
        ' alert checks read later.
        ReadClassDetails()

        ' Mono saves a setting that still holds its default as an empty value, which then loads as ""
        ' (SoundFile) or as the default; set each to itself so that every save writes its value.
        For Each Setting As Configuration.SettingsPropertyValue In My.Settings.PropertyValues
            Setting.PropertyValue = Setting.PropertyValue
        Next

        ' Show the options
        For Each Interval As Integer In AlertIntervals
            OrangeAlertComboBox.Items.Add(Interval)
            RedAlertComboBox.Items.Add(Interval)
        Next
        ' Each of these assignments raises a change handler, but the handlers return at once while
        ' StartupComplete is still False.
        PopupWindowCheckBox.Checked = PopupWindow
        PopupLocationComboBox.SelectedIndex = PopupWindowLocation
        OrangeAlertComboBox.SelectedIndex = PopupWindowOrangeAlert
        RedAlertComboBox.SelectedIndex = PopupWindowRedAlert
        PlaySoundCheckBox.Checked = PlaySound
        SoundFileTextBox.Text = SoundFile
        Alert60CheckBox.Checked = Alert60
        Alert45CheckBox.Checked = Alert45
        Alert30CheckBox.Checked = Alert30
        Alert15CheckBox.Checked = Alert15
        Alert10CheckBox.Checked = Alert10
        Alert7CheckBox.Checked = Alert7
        Alert5CheckBox.Checked = Alert5
        Alert4CheckBox.Checked = Alert4
        Alert3CheckBox.Checked = Alert3
        Alert2CheckBox.Checked = Alert2
        Alert1CheckBox.Checked = Alert1
        Alert0CheckBox.Checked = Alert0
        LoadOnStartupCheckBox.Checked = LoadOnStartup

        ListClasses()
        ' This is set only after every control holds its loaded value. From here on, user changes
        ' reach the globals and My.Settings.
        StartupComplete = True
        ' The timer starts last, so its first tick finds the arrays and options already loaded.
        AlertTimer.Start()

    End Sub

    ' List each class's title, days and time

    Private Sub ListClasses()
        Dim k As Integer

        ' The list is rebuilt from scratch, so row k is always class k. Edit and Delete depend on
        ' that to map SelectedIndices onto array indexes.
        ClassListView.Items.Clear()
        For k = 0 To TotalClasses - 1
            Dim Days As String = ""
            ' A day code of 7 means the class does not meet that day. For example, Algebra stored
            ' as 1 7 3 7 7 7 7 lists as "Mon Wed".
            If ClassDayMon(k) <> 7 Then Days = Days & "Mon "
            If ClassDayTue(k) <> 7 Then Days = Days & "Tue "
            If ClassDayWed(k) <> 7 Then Days = Days & "Wed "
            If ClassDayThu(k) <> 7 Then Days = Days & "Thu "
            If ClassDayFri(k) <> 7 Then Days = Days & "Fri "
            If ClassDaySat(k) <> 7 Then Days = Days & "Sat "
            If ClassDaySun(k) <> 7 Then Days = Days & "Sun "
            ' Trim drops the space after the last day. The "HH:mm" format gives 24-hour time, so
            ' 13:30 shows as "13:30".
            ClassListView.Items.Add(New ListViewItem(New String() {ClassTitle(k), Trim(Days), Format(ClassTime(k), "HH:mm")}))
        Next
    End Sub

    ' Open the class ClassToEdit points at; the list is reloaded when it was saved

    Private Sub OpenEditClass()
        ' The flag is cleared first, so only a save made in this dialog leaves it True.
        UpdateClasses = False
        ' ShowDialog does not dispose a form, so Using disposes the editor once it closes.
        Using Editor As New EditClass
            Editor.ShowDialog(Me)
        End Using
        If UpdateClasses Then ListClasses()
    End Sub

    Private Sub AddClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddClassButton.Click

        ' Any earlier error mark is cleared first. A title of spaces only trims to "" and is
        ' refused like an empty one.
        MainScreenEntryError.SetError(NewClassTitleTextBox, "")
        If Trim(NewClassTitleTextBox.Text) = "" Then
            MainScreenEntryError.SetError(NewClassTitleTextBox, "Required input information missing.")
            Return
        End If

        ' The new class meets on no day at midnight until it is edited
        TotalClasses = TotalClasses + 1
        ResizeClassArrays()
        ClassToEdit = TotalClasses - 1
        ClassTitle(ClassToEdit) = Trim(NewClassTitleTextBox.Text)
        ClassDayMon(ClassToEdit) = 7
        ClassDayTue(ClassToEdit) = 7
        ClassDayWed(ClassToEdit) = 7
        ClassDayThu(ClassToEdit) = 7
        ClassDayFri(ClassToEdit) = 7
        ClassDaySat(ClassToEdit) = 7
        ClassDaySun(ClassToEdit) = 7
        ClassTime(ClassToEdit) = TimeValue("00:00")

        OpenEditClass()

        ' When the class is saved, the new count is stored here and saved at once.
        If UpdateClasses Then
            My.Settings.TotalClasses = TotalClasses
            My.Settings.Save()
            NewClassTitleTextBox.Text = ""
        Else
            ' Cancelled: drop the new class again
            TotalClasses = TotalClasses - 1
            ResizeClassArrays()
        End If

    End Sub

    Private Sub EditClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClassButton.Click

        ' With nothing selected there is nothing to edit. When several rows are selected, only the
        ' first is used.
        If ClassListView.SelectedIndices.Count = 0 Then Return

        ClassToEdit = ClassListView.SelectedIndices(0)
        OpenEditClass()

    End Sub

    Private Sub DeleteClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteClassButton.Click
        Dim k As Integer

        If ClassListView.SelectedIndices.Count = 0 Then Return

        ' Move every later class up one place, then drop the last place
        For k = ClassListView.SelectedIndices(0) To TotalClasses - 2
            ClassTitle(k) = ClassTitle(k + 1)
            ClassDayMon(k) = ClassDayMon(k + 1)
            ClassDayTue(k) = ClassDayTue(k + 1)
            ClassDayWed(k) = ClassDayWed(k + 1)
            ClassDayThu(k) = ClassDayThu(k + 1)
            ClassDayFri(k) = ClassDayFri(k + 1)
            ClassDaySat(k) = ClassDaySat(k + 1)
            ClassDaySun(k) = ClassDaySun(k + 1)
            ClassTime(k) = ClassTime(k + 1)
        Next
        TotalClasses = TotalClasses - 1
        ResizeClassArrays()

        ' WriteClassDetails rebuilds ClassDetails from the shifted arrays, and the text and count
        ' are saved together so the stored timetable matches the list.
        WriteClassDetails()
        My.Settings.ClassDetails = ClassDetails
        My.Settings.TotalClasses = TotalClasses
        My.Settings.Save()
        ListClasses()

    End Sub

    ' Check the time until the next class every second

    Private Sub AlertTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlertTimer.Tick

        ' Now is read once per tick, so every check in CheckForAlerts works on the same moment.
        CurrentTime = Now
        CheckForAlerts()

        ' A negative NextClassNumber is shown as "None".
        If NextClassNumber < 0 Then
            NextClassLabel.Text = "Next Class:  None"
        Else
            ' CheckTime holds the next start, and "dddd" formats it as the weekday name. The start
            ' time is joined from its hour and minute parts.
            NextClassLabel.Text = "Next Class:  " & NextClassTitle & ", " & Format(CheckTime, "dddd") & " at " & _
                NextClassStartTimeHours & ":" & NextClassStartTimeMinutes
        End If

    End Sub

    ' Options: each change after startup goes to its global and to My.Settings

    Private Sub PopupWindowCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopupWindowCheckBox.CheckedChanged
        ' Each option handler writes the global the alert code reads and the matching setting,
        ' without calling Save.
        If Not StartupComplete Then Return
        PopupWindow = PopupWindowCheckBox.Checked
        My.Settings.PopupWindow = PopupWindow
    End Sub

    Private Sub PopupLocationComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopupLocationComboBox.SelectedIndexChanged
        If Not StartupComplete Then Return
        PopupWindowLocation = PopupLocationComboBox.SelectedIndex
        My.Settings.PopupWindowLocation = PopupWindowLocation
    End Sub

    Private Sub OrangeAlertComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrangeAlertComboBox.SelectedIndexChanged
        If Not StartupComplete Then Return
        PopupWindowOrangeAlert = OrangeAlertComboBox.SelectedIndex
        My.Settings.PopupWindowOrange = PopupWindowOrangeAlert
    End Sub

    Private Sub RedAlertComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedAlertComboBox.SelectedIndexChanged
        If Not StartupComplete Then Return
        PopupWindowRedAlert = RedAlertComboBox.SelectedIndex
        My.Settings.PopupWindowRed = PopupWindowRedAlert
    End Sub

    Private Sub PlaySoundCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaySoundCheckBox.CheckedChanged
        If Not StartupComplete Then Return
        PlaySound = PlaySoundCheckBox.Checked
        My.Settings.PlaySound = PlaySound
    End Sub

    Private Sub SoundFileTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundFileTextBox.TextChanged
        If Not StartupComplete Then Return
        ' Every keystroke rewrites the setting. A file picked with BrowseSoundButton also reaches
        ' the setting through this handler, because that button sets this box's Text.
        SoundFile = SoundFileTextBox.Text
        My.Settings.SoundFile = SoundFile
    End Sub

    Private Sub BrowseSoundButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseSoundButton.Click
        ' Any result other than OK leaves the current sound file unchanged.
        If SoundFileDialog.ShowDialog(Me) = DialogResult.OK Then SoundFileTextBox.Text = SoundFileDialog.FileName
    End Sub

    Private Sub AlertCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Alert60CheckBox.CheckedChanged, Alert45CheckBox.CheckedChanged, Alert30CheckBox.CheckedChanged, Alert15CheckBox.CheckedChanged, _
        Alert10CheckBox.CheckedChanged, Alert7CheckBox.CheckedChanged, Alert5CheckBox.CheckedChanged, Alert4CheckBox.CheckedChanged, _
        Alert3CheckBox.CheckedChanged, Alert2CheckBox.CheckedChanged, Alert1CheckBox.CheckedChanged, Alert0CheckBox.CheckedChanged

        ' One handler serves all twelve boxes and rewrites every flag, so it does not need to know
        ' which box changed.
        If Not StartupComplete Then Return
        Alert60 = Alert60CheckBox.Checked : My.Settings.Alert60 = Alert60
        Alert45 = Alert45CheckBox.Checked : My.Settings.Alert45 = Alert45
        Alert30 = Alert30CheckBox.Checked : My.Settings.Alert30 = Alert30
        Alert15 = Alert15CheckBox.Checked : My.Settings.Alert15 = Alert15
        Alert10 = Alert10CheckBox.Checked : My.Settings.Alert10 = Alert10
        Alert7 = Alert7CheckBox.Checked : My.Settings.Alert7 = Alert7
        Alert5 = Alert5CheckBox.Checked : My.Settings.Alert5 = Alert5
        Alert4 = Alert4CheckBox.Checked : My.Settings.Alert4 = Alert4
        Alert3 = Alert3CheckBox.Checked : My.Settings.Alert3 = Alert3
        Alert2 = Alert2CheckBox.Checked : My.Settings.Alert2 = Alert2
        Alert1 = Alert1CheckBox.Checked : My.Settings.Alert1 = Alert1
        Alert0 = Alert0CheckBox.Checked : My.Settings.Alert0 = Alert0

    End Sub

    Private Sub LoadOnStartupCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadOnStartupCheckBox.CheckedChanged
        If Not StartupComplete Then Return
        ' The tests expect this to create the startup shortcut naming ClassAlert.exe when checked
        ' and to delete it when unchecked.
        SetLoadOnStartup(LoadOnStartupCheckBox.Checked)
    End Sub

    ' Help menu

    Private Sub CheckForUpdatesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesMenuItem.Click
        ' The dialog is modal and is disposed when it closes.
        Using Updater As New UpdateCheck
            Updater.ShowDialog(Me)
        End Using
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        Using AboutBox As New About
            AboutBox.ShowDialog(Me)
        End Using
    End Sub

End Class
