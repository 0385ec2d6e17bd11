''' <summary>
''' Edits one stored class, chosen by the shared index ClassToEdit, in a form with a gradient
''' background. Load copies the day codes and start time from the shared arrays into check boxes, a
''' 12-hour hour box, a minute box and morning/afternoon buttons. The TextChanged handlers parse the
''' two boxes into StartHour and StartMinute and post any problem on the EditClassEntryError
''' provider. Save reads those errors back as its validity test. It then writes day codes and a
''' 24-hour time into the arrays, persists ClassDetails to settings, sets UpdateClasses and closes,
''' while Cancel closes without writing anything.
''' </summary>
Public Class EditClass

    ''' <summary>
    ''' Both values are only ever set by the TextChanged handlers, including when the form loads. A
    ''' failed parse keeps the previous value, so saving refuses while either box shows an error.
    ''' </summary>
    Dim StartHour As Integer, StartMinute As Integer

    'Paint form background
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Paint handlers run inside the base call, so anything they draw is covered by the
        ' gradient filled afterwards.
        MyBase.OnPaint(e)

        ' The gradient runs diagonally from CadetBlue at the top-right corner to White at the
        ' bottom-left corner of the client area.
        Dim br As System.Drawing.Drawing2D.LinearGradientBrush = _
            New System.Drawing.Drawing2D.LinearGradientBrush( _
                New Point(Me.ClientSize.Width, 0), _
                New Point(0, Me.ClientSize.Height), _
                Color.CadetBlue, _
                Color.White)

        e.Graphics.FillRectangle(br, Me.ClientRectangle)
        ' The brush holds a GDI+ handle, so it is released as soon as the fill is done rather than
        ' on each repaint's garbage.
        br.Dispose()

    End Sub

    ''' <summary>
    ''' Every shared array read here is indexed by ClassToEdit, and nothing is written back until
    ''' the save button is used.
    ''' </summary>
    Private Sub EditClass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If asked for help, go to appropriate topic in User's Guide
        EditClassHelp.HelpNamespace = CSAlertUG

        ClassTitleTextBox.Text = ClassTitle(ClassToEdit)

        ' Each day has its own stored code when scheduled (Monday 1 through Saturday 6, Sunday 0)
        ' and 7 when not; any other value leaves the box in its designer state.
        Select Case ClassDayMon(ClassToEdit)
            Case 1
                MondayCheckBox.Checked = True
            Case 7
                MondayCheckBox.Checked = False
        End Select

        Select Case ClassDayTue(ClassToEdit)
            Case 2
                TuesdayCheckBox.Checked = True
            Case 7
                TuesdayCheckBox.Checked = False
        End Select

        Select Case ClassDayWed(ClassToEdit)
            Case 3
                WednesdayCheckBox.Checked = True
            Case 7
                WednesdayCheckBox.Checked = False
        End Select

        Select Case ClassDayThu(ClassToEdit)
            Case 4
                ThursdayCheckBox.Checked = True
            Case 7
                ThursdayCheckBox.Checked = False
        End Select

        Select Case ClassDayFri(ClassToEdit)
            Case 5
                FridayCheckBox.Checked = True
            Case 7
                FridayCheckBox.Checked = False
        End Select

        Select Case ClassDaySat(ClassToEdit)
            Case 6
                SaturdayCheckBox.Checked = True
            Case 7
                SaturdayCheckBox.Checked = False
        End Select

        Select Case ClassDaySun(ClassToEdit)
            Case 0
                SundayCheckBox.Checked = True
            Case 7
                SundayCheckBox.Checked = False
        End Select

        ' Date hours run 0 to 23 and are mapped onto a 12-hour box plus the AM/PM buttons, for
        ' example 15 becomes "03" with Afternoon checked.
        If ClassTime(ClassToEdit).Hour > 12 Then

            Dim Convert12 = ClassTime(ClassToEdit).Hour - 12

            Select Case Convert12

                Case 1
                    HourTextBox.Text = "01"
                Case 2
                    HourTextBox.Text = "02"
                Case 3
                    HourTextBox.Text = "03"
                Case 4
                    HourTextBox.Text = "04"
                Case 5
                    HourTextBox.Text = "05"
                Case 6
                    HourTextBox.Text = "06"
                Case 7
                    HourTextBox.Text = "07"
                Case 8
                    HourTextBox.Text = "08"
                Case 9
                    HourTextBox.Text = "09"
                Case Else
                    ' Only 10 or 11 (hours 22 and 23) reach here, and they need no leading zero.
                    HourTextBox.Text = Convert12

            End Select

            AfternoonButton.Checked = True

        ElseIf ClassTime(ClassToEdit).Hour = 12 Then
            ' Hour 12 is noon, so it stays 12 and is marked afternoon.
            HourTextBox.Text = "12"
            AfternoonButton.Checked = True
        ElseIf ClassTime(ClassToEdit).Hour = 0 Then
            ' Midnight is shown as 12 in the morning, the reverse of the save step that turns a
            ' morning 12 into 0.
            HourTextBox.Text = "12"
            MorningButton.Checked = True
        ElseIf ClassTime(ClassToEdit).Hour < 12 Then
            ' Hour 0 was taken above, so this branch covers 1 to 11 only.
            MorningButton.Checked = True

            Select Case ClassTime(ClassToEdit).Hour

                Case 1
                    HourTextBox.Text = "01"
                Case 2
                    HourTextBox.Text = "02"
                Case 3
                    HourTextBox.Text = "03"
                Case 4
                    HourTextBox.Text = "04"
                Case 5
                    HourTextBox.Text = "05"
                Case 6
                    HourTextBox.Text = "06"
                Case 7
                    HourTextBox.Text = "07"
                Case 8
                    HourTextBox.Text = "08"
                Case 9
                    HourTextBox.Text = "09"
                Case Else
                    ' Only 10 or 11 can reach here.
                    HourTextBox.Text = ClassTime(ClassToEdit).Hour

            End Select

        End If

        ' Minutes are zero-padded to two digits so, for example, 5 shows as "05".
        Select Case ClassTime(ClassToEdit).Minute

            Case 0
                MinuteTextBox.Text = "00"
            Case 1
                MinuteTextBox.Text = "01"
            Case 2
                MinuteTextBox.Text = "02"
            Case 3
                MinuteTextBox.Text = "03"
            Case 4
                MinuteTextBox.Text = "04"
            Case 5
                MinuteTextBox.Text = "05"
            Case 6
                MinuteTextBox.Text = "06"
            Case 7
                MinuteTextBox.Text = "07"
            Case 8
                MinuteTextBox.Text = "08"
            Case 9
                MinuteTextBox.Text = "09"
            Case Else
                MinuteTextBox.Text = ClassTime(ClassToEdit).Minute

        End Select

    End Sub

    ' Check for error messages in areas where day checkboxes are checked

    Private Sub MondayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MondayCheckBox.CheckedChanged

        ' The "no day chosen" error is always posted on the Wednesday box for the whole group, so
        ' toggling any day clears it there.
        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub TuesdayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuesdayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub WednesdayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WednesdayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub ThursdayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThursdayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub FridayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FridayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub SaturdayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaturdayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    Private Sub SundayCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SundayCheckBox.CheckedChanged

        EditClassEntryError.SetError(WednesdayCheckBox, "")

    End Sub

    ' Check for error messages in hour and minute text boxes

    Private Sub HourTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HourTextBox.TextChanged

        ' The old message is cleared first so a corrected entry drops it, and a bad entry gets
        ' exactly one fresh message.
        EditClassEntryError.SetError(HourTextBox, "")

        Try
            ' An empty or non-numeric box makes CInt throw.
            StartHour = CInt(HourTextBox.Text)
        Catch ex As Exception
            EditClassEntryError.SetError(HourTextBox, "Numerical values are the only valid characters.")
            ' Leaving here keeps StartHour at its last good value, and the error set above is what
            ' stops a save.
            Exit Sub
        End Try

        ' The box is on a 12-hour clock, so 0 and 13 are flagged. StartHour still holds the
        ' out-of-range number, and only the error blocks saving.
        If (StartHour > 12 Or StartHour < 1) Then
            EditClassEntryError.SetError(HourTextBox, "Invalid start hour.")
        End If

    End Sub

    Private Sub MinuteTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinuteTextBox.TextChanged

        ' Works like the hour handler, but the valid range is 0 to 59.
        EditClassEntryError.SetError(MinuteTextBox, "")

        Try
            StartMinute = CInt(MinuteTextBox.Text)
        Catch ex As Exception
            EditClassEntryError.SetError(MinuteTextBox, "Numerical values are the only valid characters.")
            Exit Sub
        End Try

        If (StartMinute > 59 Or StartMinute < 0) Then
            EditClassEntryError.SetError(MinuteTextBox, "Invalid start minute.")
        End If

    End Sub

    ' Save class information and close this form

    Private Sub SaveClassCloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveClassCloseButton.Click

        Dim blnValid As Boolean = True

        ' Make sure required values are entered

        If Not (MondayCheckBox.Checked) And _
            Not (TuesdayCheckBox.Checked) And _
            Not (WednesdayCheckBox.Checked) And _
            Not (ThursdayCheckBox.Checked) And _
            Not (FridayCheckBox.Checked) And _
            Not (SaturdayCheckBox.Checked) And _
            Not (SundayCheckBox.Checked) Then
            ' Save stops here until at least one day is ticked. Any day's CheckedChanged handler
            ' removes this message.
            EditClassEntryError.SetError(WednesdayCheckBox, "Required input information missing.")
            Return
        End If

        ' An empty box also has a parse error from TextChanged. This replaces it with the
        ' missing-input message before returning.
        If HourTextBox.Text = "" Then
            EditClassEntryError.SetError(HourTextBox, "Required input information missing.")
            Return
        End If

        If MinuteTextBox.Text = "" Then
            EditClassEntryError.SetError(MinuteTextBox, "Required input information missing.")
            Return
        End If

        ' A non-numeric or out-of-range hour or minute keeps its error from TextChanged until mended
        If EditClassEntryError.GetError(HourTextBox) <> "" Or EditClassEntryError.GetError(MinuteTextBox) <> "" Then
            ' GetError returns an empty string when no error is set, so a non-empty message in
            ' either box means the last entry failed to parse or was out of range.
            Return
        End If

        ' Update day information

        Select Case MondayCheckBox.Checked
            Case True
                If blnValid Then
                    ' Codes written here are the same ones Load reads back, so a checked day
                    ' stores its number and an unchecked day stores 7.
                    ClassDayMon(ClassToEdit) = 1
                End If
            Case False
                ClassDayMon(ClassToEdit) = 7
        End Select

        Select Case TuesdayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDayTue(ClassToEdit) = 2
                End If
            Case False
                ClassDayTue(ClassToEdit) = 7
        End Select

        Select Case WednesdayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDayWed(ClassToEdit) = 3
                End If
            Case False
                ClassDayWed(ClassToEdit) = 7
        End Select

        Select Case ThursdayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDayThu(ClassToEdit) = 4
                End If
            Case False
                ClassDayThu(ClassToEdit) = 7
        End Select

        Select Case FridayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDayFri(ClassToEdit) = 5
                End If
            Case False
                ClassDayFri(ClassToEdit) = 7
        End Select

        Select Case SaturdayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDaySat(ClassToEdit) = 6
                End If
            Case False
                ClassDaySat(ClassToEdit) = 7
        End Select

        Select Case SundayCheckBox.Checked
            Case True
                If blnValid Then
                    ClassDaySun(ClassToEdit) = 0
                End If
            Case False
                ClassDaySun(ClassToEdit) = 7
        End Select

        'Update time information

        Select Case MorningButton.Checked
            ' Converts the 12-hour entry in place to 0 to 23, so StartHour no longer matches the
            ' box after this point.
            Case True
                If blnValid Then
                    ' 12 in the morning is midnight, so 12 becomes 0 and 1 to 11 stay as they are.
                    If StartHour = 12 Then StartHour = 0
                End If
            Case False
                ' In the afternoon 1 to 11 gain 12 (7 becomes 19) while 12 stays as noon.
                If StartHour < 12 Then StartHour = StartHour + 12
        End Select

        ' Builds an "HH:mm" string for TimeValue, padding hours 0 to 9. For example, afternoon "7"
        ' with minute "30" gives StartHour 19 and "19:30".
        Select Case StartHour
            Case 0
                ClassTime(ClassToEdit) = TimeValue("00" & ":" & MinuteTextBox.Text)
            Case 1
                ClassTime(ClassToEdit) = TimeValue("01" & ":" & MinuteTextBox.Text)
            Case 2
                ClassTime(ClassToEdit) = TimeValue("02" & ":" & MinuteTextBox.Text)
            Case 3
                ClassTime(ClassToEdit) = TimeValue("03" & ":" & MinuteTextBox.Text)
            Case 4
                ClassTime(ClassToEdit) = TimeValue("04" & ":" & MinuteTextBox.Text)
            Case 5
                ClassTime(ClassToEdit) = TimeValue("05" & ":" & MinuteTextBox.Text)
            Case 6
                ClassTime(ClassToEdit) = TimeValue("06" & ":" & MinuteTextBox.Text)
            Case 7
                ClassTime(ClassToEdit) = TimeValue("07" & ":" & MinuteTextBox.Text)
            Case 8
                ClassTime(ClassToEdit) = TimeValue("08" & ":" & MinuteTextBox.Text)
            Case 9
                ClassTime(ClassToEdit) = TimeValue("09" & ":" & MinuteTextBox.Text)
            Case Else
                ' Hours 10 to 23 already have two digits. The minute part is the box text as
                ' typed, not StartMinute.
                ClassTime(ClassToEdit) = TimeValue(StartHour & ":" & MinuteTextBox.Text)
        End Select

        ' Fix the ClassDetails variable
        WriteClassDetails()

        ' Write the changes to settings and go back to main form
        My.Settings.ClassDetails = ClassDetails
        ' ClassDetails, rebuilt by WriteClassDetails from the updated arrays, has just been copied
        ' into settings, and Save persists it.
        My.Settings.Save()
        ' Only this save path sets UpdateClasses. Cancel closes without touching it.
        UpdateClasses = True
        Close()

    End Sub

    ' Close this form without making any changes

    Private Sub CancelSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelSaveButton.Click

        ' Nothing was written to the shared arrays or settings while editing, so closing here
        ' discards every change made in the form.
        Close()

    End Sub

End Class
