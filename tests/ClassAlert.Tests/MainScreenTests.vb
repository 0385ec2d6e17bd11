''' <summary>
''' Drives the real MainScreen window: each test stores a two-class timetable in fresh settings,
''' shows the window so its Load runs, then works its controls. Results are checked in the list, the
''' module globals and My.Settings. Dialogs that the window opens modally are handled by actions
''' registered with WhenShown before the click that opens them.
''' </summary>
Public Class MainScreenTests

    ' The program started with two stored classes: Algebra at 9:00 on Monday and Wednesday, Biology
    ' at 13:30 on Friday
    Private Function StartWithTwoClasses() As MainScreen
        StartFresh(StoredClass("Algebra", "1 7 3 7 7 7 7", "09:00") & Chr(13) & StoredClass("Biology", "7 7 7 7 5 7 7", "13:30"), 2)
        Dim Window As New MainScreen
        ' Showing the form raises Load, which reads the settings stored just before.
        Window.Show()
        Return Window
    End Function

    Private Function Listed(ByVal Window As MainScreen) As String()
        ' Each row becomes "title|days|time", for example "Algebra|Mon Wed|09:00".
        Return Window.ClassListView.Items.Cast(Of ListViewItem)().Select(Function(Row) String.Join("|", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(Cell) Cell.Text))).ToArray()
    End Function

    <Fact>
    Public Sub ListsTheStoredTimetable()
        Using Window As MainScreen = StartWithTwoClasses()
            Assert.True(StartupComplete)
            Assert.Equal({"Algebra|Mon Wed|09:00", "Biology|Fri|13:30"}, Listed(Window))
            Assert.Equal(5, ClassDayFri(1))
            Assert.Equal(TimeValue("13:30"), ClassTime(1))
            Assert.Equal(IO.Path.Combine(CSAlertDirectory, "ClassAlertGuide.html"), CSAlertUG)
            Assert.True(IO.File.Exists(CSAlertUG))
        End Using
    End Sub

    <Fact>
    Public Sub AddsASavedClassAndKeepsIt()
        Using Window As MainScreen = StartWithTwoClasses()
            Window.NewClassTitleTextBox.Text = "Chemistry"
            ' The action is registered before the click, because ShowDialog blocks. The WhenShown
            ' timer then fires inside the dialog's own message loop.
            WhenShown(Of EditClass)(
                Sub(Editor)
                    Editor.TuesdayCheckBox.Checked = True
                    Editor.HourTextBox.Text = "10"
                    Editor.MinuteTextBox.Text = "15"
                    Editor.SaveClassCloseButton.PerformClick()
                End Sub)
            Window.AddClassButton.PerformClick()

            Assert.Equal(3, TotalClasses)
            Assert.Equal("Chemistry|Tue|10:15", Listed(Window)(2))
            ' Kept as saved, the options that were never changed with them
            Settings.Reload()
            Assert.Equal(3, Settings.TotalClasses)
            Assert.Equal("Default", Settings.SoundFile)
            ' Chr(13) separates stored classes. Tuesday is stored as day code 2, and every other
            ' day as 7.
            Assert.EndsWith(Chr(13) & StoredClass("Chemistry", "7 2 7 7 7 7 7", "10:15"), Settings.ClassDetails)
        End Using
    End Sub

    <Fact>
    Public Sub DropsACancelledNewClass()
        Using Window As MainScreen = StartWithTwoClasses()
            Window.NewClassTitleTextBox.Text = "Chemistry"
            WhenShown(Of EditClass)(Sub(Editor) Editor.CancelSaveButton.PerformClick())
            Window.AddClassButton.PerformClick()

            Assert.Equal(2, TotalClasses)
            ' The cancelled class must leave the arrays at their old length, not just the count.
            Assert.Equal(2, ClassTitle.Length)
            Assert.Equal(2, ClassTime.Length)
            Assert.Equal(2, Listed(Window).Length)
            Assert.Equal(2, Settings.TotalClasses)
        End Using
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyTitle()
        Using Window As MainScreen = StartWithTwoClasses()
            ' A title of spaces only must be refused.
            Window.NewClassTitleTextBox.Text = "  "
            Window.AddClassButton.PerformClick()

            Assert.NotEqual("", Window.MainScreenEntryError.GetError(Window.NewClassTitleTextBox))
            Assert.Equal(2, TotalClasses)
        End Using
    End Sub

    <Fact>
    Public Sub EditsTheSelectedClass()
        Using Window As MainScreen = StartWithTwoClasses()
            Window.ClassListView.Items(1).Selected = True
            WhenShown(Of EditClass)(
                Sub(Editor)
                    Editor.SaturdayCheckBox.Checked = True
                    Editor.SaveClassCloseButton.PerformClick()
                End Sub)
            Window.EditClassButton.PerformClick()

            Assert.Equal("Biology|Fri Sat|13:30", Listed(Window)(1))
            ' Saturday is stored as day code 6.
            Assert.Equal(6, ClassDaySat(1))
            Assert.EndsWith(StoredClass("Biology", "7 7 7 7 5 6 7", "13:30"), Settings.ClassDetails)
        End Using
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedClass()
        Using Window As MainScreen = StartWithTwoClasses()
            Window.ClassListView.Items(0).Selected = True
            Window.DeleteClassButton.PerformClick()

            Assert.Equal({"Biology|Fri|13:30"}, Listed(Window))
            Assert.Equal(1, TotalClasses)
            Assert.Equal(1, ClassDayFri.Length)
            ' With one class left, the stored text is that single record with no separator.
            Assert.Equal(StoredClass("Biology", "7 7 7 7 5 7 7", "13:30"), Settings.ClassDetails)
            Assert.Equal(1, Settings.TotalClasses)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedOptionsReachTheSettings()
        Using Window As MainScreen = StartWithTwoClasses()
            ' The option handlers do not call Save, so these checks read the settings object held
            ' in memory.
            Window.PopupWindowCheckBox.Checked = False
            Window.PopupLocationComboBox.SelectedIndex = 1
            Window.OrangeAlertComboBox.SelectedIndex = 2
            Window.RedAlertComboBox.SelectedIndex = 9
            Window.PlaySoundCheckBox.Checked = False
            Window.SoundFileTextBox.Text = "/tmp/bell.wav"
            Window.Alert60CheckBox.Checked = True
            Window.Alert5CheckBox.Checked = False

            Assert.False(Settings.PopupWindow)
            Assert.Equal(1, Settings.PopupWindowLocation)
            Assert.Equal(2, Settings.PopupWindowOrange)
            Assert.Equal(9, Settings.PopupWindowRed)
            Assert.False(Settings.PlaySound)
            Assert.Equal("/tmp/bell.wav", Settings.SoundFile)
            Assert.True(Settings.Alert60 And Alert60)
            Assert.False(Settings.Alert5 Or Alert5)
            Assert.True(Settings.Alert4 And Alert4)
        End Using
    End Sub

    <Fact>
    Public Sub LoadOnStartupMakesAndRemovesTheShortcut()
        Using Window As MainScreen = StartWithTwoClasses()
            Window.LoadOnStartupCheckBox.Checked = True
            Assert.True(LoadOnStartup)
            ' The shortcut written here is a text file that names the program as its target.
            Assert.Contains(IO.Path.Combine(CSAlertDirectory, "ClassAlert.exe"), IO.File.ReadAllText(ShortcutFile))

            Window.LoadOnStartupCheckBox.Checked = False
            Assert.False(IO.File.Exists(ShortcutFile))
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensUpdateCheckAndAbout()
        Using Window As MainScreen = StartWithTwoClasses()
            Dim Opened As New List(Of String)
            ' About is closed with its OK button, and UpdateCheck is closed directly.
            WhenShown(Of About)(
                Sub(Box)
                    Opened.Add(Box.Text)
                    Box.OKButton.PerformClick()
                End Sub)
            Window.AboutMenuItem.PerformClick()
            WhenShown(Of UpdateCheck)(
                Sub(Box)
                    Opened.Add(Box.Text)
                    Box.Close()
                End Sub)
            Window.CheckForUpdatesMenuItem.PerformClick()

            Assert.Equal({"About Class Alert", "Class Alert Update"}, Opened)
        End Using
    End Sub

End Class
