' Shows the installed version next to the published one, and offers the update links only when the
' two differ. On the first timer tick after the form loads, it trims the installed version and
' reads one line from a version file on the web. It then compares the two strings and fills the
' labels. OKButton is enabled on every outcome of that check. The two link handlers open pages,
' and the background is painted as a diagonal gradient.
Imports System.IO
Imports System.Net
Imports System.Drawing.Drawing2D
Public Class UpdateCheck

    ''' <summary>
    ''' Set to 0 on load and to 1 by the first timer tick, so the check runs once per form instance.
    ''' </summary>
    Private RunOnce As Integer

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The gradient runs from the top-right corner to the bottom-left, CadetBlue to White, and
        ' is sized to the current client area on every repaint.
        Dim GradientBrush As New LinearGradientBrush(New Point(Me.ClientSize.Width, 0), New Point(0, Me.ClientSize.Height), Color.CadetBlue, Color.White)
        e.Graphics.FillRectangle(GradientBrush, Me.ClientRectangle)
        ' A new brush is made on each paint, so it is released here.
        GradientBrush.Dispose()
    End Sub

    Private Sub UpdateCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the name of the help file.
        UpdateHelp.HelpNamespace = CSAlertUG

        'Set the Run Once to 0
        RunOnce = 0
    End Sub

    Private Sub UpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick
        'Only run this command once
        If (RunOnce = 1) Then
            ' The timer is not stopped, so every later tick ends here.
            Exit Sub
        End If

        'Set the run once flag to indicate that this timer has run once
        RunOnce = 1

        '' Trim the last two characters of the version.
        Dim VersionString As String
        Dim IndexOfDot As Integer = Application.ProductVersion.LastIndexOfAny(".")
        VersionString = Application.ProductVersion.Remove(IndexOfDot, 2)

        '' Write information to user in program
        Me.InstalledVersionLabel.Text = "Installed Version:  " & VersionString
        ' NA stays shown if the download fails.
        Me.LatestVersionLabel.Text = "Latest Version:  NA"

        '' Check for the update
        Dim UpdateVersionString As String
        Dim UpdateDataStream As IO.Stream

        '' Set the fake user agent.
        Dim WClient As New WebClient
        ' The request goes out with this browser user-agent header.
        WClient.Headers.Add("user-agent", "Mozilla/5.0 (Windows NT 6.3; rv:36.0) Gecko/20100101 Firefox/36.0")

        Try
            UpdateDataStream = WClient.OpenRead("http://www.galdavel.com/programs/csalert/version.dat")
            Dim UpdateReader As New IO.StreamReader(UpdateDataStream)
            ' Only the first line of the file is used as the published version.
            UpdateVersionString = UpdateReader.ReadLine()

            '' Close the datastream.
            UpdateDataStream.Close()
            UpdateReader.Close()
        Catch ex As Exception
            MsgBox("Class Alert is unable to connect to galdavel.com.  This could be because:  1) your firewall is not allowing the file ""HOB Tools.exe"" to access the Internet, 2) galdavel.com is temporarily unavailable, or 3) your computer is not connected to the Internet.  Check your Internet connection and any firewall and try again or try again in a few hours.", vbCritical, "Class Alert")
            UpdateInformation.ForeColor = Color.DarkRed
            UpdateInformation.Text = "Class Alert failed to check for an update."
            OKButton.Enabled = True
            ' Exit Sub here still runs the Finally block, so the client is disposed before
            ' returning.
            Exit Sub
        Finally
            '' Close the datastream and the web client on every path, a failed read included.
            If UpdateDataStream IsNot Nothing Then UpdateDataStream.Close()
            WClient.Dispose()
        End Try

        '' If the version of the program doesn't match, then there is an update.
        If (UpdateVersionString <> VersionString) Then
            LatestVersionLabel.ForeColor = Color.DarkRed
            LatestVersionLabel.Text = "Latest Version:  " & UpdateVersionString

            UpdateInformation.Text = "An update is available.  Click on the links below for details about the new version and to download it."

            UpdateDetailsLink.Visible = True
            DownloadLink.Visible = True
            OKButton.Enabled = True
        Else
            LatestVersionLabel.ForeColor = Color.ForestGreen
            LatestVersionLabel.Text = "Latest Version:  " & UpdateVersionString

            UpdateInformation.Text = "There are no updates available.  You are running the latest version of Class Alert."
            OKButton.Enabled = True
        End If
    End Sub

    Private Sub UpdateDetailsLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles UpdateDetailsLink.LinkClicked
        ' Opens the page with the shell's default handler for the address.
        System.Diagnostics.Process.Start("http://www.galdavel.com/programs/csalert/history.html")
    End Sub

    Private Sub DownloadLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DownloadLink.LinkClicked
        System.Diagnostics.Process.Start("http://www.galdavel.com/programs/csalert/upgrade.html")
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
