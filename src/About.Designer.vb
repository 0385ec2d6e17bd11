<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.ClassAlertIcon = New System.Windows.Forms.PictureBox()
        Me.ProgramName = New System.Windows.Forms.Label()
        Me.ProgramVersion = New System.Windows.Forms.Label()
        Me.ProgramWebsite = New System.Windows.Forms.LinkLabel()
        Me.ProgramCopyright = New System.Windows.Forms.Label()
        Me.ProgramDescriptionLabel = New System.Windows.Forms.Label()
        Me.ProgramDescription = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        CType(Me.ClassAlertIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClassAlertIcon
        '
        Me.ClassAlertIcon.BackColor = System.Drawing.Color.Transparent
        Me.ClassAlertIcon.Image = CType(resources.GetObject("ClassAlertIcon.Image"), System.Drawing.Image)
        Me.ClassAlertIcon.Location = New System.Drawing.Point(12, 12)
        Me.ClassAlertIcon.Name = "ClassAlertIcon"
        Me.ClassAlertIcon.Size = New System.Drawing.Size(64, 67)
        Me.ClassAlertIcon.TabIndex = 0
        Me.ClassAlertIcon.TabStop = False
        '
        'ProgramName
        '
        Me.ProgramName.AutoSize = True
        Me.ProgramName.BackColor = System.Drawing.Color.Transparent
        Me.ProgramName.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramName.Location = New System.Drawing.Point(86, 14)
        Me.ProgramName.Name = "ProgramName"
        Me.ProgramName.Size = New System.Drawing.Size(90, 18)
        Me.ProgramName.TabIndex = 1
        Me.ProgramName.Text = "Class Alert"
        '
        'ProgramVersion
        '
        Me.ProgramVersion.AutoSize = True
        Me.ProgramVersion.BackColor = System.Drawing.Color.Transparent
        Me.ProgramVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramVersion.Location = New System.Drawing.Point(86, 37)
        Me.ProgramVersion.Name = "ProgramVersion"
        Me.ProgramVersion.Size = New System.Drawing.Size(55, 16)
        Me.ProgramVersion.TabIndex = 2
        Me.ProgramVersion.Text = "Version"
        '
        'ProgramWebsite
        '
        Me.ProgramWebsite.ActiveLinkColor = System.Drawing.Color.Black
        Me.ProgramWebsite.AutoSize = True
        Me.ProgramWebsite.BackColor = System.Drawing.Color.Transparent
        Me.ProgramWebsite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ProgramWebsite.LinkColor = System.Drawing.Color.Black
        Me.ProgramWebsite.Location = New System.Drawing.Point(86, 59)
        Me.ProgramWebsite.Name = "ProgramWebsite"
        Me.ProgramWebsite.Size = New System.Drawing.Size(318, 16)
        Me.ProgramWebsite.TabIndex = 3
        Me.ProgramWebsite.TabStop = True
        Me.ProgramWebsite.Text = "Website:  www.galdavel.com/programs/csalert/"
        Me.ProgramWebsite.VisitedLinkColor = System.Drawing.Color.Black
        '
        'ProgramCopyright
        '
        Me.ProgramCopyright.AutoSize = True
        Me.ProgramCopyright.BackColor = System.Drawing.Color.Transparent
        Me.ProgramCopyright.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramCopyright.Location = New System.Drawing.Point(184, 37)
        Me.ProgramCopyright.Name = "ProgramCopyright"
        Me.ProgramCopyright.Size = New System.Drawing.Size(69, 16)
        Me.ProgramCopyright.TabIndex = 4
        Me.ProgramCopyright.Text = "Copyright"
        '
        'ProgramDescriptionLabel
        '
        Me.ProgramDescriptionLabel.AutoSize = True
        Me.ProgramDescriptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProgramDescriptionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramDescriptionLabel.Location = New System.Drawing.Point(9, 89)
        Me.ProgramDescriptionLabel.Name = "ProgramDescriptionLabel"
        Me.ProgramDescriptionLabel.Size = New System.Drawing.Size(142, 16)
        Me.ProgramDescriptionLabel.TabIndex = 5
        Me.ProgramDescriptionLabel.Text = "Program Description:"
        '
        'ProgramDescription
        '
        Me.ProgramDescription.BackColor = System.Drawing.Color.Transparent
        Me.ProgramDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramDescription.Location = New System.Drawing.Point(31, 109)
        Me.ProgramDescription.Name = "ProgramDescription"
        Me.ProgramDescription.Size = New System.Drawing.Size(373, 71)
        Me.ProgramDescription.TabIndex = 6
        Me.ProgramDescription.Text = resources.GetString("ProgramDescription.Text")
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.Color.Gainsboro
        Me.OKButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OKButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.Location = New System.Drawing.Point(142, 181)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(130, 29)
        Me.OKButton.TabIndex = 1
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(415, 218)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ProgramDescription)
        Me.Controls.Add(Me.ProgramDescriptionLabel)
        Me.Controls.Add(Me.ProgramCopyright)
        Me.Controls.Add(Me.ProgramWebsite)
        Me.Controls.Add(Me.ProgramVersion)
        Me.Controls.Add(Me.ProgramName)
        Me.Controls.Add(Me.ClassAlertIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Class Alert"
        CType(Me.ClassAlertIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClassAlertIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ProgramName As System.Windows.Forms.Label
    Friend WithEvents ProgramVersion As System.Windows.Forms.Label
    Friend WithEvents ProgramWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgramCopyright As System.Windows.Forms.Label
    Friend WithEvents ProgramDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ProgramDescription As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
End Class
