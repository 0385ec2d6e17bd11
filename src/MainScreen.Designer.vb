<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleColumn = New System.Windows.Forms.ColumnHeader()
        Me.DaysColumn = New System.Windows.Forms.ColumnHeader()
        Me.TimeColumn = New System.Windows.Forms.ColumnHeader()
        Me.ClassesGroupBox = New System.Windows.Forms.GroupBox()
        Me.ClassListView = New System.Windows.Forms.ListView()
        Me.EditClassButton = New System.Windows.Forms.Button()
        Me.DeleteClassButton = New System.Windows.Forms.Button()
        Me.NewClassTitleLabel = New System.Windows.Forms.Label()
        Me.NewClassTitleTextBox = New System.Windows.Forms.TextBox()
        Me.AddClassButton = New System.Windows.Forms.Button()
        Me.NextClassLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.PopupWindowCheckBox = New System.Windows.Forms.CheckBox()
        Me.PopupLocationLabel = New System.Windows.Forms.Label()
        Me.PopupLocationComboBox = New System.Windows.Forms.ComboBox()
        Me.OrangeAlertLabel = New System.Windows.Forms.Label()
        Me.OrangeAlertComboBox = New System.Windows.Forms.ComboBox()
        Me.RedAlertLabel = New System.Windows.Forms.Label()
        Me.RedAlertComboBox = New System.Windows.Forms.ComboBox()
        Me.PlaySoundCheckBox = New System.Windows.Forms.CheckBox()
        Me.SoundFileTextBox = New System.Windows.Forms.TextBox()
        Me.BrowseSoundButton = New System.Windows.Forms.Button()
        Me.AlertIntervalsLabel = New System.Windows.Forms.Label()
        Me.Alert60CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert45CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert30CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert15CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert10CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert7CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert5CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert4CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert1CheckBox = New System.Windows.Forms.CheckBox()
        Me.Alert0CheckBox = New System.Windows.Forms.CheckBox()
        Me.LoadOnStartupCheckBox = New System.Windows.Forms.CheckBox()
        Me.AlertTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainScreenEntryError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SoundFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainMenu.SuspendLayout()
        Me.ClassesGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        CType(Me.MainScreenEntryError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.Color.Gainsboro
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(674, 24)
        Me.MainMenu.TabIndex = 0
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesMenuItem, Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "&Help"
        '
        'CheckForUpdatesMenuItem
        '
        Me.CheckForUpdatesMenuItem.Name = "CheckForUpdatesMenuItem"
        Me.CheckForUpdatesMenuItem.Text = "Check for &Updates"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Text = "&About Class Alert"
        '
        'ClassesGroupBox
        '
        Me.ClassesGroupBox.Controls.Add(Me.ClassListView)
        Me.ClassesGroupBox.Controls.Add(Me.EditClassButton)
        Me.ClassesGroupBox.Controls.Add(Me.DeleteClassButton)
        Me.ClassesGroupBox.Controls.Add(Me.NewClassTitleLabel)
        Me.ClassesGroupBox.Controls.Add(Me.NewClassTitleTextBox)
        Me.ClassesGroupBox.Controls.Add(Me.AddClassButton)
        Me.ClassesGroupBox.Controls.Add(Me.NextClassLabel)
        Me.ClassesGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.ClassesGroupBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassesGroupBox.Location = New System.Drawing.Point(12, 36)
        Me.ClassesGroupBox.Name = "ClassesGroupBox"
        Me.ClassesGroupBox.Size = New System.Drawing.Size(352, 396)
        Me.ClassesGroupBox.TabIndex = 0
        Me.ClassesGroupBox.TabStop = False
        Me.ClassesGroupBox.Text = "Classes"
        '
        'ClassListView
        '
        Me.ClassListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TitleColumn, Me.DaysColumn, Me.TimeColumn})
        Me.ClassListView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassListView.FullRowSelect = True
        Me.ClassListView.HideSelection = False
        Me.ClassListView.Location = New System.Drawing.Point(10, 22)
        Me.ClassListView.MultiSelect = False
        Me.ClassListView.Name = "ClassListView"
        Me.ClassListView.Size = New System.Drawing.Size(332, 230)
        Me.ClassListView.TabIndex = 1
        Me.ClassListView.UseCompatibleStateImageBehavior = False
        Me.ClassListView.View = System.Windows.Forms.View.Details
        '
        'EditClassButton
        '
        Me.EditClassButton.BackColor = System.Drawing.Color.Gainsboro
        Me.EditClassButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditClassButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditClassButton.Location = New System.Drawing.Point(10, 260)
        Me.EditClassButton.Name = "EditClassButton"
        Me.EditClassButton.Size = New System.Drawing.Size(160, 30)
        Me.EditClassButton.TabIndex = 2
        Me.EditClassButton.Text = "Edit Class"
        Me.EditClassButton.UseVisualStyleBackColor = False
        '
        'DeleteClassButton
        '
        Me.DeleteClassButton.BackColor = System.Drawing.Color.Gainsboro
        Me.DeleteClassButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeleteClassButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteClassButton.Location = New System.Drawing.Point(182, 260)
        Me.DeleteClassButton.Name = "DeleteClassButton"
        Me.DeleteClassButton.Size = New System.Drawing.Size(160, 30)
        Me.DeleteClassButton.TabIndex = 3
        Me.DeleteClassButton.Text = "Delete Class"
        Me.DeleteClassButton.UseVisualStyleBackColor = False
        '
        'NewClassTitleLabel
        '
        Me.NewClassTitleLabel.AutoSize = True
        Me.NewClassTitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.NewClassTitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewClassTitleLabel.Location = New System.Drawing.Point(10, 302)
        Me.NewClassTitleLabel.Name = "NewClassTitleLabel"
        Me.NewClassTitleLabel.TabIndex = 4
        Me.NewClassTitleLabel.Text = "New Class Title:"
        '
        'NewClassTitleTextBox
        '
        Me.NewClassTitleTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewClassTitleTextBox.Location = New System.Drawing.Point(10, 324)
        Me.NewClassTitleTextBox.Name = "NewClassTitleTextBox"
        Me.NewClassTitleTextBox.Size = New System.Drawing.Size(210, 22)
        Me.NewClassTitleTextBox.TabIndex = 5
        '
        'AddClassButton
        '
        Me.AddClassButton.BackColor = System.Drawing.Color.Gainsboro
        Me.AddClassButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddClassButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddClassButton.Location = New System.Drawing.Point(232, 320)
        Me.AddClassButton.Name = "AddClassButton"
        Me.AddClassButton.Size = New System.Drawing.Size(110, 30)
        Me.AddClassButton.TabIndex = 6
        Me.AddClassButton.Text = "Add Class"
        Me.AddClassButton.UseVisualStyleBackColor = False
        '
        'NextClassLabel
        '
        Me.NextClassLabel.BackColor = System.Drawing.Color.Transparent
        Me.NextClassLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextClassLabel.Location = New System.Drawing.Point(10, 360)
        Me.NextClassLabel.Name = "NextClassLabel"
        Me.NextClassLabel.Size = New System.Drawing.Size(332, 28)
        Me.NextClassLabel.TabIndex = 7
        Me.NextClassLabel.Text = "Next Class:  None"
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.PopupWindowCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.PopupLocationLabel)
        Me.OptionsGroupBox.Controls.Add(Me.PopupLocationComboBox)
        Me.OptionsGroupBox.Controls.Add(Me.OrangeAlertLabel)
        Me.OptionsGroupBox.Controls.Add(Me.OrangeAlertComboBox)
        Me.OptionsGroupBox.Controls.Add(Me.RedAlertLabel)
        Me.OptionsGroupBox.Controls.Add(Me.RedAlertComboBox)
        Me.OptionsGroupBox.Controls.Add(Me.PlaySoundCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.SoundFileTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.BrowseSoundButton)
        Me.OptionsGroupBox.Controls.Add(Me.AlertIntervalsLabel)
        Me.OptionsGroupBox.Controls.Add(Me.Alert60CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert45CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert30CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert15CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert10CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert7CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert5CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert4CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert3CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert2CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert1CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.Alert0CheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.LoadOnStartupCheckBox)
        Me.OptionsGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.OptionsGroupBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsGroupBox.Location = New System.Drawing.Point(376, 36)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(286, 396)
        Me.OptionsGroupBox.TabIndex = 8
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Options"
        '
        'PopupWindowCheckBox
        '
        Me.PopupWindowCheckBox.AutoSize = True
        Me.PopupWindowCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.PopupWindowCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopupWindowCheckBox.Location = New System.Drawing.Point(10, 24)
        Me.PopupWindowCheckBox.Name = "PopupWindowCheckBox"
        Me.PopupWindowCheckBox.TabIndex = 9
        Me.PopupWindowCheckBox.Text = "Show popup window"
        Me.PopupWindowCheckBox.UseVisualStyleBackColor = False
        '
        'PopupLocationLabel
        '
        Me.PopupLocationLabel.AutoSize = True
        Me.PopupLocationLabel.BackColor = System.Drawing.Color.Transparent
        Me.PopupLocationLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopupLocationLabel.Location = New System.Drawing.Point(10, 54)
        Me.PopupLocationLabel.Name = "PopupLocationLabel"
        Me.PopupLocationLabel.TabIndex = 10
        Me.PopupLocationLabel.Text = "Popup place:"
        '
        'PopupLocationComboBox
        '
        Me.PopupLocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PopupLocationComboBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopupLocationComboBox.Items.AddRange(New Object() {"Bottom right", "Top centre"})
        Me.PopupLocationComboBox.Location = New System.Drawing.Point(136, 51)
        Me.PopupLocationComboBox.Name = "PopupLocationComboBox"
        Me.PopupLocationComboBox.Size = New System.Drawing.Size(140, 24)
        Me.PopupLocationComboBox.TabIndex = 11
        '
        'OrangeAlertLabel
        '
        Me.OrangeAlertLabel.AutoSize = True
        Me.OrangeAlertLabel.BackColor = System.Drawing.Color.Transparent
        Me.OrangeAlertLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrangeAlertLabel.Location = New System.Drawing.Point(10, 86)
        Me.OrangeAlertLabel.Name = "OrangeAlertLabel"
        Me.OrangeAlertLabel.TabIndex = 12
        Me.OrangeAlertLabel.Text = "Orange at (min.):"
        '
        'OrangeAlertComboBox
        '
        Me.OrangeAlertComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OrangeAlertComboBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrangeAlertComboBox.Location = New System.Drawing.Point(136, 83)
        Me.OrangeAlertComboBox.Name = "OrangeAlertComboBox"
        Me.OrangeAlertComboBox.Size = New System.Drawing.Size(70, 24)
        Me.OrangeAlertComboBox.TabIndex = 13
        '
        'RedAlertLabel
        '
        Me.RedAlertLabel.AutoSize = True
        Me.RedAlertLabel.BackColor = System.Drawing.Color.Transparent
        Me.RedAlertLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedAlertLabel.Location = New System.Drawing.Point(10, 118)
        Me.RedAlertLabel.Name = "RedAlertLabel"
        Me.RedAlertLabel.TabIndex = 14
        Me.RedAlertLabel.Text = "Red at (min.):"
        '
        'RedAlertComboBox
        '
        Me.RedAlertComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RedAlertComboBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedAlertComboBox.Location = New System.Drawing.Point(136, 115)
        Me.RedAlertComboBox.Name = "RedAlertComboBox"
        Me.RedAlertComboBox.Size = New System.Drawing.Size(70, 24)
        Me.RedAlertComboBox.TabIndex = 15
        '
        'PlaySoundCheckBox
        '
        Me.PlaySoundCheckBox.AutoSize = True
        Me.PlaySoundCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.PlaySoundCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlaySoundCheckBox.Location = New System.Drawing.Point(10, 150)
        Me.PlaySoundCheckBox.Name = "PlaySoundCheckBox"
        Me.PlaySoundCheckBox.TabIndex = 16
        Me.PlaySoundCheckBox.Text = "Play sound"
        Me.PlaySoundCheckBox.UseVisualStyleBackColor = False
        '
        'SoundFileTextBox
        '
        Me.SoundFileTextBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundFileTextBox.Location = New System.Drawing.Point(10, 176)
        Me.SoundFileTextBox.Name = "SoundFileTextBox"
        Me.SoundFileTextBox.Size = New System.Drawing.Size(176, 22)
        Me.SoundFileTextBox.TabIndex = 17
        '
        'BrowseSoundButton
        '
        Me.BrowseSoundButton.BackColor = System.Drawing.Color.Gainsboro
        Me.BrowseSoundButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowseSoundButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseSoundButton.Location = New System.Drawing.Point(194, 172)
        Me.BrowseSoundButton.Name = "BrowseSoundButton"
        Me.BrowseSoundButton.Size = New System.Drawing.Size(82, 30)
        Me.BrowseSoundButton.TabIndex = 18
        Me.BrowseSoundButton.Text = "Browse..."
        Me.BrowseSoundButton.UseVisualStyleBackColor = False
        '
        'AlertIntervalsLabel
        '
        Me.AlertIntervalsLabel.AutoSize = True
        Me.AlertIntervalsLabel.BackColor = System.Drawing.Color.Transparent
        Me.AlertIntervalsLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlertIntervalsLabel.Location = New System.Drawing.Point(10, 214)
        Me.AlertIntervalsLabel.Name = "AlertIntervalsLabel"
        Me.AlertIntervalsLabel.TabIndex = 19
        Me.AlertIntervalsLabel.Text = "Alert (minutes before class):"
        '
        'Alert60CheckBox
        '
        Me.Alert60CheckBox.AutoSize = True
        Me.Alert60CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert60CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert60CheckBox.Location = New System.Drawing.Point(10, 238)
        Me.Alert60CheckBox.Name = "Alert60CheckBox"
        Me.Alert60CheckBox.TabIndex = 20
        Me.Alert60CheckBox.Text = "60"
        Me.Alert60CheckBox.UseVisualStyleBackColor = False
        '
        'Alert45CheckBox
        '
        Me.Alert45CheckBox.AutoSize = True
        Me.Alert45CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert45CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert45CheckBox.Location = New System.Drawing.Point(78, 238)
        Me.Alert45CheckBox.Name = "Alert45CheckBox"
        Me.Alert45CheckBox.TabIndex = 21
        Me.Alert45CheckBox.Text = "45"
        Me.Alert45CheckBox.UseVisualStyleBackColor = False
        '
        'Alert30CheckBox
        '
        Me.Alert30CheckBox.AutoSize = True
        Me.Alert30CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert30CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert30CheckBox.Location = New System.Drawing.Point(146, 238)
        Me.Alert30CheckBox.Name = "Alert30CheckBox"
        Me.Alert30CheckBox.TabIndex = 22
        Me.Alert30CheckBox.Text = "30"
        Me.Alert30CheckBox.UseVisualStyleBackColor = False
        '
        'Alert15CheckBox
        '
        Me.Alert15CheckBox.AutoSize = True
        Me.Alert15CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert15CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert15CheckBox.Location = New System.Drawing.Point(214, 238)
        Me.Alert15CheckBox.Name = "Alert15CheckBox"
        Me.Alert15CheckBox.TabIndex = 23
        Me.Alert15CheckBox.Text = "15"
        Me.Alert15CheckBox.UseVisualStyleBackColor = False
        '
        'Alert10CheckBox
        '
        Me.Alert10CheckBox.AutoSize = True
        Me.Alert10CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert10CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert10CheckBox.Location = New System.Drawing.Point(10, 266)
        Me.Alert10CheckBox.Name = "Alert10CheckBox"
        Me.Alert10CheckBox.TabIndex = 24
        Me.Alert10CheckBox.Text = "10"
        Me.Alert10CheckBox.UseVisualStyleBackColor = False
        '
        'Alert7CheckBox
        '
        Me.Alert7CheckBox.AutoSize = True
        Me.Alert7CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert7CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert7CheckBox.Location = New System.Drawing.Point(78, 266)
        Me.Alert7CheckBox.Name = "Alert7CheckBox"
        Me.Alert7CheckBox.TabIndex = 25
        Me.Alert7CheckBox.Text = "7"
        Me.Alert7CheckBox.UseVisualStyleBackColor = False
        '
        'Alert5CheckBox
        '
        Me.Alert5CheckBox.AutoSize = True
        Me.Alert5CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert5CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert5CheckBox.Location = New System.Drawing.Point(146, 266)
        Me.Alert5CheckBox.Name = "Alert5CheckBox"
        Me.Alert5CheckBox.TabIndex = 26
        Me.Alert5CheckBox.Text = "5"
        Me.Alert5CheckBox.UseVisualStyleBackColor = False
        '
        'Alert4CheckBox
        '
        Me.Alert4CheckBox.AutoSize = True
        Me.Alert4CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert4CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert4CheckBox.Location = New System.Drawing.Point(214, 266)
        Me.Alert4CheckBox.Name = "Alert4CheckBox"
        Me.Alert4CheckBox.TabIndex = 27
        Me.Alert4CheckBox.Text = "4"
        Me.Alert4CheckBox.UseVisualStyleBackColor = False
        '
        'Alert3CheckBox
        '
        Me.Alert3CheckBox.AutoSize = True
        Me.Alert3CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert3CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert3CheckBox.Location = New System.Drawing.Point(10, 294)
        Me.Alert3CheckBox.Name = "Alert3CheckBox"
        Me.Alert3CheckBox.TabIndex = 28
        Me.Alert3CheckBox.Text = "3"
        Me.Alert3CheckBox.UseVisualStyleBackColor = False
        '
        'Alert2CheckBox
        '
        Me.Alert2CheckBox.AutoSize = True
        Me.Alert2CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert2CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert2CheckBox.Location = New System.Drawing.Point(78, 294)
        Me.Alert2CheckBox.Name = "Alert2CheckBox"
        Me.Alert2CheckBox.TabIndex = 29
        Me.Alert2CheckBox.Text = "2"
        Me.Alert2CheckBox.UseVisualStyleBackColor = False
        '
        'Alert1CheckBox
        '
        Me.Alert1CheckBox.AutoSize = True
        Me.Alert1CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert1CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert1CheckBox.Location = New System.Drawing.Point(146, 294)
        Me.Alert1CheckBox.Name = "Alert1CheckBox"
        Me.Alert1CheckBox.TabIndex = 30
        Me.Alert1CheckBox.Text = "1"
        Me.Alert1CheckBox.UseVisualStyleBackColor = False
        '
        'Alert0CheckBox
        '
        Me.Alert0CheckBox.AutoSize = True
        Me.Alert0CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.Alert0CheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alert0CheckBox.Location = New System.Drawing.Point(214, 294)
        Me.Alert0CheckBox.Name = "Alert0CheckBox"
        Me.Alert0CheckBox.TabIndex = 31
        Me.Alert0CheckBox.Text = "0"
        Me.Alert0CheckBox.UseVisualStyleBackColor = False
        '
        'LoadOnStartupCheckBox
        '
        Me.LoadOnStartupCheckBox.AutoSize = True
        Me.LoadOnStartupCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.LoadOnStartupCheckBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadOnStartupCheckBox.Location = New System.Drawing.Point(10, 330)
        Me.LoadOnStartupCheckBox.Name = "LoadOnStartupCheckBox"
        Me.LoadOnStartupCheckBox.TabIndex = 32
        Me.LoadOnStartupCheckBox.Text = "Load on startup"
        Me.LoadOnStartupCheckBox.UseVisualStyleBackColor = False
        '
        'TitleColumn
        '
        Me.TitleColumn.Text = "Title"
        Me.TitleColumn.Width = 130
        '
        'DaysColumn
        '
        Me.DaysColumn.Text = "Days"
        Me.DaysColumn.Width = 130
        '
        'TimeColumn
        '
        Me.TimeColumn.Text = "Time"
        Me.TimeColumn.Width = 60
        '
        'AlertTimer
        '
        Me.AlertTimer.Interval = 1000
        '
        'MainScreenEntryError
        '
        Me.MainScreenEntryError.ContainerControl = Me
        '
        'SoundFileDialog
        '
        Me.SoundFileDialog.Filter = "Sound files (*.wav)|*.wav"
        '
        'MainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(674, 444)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.ClassesGroupBox)
        Me.Controls.Add(Me.MainMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "MainScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Class Alert"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ClassesGroupBox.ResumeLayout(False)
        Me.ClassesGroupBox.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        CType(Me.MainScreenEntryError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DaysColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClassesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClassListView As System.Windows.Forms.ListView
    Friend WithEvents EditClassButton As System.Windows.Forms.Button
    Friend WithEvents DeleteClassButton As System.Windows.Forms.Button
    Friend WithEvents NewClassTitleLabel As System.Windows.Forms.Label
    Friend WithEvents NewClassTitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddClassButton As System.Windows.Forms.Button
    Friend WithEvents NextClassLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PopupWindowCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PopupLocationLabel As System.Windows.Forms.Label
    Friend WithEvents PopupLocationComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OrangeAlertLabel As System.Windows.Forms.Label
    Friend WithEvents OrangeAlertComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RedAlertLabel As System.Windows.Forms.Label
    Friend WithEvents RedAlertComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PlaySoundCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SoundFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseSoundButton As System.Windows.Forms.Button
    Friend WithEvents AlertIntervalsLabel As System.Windows.Forms.Label
    Friend WithEvents Alert60CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert45CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert30CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert15CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert10CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert7CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert5CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert4CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert3CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Alert0CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LoadOnStartupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AlertTimer As System.Windows.Forms.Timer
    Friend WithEvents MainScreenEntryError As System.Windows.Forms.ErrorProvider
    Friend WithEvents SoundFileDialog As System.Windows.Forms.OpenFileDialog
End Class
