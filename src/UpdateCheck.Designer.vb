<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateCheck
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateCheck))
        Me.ClassAlertIcon = New System.Windows.Forms.PictureBox()
        Me.InstalledVersionLabel = New System.Windows.Forms.Label()
        Me.LatestVersionLabel = New System.Windows.Forms.Label()
        Me.UpdateInformationBox = New System.Windows.Forms.GroupBox()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.DownloadLink = New System.Windows.Forms.LinkLabel()
        Me.UpdateDetailsLink = New System.Windows.Forms.LinkLabel()
        Me.UpdateInformation = New System.Windows.Forms.Label()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UpdateHelp = New System.Windows.Forms.HelpProvider()
        CType(Me.ClassAlertIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpdateInformationBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClassAlertIcon
        '
        Me.ClassAlertIcon.BackColor = System.Drawing.Color.Transparent
        Me.ClassAlertIcon.Image = CType(resources.GetObject("ClassAlertIcon.Image"), System.Drawing.Image)
        Me.ClassAlertIcon.Location = New System.Drawing.Point(12, 12)
        Me.ClassAlertIcon.Name = "ClassAlertIcon"
        Me.ClassAlertIcon.Size = New System.Drawing.Size(64, 67)
        Me.ClassAlertIcon.TabIndex = 1
        Me.ClassAlertIcon.TabStop = False
        '
        'InstalledVersionLabel
        '
        Me.InstalledVersionLabel.AutoSize = True
        Me.InstalledVersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.InstalledVersionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstalledVersionLabel.Location = New System.Drawing.Point(82, 26)
        Me.InstalledVersionLabel.Name = "InstalledVersionLabel"
        Me.InstalledVersionLabel.Size = New System.Drawing.Size(107, 16)
        Me.InstalledVersionLabel.TabIndex = 2
        Me.InstalledVersionLabel.Text = "Installed Version:"
        '
        'LatestVersionLabel
        '
        Me.LatestVersionLabel.AutoSize = True
        Me.LatestVersionLabel.BackColor = System.Drawing.Color.Transparent
        Me.LatestVersionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LatestVersionLabel.Location = New System.Drawing.Point(82, 50)
        Me.LatestVersionLabel.Name = "LatestVersionLabel"
        Me.LatestVersionLabel.Size = New System.Drawing.Size(95, 16)
        Me.LatestVersionLabel.TabIndex = 3
        Me.LatestVersionLabel.Text = "Latest Version:"
        '
        'UpdateInformationBox
        '
        Me.UpdateInformationBox.BackColor = System.Drawing.Color.Transparent
        Me.UpdateInformationBox.Controls.Add(Me.OKButton)
        Me.UpdateInformationBox.Controls.Add(Me.DownloadLink)
        Me.UpdateInformationBox.Controls.Add(Me.UpdateDetailsLink)
        Me.UpdateInformationBox.Controls.Add(Me.UpdateInformation)
        Me.UpdateInformationBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateInformationBox.Location = New System.Drawing.Point(12, 94)
        Me.UpdateInformationBox.Name = "UpdateInformationBox"
        Me.UpdateInformationBox.Size = New System.Drawing.Size(312, 120)
        Me.UpdateInformationBox.TabIndex = 1
        Me.UpdateInformationBox.TabStop = False
        Me.UpdateInformationBox.Text = "Update Information"
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.Color.Gainsboro
        Me.OKButton.Enabled = False
        Me.OKButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OKButton.Location = New System.Drawing.Point(10, 75)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(123, 26)
        Me.OKButton.TabIndex = 1
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'DownloadLink
        '
        Me.DownloadLink.AutoSize = True
        Me.DownloadLink.BackColor = System.Drawing.Color.Transparent
        Me.DownloadLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DownloadLink.LinkColor = System.Drawing.Color.DarkRed
        Me.DownloadLink.Location = New System.Drawing.Point(171, 92)
        Me.DownloadLink.Name = "DownloadLink"
        Me.DownloadLink.Size = New System.Drawing.Size(109, 16)
        Me.DownloadLink.TabIndex = 3
        Me.DownloadLink.TabStop = True
        Me.DownloadLink.Text = "Download Update"
        Me.DownloadLink.Visible = False
        Me.DownloadLink.VisitedLinkColor = System.Drawing.Color.DarkRed
        '
        'UpdateDetailsLink
        '
        Me.UpdateDetailsLink.AutoSize = True
        Me.UpdateDetailsLink.BackColor = System.Drawing.Color.Transparent
        Me.UpdateDetailsLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.UpdateDetailsLink.LinkColor = System.Drawing.Color.DarkRed
        Me.UpdateDetailsLink.Location = New System.Drawing.Point(171, 69)
        Me.UpdateDetailsLink.Name = "UpdateDetailsLink"
        Me.UpdateDetailsLink.Size = New System.Drawing.Size(125, 16)
        Me.UpdateDetailsLink.TabIndex = 2
        Me.UpdateDetailsLink.TabStop = True
        Me.UpdateDetailsLink.Text = "View Update Details"
        Me.UpdateDetailsLink.Visible = False
        Me.UpdateDetailsLink.VisitedLinkColor = System.Drawing.Color.DarkRed
        '
        'UpdateInformation
        '
        Me.UpdateInformation.BackColor = System.Drawing.Color.Transparent
        Me.UpdateInformation.Location = New System.Drawing.Point(6, 23)
        Me.UpdateInformation.Name = "UpdateInformation"
        Me.UpdateInformation.Size = New System.Drawing.Size(301, 38)
        Me.UpdateInformation.TabIndex = 0
        Me.UpdateInformation.Text = "Class Alert is checking galdavel.com for updates..."
        '
        'UpdateTimer
        '
        Me.UpdateTimer.Enabled = True
        Me.UpdateTimer.Interval = 2000
        '
        'UpdateCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(338, 226)
        Me.Controls.Add(Me.UpdateInformationBox)
        Me.Controls.Add(Me.LatestVersionLabel)
        Me.Controls.Add(Me.InstalledVersionLabel)
        Me.Controls.Add(Me.ClassAlertIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.UpdateHelp.SetHelpKeyword(Me, "userinterface.html")
        Me.UpdateHelp.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateCheck"
        Me.UpdateHelp.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Class Alert Update"
        CType(Me.ClassAlertIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpdateInformationBox.ResumeLayout(False)
        Me.UpdateInformationBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClassAlertIcon As System.Windows.Forms.PictureBox
    Friend WithEvents InstalledVersionLabel As System.Windows.Forms.Label
    Friend WithEvents LatestVersionLabel As System.Windows.Forms.Label
    Friend WithEvents UpdateInformationBox As System.Windows.Forms.GroupBox
    Friend WithEvents DownloadLink As System.Windows.Forms.LinkLabel
    Friend WithEvents UpdateDetailsLink As System.Windows.Forms.LinkLabel
    Friend WithEvents UpdateInformation As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents UpdateHelp As System.Windows.Forms.HelpProvider
End Class
