<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditClass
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditClass))
        Me.CancelSaveButton = New System.Windows.Forms.Button()
        Me.SaveClassCloseButton = New System.Windows.Forms.Button()
        Me.AfternoonButton = New System.Windows.Forms.RadioButton()
        Me.MorningButton = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MinuteTextBox = New System.Windows.Forms.TextBox()
        Me.ColonLabel = New System.Windows.Forms.Label()
        Me.HourTextBox = New System.Windows.Forms.TextBox()
        Me.ClassDaysLabel = New System.Windows.Forms.Label()
        Me.SundayCheckBox = New System.Windows.Forms.CheckBox()
        Me.SaturdayCheckBox = New System.Windows.Forms.CheckBox()
        Me.FridayCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThursdayCheckBox = New System.Windows.Forms.CheckBox()
        Me.WednesdayCheckBox = New System.Windows.Forms.CheckBox()
        Me.TuesdayCheckBox = New System.Windows.Forms.CheckBox()
        Me.MondayCheckBox = New System.Windows.Forms.CheckBox()
        Me.ClassTitleTextBox = New System.Windows.Forms.TextBox()
        Me.ClassTitleLabel = New System.Windows.Forms.Label()
        Me.EditClassEntryError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.EditClassHelp = New System.Windows.Forms.HelpProvider()
        CType(Me.EditClassEntryError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelSaveButton
        '
        Me.CancelSaveButton.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelSaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CancelSaveButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelSaveButton.Location = New System.Drawing.Point(225, 236)
        Me.CancelSaveButton.Name = "CancelSaveButton"
        Me.CancelSaveButton.Size = New System.Drawing.Size(159, 32)
        Me.CancelSaveButton.TabIndex = 13
        Me.CancelSaveButton.Text = "Cancel (Do Not Save)"
        Me.CancelSaveButton.UseVisualStyleBackColor = False
        '
        'SaveClassCloseButton
        '
        Me.SaveClassCloseButton.BackColor = System.Drawing.Color.Gainsboro
        Me.SaveClassCloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveClassCloseButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveClassCloseButton.Location = New System.Drawing.Point(45, 236)
        Me.SaveClassCloseButton.Name = "SaveClassCloseButton"
        Me.SaveClassCloseButton.Size = New System.Drawing.Size(159, 32)
        Me.SaveClassCloseButton.TabIndex = 12
        Me.SaveClassCloseButton.Text = "Save Class and Close"
        Me.SaveClassCloseButton.UseVisualStyleBackColor = False
        '
        'AfternoonButton
        '
        Me.AfternoonButton.AutoSize = True
        Me.AfternoonButton.BackColor = System.Drawing.Color.Transparent
        Me.AfternoonButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AfternoonButton.Location = New System.Drawing.Point(307, 204)
        Me.AfternoonButton.Name = "AfternoonButton"
        Me.AfternoonButton.Size = New System.Drawing.Size(52, 20)
        Me.AfternoonButton.TabIndex = 11
        Me.AfternoonButton.Text = "p.m."
        Me.AfternoonButton.UseVisualStyleBackColor = False
        '
        'MorningButton
        '
        Me.MorningButton.AutoSize = True
        Me.MorningButton.BackColor = System.Drawing.Color.Transparent
        Me.MorningButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MorningButton.Location = New System.Drawing.Point(249, 204)
        Me.MorningButton.Name = "MorningButton"
        Me.MorningButton.Size = New System.Drawing.Size(52, 20)
        Me.MorningButton.TabIndex = 10
        Me.MorningButton.TabStop = True
        Me.MorningButton.Text = "a.m."
        Me.MorningButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Time Class Meets:"
        '
        'MinuteTextBox
        '
        Me.MinuteTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinuteTextBox.Location = New System.Drawing.Point(212, 201)
        Me.MinuteTextBox.MaxLength = 2
        Me.MinuteTextBox.Name = "MinuteTextBox"
        Me.MinuteTextBox.Size = New System.Drawing.Size(31, 22)
        Me.MinuteTextBox.TabIndex = 9
        '
        'ColonLabel
        '
        Me.ColonLabel.AutoSize = True
        Me.ColonLabel.BackColor = System.Drawing.Color.Transparent
        Me.ColonLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColonLabel.Location = New System.Drawing.Point(196, 204)
        Me.ColonLabel.Name = "ColonLabel"
        Me.ColonLabel.Size = New System.Drawing.Size(12, 16)
        Me.ColonLabel.TabIndex = 27
        Me.ColonLabel.Text = ":"
        '
        'HourTextBox
        '
        Me.HourTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourTextBox.Location = New System.Drawing.Point(159, 201)
        Me.HourTextBox.MaxLength = 2
        Me.HourTextBox.Name = "HourTextBox"
        Me.HourTextBox.Size = New System.Drawing.Size(31, 22)
        Me.HourTextBox.TabIndex = 8
        '
        'ClassDaysLabel
        '
        Me.ClassDaysLabel.AutoSize = True
        Me.ClassDaysLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClassDaysLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassDaysLabel.Location = New System.Drawing.Point(12, 106)
        Me.ClassDaysLabel.Name = "ClassDaysLabel"
        Me.ClassDaysLabel.Size = New System.Drawing.Size(128, 16)
        Me.ClassDaysLabel.TabIndex = 24
        Me.ClassDaysLabel.Text = "Day(s) Class Meets:"
        '
        'SundayCheckBox
        '
        Me.SundayCheckBox.AutoSize = True
        Me.SundayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SundayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SundayCheckBox.Location = New System.Drawing.Point(283, 121)
        Me.SundayCheckBox.Name = "SundayCheckBox"
        Me.SundayCheckBox.Size = New System.Drawing.Size(71, 20)
        Me.SundayCheckBox.TabIndex = 7
        Me.SundayCheckBox.Text = "Sunday"
        Me.SundayCheckBox.UseVisualStyleBackColor = False
        '
        'SaturdayCheckBox
        '
        Me.SaturdayCheckBox.AutoSize = True
        Me.SaturdayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SaturdayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaturdayCheckBox.Location = New System.Drawing.Point(283, 90)
        Me.SaturdayCheckBox.Name = "SaturdayCheckBox"
        Me.SaturdayCheckBox.Size = New System.Drawing.Size(79, 20)
        Me.SaturdayCheckBox.TabIndex = 6
        Me.SaturdayCheckBox.Text = "Saturday"
        Me.SaturdayCheckBox.UseVisualStyleBackColor = False
        '
        'FridayCheckBox
        '
        Me.FridayCheckBox.AutoSize = True
        Me.FridayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.FridayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FridayCheckBox.Location = New System.Drawing.Point(159, 167)
        Me.FridayCheckBox.Name = "FridayCheckBox"
        Me.FridayCheckBox.Size = New System.Drawing.Size(63, 20)
        Me.FridayCheckBox.TabIndex = 5
        Me.FridayCheckBox.Text = "Friday"
        Me.FridayCheckBox.UseVisualStyleBackColor = False
        '
        'ThursdayCheckBox
        '
        Me.ThursdayCheckBox.AutoSize = True
        Me.ThursdayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ThursdayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThursdayCheckBox.Location = New System.Drawing.Point(159, 136)
        Me.ThursdayCheckBox.Name = "ThursdayCheckBox"
        Me.ThursdayCheckBox.Size = New System.Drawing.Size(80, 20)
        Me.ThursdayCheckBox.TabIndex = 4
        Me.ThursdayCheckBox.Text = "Thursday"
        Me.ThursdayCheckBox.UseVisualStyleBackColor = False
        '
        'WednesdayCheckBox
        '
        Me.WednesdayCheckBox.AutoSize = True
        Me.WednesdayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.WednesdayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WednesdayCheckBox.Location = New System.Drawing.Point(159, 105)
        Me.WednesdayCheckBox.Name = "WednesdayCheckBox"
        Me.WednesdayCheckBox.Size = New System.Drawing.Size(96, 20)
        Me.WednesdayCheckBox.TabIndex = 3
        Me.WednesdayCheckBox.Text = "Wednesday"
        Me.WednesdayCheckBox.UseVisualStyleBackColor = False
        '
        'TuesdayCheckBox
        '
        Me.TuesdayCheckBox.AutoSize = True
        Me.TuesdayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.TuesdayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TuesdayCheckBox.Location = New System.Drawing.Point(159, 74)
        Me.TuesdayCheckBox.Name = "TuesdayCheckBox"
        Me.TuesdayCheckBox.Size = New System.Drawing.Size(76, 20)
        Me.TuesdayCheckBox.TabIndex = 2
        Me.TuesdayCheckBox.Text = "Tuesday"
        Me.TuesdayCheckBox.UseVisualStyleBackColor = False
        '
        'MondayCheckBox
        '
        Me.MondayCheckBox.AutoSize = True
        Me.MondayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.MondayCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MondayCheckBox.Location = New System.Drawing.Point(159, 43)
        Me.MondayCheckBox.Name = "MondayCheckBox"
        Me.MondayCheckBox.Size = New System.Drawing.Size(73, 20)
        Me.MondayCheckBox.TabIndex = 1
        Me.MondayCheckBox.Text = "Monday"
        Me.MondayCheckBox.UseVisualStyleBackColor = False
        '
        'ClassTitleTextBox
        '
        Me.ClassTitleTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassTitleTextBox.Location = New System.Drawing.Point(159, 6)
        Me.ClassTitleTextBox.Name = "ClassTitleTextBox"
        Me.ClassTitleTextBox.ReadOnly = True
        Me.ClassTitleTextBox.Size = New System.Drawing.Size(258, 22)
        Me.ClassTitleTextBox.TabIndex = 16
        Me.ClassTitleTextBox.TabStop = False
        '
        'ClassTitleLabel
        '
        Me.ClassTitleLabel.AutoSize = True
        Me.ClassTitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClassTitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassTitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.ClassTitleLabel.Name = "ClassTitleLabel"
        Me.ClassTitleLabel.Size = New System.Drawing.Size(77, 16)
        Me.ClassTitleLabel.TabIndex = 15
        Me.ClassTitleLabel.Text = "Class Title:"
        '
        'EditClassEntryError
        '
        Me.EditClassEntryError.ContainerControl = Me
        '
        'EditClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(432, 278)
        Me.Controls.Add(Me.CancelSaveButton)
        Me.Controls.Add(Me.SaveClassCloseButton)
        Me.Controls.Add(Me.AfternoonButton)
        Me.Controls.Add(Me.MorningButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MinuteTextBox)
        Me.Controls.Add(Me.ColonLabel)
        Me.Controls.Add(Me.HourTextBox)
        Me.Controls.Add(Me.ClassDaysLabel)
        Me.Controls.Add(Me.SundayCheckBox)
        Me.Controls.Add(Me.SaturdayCheckBox)
        Me.Controls.Add(Me.FridayCheckBox)
        Me.Controls.Add(Me.ThursdayCheckBox)
        Me.Controls.Add(Me.WednesdayCheckBox)
        Me.Controls.Add(Me.TuesdayCheckBox)
        Me.Controls.Add(Me.MondayCheckBox)
        Me.Controls.Add(Me.ClassTitleTextBox)
        Me.Controls.Add(Me.ClassTitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.EditClassHelp.SetHelpKeyword(Me, "editingclasses.html")
        Me.EditClassHelp.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditClass"
        Me.EditClassHelp.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Class"
        CType(Me.EditClassEntryError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CancelSaveButton As System.Windows.Forms.Button
    Friend WithEvents SaveClassCloseButton As System.Windows.Forms.Button
    Friend WithEvents AfternoonButton As System.Windows.Forms.RadioButton
    Friend WithEvents MorningButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MinuteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColonLabel As System.Windows.Forms.Label
    Friend WithEvents HourTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClassDaysLabel As System.Windows.Forms.Label
    Friend WithEvents SundayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaturdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FridayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ThursdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WednesdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TuesdayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MondayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClassTitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClassTitleLabel As System.Windows.Forms.Label
    Friend WithEvents EditClassEntryError As System.Windows.Forms.ErrorProvider
    Friend WithEvents EditClassHelp As System.Windows.Forms.HelpProvider
End Class
