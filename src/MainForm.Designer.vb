<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
  Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

  Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
  Friend WithEvents MenuStripFile As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripFileSaveConfig As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripFileLoadConfig As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripFileSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MenuStripFileExit As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripTools As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripToolsSimulateSensors As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripToolsEmergencyStop As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripHelp As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStripHelpAbout As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStripButtonDashboard As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButtonZones As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButtonSchedules As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButtonSensors As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripButtonEmergencyStop As System.Windows.Forms.ToolStripButton
  Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
  Friend WithEvents TabPageDashboard As System.Windows.Forms.TabPage
  Friend WithEvents TabPageZones As System.Windows.Forms.TabPage
  Friend WithEvents TabPageSchedules As System.Windows.Forms.TabPage
  Friend WithEvents TabPageSensorsLogs As System.Windows.Forms.TabPage
  Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
  Friend WithEvents StatusLabelSystemTime As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents StatusLabelSystemStatus As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents StatusLabelActiveZones As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents StatusProgressBar As System.Windows.Forms.ToolStripProgressBar
  Friend WithEvents DashboardSplitContainer As System.Windows.Forms.SplitContainer
  Friend WithEvents GroupBoxSystemOverview As System.Windows.Forms.GroupBox
  Friend WithEvents LabelMasterStatusTitle As System.Windows.Forms.Label
  Friend WithEvents LabelMasterStatusValue As System.Windows.Forms.Label
  Friend WithEvents LabelActiveZoneCountTitle As System.Windows.Forms.Label
  Friend WithEvents LabelActiveZoneCountValue As System.Windows.Forms.Label
  Friend WithEvents LabelWaterUsageTitle As System.Windows.Forms.Label
  Friend WithEvents LabelWaterUsageValue As System.Windows.Forms.Label
  Friend WithEvents GroupBoxActiveValves As System.Windows.Forms.GroupBox
  Friend WithEvents DataGridViewActiveValves As System.Windows.Forms.DataGridView
  Friend WithEvents GroupBoxRecentActivity As System.Windows.Forms.GroupBox
  Friend WithEvents RichTextBoxRecentActivity As System.Windows.Forms.RichTextBox
  Friend WithEvents ZonesSplitContainer As System.Windows.Forms.SplitContainer
  Friend WithEvents GroupBoxZoneList As System.Windows.Forms.GroupBox
  Friend WithEvents DataGridViewZoneList As System.Windows.Forms.DataGridView
  Friend WithEvents GroupBoxZoneConfiguration As System.Windows.Forms.GroupBox
  Friend WithEvents LabelZoneId As System.Windows.Forms.Label
  Friend WithEvents TextBoxZoneId As System.Windows.Forms.TextBox
  Friend WithEvents LabelZoneName As System.Windows.Forms.Label
  Friend WithEvents TextBoxZoneName As System.Windows.Forms.TextBox
  Friend WithEvents LabelZoneHardwarePin As System.Windows.Forms.Label
  Friend WithEvents NumericUpDownZonePin As System.Windows.Forms.NumericUpDown
  Friend WithEvents LabelZoneType As System.Windows.Forms.Label
  Friend WithEvents ComboBoxZoneType As System.Windows.Forms.ComboBox
  Friend WithEvents LabelZoneMaxFlowRate As System.Windows.Forms.Label
  Friend WithEvents NumericUpDownZoneMaxFlow As System.Windows.Forms.NumericUpDown
  Friend WithEvents ButtonZoneAdd As System.Windows.Forms.Button
  Friend WithEvents ButtonZoneUpdate As System.Windows.Forms.Button
  Friend WithEvents ButtonZoneDelete As System.Windows.Forms.Button
  Friend WithEvents ButtonZoneClearForm As System.Windows.Forms.Button
  Friend WithEvents SchedulesSplitContainer As System.Windows.Forms.SplitContainer
  Friend WithEvents GroupBoxScheduleList As System.Windows.Forms.GroupBox
  Friend WithEvents DataGridViewScheduleList As System.Windows.Forms.DataGridView
  Friend WithEvents GroupBoxScheduleConfiguration As System.Windows.Forms.GroupBox
  Friend WithEvents LabelScheduleId As System.Windows.Forms.Label
  Friend WithEvents TextBoxScheduleId As System.Windows.Forms.TextBox
  Friend WithEvents LabelScheduleName As System.Windows.Forms.Label
  Friend WithEvents TextBoxScheduleName As System.Windows.Forms.TextBox
  Friend WithEvents LabelScheduleAssignedZone As System.Windows.Forms.Label
  Friend WithEvents ComboBoxScheduleZone As System.Windows.Forms.ComboBox
  Friend WithEvents LabelScheduleStartTime As System.Windows.Forms.Label
  Friend WithEvents DateTimePickerScheduleStart As System.Windows.Forms.DateTimePicker
  Friend WithEvents LabelScheduleDuration As System.Windows.Forms.Label
  Friend WithEvents NumericUpDownScheduleDuration As System.Windows.Forms.NumericUpDown
  Friend WithEvents LabelScheduleDays As System.Windows.Forms.Label
  Friend WithEvents CheckedListBoxScheduleDays As System.Windows.Forms.CheckedListBox
  Friend WithEvents CheckBoxScheduleEnabled As System.Windows.Forms.CheckBox
  Friend WithEvents ButtonScheduleAdd As System.Windows.Forms.Button
  Friend WithEvents ButtonScheduleUpdate As System.Windows.Forms.Button
  Friend WithEvents ButtonScheduleDelete As System.Windows.Forms.Button
  Friend WithEvents SensorsLogsSplitContainer As System.Windows.Forms.SplitContainer
  Friend WithEvents SensorsTopSplitContainer As System.Windows.Forms.SplitContainer
  Friend WithEvents GroupBoxSensorList As System.Windows.Forms.GroupBox
  Friend WithEvents DataGridViewSensorList As System.Windows.Forms.DataGridView
  Friend WithEvents GroupBoxSensorThresholds As System.Windows.Forms.GroupBox
  Friend WithEvents LabelSensorMinMoisture As System.Windows.Forms.Label
  Friend WithEvents NumericUpDownSensorMinMoisture As System.Windows.Forms.NumericUpDown
  Friend WithEvents LabelSensorMaxMoisture As System.Windows.Forms.Label
  Friend WithEvents NumericUpDownSensorMaxMoisture As System.Windows.Forms.NumericUpDown
  Friend WithEvents LabelSensorAssignedZone As System.Windows.Forms.Label
  Friend WithEvents ComboBoxSensorZone As System.Windows.Forms.ComboBox
  Friend WithEvents ButtonSensorUpdateThresholds As System.Windows.Forms.Button
  Friend WithEvents GroupBoxSystemLogs As System.Windows.Forms.GroupBox
  Friend WithEvents DataGridViewSystemLogs As System.Windows.Forms.DataGridView
  Friend WithEvents ButtonLogClear As System.Windows.Forms.Button
  Friend WithEvents ButtonLogExport As System.Windows.Forms.Button
  Friend WithEvents TimerSystemClock As System.Windows.Forms.Timer
  Friend WithEvents TimerScheduleEngine As System.Windows.Forms.Timer
  Friend WithEvents TimerSensorPoller As System.Windows.Forms.Timer

#Region "Private Variables"
    Private _zones As List(Of Zone)
    Private _schedules As List(Of Schedule)
    Private _sensors As List(Of Sensor)
    Private _logEntries As List(Of LogEntry)

    Private _statusMessage As String
    Private _simulatingSensors As Boolean
    Private _random As Random
    Private _emergencyStopActive As Boolean

    Private _lastPollTimes As Dictionary(Of String, DateTime)

#End Region
End Class
