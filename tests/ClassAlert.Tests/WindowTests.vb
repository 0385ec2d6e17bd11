Public Class AboutTests

    <Fact>
    Public Sub ShowsVersionLessItsLastNumberAndCopyrightWithCompany()
        StartFresh()
        Using Window As New About
            Window.Show()
            ' Under Mono the version and company are read from the program's own assembly
            Assert.Equal("Version 1.0.0", Window.ProgramVersion.Text)
            Assert.Equal("Copyright © Galdavel", Window.ProgramCopyright.Text)
        End Using
    End Sub

End Class

Public Class EditClassTests

    ' A class at 15:05 on Monday and Wednesday, open in EditClass
    Private Function OpenClass() As EditClass
        StartFresh()
        TotalClasses = 1
        ClassDetails = StoredClass("Chemistry", "1 7 3 7 7 7 7", "15:05")
        ReadClassDetails()
        ' EditClass edits the class at ClassToEdit, so index 0 is set before the window opens.
        ClassToEdit = 0
        Dim Window As New EditClass
        Window.Show()
        Return Window
    End Function

    <Fact>
    Public Sub LoadsTheClassDaysAnd12HourTime()
        Using Window As EditClass = OpenClass()
            Assert.Equal("Chemistry", Window.ClassTitleTextBox.Text)
            ' 15:05 is shown in 12-hour form: hour "03", minute "05" and the afternoon button
            ' checked.
            Assert.Equal("03", Window.HourTextBox.Text)
            Assert.Equal("05", Window.MinuteTextBox.Text)
            Assert.True(Window.AfternoonButton.Checked)
            Assert.True(Window.MondayCheckBox.Checked And Window.WednesdayCheckBox.Checked)
            Assert.False(Window.TuesdayCheckBox.Checked Or Window.SundayCheckBox.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SavesTheEditedClassIntoTheArraysAndSettings()
        Using Window As EditClass = OpenClass()
            Window.MondayCheckBox.Checked = False
            Window.SundayCheckBox.Checked = True
            ' 12 in the morning saves as 00:30, not 12:30.
            Window.HourTextBox.Text = "12"
            Window.MinuteTextBox.Text = "30"
            Window.MorningButton.Checked = True
            Window.SaveClassCloseButton.PerformClick()

            Assert.True(UpdateClasses)
            Assert.Equal(7, ClassDayMon(0))
            ' Sunday is stored as day code 0, and a cleared day as 7.
            Assert.Equal(0, ClassDaySun(0))
            Assert.Equal(TimeValue("00:30"), ClassTime(0))
            Assert.Equal(StoredClass("Chemistry", "7 7 3 7 7 7 0", "00:30"), ClassDetails)
            ' A save updates both the ClassDetails global and the setting.
            Assert.Equal(ClassDetails, Settings.ClassDetails)
        End Using
    End Sub

    <Theory>
    <InlineData("03", "", True)>
    <InlineData("03", "5x", True)>
    <InlineData("15", "05", True)>
    <InlineData("03", "05", False)>
    Public Sub RefusesAMissingOrWrongHourOrMinuteOrNoDay(ByVal Hour As String, ByVal Minute As String, ByVal AnyDay As Boolean)
        Using Window As EditClass = OpenClass()
            Window.HourTextBox.Text = Hour
            Window.MinuteTextBox.Text = Minute
            Window.MondayCheckBox.Checked = AnyDay
            Window.WednesdayCheckBox.Checked = AnyDay
            Window.SaveClassCloseButton.PerformClick()

            Assert.False(UpdateClasses)
            Assert.True(Window.Visible)
            Assert.Equal(TimeValue("15:05"), ClassTime(0))
            Assert.Equal(1, ClassDayMon(0))
            ' Settings.ClassDetails stays as StartFresh left it, which shows nothing was written.
            Assert.Equal("", Settings.ClassDetails)
            ' The error mark is on a day box when no day is checked, on the minute box when the
            ' hour is valid, and otherwise on the hour box.
            Dim ErrorBox As Control = If(Not AnyDay, Window.WednesdayCheckBox, If(Hour = "03", DirectCast(Window.MinuteTextBox, Control), Window.HourTextBox))
            Assert.NotEqual("", Window.EditClassEntryError.GetError(ErrorBox))
        End Using
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Using Window As EditClass = OpenClass()
            Window.FridayCheckBox.Checked = True
            Window.HourTextBox.Text = "09"
            Window.CancelSaveButton.PerformClick()

            Assert.False(UpdateClasses)
            Assert.Equal(7, ClassDayFri(0))
            Assert.Equal(TimeValue("15:05"), ClassTime(0))
            Assert.Equal("", Settings.ClassDetails)
        End Using
    End Sub

End Class

Public Class PopupAlertTests

    <Fact>
    Public Sub StartsOffScreenAtItsPlace()
        StartFresh()
        Dim Screen As Drawing.Rectangle = Windows.Forms.Screen.PrimaryScreen.WorkingArea
        ' Location 0 starts at the right edge just below the working area. Location 1 starts above
        ' the top of the screen.
        PopupWindowLocation = 0
        Using Popup As New PopupAlert
            Popup.Show()
            Assert.Equal(Screen.Width - Popup.Width, Popup.Left)
            Assert.True(Popup.Top >= Screen.Height)
        End Using
        PopupWindowLocation = 1
        Using Popup As New PopupAlert
            Popup.Show()
            Assert.Equal(Screen.Width \ 2 - 144, Popup.Left)
            Assert.True(Popup.Bottom <= 0)
        End Using
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub AcknowledgeSetsAlertAcknowledgedAndTheCloseButtonDoesNot(ByVal Acknowledge As Boolean)
        StartFresh()
        PopupAlertDetails = "Chemistry begins in 5 minute(s), at 15:05."
        Using Popup As New PopupAlert
            Popup.Show()
            Assert.Equal(PopupAlertDetails, Popup.PopupAlertDetailsLabel.Text)
            ' The two popup buttons have no PerformClick, so their click is raised through
            ' ClickOn.
            ClickOn(If(Acknowledge, Popup.AcknowledgeClassButton, Popup.ClosePopupButton))
            ' Only the acknowledge button sets AlertAcknowledged. Both buttons hide the popup.
            Assert.Equal(Acknowledge, AlertAcknowledged)
            Assert.False(Popup.Visible)
        End Using
    End Sub

End Class
