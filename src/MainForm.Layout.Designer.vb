Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.MenuStripFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripFileSaveConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripFileLoadConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripFileSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStripFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripToolsSimulateSensors = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripToolsEmergencyStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStripHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonDashboard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonZones = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSchedules = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSensors = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonEmergencyStop = New System.Windows.Forms.ToolStripButton()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TabPageDashboard = New System.Windows.Forms.TabPage()
        Me.TabPageZones = New System.Windows.Forms.TabPage()
        Me.TabPageSchedules = New System.Windows.Forms.TabPage()
        Me.TabPageSensorsLogs = New System.Windows.Forms.TabPage()
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelSystemTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelSystemStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLabelActiveZones = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.DashboardSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxSystemOverview = New System.Windows.Forms.GroupBox()
        Me.LabelMasterStatusTitle = New System.Windows.Forms.Label()
        Me.LabelMasterStatusValue = New System.Windows.Forms.Label()
        Me.LabelActiveZoneCountTitle = New System.Windows.Forms.Label()
        Me.LabelActiveZoneCountValue = New System.Windows.Forms.Label()
        Me.LabelWaterUsageTitle = New System.Windows.Forms.Label()
        Me.LabelWaterUsageValue = New System.Windows.Forms.Label()
        Me.GroupBoxActiveValves = New System.Windows.Forms.GroupBox()
        Me.DataGridViewActiveValves = New System.Windows.Forms.DataGridView()
        Me.GroupBoxRecentActivity = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxRecentActivity = New System.Windows.Forms.RichTextBox()
        Me.ZonesSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxZoneList = New System.Windows.Forms.GroupBox()
        Me.DataGridViewZoneList = New System.Windows.Forms.DataGridView()
        Me.GroupBoxZoneConfiguration = New System.Windows.Forms.GroupBox()
        Me.LabelZoneId = New System.Windows.Forms.Label()
        Me.TextBoxZoneId = New System.Windows.Forms.TextBox()
        Me.LabelZoneName = New System.Windows.Forms.Label()
        Me.TextBoxZoneName = New System.Windows.Forms.TextBox()
        Me.LabelZoneHardwarePin = New System.Windows.Forms.Label()
        Me.NumericUpDownZonePin = New System.Windows.Forms.NumericUpDown()
        Me.LabelZoneType = New System.Windows.Forms.Label()
        Me.ComboBoxZoneType = New System.Windows.Forms.ComboBox()
        Me.LabelZoneMaxFlowRate = New System.Windows.Forms.Label()
        Me.NumericUpDownZoneMaxFlow = New System.Windows.Forms.NumericUpDown()
        Me.ButtonZoneAdd = New System.Windows.Forms.Button()
        Me.ButtonZoneUpdate = New System.Windows.Forms.Button()
        Me.ButtonZoneDelete = New System.Windows.Forms.Button()
        Me.ButtonZoneClearForm = New System.Windows.Forms.Button()
        Me.SchedulesSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxScheduleList = New System.Windows.Forms.GroupBox()
        Me.DataGridViewScheduleList = New System.Windows.Forms.DataGridView()
        Me.GroupBoxScheduleConfiguration = New System.Windows.Forms.GroupBox()
        Me.LabelScheduleId = New System.Windows.Forms.Label()
        Me.TextBoxScheduleId = New System.Windows.Forms.TextBox()
        Me.LabelScheduleName = New System.Windows.Forms.Label()
        Me.TextBoxScheduleName = New System.Windows.Forms.TextBox()
        Me.LabelScheduleAssignedZone = New System.Windows.Forms.Label()
        Me.ComboBoxScheduleZone = New System.Windows.Forms.ComboBox()
        Me.LabelScheduleStartTime = New System.Windows.Forms.Label()
        Me.DateTimePickerScheduleStart = New System.Windows.Forms.DateTimePicker()
        Me.LabelScheduleDuration = New System.Windows.Forms.Label()
        Me.NumericUpDownScheduleDuration = New System.Windows.Forms.NumericUpDown()
        Me.LabelScheduleDays = New System.Windows.Forms.Label()
        Me.CheckedListBoxScheduleDays = New System.Windows.Forms.CheckedListBox()
        Me.CheckBoxScheduleEnabled = New System.Windows.Forms.CheckBox()
        Me.ButtonScheduleAdd = New System.Windows.Forms.Button()
        Me.ButtonScheduleUpdate = New System.Windows.Forms.Button()
        Me.ButtonScheduleDelete = New System.Windows.Forms.Button()
        Me.SensorsLogsSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.SensorsTopSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxSensorList = New System.Windows.Forms.GroupBox()
        Me.DataGridViewSensorList = New System.Windows.Forms.DataGridView()
        Me.GroupBoxSensorThresholds = New System.Windows.Forms.GroupBox()
        Me.LabelSensorMinMoisture = New System.Windows.Forms.Label()
        Me.NumericUpDownSensorMinMoisture = New System.Windows.Forms.NumericUpDown()
        Me.LabelSensorMaxMoisture = New System.Windows.Forms.Label()
        Me.NumericUpDownSensorMaxMoisture = New System.Windows.Forms.NumericUpDown()
        Me.LabelSensorAssignedZone = New System.Windows.Forms.Label()
        Me.ComboBoxSensorZone = New System.Windows.Forms.ComboBox()
        Me.ButtonSensorUpdateThresholds = New System.Windows.Forms.Button()
        Me.GroupBoxSystemLogs = New System.Windows.Forms.GroupBox()
        Me.DataGridViewSystemLogs = New System.Windows.Forms.DataGridView()
        Me.ButtonLogClear = New System.Windows.Forms.Button()
        Me.ButtonLogExport = New System.Windows.Forms.Button()
        Me.TimerSystemClock = New System.Windows.Forms.Timer(Me._components)
        Me.TimerSensorPoller = New System.Windows.Forms.Timer(Me._components)
        Me.TimerScheduleEngine = New System.Windows.Forms.Timer(Me._components)
        Me.MainMenuStrip.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TabPageDashboard.SuspendLayout()
        Me.TabPageZones.SuspendLayout()
        Me.TabPageSchedules.SuspendLayout()
        Me.TabPageSensorsLogs.SuspendLayout()
        CType(Me.DashboardSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DashboardSplitContainer.Panel1.SuspendLayout()
        Me.DashboardSplitContainer.Panel2.SuspendLayout()
        Me.DashboardSplitContainer.SuspendLayout()
        Me.GroupBoxSystemOverview.SuspendLayout()
        Me.GroupBoxActiveValves.SuspendLayout()
        CType(Me.DataGridViewActiveValves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRecentActivity.SuspendLayout()
        CType(Me.ZonesSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZonesSplitContainer.Panel1.SuspendLayout()
        Me.ZonesSplitContainer.Panel2.SuspendLayout()
        Me.ZonesSplitContainer.SuspendLayout()
        Me.GroupBoxZoneList.SuspendLayout()
        CType(Me.DataGridViewZoneList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxZoneConfiguration.SuspendLayout()
        CType(Me.NumericUpDownZonePin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownZoneMaxFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulesSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SchedulesSplitContainer.Panel1.SuspendLayout()
        Me.SchedulesSplitContainer.Panel2.SuspendLayout()
        Me.SchedulesSplitContainer.SuspendLayout()
        Me.GroupBoxScheduleList.SuspendLayout()
        CType(Me.DataGridViewScheduleList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxScheduleConfiguration.SuspendLayout()
        CType(Me.NumericUpDownScheduleDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SensorsLogsSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SensorsLogsSplitContainer.Panel1.SuspendLayout()
        Me.SensorsLogsSplitContainer.Panel2.SuspendLayout()
        Me.SensorsLogsSplitContainer.SuspendLayout()
        CType(Me.SensorsTopSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SensorsTopSplitContainer.Panel1.SuspendLayout()
        Me.SensorsTopSplitContainer.Panel2.SuspendLayout()
        Me.SensorsTopSplitContainer.SuspendLayout()
        Me.GroupBoxSensorList.SuspendLayout()
        CType(Me.DataGridViewSensorList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSensorThresholds.SuspendLayout()
        CType(Me.NumericUpDownSensorMinMoisture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSensorMaxMoisture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSystemLogs.SuspendLayout()
        CType(Me.DataGridViewSystemLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStripFile, Me.MenuStripTools, Me.MenuStripHelp})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = "MainMenuStrip"
        Me.MainMenuStrip.Size = New System.Drawing.Size(1280, 24)
        Me.MainMenuStrip.TabIndex = 0
        Me.MainMenuStrip.Text = "MenuStrip1"
        '
        'MenuStripFile
        '
        Me.MenuStripFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStripFileSaveConfig, Me.MenuStripFileLoadConfig, Me.MenuStripFileSeparator1, Me.MenuStripFileExit})
        Me.MenuStripFile.Name = "MenuStripFile"
        Me.MenuStripFile.Size = New System.Drawing.Size(37, 20)
        Me.MenuStripFile.Text = "&File"
        '
        'MenuStripFileSaveConfig
        '
        Me.MenuStripFileSaveConfig.Name = "MenuStripFileSaveConfig"
        Me.MenuStripFileSaveConfig.Size = New System.Drawing.Size(180, 22)
        Me.MenuStripFileSaveConfig.Text = "&Save Configuration"
        '
        'MenuStripFileLoadConfig
        '
        Me.MenuStripFileLoadConfig.Name = "MenuStripFileLoadConfig"
        Me.MenuStripFileLoadConfig.Size = New System.Drawing.Size(180, 22)
        Me.MenuStripFileLoadConfig.Text = "&Load Configuration"
        '
        'MenuStripFileSeparator1
        '
        Me.MenuStripFileSeparator1.Name = "MenuStripFileSeparator1"
        Me.MenuStripFileSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'MenuStripFileExit
        '
        Me.MenuStripFileExit.Name = "MenuStripFileExit"
        Me.MenuStripFileExit.Size = New System.Drawing.Size(180, 22)
        Me.MenuStripFileExit.Text = "E&xit"
        '
        'MenuStripTools
        '
        Me.MenuStripTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStripToolsSimulateSensors, Me.MenuStripToolsEmergencyStop})
        Me.MenuStripTools.Name = "MenuStripTools"
        Me.MenuStripTools.Size = New System.Drawing.Size(46, 20)
        Me.MenuStripTools.Text = "&Tools"
        '
        'MenuStripToolsSimulateSensors
        '
        Me.MenuStripToolsSimulateSensors.CheckOnClick = True
        Me.MenuStripToolsSimulateSensors.Name = "MenuStripToolsSimulateSensors"
        Me.MenuStripToolsSimulateSensors.Size = New System.Drawing.Size(200, 22)
        Me.MenuStripToolsSimulateSensors.Text = "Simulate &Sensor Data"
        '
        'MenuStripToolsEmergencyStop
        '
        Me.MenuStripToolsEmergencyStop.Name = "MenuStripToolsEmergencyStop"
        Me.MenuStripToolsEmergencyStop.Size = New System.Drawing.Size(200, 22)
        Me.MenuStripToolsEmergencyStop.Text = "&Emergency Stop All Valves"
        Me.MenuStripToolsEmergencyStop.ForeColor = System.Drawing.Color.Red
        '
        'MenuStripHelp
        '
        Me.MenuStripHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStripHelpAbout})
        Me.MenuStripHelp.Name = "MenuStripHelp"
        Me.MenuStripHelp.Size = New System.Drawing.Size(44, 20)
        Me.MenuStripHelp.Text = "&Help"
        '
        'MenuStripHelpAbout
        '
        Me.MenuStripHelpAbout.Name = "MenuStripHelpAbout"
        Me.MenuStripHelpAbout.Size = New System.Drawing.Size(180, 22)
        Me.MenuStripHelpAbout.Text = "&About"
        '
        'MainToolStrip
        '
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonDashboard, Me.ToolStripButtonZones, Me.ToolStripButtonSchedules, Me.ToolStripButtonSensors, Me.ToolStripSeparator1, Me.ToolStripButtonEmergencyStop})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(1280, 25)
        Me.MainToolStrip.TabIndex = 1
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'ToolStripButtonDashboard
        '
        Me.ToolStripButtonDashboard.CheckOnClick = True
        Me.ToolStripButtonDashboard.Name = "ToolStripButtonDashboard"
        Me.ToolStripButtonDashboard.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripButtonDashboard.Text = "Dashboard"
        '
        'ToolStripButtonZones
        '
        Me.ToolStripButtonZones.CheckOnClick = True
        Me.ToolStripButtonZones.Name = "ToolStripButtonZones"
        Me.ToolStripButtonZones.Size = New System.Drawing.Size(53, 22)
        Me.ToolStripButtonZones.Text = "Zones"
        '
        'ToolStripButtonSchedules
        '
        Me.ToolStripButtonSchedules.CheckOnClick = True
        Me.ToolStripButtonSchedules.Name = "ToolStripButtonSchedules"
        Me.ToolStripButtonSchedules.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripButtonSchedules.Text = "Schedules"
        '
        'ToolStripButtonSensors
        '
        Me.ToolStripButtonSensors.CheckOnClick = True
        Me.ToolStripButtonSensors.Name = "ToolStripButtonSensors"
        Me.ToolStripButtonSensors.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripButtonSensors.Text = "Sensors/Logs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonEmergencyStop
        '
        Me.ToolStripButtonEmergencyStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonEmergencyStop.Name = "ToolStripButtonEmergencyStop"
        Me.ToolStripButtonEmergencyStop.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripButtonEmergencyStop.Text = "EMERGENCY STOP"
        Me.ToolStripButtonEmergencyStop.ForeColor = System.Drawing.Color.Red
        Me.ToolStripButtonEmergencyStop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TabPageDashboard)
        Me.MainTabControl.Controls.Add(Me.TabPageZones)
        Me.MainTabControl.Controls.Add(Me.TabPageSchedules)
        Me.MainTabControl.Controls.Add(Me.TabPageSensorsLogs)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 49)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1280, 629)
        Me.MainTabControl.TabIndex = 2
        '
        'TabPageDashboard
        '
        Me.TabPageDashboard.Controls.Add(Me.DashboardSplitContainer)
        Me.TabPageDashboard.Text = "System Dashboard"
        Me.TabPageDashboard.Padding = New System.Windows.Forms.Padding(3)
        '
        'TabPageZones
        '
        Me.TabPageZones.Controls.Add(Me.ZonesSplitContainer)
        Me.TabPageZones.Text = "Irrigation Zones"
        Me.TabPageZones.Padding = New System.Windows.Forms.Padding(3)
        '
        'TabPageSchedules
        '
        Me.TabPageSchedules.Controls.Add(Me.SchedulesSplitContainer)
        Me.TabPageSchedules.Text = "Watering Schedules"
        Me.TabPageSchedules.Padding = New System.Windows.Forms.Padding(3)
        '
        'TabPageSensorsLogs
        '
        Me.TabPageSensorsLogs.Controls.Add(Me.SensorsLogsSplitContainer)
        Me.TabPageSensorsLogs.Text = "Sensors & System Logs"
        Me.TabPageSensorsLogs.Padding = New System.Windows.Forms.Padding(3)
        '
        'DashboardSplitContainer
        '
        Me.DashboardSplitContainer.Panel1.Controls.Add(Me.GroupBoxRecentActivity)
        Me.DashboardSplitContainer.Panel1.Controls.Add(Me.GroupBoxSystemOverview)
        Me.DashboardSplitContainer.Panel2.Controls.Add(Me.GroupBoxActiveValves)
        Me.DashboardSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DashboardSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.DashboardSplitContainer.Size = New System.Drawing.Size(1266, 597)
        Me.DashboardSplitContainer.SplitterDistance = 350
        Me.DashboardSplitContainer.SplitterWidth = 5
        '
        'GroupBoxSystemOverview
        '
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelMasterStatusTitle)
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelMasterStatusValue)
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelActiveZoneCountTitle)
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelActiveZoneCountValue)
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelWaterUsageTitle)
        Me.GroupBoxSystemOverview.Controls.Add(Me.LabelWaterUsageValue)
        Me.GroupBoxSystemOverview.Text = "System Overview"
        Me.GroupBoxSystemOverview.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxSystemOverview.Height = 180
        Me.GroupBoxSystemOverview.Padding = New System.Windows.Forms.Padding(10)
        '
        'LabelMasterStatusTitle
        '
        Me.LabelMasterStatusTitle.Text = "Master System Status:"
        Me.LabelMasterStatusTitle.Location = New System.Drawing.Point(15, 30)
        Me.LabelMasterStatusTitle.AutoSize = True
        '
        'LabelMasterStatusValue
        '
        Me.LabelMasterStatusValue.Text = "ONLINE"
        Me.LabelMasterStatusValue.ForeColor = System.Drawing.Color.Green
        Me.LabelMasterStatusValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelMasterStatusValue.Location = New System.Drawing.Point(150, 28)
        Me.LabelMasterStatusValue.AutoSize = True
        '
        'LabelActiveZoneCountTitle
        '
        Me.LabelActiveZoneCountTitle.Text = "Active Zones:"
        Me.LabelActiveZoneCountTitle.Location = New System.Drawing.Point(15, 70)
        Me.LabelActiveZoneCountTitle.AutoSize = True
        '
        'LabelActiveZoneCountValue
        '
        Me.LabelActiveZoneCountValue.Text = "0"
        Me.LabelActiveZoneCountValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelActiveZoneCountValue.Location = New System.Drawing.Point(150, 68)
        '
        'LabelWaterUsageTitle
        '
        Me.LabelWaterUsageTitle.Text = "Est. Water Usage (Today):"
        Me.LabelWaterUsageTitle.Location = New System.Drawing.Point(15, 110)
        Me.LabelWaterUsageTitle.AutoSize = True
        '
        'LabelWaterUsageValue
        '
        Me.LabelWaterUsageValue.Text = "0.0 Gallons"
        Me.LabelWaterUsageValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelWaterUsageValue.Location = New System.Drawing.Point(180, 108)
        '
        'GroupBoxActiveValves
        '
        Me.GroupBoxActiveValves.Controls.Add(Me.DataGridViewActiveValves)
        Me.GroupBoxActiveValves.Text = "Currently Active Valves"
        Me.GroupBoxActiveValves.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataGridViewActiveValves
        '
        Me.DataGridViewActiveValves.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewActiveValves.ReadOnly = True
        Me.DataGridViewActiveValves.AllowUserToAddRows = False
        Me.DataGridViewActiveValves.AllowUserToDeleteRows = False
        Me.DataGridViewActiveValves.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'GroupBoxRecentActivity
        '
        Me.GroupBoxRecentActivity.Controls.Add(Me.RichTextBoxRecentActivity)
        Me.GroupBoxRecentActivity.Text = "Recent System Activity (Last 50 Events)"
        Me.GroupBoxRecentActivity.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBoxRecentActivity.Height = 250
        '
        'RichTextBoxRecentActivity
        '
        Me.RichTextBoxRecentActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxRecentActivity.ReadOnly = True
        Me.RichTextBoxRecentActivity.BackColor = System.Drawing.Color.Black
        Me.RichTextBoxRecentActivity.ForeColor = System.Drawing.Color.LimeGreen
        Me.RichTextBoxRecentActivity.Font = New System.Drawing.Font("Consolas", 9.0!)
        '
        'ZonesSplitContainer
        '
        Me.ZonesSplitContainer.Panel1.Controls.Add(Me.GroupBoxZoneList)
        Me.ZonesSplitContainer.Panel2.Controls.Add(Me.GroupBoxZoneConfiguration)
        Me.ZonesSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZonesSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.ZonesSplitContainer.Size = New System.Drawing.Size(1266, 597)
        Me.ZonesSplitContainer.SplitterDistance = 800
        '
        'GroupBoxZoneList
        '
        Me.GroupBoxZoneList.Controls.Add(Me.DataGridViewZoneList)
        Me.GroupBoxZoneList.Text = "Configured Irrigation Zones"
        Me.GroupBoxZoneList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataGridViewZoneList
        '
        Me.DataGridViewZoneList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewZoneList.ReadOnly = True
        Me.DataGridViewZoneList.AllowUserToAddRows = False
        Me.DataGridViewZoneList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewZoneList.MultiSelect = False
        '
        'GroupBoxZoneConfiguration
        '
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.LabelZoneId)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.TextBoxZoneId)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.LabelZoneName)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.TextBoxZoneName)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.LabelZoneHardwarePin)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.NumericUpDownZonePin)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.LabelZoneType)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.ComboBoxZoneType)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.LabelZoneMaxFlowRate)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.NumericUpDownZoneMaxFlow)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.ButtonZoneAdd)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.ButtonZoneUpdate)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.ButtonZoneDelete)
        Me.GroupBoxZoneConfiguration.Controls.Add(Me.ButtonZoneClearForm)
        Me.GroupBoxZoneConfiguration.Text = "Zone Configuration"
        Me.GroupBoxZoneConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxZoneConfiguration.Padding = New System.Windows.Forms.Padding(10)
        '
        'LabelZoneId
        '
        Me.LabelZoneId.Text = "Zone ID:"
        Me.LabelZoneId.Location = New System.Drawing.Point(15, 30)
        '
        'TextBoxZoneId
        '
        Me.TextBoxZoneId.Location = New System.Drawing.Point(120, 27)
        Me.TextBoxZoneId.Width = 150
        Me.TextBoxZoneId.ReadOnly = True
        Me.TextBoxZoneId.BackColor = System.Drawing.Color.LightGray
        '
        'LabelZoneName
        '
        Me.LabelZoneName.Text = "Zone Name:"
        Me.LabelZoneName.Location = New System.Drawing.Point(15, 70)
        '
        'TextBoxZoneName
        '
        Me.TextBoxZoneName.Location = New System.Drawing.Point(120, 67)
        Me.TextBoxZoneName.Width = 250
        '
        'LabelZoneHardwarePin
        '
        Me.LabelZoneHardwarePin.Text = "Hardware Pin / Port:"
        Me.LabelZoneHardwarePin.Location = New System.Drawing.Point(15, 110)
        '
        'NumericUpDownZonePin
        '
        Me.NumericUpDownZonePin.Location = New System.Drawing.Point(150, 108)
        Me.NumericUpDownZonePin.Width = 80
        Me.NumericUpDownZonePin.Maximum = New System.Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownZonePin.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        '
        'LabelZoneType
        '
        Me.LabelZoneType.Text = "Zone Type:"
        Me.LabelZoneType.Location = New System.Drawing.Point(15, 150)
        '
        'ComboBoxZoneType
        '
        Me.ComboBoxZoneType.Location = New System.Drawing.Point(120, 147)
        Me.ComboBoxZoneType.Width = 150
        Me.ComboBoxZoneType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxZoneType.Items.AddRange(New Object() {"Standard Lawn", "Drip Irrigation", "Sprinkler Head", "Flower Bed", "Vegetable Garden"})
        '
        'LabelZoneMaxFlowRate
        '
        Me.LabelZoneMaxFlowRate.Text = "Max Flow Rate (GPM):"
        Me.LabelZoneMaxFlowRate.Location = New System.Drawing.Point(15, 190)
        '
        'NumericUpDownZoneMaxFlow
        '
        Me.NumericUpDownZoneMaxFlow.Location = New System.Drawing.Point(150, 188)
        Me.NumericUpDownZoneMaxFlow.Width = 80
        Me.NumericUpDownZoneMaxFlow.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownZoneMaxFlow.DecimalPlaces = 1
        Me.NumericUpDownZoneMaxFlow.Increment = New System.Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ButtonZoneAdd
        '
        Me.ButtonZoneAdd.Text = "Add New Zone"
        Me.ButtonZoneAdd.Location = New System.Drawing.Point(15, 250)
        Me.ButtonZoneAdd.Width = 120
        '
        'ButtonZoneUpdate
        '
        Me.ButtonZoneUpdate.Text = "Update Zone"
        Me.ButtonZoneUpdate.Location = New System.Drawing.Point(145, 250)
        Me.ButtonZoneUpdate.Width = 120
        '
        'ButtonZoneDelete
        '
        Me.ButtonZoneDelete.Text = "Delete Zone"
        Me.ButtonZoneDelete.Location = New System.Drawing.Point(275, 250)
        Me.ButtonZoneDelete.Width = 120
        Me.ButtonZoneDelete.ForeColor = System.Drawing.Color.Red
        '
        'ButtonZoneClearForm
        '
        Me.ButtonZoneClearForm.Text = "Clear Form"
        Me.ButtonZoneClearForm.Location = New System.Drawing.Point(15, 290)
        Me.ButtonZoneClearForm.Width = 120
        '
        'SchedulesSplitContainer
        '
        Me.SchedulesSplitContainer.Panel1.Controls.Add(Me.GroupBoxScheduleList)
        Me.SchedulesSplitContainer.Panel2.Controls.Add(Me.GroupBoxScheduleConfiguration)
        Me.SchedulesSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulesSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SchedulesSplitContainer.Size = New System.Drawing.Size(1266, 597)
        Me.SchedulesSplitContainer.SplitterDistance = 800
        '
        'GroupBoxScheduleList
        '
        Me.GroupBoxScheduleList.Controls.Add(Me.DataGridViewScheduleList)
        Me.GroupBoxScheduleList.Text = "Active Watering Schedules"
        Me.GroupBoxScheduleList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataGridViewScheduleList
        '
        Me.DataGridViewScheduleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewScheduleList.ReadOnly = True
        Me.DataGridViewScheduleList.AllowUserToAddRows = False
        Me.DataGridViewScheduleList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewScheduleList.MultiSelect = False
        '
        'GroupBoxScheduleConfiguration
        '
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleId)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.TextBoxScheduleId)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleName)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.TextBoxScheduleName)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleAssignedZone)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.ComboBoxScheduleZone)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleStartTime)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.DateTimePickerScheduleStart)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleDuration)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.NumericUpDownScheduleDuration)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.LabelScheduleDays)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.CheckedListBoxScheduleDays)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.CheckBoxScheduleEnabled)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.ButtonScheduleAdd)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.ButtonScheduleUpdate)
        Me.GroupBoxScheduleConfiguration.Controls.Add(Me.ButtonScheduleDelete)
        Me.GroupBoxScheduleConfiguration.Text = "Schedule Configuration"
        Me.GroupBoxScheduleConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxScheduleConfiguration.Padding = New System.Windows.Forms.Padding(10)
        '
        'LabelScheduleId
        '
        Me.LabelScheduleId.Text = "Schedule ID:"
        Me.LabelScheduleId.Location = New System.Drawing.Point(15, 30)
        '
        'TextBoxScheduleId
        '
        Me.TextBoxScheduleId.Location = New System.Drawing.Point(120, 27)
        Me.TextBoxScheduleId.Width = 150
        Me.TextBoxScheduleId.ReadOnly = True
        Me.TextBoxScheduleId.BackColor = System.Drawing.Color.LightGray
        '
        'LabelScheduleName
        '
        Me.LabelScheduleName.Text = "Schedule Name:"
        Me.LabelScheduleName.Location = New System.Drawing.Point(15, 70)
        '
        'TextBoxScheduleName
        '
        Me.TextBoxScheduleName.Location = New System.Drawing.Point(120, 67)
        Me.TextBoxScheduleName.Width = 250
        '
        'LabelScheduleAssignedZone
        '
        Me.LabelScheduleAssignedZone.Text = "Assigned Zone:"
        Me.LabelScheduleAssignedZone.Location = New System.Drawing.Point(15, 110)
        '
        'ComboBoxScheduleZone
        '
        Me.ComboBoxScheduleZone.Location = New System.Drawing.Point(120, 107)
        Me.ComboBoxScheduleZone.Width = 200
        Me.ComboBoxScheduleZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'LabelScheduleStartTime
        '
        Me.LabelScheduleStartTime.Text = "Start Time:"
        Me.LabelScheduleStartTime.Location = New System.Drawing.Point(15, 150)
        '
        'DateTimePickerScheduleStart
        '
        Me.DateTimePickerScheduleStart.Location = New System.Drawing.Point(120, 147)
        Me.DateTimePickerScheduleStart.Width = 150
        Me.DateTimePickerScheduleStart.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePickerScheduleStart.ShowUpDown = True
        '
        'LabelScheduleDuration
        '
        Me.LabelScheduleDuration.Text = "Duration (Minutes):"
        Me.LabelScheduleDuration.Location = New System.Drawing.Point(15, 190)
        '
        'NumericUpDownScheduleDuration
        '
        Me.NumericUpDownScheduleDuration.Location = New System.Drawing.Point(150, 188)
        Me.NumericUpDownScheduleDuration.Width = 80
        Me.NumericUpDownScheduleDuration.Maximum = New System.Decimal(New Integer() {240, 0, 0, 0})
        Me.NumericUpDownScheduleDuration.Minimum = New System.Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelScheduleDays
        '
        Me.LabelScheduleDays.Text = "Active Days:"
        Me.LabelScheduleDays.Location = New System.Drawing.Point(15, 230)
        '
        'CheckedListBoxScheduleDays
        '
        Me.CheckedListBoxScheduleDays.Location = New System.Drawing.Point(120, 230)
        Me.CheckedListBoxScheduleDays.Width = 200
        Me.CheckedListBoxScheduleDays.Height = 100
        Me.CheckedListBoxScheduleDays.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.CheckedListBoxScheduleDays.CheckOnClick = True
        '
        'CheckBoxScheduleEnabled
        '
        Me.CheckBoxScheduleEnabled.Text = "Enable Schedule"
        Me.CheckBoxScheduleEnabled.Location = New System.Drawing.Point(120, 340)
        Me.CheckBoxScheduleEnabled.AutoSize = True
        Me.CheckBoxScheduleEnabled.Checked = True
        '
        'ButtonScheduleAdd
        '
        Me.ButtonScheduleAdd.Text = "Add Schedule"
        Me.ButtonScheduleAdd.Location = New System.Drawing.Point(15, 380)
        Me.ButtonScheduleAdd.Width = 120
        '
        'ButtonScheduleUpdate
        '
        Me.ButtonScheduleUpdate.Text = "Update Schedule"
        Me.ButtonScheduleUpdate.Location = New System.Drawing.Point(145, 380)
        Me.ButtonScheduleUpdate.Width = 120
        '
        'ButtonScheduleDelete
        '
        Me.ButtonScheduleDelete.Text = "Delete Schedule"
        Me.ButtonScheduleDelete.Location = New System.Drawing.Point(275, 380)
        Me.ButtonScheduleDelete.Width = 120
        Me.ButtonScheduleDelete.ForeColor = System.Drawing.Color.Red
        '
        'SensorsLogsSplitContainer
        '
        Me.SensorsLogsSplitContainer.Panel1.Controls.Add(Me.SensorsTopSplitContainer)
        Me.SensorsLogsSplitContainer.Panel2.Controls.Add(Me.GroupBoxSystemLogs)
        Me.SensorsLogsSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SensorsLogsSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SensorsLogsSplitContainer.Size = New System.Drawing.Size(1266, 597)
        Me.SensorsLogsSplitContainer.SplitterDistance = 350
        '
        'SensorsTopSplitContainer
        '
        Me.SensorsTopSplitContainer.Panel1.Controls.Add(Me.GroupBoxSensorList)
        Me.SensorsTopSplitContainer.Panel2.Controls.Add(Me.GroupBoxSensorThresholds)
        Me.SensorsTopSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SensorsTopSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SensorsTopSplitContainer.Size = New System.Drawing.Size(1266, 350)
        Me.SensorsTopSplitContainer.SplitterDistance = 600
        '
        'GroupBoxSensorList
        '
        Me.GroupBoxSensorList.Controls.Add(Me.DataGridViewSensorList)
        Me.GroupBoxSensorList.Text = "Soil Moisture Sensors"
        Me.GroupBoxSensorList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataGridViewSensorList
        '
        Me.DataGridViewSensorList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewSensorList.ReadOnly = True
        Me.DataGridViewSensorList.AllowUserToAddRows = False
        Me.DataGridViewSensorList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewSensorList.MultiSelect = False
        '
        'GroupBoxSensorThresholds
        '
        Me.GroupBoxSensorThresholds.Controls.Add(Me.LabelSensorAssignedZone)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.ComboBoxSensorZone)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.LabelSensorMinMoisture)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.NumericUpDownSensorMinMoisture)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.LabelSensorMaxMoisture)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.NumericUpDownSensorMaxMoisture)
        Me.GroupBoxSensorThresholds.Controls.Add(Me.ButtonSensorUpdateThresholds)
        Me.GroupBoxSensorThresholds.Text = "Moisture Threshold Configuration"
        Me.GroupBoxSensorThresholds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxSensorThresholds.Padding = New System.Windows.Forms.Padding(10)
        '
        'LabelSensorAssignedZone
        '
        Me.LabelSensorAssignedZone.Text = "Associated Zone:"
        Me.LabelSensorAssignedZone.Location = New System.Drawing.Point(15, 30)
        '
        'ComboBoxSensorZone
        '
        Me.ComboBoxSensorZone.Location = New System.Drawing.Point(150, 27)
        Me.ComboBoxSensorZone.Width = 200
        Me.ComboBoxSensorZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'LabelSensorMinMoisture
        '
        Me.LabelSensorMinMoisture.Text = "Minimum Moisture (%):"
        Me.LabelSensorMinMoisture.Location = New System.Drawing.Point(15, 70)
        '
        'NumericUpDownSensorMinMoisture
        '
        Me.NumericUpDownSensorMinMoisture.Location = New System.Drawing.Point(180, 68)
        Me.NumericUpDownSensorMinMoisture.Width = 80
        Me.NumericUpDownSensorMinMoisture.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownSensorMinMoisture.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownSensorMinMoisture.Value = New System.Decimal(New Integer() {30, 0, 0, 0})
        '
        'LabelSensorMaxMoisture
        '
        Me.LabelSensorMaxMoisture.Text = "Maximum Moisture (%):"
        Me.LabelSensorMaxMoisture.Location = New System.Drawing.Point(15, 110)
        '
        'NumericUpDownSensorMaxMoisture
        '
        Me.NumericUpDownSensorMaxMoisture.Location = New System.Drawing.Point(180, 108)
        Me.NumericUpDownSensorMaxMoisture.Width = 80
        Me.NumericUpDownSensorMaxMoisture.Maximum = New System.Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDownSensorMaxMoisture.Minimum = New System.Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownSensorMaxMoisture.Value = New System.Decimal(New Integer() {80, 0, 0, 0})
        '
        'ButtonSensorUpdateThresholds
        '
        Me.ButtonSensorUpdateThresholds.Text = "Update Thresholds"
        Me.ButtonSensorUpdateThresholds.Location = New System.Drawing.Point(15, 160)
        Me.ButtonSensorUpdateThresholds.Width = 150
        '
        'GroupBoxSystemLogs
        '
        Me.GroupBoxSystemLogs.Controls.Add(Me.DataGridViewSystemLogs)
        Me.GroupBoxSystemLogs.Controls.Add(Me.ButtonLogClear)
        Me.GroupBoxSystemLogs.Controls.Add(Me.ButtonLogExport)
        Me.GroupBoxSystemLogs.Text = "System Event Logs"
        Me.GroupBoxSystemLogs.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataGridViewSystemLogs
        '
        Me.DataGridViewSystemLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewSystemLogs.ReadOnly = True
        Me.DataGridViewSystemLogs.AllowUserToAddRows = False
        Me.DataGridViewSystemLogs.AllowUserToDeleteRows = False
        Me.DataGridViewSystemLogs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ButtonLogClear
        '
        Me.ButtonLogClear.Text = "Clear Logs"
        Me.ButtonLogClear.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonLogClear.Height = 30
        '
        'ButtonLogExport
        '
        Me.ButtonLogExport.Text = "Export to CSV"
        Me.ButtonLogExport.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonLogExport.Height = 30
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelSystemTime, Me.StatusLabelSystemStatus, Me.StatusLabelActiveZones, Me.StatusProgressBar})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 678)
        Me.MainStatusStrip.Name = "MainStatusStrip"
        Me.MainStatusStrip.Size = New System.Drawing.Size(1280, 22)
        Me.MainStatusStrip.TabIndex = 3
        '
        'StatusLabelSystemTime
        '
        Me.StatusLabelSystemTime.Name = "StatusLabelSystemTime"
        Me.StatusLabelSystemTime.Size = New System.Drawing.Size(100, 17)
        Me.StatusLabelSystemTime.Text = "System Time: --:--:--"
        Me.StatusLabelSystemTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusLabelSystemStatus
        '
        Me.StatusLabelSystemStatus.Name = "StatusLabelSystemStatus"
        Me.StatusLabelSystemStatus.Size = New System.Drawing.Size(100, 17)
        Me.StatusLabelSystemStatus.Text = "Status: Initializing"
        Me.StatusLabelSystemStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusLabelActiveZones
        '
        Me.StatusLabelActiveZones.Name = "StatusLabelActiveZones"
        Me.StatusLabelActiveZones.Size = New System.Drawing.Size(100, 17)
        Me.StatusLabelActiveZones.Text = "Active Valves: 0"
        Me.StatusLabelActiveZones.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.Name = "StatusProgressBar"
        Me.StatusProgressBar.Size = New System.Drawing.Size(150, 16)
        Me.StatusProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.StatusProgressBar.MarqueeAnimationSpeed = 2000
        Me.StatusProgressBar.Visible = False
        '
        'TimerSystemClock
        '
        Me.TimerSystemClock.Interval = 1000
        '
        'TimerSensorPoller
        '
        Me.TimerSensorPoller.Interval = 60000
        '
        'TimerScheduleEngine
        '
        Me.TimerScheduleEngine.Interval = 5000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 700)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainStatusStrip.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TabPageDashboard.ResumeLayout(False)
        Me.TabPageZones.ResumeLayout(False)
        Me.TabPageSchedules.ResumeLayout(False)
        Me.TabPageSensorsLogs.ResumeLayout(False)
        Me.DashboardSplitContainer.Panel1.ResumeLayout(False)
        Me.DashboardSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.DashboardSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DashboardSplitContainer.ResumeLayout(False)
        Me.GroupBoxSystemOverview.ResumeLayout(False)
        Me.GroupBoxSystemOverview.PerformLayout()
        Me.GroupBoxActiveValves.ResumeLayout(False)
        CType(Me.DataGridViewActiveValves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRecentActivity.ResumeLayout(False)
        Me.ZonesSplitContainer.Panel1.ResumeLayout(False)
        Me.ZonesSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.ZonesSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZonesSplitContainer.ResumeLayout(False)
        Me.GroupBoxZoneList.ResumeLayout(False)
        CType(Me.DataGridViewZoneList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxZoneConfiguration.ResumeLayout(False)
        Me.GroupBoxZoneConfiguration.PerformLayout()
        CType(Me.NumericUpDownZonePin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownZoneMaxFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SchedulesSplitContainer.Panel1.ResumeLayout(False)
        Me.SchedulesSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SchedulesSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SchedulesSplitContainer.ResumeLayout(False)
        Me.GroupBoxScheduleList.ResumeLayout(False)
        CType(Me.DataGridViewScheduleList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxScheduleConfiguration.ResumeLayout(False)
        Me.GroupBoxScheduleConfiguration.PerformLayout()
        CType(Me.NumericUpDownScheduleDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorsLogsSplitContainer.Panel1.ResumeLayout(False)
        Me.SensorsLogsSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SensorsLogsSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorsLogsSplitContainer.ResumeLayout(False)
        Me.SensorsTopSplitContainer.Panel1.ResumeLayout(False)
        Me.SensorsTopSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SensorsTopSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SensorsTopSplitContainer.ResumeLayout(False)
        Me.GroupBoxSensorList.ResumeLayout(False)
        CType(Me.DataGridViewSensorList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSensorThresholds.ResumeLayout(False)
        Me.GroupBoxSensorThresholds.PerformLayout()
        CType(Me.NumericUpDownSensorMinMoisture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSensorMaxMoisture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSystemLogs.ResumeLayout(False)
        CType(Me.DataGridViewSystemLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
