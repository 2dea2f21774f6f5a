Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolbarOpenButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarSaveButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarDeleteButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarRefreshButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolbarSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarHelpButton = New System.Windows.Forms.ToolStripButton()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.PagesTab = New System.Windows.Forms.TabPage()
        Me.SettingsTab = New System.Windows.Forms.TabPage()
        Me.LogTab = New System.Windows.Forms.TabPage()
        Me.AboutTab = New System.Windows.Forms.TabPage()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.StatusMessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTimeLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusCountLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.OuterSplitter = New System.Windows.Forms.SplitContainer()
        Me.PagesGroup = New System.Windows.Forms.GroupBox()
        Me.PagesLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.ListHeaderLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.DetailsGroup = New System.Windows.Forms.GroupBox()
        Me.PagesGrid = New System.Windows.Forms.DataGridView()
        Me.NotesGroup = New System.Windows.Forms.GroupBox()
        Me.NotesBox = New System.Windows.Forms.RichTextBox()
        Me.InnerSplitter = New System.Windows.Forms.SplitContainer()
        Me.GridGroup = New System.Windows.Forms.GroupBox()
        Me.SelectedPagesGrid = New System.Windows.Forms.DataGridView()
        Me.EditGroup = New System.Windows.Forms.GroupBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.SizeTextBox = New System.Windows.Forms.TextBox()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.IntervalUpDown = New System.Windows.Forms.NumericUpDown()
        Me.IntervalLabel = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.CountUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.ContentSplitter = New System.Windows.Forms.SplitContainer()
        Me.SearchGroup = New System.Windows.Forms.GroupBox()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.ResultsGroup = New System.Windows.Forms.GroupBox()
        Me.ResultsLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.FilterTextBox = New System.Windows.Forms.TextBox()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.ScheduleZoneComboBox = New System.Windows.Forms.ComboBox()
        Me.ScheduleStartTimeLabel = New System.Windows.Forms.Label()
        Me.ScheduleStartTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ScheduleDurationLabel = New System.Windows.Forms.Label()
        Me.ScheduleDurationUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ScheduleDaysLabel = New System.Windows.Forms.Label()
        Me.ScheduleDaysList = New System.Windows.Forms.CheckedListBox()
        Me.ScheduleEnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.AddScheduleButton = New System.Windows.Forms.Button()
        Me.UpdateScheduleButton = New System.Windows.Forms.Button()
        Me.DeleteScheduleButton = New System.Windows.Forms.Button()
        Me.SensorsLogsSplitter = New System.Windows.Forms.SplitContainer()
        Me.SensorConfigSplitter = New System.Windows.Forms.SplitContainer()
        Me.SensorsGroup = New System.Windows.Forms.GroupBox()
        Me.SensorsGrid = New System.Windows.Forms.DataGridView()
        Me.ThresholdGroup = New System.Windows.Forms.GroupBox()
        Me.MinMoistureLabel = New System.Windows.Forms.Label()
        Me.MinMoistureUpDown = New System.Windows.Forms.NumericUpDown()
        Me.MaxMoistureLabel = New System.Windows.Forms.Label()
        Me.MaxMoistureUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SensorZoneLabel = New System.Windows.Forms.Label()
        Me.SensorZoneComboBox = New System.Windows.Forms.ComboBox()
        Me.UpdateThresholdsButton = New System.Windows.Forms.Button()
        Me.LogsGroup = New System.Windows.Forms.GroupBox()
        Me.LogsGrid = New System.Windows.Forms.DataGridView()
        Me.ClearLogsButton = New System.Windows.Forms.Button()
        Me.ExportLogsButton = New System.Windows.Forms.Button()
        Me.ClockTimer = New System.Windows.Forms.Timer(Me._components)
        Me.SensorTimer = New System.Windows.Forms.Timer(Me._components)
        Me.ValveTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MainMenu.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.PagesTab.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        Me.LogTab.SuspendLayout()
        Me.AboutTab.SuspendLayout()
        CType(Me.OuterSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OuterSplitter.Panel1.SuspendLayout()
        Me.OuterSplitter.Panel2.SuspendLayout()
        Me.OuterSplitter.SuspendLayout()
        Me.PagesGroup.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.PagesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotesGroup.SuspendLayout()
        CType(Me.InnerSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InnerSplitter.Panel1.SuspendLayout()
        Me.InnerSplitter.Panel2.SuspendLayout()
        Me.InnerSplitter.SuspendLayout()
        Me.GridGroup.SuspendLayout()
        CType(Me.SelectedPagesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditGroup.SuspendLayout()
        CType(Me.IntervalUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentSplitter.Panel1.SuspendLayout()
        Me.ContentSplitter.Panel2.SuspendLayout()
        Me.ContentSplitter.SuspendLayout()
        Me.SearchGroup.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultsGroup.SuspendLayout()
        CType(Me.ScheduleDurationUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SensorsLogsSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SensorsLogsSplitter.Panel1.SuspendLayout()
        Me.SensorsLogsSplitter.Panel2.SuspendLayout()
        Me.SensorsLogsSplitter.SuspendLayout()
        CType(Me.SensorConfigSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SensorConfigSplitter.Panel1.SuspendLayout()
        Me.SensorConfigSplitter.Panel2.SuspendLayout()
        Me.SensorConfigSplitter.SuspendLayout()
        Me.SensorsGroup.SuspendLayout()
        CType(Me.SensorsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThresholdGroup.SuspendLayout()
        CType(Me.MinMoistureUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxMoistureUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogsGroup.SuspendLayout()
        CType(Me.LogsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.EditMenuItem, Me.HelpMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenuStrip"
        Me.MainMenu.Size = New System.Drawing.Size(1280, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.SaveMenuItem, Me.FileMenuSeparator, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "MenuStripFile"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "MenuStripFileSaveConfig"
        Me.OpenMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.OpenMenuItem.Text = "&Save Configuration"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Name = "MenuStripFileLoadConfig"
        Me.SaveMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SaveMenuItem.Text = "&Load Configuration"
        '
        'FileMenuSeparator
        '
        Me.FileMenuSeparator.Name = "MenuStripFileSeparator1"
        Me.FileMenuSeparator.Size = New System.Drawing.Size(177, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "MenuStripFileExit"
        Me.ExitMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExitMenuItem.Text = "E&xit"
        '
        'EditMenuItem
        '
        Me.EditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem})
        Me.EditMenuItem.Name = "MenuStripTools"
        Me.EditMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.EditMenuItem.Text = "&Tools"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.CheckOnClick = True
        Me.CopyMenuItem.Name = "MenuStripToolsSimulateSensors"
        Me.CopyMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CopyMenuItem.Text = "Simulate &Sensor Data"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Name = "MenuStripToolsEmergencyStop"
        Me.PasteMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PasteMenuItem.Text = "&Emergency Stop All Valves"
        Me.PasteMenuItem.ForeColor = System.Drawing.Color.Red
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMenuItem})
        Me.HelpMenuItem.Name = "MenuStripHelp"
        Me.HelpMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenuItem.Text = "&Help"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "MenuStripHelpAbout"
        Me.AboutMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutMenuItem.Text = "&About"
        '
        'MainToolStrip
        '
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolbarOpenButton, Me.ToolbarSaveButton, Me.ToolbarDeleteButton, Me.ToolbarRefreshButton, Me.ToolbarSeparator, Me.ToolbarHelpButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(1280, 25)
        Me.MainToolStrip.TabIndex = 1
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'ToolbarOpenButton
        '
        Me.ToolbarOpenButton.CheckOnClick = True
        Me.ToolbarOpenButton.Name = "ToolStripButtonDashboard"
        Me.ToolbarOpenButton.Size = New System.Drawing.Size(81, 22)
        Me.ToolbarOpenButton.Text = "Dashboard"
        '
        'ToolbarSaveButton
        '
        Me.ToolbarSaveButton.CheckOnClick = True
        Me.ToolbarSaveButton.Name = "ToolStripButtonZones"
        Me.ToolbarSaveButton.Size = New System.Drawing.Size(53, 22)
        Me.ToolbarSaveButton.Text = "Zones"
        '
        'ToolbarDeleteButton
        '
        Me.ToolbarDeleteButton.CheckOnClick = True
        Me.ToolbarDeleteButton.Name = "ToolStripButtonSchedules"
        Me.ToolbarDeleteButton.Size = New System.Drawing.Size(74, 22)
        Me.ToolbarDeleteButton.Text = "Schedules"
        '
        'ToolbarRefreshButton
        '
        Me.ToolbarRefreshButton.CheckOnClick = True
        Me.ToolbarRefreshButton.Name = "ToolStripButtonSensors"
        Me.ToolbarRefreshButton.Size = New System.Drawing.Size(95, 22)
        Me.ToolbarRefreshButton.Text = "Sensors/Logs"
        '
        'ToolbarSeparator
        '
        Me.ToolbarSeparator.Name = "ToolStripSeparator1"
        Me.ToolbarSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolbarHelpButton
        '
        Me.ToolbarHelpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolbarHelpButton.Name = "ToolStripButtonEmergencyStop"
        Me.ToolbarHelpButton.Size = New System.Drawing.Size(105, 22)
        Me.ToolbarHelpButton.Text = "EMERGENCY STOP"
        Me.ToolbarHelpButton.ForeColor = System.Drawing.Color.Red
        Me.ToolbarHelpButton.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.PagesTab)
        Me.MainTabs.Controls.Add(Me.SettingsTab)
        Me.MainTabs.Controls.Add(Me.LogTab)
        Me.MainTabs.Controls.Add(Me.AboutTab)
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 49)
        Me.MainTabs.Name = "MainTabControl"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(1280, 629)
        Me.MainTabs.TabIndex = 2
        '
        'PagesTab
        '
        Me.PagesTab.Text = "System Dashboard"
        Me.PagesTab.Padding = New System.Windows.Forms.Padding(3)
        '
        'SettingsTab
        '
        Me.SettingsTab.Text = "Irrigation Zones"
        Me.SettingsTab.Padding = New System.Windows.Forms.Padding(3)
        '
        'LogTab
        '
        Me.LogTab.Text = "Watering Schedules"
        Me.LogTab.Padding = New System.Windows.Forms.Padding(3)
        '
        'AboutTab
        '
        Me.AboutTab.Text = "Sensors & System Logs"
        Me.AboutTab.Padding = New System.Windows.Forms.Padding(3)
        '
        'OuterSplitter
        '
        Me.OuterSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OuterSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.OuterSplitter.SplitterDistance = 350
        Me.OuterSplitter.SplitterWidth = 5
        '
        'PagesGroup
        '
        Me.PagesGroup.Text = "System Overview"
        Me.PagesGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.PagesGroup.Height = 180
        Me.PagesGroup.Padding = New System.Windows.Forms.Padding(10)
        '
        'PagesLabel
        '
        Me.PagesLabel.Text = "Master System Status:"
        Me.PagesLabel.Location = New System.Drawing.Point(15, 30)
        Me.PagesLabel.AutoSize = True
        '
        'TitleLabel
        '
        Me.TitleLabel.Text = "ONLINE"
        Me.TitleLabel.ForeColor = System.Drawing.Color.Green
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(150, 28)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Text = "Active Zones:"
        Me.DescriptionLabel.Location = New System.Drawing.Point(15, 70)
        Me.DescriptionLabel.AutoSize = True
        '
        'ListHeaderLabel
        '
        Me.ListHeaderLabel.Text = "0"
        Me.ListHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ListHeaderLabel.Location = New System.Drawing.Point(150, 68)
        '
        'DetailLabel
        '
        Me.DetailLabel.Text = "Est. Water Usage (Today):"
        Me.DetailLabel.Location = New System.Drawing.Point(15, 110)
        Me.DetailLabel.AutoSize = True
        '
        'NotesLabel
        '
        Me.NotesLabel.Text = "0.0 Gallons"
        Me.NotesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.NotesLabel.Location = New System.Drawing.Point(180, 108)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Text = "Currently Active Valves"
        Me.DetailsGroup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'PagesGrid
        '
        Me.PagesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PagesGrid.ReadOnly = True
        Me.PagesGrid.AllowUserToAddRows = False
        Me.PagesGrid.AllowUserToDeleteRows = False
        Me.PagesGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NotesGroup
        '
        Me.NotesGroup.Text = "Recent System Activity (Last 50 Events)"
        Me.NotesGroup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NotesGroup.Height = 250
        '
        'NotesBox
        '
        Me.NotesBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesBox.ReadOnly = True
        Me.NotesBox.BackColor = System.Drawing.Color.Black
        Me.NotesBox.ForeColor = System.Drawing.Color.LimeGreen
        Me.NotesBox.Font = New System.Drawing.Font("Consolas", 9.0!)
        '
        'InnerSplitter
        '
        Me.InnerSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InnerSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.InnerSplitter.SplitterDistance = 800
        '
        'GridGroup
        '
        Me.GridGroup.Text = "Configured Irrigation Zones"
        Me.GridGroup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'SelectedPagesGrid
        '
        Me.SelectedPagesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectedPagesGrid.ReadOnly = True
        Me.SelectedPagesGrid.AllowUserToAddRows = False
        Me.SelectedPagesGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SelectedPagesGrid.MultiSelect = False
        '
        'EditGroup
        '
        Me.EditGroup.Text = "Zone Configuration"
        Me.EditGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditGroup.Padding = New System.Windows.Forms.Padding(10)
        '
        'NameLabel
        '
        Me.NameLabel.Text = "Zone ID:"
        Me.NameLabel.Location = New System.Drawing.Point(15, 30)
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(120, 27)
        Me.NameTextBox.Width = 150
        Me.NameTextBox.ReadOnly = True
        Me.NameTextBox.BackColor = System.Drawing.Color.LightGray
        '
        'SizeLabel
        '
        Me.SizeLabel.Text = "Zone Name:"
        Me.SizeLabel.Location = New System.Drawing.Point(15, 70)
        '
        'SizeTextBox
        '
        Me.SizeTextBox.Location = New System.Drawing.Point(120, 67)
        Me.SizeTextBox.Width = 250
        '
        'PathLabel
        '
        Me.PathLabel.Text = "Hardware Pin / Port:"
        Me.PathLabel.Location = New System.Drawing.Point(15, 110)
        '
        'IntervalUpDown
        '
        Me.IntervalUpDown.Location = New System.Drawing.Point(150, 108)
        Me.IntervalUpDown.Width = 80
        Me.IntervalUpDown.Maximum = New System.Decimal(New Integer() {255, 0, 0, 0})
        Me.IntervalUpDown.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        '
        'IntervalLabel
        '
        Me.IntervalLabel.Text = "Zone Type:"
        Me.IntervalLabel.Location = New System.Drawing.Point(15, 150)
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.Location = New System.Drawing.Point(120, 147)
        Me.CategoryComboBox.Width = 150
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.Items.AddRange(New Object() {"Standard Lawn", "Drip Irrigation", "Sprinkler Head", "Flower Bed", "Vegetable Garden"})
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Text = "Max Flow Rate (GPM):"
        Me.CategoryLabel.Location = New System.Drawing.Point(15, 190)
        '
        'CountUpDown
        '
        Me.CountUpDown.Location = New System.Drawing.Point(150, 188)
        Me.CountUpDown.Width = 80
        Me.CountUpDown.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.CountUpDown.DecimalPlaces = 1
        Me.CountUpDown.Increment = New System.Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ApplyButton
        '
        Me.ApplyButton.Text = "Add New Zone"
        Me.ApplyButton.Location = New System.Drawing.Point(15, 250)
        Me.ApplyButton.Width = 120
        '
        'CancelButton
        '
        Me.CancelButton.Text = "Update Zone"
        Me.CancelButton.Location = New System.Drawing.Point(145, 250)
        Me.CancelButton.Width = 120
        '
        'ResetButton
        '
        Me.ResetButton.Text = "Delete Zone"
        Me.ResetButton.Location = New System.Drawing.Point(275, 250)
        Me.ResetButton.Width = 120
        Me.ResetButton.ForeColor = System.Drawing.Color.Red
        '
        'SearchButton
        '
        Me.SearchButton.Text = "Clear Form"
        Me.SearchButton.Location = New System.Drawing.Point(15, 290)
        Me.SearchButton.Width = 120
        '
        'ContentSplitter
        '
        Me.ContentSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.ContentSplitter.SplitterDistance = 800
        '
        'SearchGroup
        '
        Me.SearchGroup.Text = "Active Watering Schedules"
        Me.SearchGroup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ResultsGrid
        '
        Me.ResultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.MultiSelect = False
        '
        'ResultsGroup
        '
        Me.ResultsGroup.Text = "Schedule Configuration"
        Me.ResultsGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGroup.Padding = New System.Windows.Forms.Padding(10)
        '
        'ResultsLabel
        '
        Me.ResultsLabel.Text = "Schedule ID:"
        Me.ResultsLabel.Location = New System.Drawing.Point(15, 30)
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(120, 27)
        Me.SearchTextBox.Width = 150
        Me.SearchTextBox.ReadOnly = True
        Me.SearchTextBox.BackColor = System.Drawing.Color.LightGray
        '
        'SearchLabel
        '
        Me.SearchLabel.Text = "Schedule Name:"
        Me.SearchLabel.Location = New System.Drawing.Point(15, 70)
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Location = New System.Drawing.Point(120, 67)
        Me.FilterTextBox.Width = 250
        '
        'FilterLabel
        '
        Me.FilterLabel.Text = "Assigned Zone:"
        Me.FilterLabel.Location = New System.Drawing.Point(15, 110)
        '
        'ScheduleZoneComboBox
        '
        Me.ScheduleZoneComboBox.Location = New System.Drawing.Point(120, 107)
        Me.ScheduleZoneComboBox.Width = 200
        Me.ScheduleZoneComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ScheduleStartTimeLabel
        '
        Me.ScheduleStartTimeLabel.Text = "Start Time:"
        Me.ScheduleStartTimeLabel.Location = New System.Drawing.Point(15, 150)
        '
        'ScheduleStartTimePicker
        '
        Me.ScheduleStartTimePicker.Location = New System.Drawing.Point(120, 147)
        Me.ScheduleStartTimePicker.Width = 150
        Me.ScheduleStartTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ScheduleStartTimePicker.ShowUpDown = True
        '
        'ScheduleDurationLabel
        '
        Me.ScheduleDurationLabel.Text = "Duration (Minutes):"
        Me.ScheduleDurationLabel.Location = New System.Drawing.Point(15, 190)
        '
        'ScheduleDurationUpDown
        '
        Me.ScheduleDurationUpDown.Location = New System.Drawing.Point(150, 188)
        Me.ScheduleDurationUpDown.Width = 80
        Me.ScheduleDurationUpDown.Maximum = New System.Decimal(New Integer() {240, 0, 0, 0})
        Me.ScheduleDurationUpDown.Minimum = New System.Decimal(New Integer() {1, 0, 0, 0})
        '
        'ScheduleDaysLabel
        '
        Me.ScheduleDaysLabel.Text = "Active Days:"
        Me.ScheduleDaysLabel.Location = New System.Drawing.Point(15, 230)
        '
        'ScheduleDaysList
        '
        Me.ScheduleDaysList.Location = New System.Drawing.Point(120, 230)
        Me.ScheduleDaysList.Width = 200
        Me.ScheduleDaysList.Height = 100
        Me.ScheduleDaysList.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.ScheduleDaysList.CheckOnClick = True
        '
        'ScheduleEnabledCheckBox
        '
        Me.ScheduleEnabledCheckBox.Text = "Enable Schedule"
        Me.ScheduleEnabledCheckBox.Location = New System.Drawing.Point(120, 340)
        Me.ScheduleEnabledCheckBox.AutoSize = True
        Me.ScheduleEnabledCheckBox.Checked = True
        '
        'AddScheduleButton
        '
        Me.AddScheduleButton.Text = "Add Schedule"
        Me.AddScheduleButton.Location = New System.Drawing.Point(15, 380)
        Me.AddScheduleButton.Width = 120
        '
        'UpdateScheduleButton
        '
        Me.UpdateScheduleButton.Text = "Update Schedule"
        Me.UpdateScheduleButton.Location = New System.Drawing.Point(145, 380)
        Me.UpdateScheduleButton.Width = 120
        '
        'DeleteScheduleButton
        '
        Me.DeleteScheduleButton.Text = "Delete Schedule"
        Me.DeleteScheduleButton.Location = New System.Drawing.Point(275, 380)
        Me.DeleteScheduleButton.Width = 120
        Me.DeleteScheduleButton.ForeColor = System.Drawing.Color.Red
        '
        'SensorsLogsSplitter
        '
        Me.SensorsLogsSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SensorsLogsSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SensorsLogsSplitter.SplitterDistance = 350
        '
        'SensorConfigSplitter
        '
        Me.SensorConfigSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SensorConfigSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SensorConfigSplitter.SplitterDistance = 600
        '
        'SensorsGroup
        '
        Me.SensorsGroup.Text = "Soil Moisture Sensors"
        Me.SensorsGroup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'SensorsGrid
        '
        Me.SensorsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SensorsGrid.ReadOnly = True
        Me.SensorsGrid.AllowUserToAddRows = False
        Me.SensorsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SensorsGrid.MultiSelect = False
        '
        'ThresholdGroup
        '
        Me.ThresholdGroup.Text = "Moisture Threshold Configuration"
        Me.ThresholdGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThresholdGroup.Padding = New System.Windows.Forms.Padding(10)
        '
        'SensorZoneLabel
        '
        Me.SensorZoneLabel.Text = "Associated Zone:"
        Me.SensorZoneLabel.Location = New System.Drawing.Point(15, 30)
        '
        'SensorZoneComboBox
        '
        Me.SensorZoneComboBox.Location = New System.Drawing.Point(150, 27)
        Me.SensorZoneComboBox.Width = 200
        Me.SensorZoneComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'MinMoistureLabel
        '
        Me.MinMoistureLabel.Text = "Minimum Moisture (%):"
        Me.MinMoistureLabel.Location = New System.Drawing.Point(15, 70)
        '
        'MinMoistureUpDown
        '
        Me.MinMoistureUpDown.Location = New System.Drawing.Point(180, 68)
        Me.MinMoistureUpDown.Width = 80
        Me.MinMoistureUpDown.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.MinMoistureUpDown.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        Me.MinMoistureUpDown.Value = New System.Decimal(New Integer() {30, 0, 0, 0})
        '
        'MaxMoistureLabel
        '
        Me.MaxMoistureLabel.Text = "Maximum Moisture (%):"
        Me.MaxMoistureLabel.Location = New System.Drawing.Point(15, 110)
        '
        'MaxMoistureUpDown
        '
        Me.MaxMoistureUpDown.Location = New System.Drawing.Point(180, 108)
        Me.MaxMoistureUpDown.Width = 80
        Me.MaxMoistureUpDown.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.MaxMoistureUpDown.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        Me.MaxMoistureUpDown.Value = New System.Decimal(New Integer() {80, 0, 0, 0})
        '
        'UpdateThresholdsButton
        '
        Me.UpdateThresholdsButton.Text = "Update Thresholds"
        Me.UpdateThresholdsButton.Location = New System.Drawing.Point(15, 160)
        Me.UpdateThresholdsButton.Width = 150
        '
        'LogsGroup
        '
        Me.LogsGroup.Text = "System Event Logs"
        Me.LogsGroup.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'LogsGrid
        '
        Me.LogsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogsGrid.ReadOnly = True
        Me.LogsGrid.AllowUserToAddRows = False
        Me.LogsGrid.AllowUserToDeleteRows = False
        Me.LogsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ClearLogsButton
        '
        Me.ClearLogsButton.Text = "Clear Logs"
        Me.ClearLogsButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ClearLogsButton.Height = 30
        '
        'ExportLogsButton
        '
        Me.ExportLogsButton.Text = "Export to CSV"
        Me.ExportLogsButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExportLogsButton.Height = 30
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusMessageLabel, Me.StatusTimeLabel, Me.StatusCountLabel, Me.StatusProgressBar})
        Me.StatusBar.Location = New System.Drawing.Point(0, 678)
        Me.StatusBar.Name = "MainStatusStrip"
        Me.StatusBar.Size = New System.Drawing.Size(1280, 22)
        Me.StatusBar.TabIndex = 3
        '
        'StatusMessageLabel
        '
        Me.StatusMessageLabel.Name = "StatusLabelSystemTime"
        Me.StatusMessageLabel.Size = New System.Drawing.Size(100, 17)
        Me.StatusMessageLabel.Text = "System Time: --:--:--"
        Me.StatusMessageLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusTimeLabel
        '
        Me.StatusTimeLabel.Name = "StatusLabelSystemStatus"
        Me.StatusTimeLabel.Size = New System.Drawing.Size(100, 17)
        Me.StatusTimeLabel.Text = "Status: Initializing"
        Me.StatusTimeLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusCountLabel
        '
        Me.StatusCountLabel.Name = "StatusLabelActiveZones"
        Me.StatusCountLabel.Size = New System.Drawing.Size(100, 17)
        Me.StatusCountLabel.Text = "Active Valves: 0"
        Me.StatusCountLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.Name = "StatusProgressBar"
        Me.StatusProgressBar.Size = New System.Drawing.Size(150, 16)
        Me.StatusProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.StatusProgressBar.MarqueeAnimationSpeed = 2000
        Me.StatusProgressBar.Visible = False
        '
        'ClockTimer
        '
        Me.ClockTimer.Interval = 1000
        '
        'SensorTimer
        '
        Me.SensorTimer.Interval = 60000
        '
        'ValveTimer
        '
        Me.ValveTimer.Interval = 5000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 700)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.StatusBar)
        Me.MainMenu.PerformLayout()
        Me.MainToolStrip.PerformLayout()
        Me.StatusBar.PerformLayout()
        Me.MainTabs.ResumeLayout(False)
        Me.PagesTab.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        Me.LogTab.ResumeLayout(False)
        Me.AboutTab.ResumeLayout(False)
        Me.OuterSplitter.Panel1.ResumeLayout(False)
        Me.OuterSplitter.Panel2.ResumeLayout(False)
        CType(Me.OuterSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OuterSplitter.ResumeLayout(False)
        Me.PagesGroup.ResumeLayout(False)
        Me.PagesGroup.PerformLayout()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.PagesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotesGroup.ResumeLayout(False)
        Me.InnerSplitter.Panel1.ResumeLayout(False)
        Me.InnerSplitter.Panel2.ResumeLayout(False)
        CType(Me.InnerSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InnerSplitter.ResumeLayout(False)
        Me.GridGroup.ResumeLayout(False)
        CType(Me.SelectedPagesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditGroup.ResumeLayout(False)
        Me.EditGroup.PerformLayout()
        CType(Me.IntervalUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentSplitter.Panel1.ResumeLayout(False)
        Me.ContentSplitter.Panel2.ResumeLayout(False)
        CType(Me.ContentSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentSplitter.ResumeLayout(False)
        Me.SearchGroup.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultsGroup.ResumeLayout(False)
        Me.ResultsGroup.PerformLayout()
        CType(Me.ScheduleDurationUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorsLogsSplitter.Panel1.ResumeLayout(False)
        Me.SensorsLogsSplitter.Panel2.ResumeLayout(False)
        CType(Me.SensorsLogsSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorsLogsSplitter.ResumeLayout(False)
        Me.SensorConfigSplitter.Panel1.ResumeLayout(False)
        Me.SensorConfigSplitter.Panel2.ResumeLayout(False)
        CType(Me.SensorConfigSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorConfigSplitter.ResumeLayout(False)
        Me.SensorsGroup.ResumeLayout(False)
        CType(Me.SensorsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThresholdGroup.ResumeLayout(False)
        Me.ThresholdGroup.PerformLayout()
        CType(Me.MinMoistureUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxMoistureUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogsGroup.ResumeLayout(False)
        CType(Me.LogsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
