Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class PopupAlert

    ''Applying Gradient color to Popup window.
    ''The below block of code is used to apply color to the Popup window.
    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        ' Any value other than 1 to 3 skips MyBase.OnPaint too, so Paint handlers are not raised.
        Select Case PopupAlertColor

            Case 1
                MyBase.OnPaint(e)
                ' Vertical gradient, white at the top to the alert colour at the bottom.
                Dim gradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point((Me.ClientSize.Width / 2), 0), New Point((Me.ClientSize.Width / 2), Me.ClientSize.Height), Color.White, Color.Red)
                e.Graphics.FillRectangle(gradientBrush, Me.ClientRectangle)
                gradientBrush.Dispose()

            Case 2
                MyBase.OnPaint(e)
                Dim gradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point((Me.ClientSize.Width / 2), 0), New Point((Me.ClientSize.Width / 2), Me.ClientSize.Height), Color.White, Color.Orange)
                e.Graphics.FillRectangle(gradientBrush, Me.ClientRectangle)
                gradientBrush.Dispose()

            Case 3
                MyBase.OnPaint(e)
                Dim gradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point((Me.ClientSize.Width / 2), 0), New Point((Me.ClientSize.Width / 2), Me.ClientSize.Height), Color.White, Color.Yellow)
                e.Graphics.FillRectangle(gradientBrush, Me.ClientRectangle)
                gradientBrush.Dispose()

        End Select

    End Sub
    ''Applying Gradient color to Popup window.

    ''Showing Popup without activation. Will not be visible in taskbar
    ''The Below block of code is used to show popup window without activation.

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            ' Shown without taking focus from the window the user is working in.
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Extended style that keeps the popup above non-topmost windows.
            Const WS_EX_TOPMOST As Integer = &H8
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = (cp.ExStyle Or WS_EX_TOPMOST)
            Return cp
        End Get
    End Property
    ''Showing Popup without activation. Will not be visible in taskbar

    ''Popup Alert Window Loading...
    ''The below block of code is used to load the Popup window.

    Private Sub PopupAlert_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load

        Select Case PopupWindowLocation

            Case 0
                ' Starts 155 px below the resting position, and the form is only 75 px tall, so it
                ' begins fully off screen and slides up 155 one-pixel steps.
                Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height + 155)

            Case 1
                ' 144 is half the 288 px form width, which centres it; the Double from "/" is
                ' rounded into the Point, e.g. 1366 / 2 - 144 = 539.
                Location = New Point((My.Computer.Screen.WorkingArea.Width / 2) - 144, -155)

        End Select

        PopupAlertDetailsLabel.Text = PopupAlertDetails

        OpenTimer.Enabled = True
        OpenTimer.Start()

    End Sub
    ''Popup Alert Window Loading...

    ''Popup starting to open...
    ''The below block of code starts the popup window opening process.

    Private Sub OpenTimer_Tick(sender As System.Object, e As EventArgs) Handles OpenTimer.Tick

        Select Case PopupWindowLocation

            Case 0
                ' Exact equality works only because each step is 1 px; a larger step that does not
                ' divide 155 would overshoot and never stop.
                If Location.Y = My.Computer.Screen.WorkingArea.Height - Me.Height Then
                    OpenTimer.Stop()

                    DisplayTimer.Enabled = True
                    DisplayTimer.Start()
                Else
                    Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, Location.Y - 1)
                End If

            Case 1
                Select Case Location.Y
                    Case 0
                        OpenTimer.Stop()

                        DisplayTimer.Enabled = True
                        DisplayTimer.Start()
                    Case Else
                        Location = New Point((My.Computer.Screen.WorkingArea.Width / 2) - 144, Location.Y + 1)
                End Select

        End Select

    End Sub
    ''Popup starting to open... 


    ''Popup open finished...
    ''Displaying popup for specified time.

    Private Sub DisplayTimer_Tick(sender As System.Object, e As EventArgs) Handles DisplayTimer.Tick
        ' Fires once after 30 seconds; stopping it keeps the close slide from restarting.
        DisplayTimer.Stop()

        CloseTimer.Enabled = True
        CloseTimer.Start()

    End Sub
    ''Popup finished opening

    ''Popup starting to close...
    ''The below block of code starts the popup window closing process.

    Private Sub CloseTimer_Tick(sender As System.Object, e As EventArgs) Handles CloseTimer.Tick

        Select Case PopupWindowLocation

            Case 0

                ' Closes only on reaching the exact start position, 155 px below the resting
                ' position.
                If Location.Y = My.Computer.Screen.WorkingArea.Height - Me.Height + 155 Then
                    Me.Close()

                Else
                    Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, Location.Y + 1)

                End If

            Case 1
                Select Case Location.Y
                    Case -155
                        Me.Close()
                    Case Else
                        Location = New Point((My.Computer.Screen.WorkingArea.Width / 2) - 144, Location.Y - 1)
                End Select

        End Select

    End Sub
    ''Popup starting to close...

    ''Button to acknowledge class.
    ''The below block of code stops the opening/closing setps after clicking the acknowledge button.

    Private Sub AcknowledgeClassButton_Click(sender As System.Object, e As EventArgs) Handles AcknowledgeClassButton.Click

        ' The close button does not set this, so closing without acknowledging leaves it
        ' unchanged.
        AlertAcknowledged = True

        DisplayTimer.Stop()
        CloseTimer.Stop()

        Me.Close()

    End Sub

    Private Sub ClosePopupButton_Click(sender As System.Object, e As EventArgs) Handles ClosePopupButton.Click

        DisplayTimer.Stop()
        CloseTimer.Stop()

        Me.Close()

    End Sub
    ''Button to acknowledge class.
End Class
