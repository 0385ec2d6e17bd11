<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PopupAlert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PopupAlert))
        Me.ClassAlertPopupLabel = New System.Windows.Forms.Label()
        Me.PopupAlertDetailsLabel = New System.Windows.Forms.Label()
        Me.ClosePopupButton = New System.Windows.Forms.PictureBox()
        Me.AcknowledgeClassButton = New System.Windows.Forms.PictureBox()
        Me.OpenTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PopupPanel = New System.Windows.Forms.Panel()
        CType(Me.ClosePopupButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcknowledgeClassButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClassAlertPopupLabel
        '
        Me.ClassAlertPopupLabel.AutoSize = True
        Me.ClassAlertPopupLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClassAlertPopupLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassAlertPopupLabel.Location = New System.Drawing.Point(3, 6)
        Me.ClassAlertPopupLabel.Name = "ClassAlertPopupLabel"
        Me.ClassAlertPopupLabel.Size = New System.Drawing.Size(83, 18)
        Me.ClassAlertPopupLabel.TabIndex = 0
        Me.ClassAlertPopupLabel.Text = "Class Alert"
        '
        'PopupAlertDetailsLabel
        '
        Me.PopupAlertDetailsLabel.BackColor = System.Drawing.Color.Transparent
        Me.PopupAlertDetailsLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopupAlertDetailsLabel.Location = New System.Drawing.Point(3, 29)
        Me.PopupAlertDetailsLabel.Name = "PopupAlertDetailsLabel"
        Me.PopupAlertDetailsLabel.Size = New System.Drawing.Size(264, 38)
        Me.PopupAlertDetailsLabel.TabIndex = 1
        Me.PopupAlertDetailsLabel.Text = "Alert details here."
        '
        'ClosePopupButton
        '
        Me.ClosePopupButton.BackColor = System.Drawing.Color.Transparent
        Me.ClosePopupButton.Image = CType(resources.GetObject("ClosePopupButton.Image"), System.Drawing.Image)
        Me.ClosePopupButton.Location = New System.Drawing.Point(259, 4)
        Me.ClosePopupButton.Name = "ClosePopupButton"
        Me.ClosePopupButton.Size = New System.Drawing.Size(20, 20)
        Me.ClosePopupButton.TabIndex = 2
        Me.ClosePopupButton.TabStop = False
        '
        'AcknowledgeClassButton
        '
        Me.AcknowledgeClassButton.BackColor = System.Drawing.Color.Transparent
        Me.AcknowledgeClassButton.Image = CType(resources.GetObject("AcknowledgeClassButton.Image"), System.Drawing.Image)
        Me.AcknowledgeClassButton.Location = New System.Drawing.Point(233, 4)
        Me.AcknowledgeClassButton.Name = "AcknowledgeClassButton"
        Me.AcknowledgeClassButton.Size = New System.Drawing.Size(20, 20)
        Me.AcknowledgeClassButton.TabIndex = 3
        Me.AcknowledgeClassButton.TabStop = False
        '
        'OpenTimer
        '
        Me.OpenTimer.Interval = 3
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 30000
        '
        'CloseTimer
        '
        Me.CloseTimer.Interval = 3
        '
        'PopupPanel
        '
        Me.PopupPanel.BackColor = System.Drawing.Color.Transparent
        Me.PopupPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PopupPanel.Controls.Add(Me.ClassAlertPopupLabel)
        Me.PopupPanel.Controls.Add(Me.AcknowledgeClassButton)
        Me.PopupPanel.Controls.Add(Me.PopupAlertDetailsLabel)
        Me.PopupPanel.Controls.Add(Me.ClosePopupButton)
        Me.PopupPanel.Location = New System.Drawing.Point(0, 0)
        Me.PopupPanel.Name = "PopupPanel"
        Me.PopupPanel.Size = New System.Drawing.Size(288, 75)
        Me.PopupPanel.TabIndex = 4
        '
        'PopupAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 75)
        Me.Controls.Add(Me.PopupPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PopupAlert"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PopupAlert"
        CType(Me.ClosePopupButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcknowledgeClassButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupPanel.ResumeLayout(False)
        Me.PopupPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClassAlertPopupLabel As System.Windows.Forms.Label
    Friend WithEvents PopupAlertDetailsLabel As System.Windows.Forms.Label
    Friend WithEvents ClosePopupButton As System.Windows.Forms.PictureBox
    Friend WithEvents AcknowledgeClassButton As System.Windows.Forms.PictureBox
    Friend WithEvents OpenTimer As System.Windows.Forms.Timer
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
    Friend WithEvents PopupPanel As System.Windows.Forms.Panel
End Class
