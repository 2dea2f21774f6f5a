Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Record for one valve-driven zone. The dashboard shows the sum of FlowRate × minutes as
    ''' gallons, so FlowRate works as gallons per minute there.
    ''' </summary>
    <Serializable>
    Public Class Zone
        Public Property Id As String
        Public Property Name As String
        Public Property ValveNumber As Integer
        Public Property PlantType As String
        Public Property FlowRate As Double
        ''' <summary>
        ''' Only RunScheduleEngine turns this on, and the engine or an emergency stop turns it off.
        ''' It is saved with the configuration, so a loaded zone may come back marked running until
        ''' the next engine tick sets it to match its schedules.
        ''' </summary>
        Public Property IsRunning As Boolean = False
        ''' <summary>
        ''' Cumulative total that grows in RunScheduleEngine. Updating the zone leaves it alone, and
        ''' it is saved with the configuration.
        ''' </summary>
        Public Property WaterUsed As Double = 0

        Public Sub New()
        End Sub

        ''' <summary>
        ''' IsRunning and WaterUsed keep their initializer values, so a new zone starts closed with
        ''' zero water used.
        ''' </summary>
        Public Sub New(zoneId As String, zoneName As String, valve As Integer, plant As String, rate As Double)
            Id = zoneId
            Name = zoneName
            ValveNumber = valve
            PlantType = plant
            FlowRate = rate
        End Sub
    End Class

    ''' <summary>
    ''' A daily watering window for one zone on the chosen weekdays. The engine uses only the
    ''' time-of-day part of StartTime, so the stored date part has no effect.
    ''' </summary>
    <Serializable>
    Public Class Schedule
        Public Property Id As String
        Public Property Name As String
        Public Property ZoneId As String
        Public Property StartTime As Date
        ''' <summary>
        ''' The engine puts each window on the current day. A window that passes midnight therefore
        ''' stops at midnight: 23:30 for 60 minutes runs only from 23:30 to 24:00. A duration of
        ''' zero never runs.
        ''' </summary>
        Public Property DurationMinutes As Integer
        Public Property Days As List(Of DayOfWeek)
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' RunScheduleEngine recomputes this on every tick, and the engine opens a zone from it.
        ''' </summary>
        Public Property IsRunning As Boolean = False

        Public Sub New()
            ' Days is never Nothing after construction, so callers can add to it directly.
            Days = New List(Of DayOfWeek)()
        End Sub
    End Class

    ''' <summary>
    ''' Zone Add creates one sensor per zone with Id "S-" plus the zone Id. Zone Delete removes it
    ''' again by matching ZoneId.
    ''' </summary>
    <Serializable>
    Public Class Sensor
        Public Property Id As String
        ''' <summary>
        ''' Zone Delete removes sensors whose ZoneId matches. The threshold update can point a
        ''' sensor at a different zone.
        ''' </summary>
        Public Property ZoneId As String
        ''' <summary>
        ''' The default moisture of 50 sits inside the default 30–80 band.
        ''' </summary>
        Public Property Moisture As Double = 50
        Public Property MinMoisture As Double = 30
        Public Property MaxMoisture As Double = 80
        Public Property IsEnabled As Boolean = True
    End Class

    ''' <summary>
    ''' Not marked Serializable and not part of SystemData, so log entries are kept out of saved
    ''' configurations. They leave the program only through ExportLogs.
    ''' </summary>
    Public Class LogEntry
        Public Property Timestamp As Date
        Public Property Level As String
        Public Property Source As String
        Public Property Message As String

        Public Sub New(entryLevel As String, entrySource As String, entryMessage As String)
            ' Stamped with local time when the entry is created, not when it is written out.
            Timestamp = DateTime.Now
            Level = entryLevel
            Source = entrySource
            Message = entryMessage
        End Sub
    End Class

    ''' <summary>
    ''' Every list element type here is marked Serializable, so the whole graph can be serialized
    ''' together.
    ''' </summary>
    <Serializable>
    Public Class SystemData
        ''' <summary>
        ''' SaveConfiguration replaces these empty lists with the form's live lists, and
        ''' LoadConfiguration adopts the deserialized lists as they are.
        ''' </summary>
        Public Property Zones As List(Of Zone) = New List(Of Zone)()
        Public Property Schedules As List(Of Schedule) = New List(Of Schedule)()
        Public Property Sensors As List(Of Sensor) = New List(Of Sensor)()
    End Class

#Region "Form"
    ''' <summary>
    ''' _components is released only on an explicit Dispose, not from finalization, and then the
    ''' base Form cleans up.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The collections are created before RefreshAll binds them and before the timers start,
    ''' because the tick handlers read them straight away.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _zones = New List(Of Zone)()
        _schedules = New List(Of Schedule)()
        _sensors = New List(Of Sensor)()
        _logEntries = New List(Of LogEntry)()
        _random = New Random()
        _lastPollTimes = New Dictionary(Of String, DateTime)()
        ' DisplayMember and ValueMember are set before any DataSource is bound. The pickers then
        ' show zone names, and SelectedValue returns the zone Id that ReadScheduleForm and the
        ' sensor update store.
        For Each picker As ComboBox In {ComboBoxScheduleZone, ComboBoxSensorZone}
            picker.DisplayMember = "Name"
            picker.ValueMember = "Id"
        Next
        RefreshAll()
        ' The timers start only after the data and bindings exist. Their ticks call
        ' RunScheduleEngine and PollSensors.
        TimerSystemClock.Start()
        TimerScheduleEngine.Start()
        TimerSensorPoller.Start()
        ' Called directly because SelectedIndexChanged does not fire for the tab that is already
        ' selected at startup. Without this, no toolbar button would start out checked.
        MainTabControl_SelectedIndexChanged(Me, e)
        SetStatus("System Online")
        AddLog("INFO", "System", "Irrigation controller started.")
    End Sub

    ''' <summary>
    ''' Keeps the latest message in _statusMessage and shows it in the status bar. Unlike AddLog, it
    ''' writes nothing to the log list.
    ''' </summary>
    Private Sub SetStatus(message As String)
        _statusMessage = message
        StatusLabelSystemStatus.Text = $"Status: {message}"
    End Sub

    ''' <summary>
    ''' Adds an entry to the system log, its grid and the Recent System Activity box (last 50 events).
    ''' </summary>
    Private Sub AddLog(level As String, source As String, message As String)
        ' A fresh copy of the list is bound each time, because assigning the same list instance
        ' again would not make the grid reload.
        _logEntries.Add(New LogEntry(level, source, message))
        DataGridViewSystemLogs.DataSource = _logEntries.ToList()
        ' Keeps only the newest 50 entries. With 120 entries it skips 70; with 10 it skips none.
        RichTextBoxRecentActivity.Lines = _logEntries.Skip(Math.Max(0, _logEntries.Count - 50)).
            Select(Function(entry) $"[{entry.Timestamp:HH:mm:ss}] {entry.Level} {entry.Source}: {entry.Message}").ToArray()
        ' Moves the caret to the end and scrolls to it, so the newest line stays visible.
        RichTextBoxRecentActivity.SelectionStart = RichTextBoxRecentActivity.TextLength
        RichTextBoxRecentActivity.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Rebinds every grid and both zone pickers from copies of the lists. Callers that want to keep
    ''' a row selected call SelectRow afterwards. The schedule grid gets a projection with StartTime
    ''' as "HH:mm" and Days joined, for example "Monday, Wednesday".
    ''' </summary>
    Private Sub RefreshAll()
        DataGridViewZoneList.DataSource = _zones.ToList()
        DataGridViewScheduleList.DataSource = _schedules.Select(Function(s) New With {
            s.Id, s.Name, s.ZoneId, .StartTime = s.StartTime.ToString("HH:mm"), s.DurationMinutes,
            .Days = String.Join(", ", s.Days), s.Enabled, s.IsRunning}).ToList()
        DataGridViewSensorList.DataSource = _sensors.ToList()
        ' Each picker gets its own copy. Two controls bound to one list on the same form share a
        ' currency manager, so choosing a zone in one picker would move the other.
        ComboBoxScheduleZone.DataSource = _zones.ToList()
        ComboBoxSensorZone.DataSource = _zones.ToList()
        RefreshDashboard()
    End Sub

    ''' <summary>
    ''' Searches rows linearly by their "Id" cell, which every grid bound here has. If no row
    ''' matches, the selection is left as it is. Setting CurrentCell moves the current row, which
    ''' the SelectionChanged handlers use to refill their forms.
    ''' </summary>
    Private Shared Sub SelectRow(grid As DataGridView, id As String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("Id").Value) = id)
        If row IsNot Nothing Then grid.CurrentCell = row.Cells(0)
    End Sub

    ''' <summary>
    ''' Takes the first 8 of the GUID's 32 hex digits in upper case, for example "3F2A9C01".
    ''' </summary>
    Private Shared Function NewId() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' Returns Nothing when the grid has no current row. The Find calls in the selection handlers
    ''' then match no item and return early.
    ''' </summary>
    Private Shared Function SelectedId(grid As DataGridView) As String
        If grid.CurrentRow Is Nothing Then Return Nothing
        Return CStr(grid.CurrentRow.Cells("Id").Value)
    End Function

    ' The day list runs Monday…Sunday; DayOfWeek counts from Sunday = 0.
    Private Shared Function DayFromListIndex(index As Integer) As DayOfWeek
        ' For example, list index 0 gives (0+1) Mod 7 = 1, which is Monday, and index 6 gives 7
        ' Mod 7 = 0, which is Sunday.
        Return CType((index + 1) Mod 7, DayOfWeek)
    End Function
#End Region

#Region "Zones"
    ''' <summary>
    ''' Fills the zone form from the selected row. Update and Delete act on the Id in TextBoxZoneId,
    ''' so this handler decides which zone they change.
    ''' </summary>
    Private Sub DataGridViewZoneList_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewZoneList.SelectionChanged
        Dim zone = _zones.Find(Function(z) z.Id = SelectedId(DataGridViewZoneList))
        If zone Is Nothing Then Return
        TextBoxZoneId.Text = zone.Id
        TextBoxZoneName.Text = zone.Name
        NumericUpDownZonePin.Value = zone.ValveNumber
        ComboBoxZoneType.SelectedItem = zone.PlantType
        ' NumericUpDown.Value is Decimal, hence the conversion from the Double rate.
        NumericUpDownZoneMaxFlow.Value = CDec(zone.FlowRate)
    End Sub

    ''' <summary>
    ''' A blank or all-space name only sets the status. Otherwise the zone gets a new Id and a
    ''' paired sensor with the default 30–80 band. For example, zone "A1B2C3D4" gets sensor
    ''' "S-A1B2C3D4".
    ''' </summary>
    Private Sub ButtonZoneAdd_Click(sender As Object, e As EventArgs) Handles ButtonZoneAdd.Click
        If TextBoxZoneName.Text.Trim() = "" Then
            SetStatus("Zone name is required.")
            Return
        End If
        Dim zone As New Zone(NewId(), TextBoxZoneName.Text.Trim(),
                             CInt(NumericUpDownZonePin.Value), ComboBoxZoneType.Text, CDbl(NumericUpDownZoneMaxFlow.Value))
        _zones.Add(zone)
        _sensors.Add(New Sensor With {.Id = "S-" & zone.Id, .ZoneId = zone.Id})
        RefreshAll()
        ' Runs after RefreshAll, because the new row exists only once the grid has been rebound.
        SelectRow(DataGridViewZoneList, zone.Id)
        SetStatus($"Zone '{zone.Name}' added.")
        AddLog("INFO", "Zones", $"Zone {zone.Id} '{zone.Name}' added on valve {zone.ValveNumber} with its moisture sensor.")
    End Sub

    ''' <summary>
    ''' The target is the zone whose Id sits in TextBoxZoneId, not necessarily the grid's current
    ''' row. Running state and water used are left untouched, so an open valve stays open until the
    ''' engine decides otherwise.
    ''' </summary>
    Private Sub ButtonZoneUpdate_Click(sender As Object, e As EventArgs) Handles ButtonZoneUpdate.Click
        Dim zone = _zones.Find(Function(z) z.Id = TextBoxZoneId.Text)
        If zone Is Nothing Then
            SetStatus("Select a zone to update.")
        ElseIf TextBoxZoneName.Text.Trim() = "" Then
            SetStatus("Zone name is required.")
        Else
            zone.Name = TextBoxZoneName.Text.Trim()
            zone.ValveNumber = CInt(NumericUpDownZonePin.Value)
            zone.PlantType = ComboBoxZoneType.Text
            zone.FlowRate = CDbl(NumericUpDownZoneMaxFlow.Value)
            RefreshAll()
            SelectRow(DataGridViewZoneList, zone.Id)
            SetStatus($"Zone '{zone.Name}' updated.")
            AddLog("INFO", "Zones", $"Zone {zone.Id} '{zone.Name}' updated.")
        End If
    End Sub

    ''' <summary>
    ''' Deleting cascades to the zone's schedules and sensor, so no schedule or sensor is left
    ''' pointing at a missing zone Id.
    ''' </summary>
    Private Sub ButtonZoneDelete_Click(sender As Object, e As EventArgs) Handles ButtonZoneDelete.Click
        Dim zone = _zones.Find(Function(z) z.Id = TextBoxZoneId.Text)
        If zone Is Nothing Then
            SetStatus("Select a zone to delete.")
            Return
        End If
        _zones.Remove(zone)
        _schedules.RemoveAll(Function(s) s.ZoneId = zone.Id)
        _sensors.RemoveAll(Function(s) s.ZoneId = zone.Id)
        RefreshAll()
        ' Emptying the Id box stops a second Update or Delete click from looking for the removed
        ' zone.
        ClearZoneForm()
        SetStatus($"Zone '{zone.Name}' deleted.")
        AddLog("INFO", "Zones", $"Zone {zone.Id} '{zone.Name}' deleted with its schedules and sensor.")
    End Sub

    Private Sub ButtonZoneClearForm_Click(sender As Object, e As EventArgs) Handles ButtonZoneClearForm.Click
        ClearZoneForm()
    End Sub

    Private Sub ClearZoneForm()
        TextBoxZoneId.Clear()
        TextBoxZoneName.Clear()
        NumericUpDownZonePin.Value = 0
        ' An index of -1 leaves no plant type selected.
        ComboBoxZoneType.SelectedIndex = -1
        NumericUpDownZoneMaxFlow.Value = 0
    End Sub
#End Region

#Region "Schedules"
    ''' <summary>
    ''' Fills the schedule form. Assigning ZoneId to SelectedValue selects the right zone because
    ''' ValueMember is "Id".
    ''' </summary>
    Private Sub DataGridViewScheduleList_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewScheduleList.SelectionChanged
        Dim schedule = _schedules.Find(Function(s) s.Id = SelectedId(DataGridViewScheduleList))
        If schedule Is Nothing Then Return
        TextBoxScheduleId.Text = schedule.Id
        TextBoxScheduleName.Text = schedule.Name
        ComboBoxScheduleZone.SelectedValue = schedule.ZoneId
        DateTimePickerScheduleStart.Value = schedule.StartTime
        NumericUpDownScheduleDuration.Value = schedule.DurationMinutes
        ' Ticks each weekday box whose DayOfWeek appears in Days, using the same index mapping
        ' that ReadScheduleForm uses when reading the boxes back.
        For i = 0 To CheckedListBoxScheduleDays.Items.Count - 1
            CheckedListBoxScheduleDays.SetItemChecked(i, schedule.Days.Contains(DayFromListIndex(i)))
        Next
        CheckBoxScheduleEnabled.Checked = schedule.Enabled
    End Sub

    ''' <summary>
    ''' Copies the form into the schedule, or returns False with a status message when the form is
    ''' incomplete.
    ''' </summary>
    Private Function ReadScheduleForm(schedule As Schedule) As Boolean
        ' Every check runs before any property is written, so a rejected form leaves the schedule
        ' exactly as it was. SelectedValue is Nothing when no zones exist.
        If TextBoxScheduleName.Text.Trim() = "" OrElse ComboBoxScheduleZone.SelectedValue Is Nothing OrElse
                CheckedListBoxScheduleDays.CheckedIndices.Count = 0 Then
            SetStatus("A schedule needs a name, a zone and at least one day.")
            Return False
        End If
        schedule.Name = TextBoxScheduleName.Text.Trim()
        schedule.ZoneId = CStr(ComboBoxScheduleZone.SelectedValue)
        ' The picker's full date and time are stored, but the engine uses only its time of day.
        schedule.StartTime = DateTimePickerScheduleStart.Value
        schedule.DurationMinutes = CInt(NumericUpDownScheduleDuration.Value)
        ' Replaces Days with a new list. For example, ticked indices 0 and 4 become Monday and
        ' Friday.
        schedule.Days = CheckedListBoxScheduleDays.CheckedIndices.Cast(Of Integer)().Select(AddressOf DayFromListIndex).ToList()
        schedule.Enabled = CheckBoxScheduleEnabled.Checked
        Return True
    End Function

    Private Sub ButtonScheduleAdd_Click(sender As Object, e As EventArgs) Handles ButtonScheduleAdd.Click
        ' The Id is set before validation. If ReadScheduleForm fails, the object is dropped and
        ' nothing is added.
        Dim schedule As New Schedule With {.Id = NewId()}
        ' A new schedule starts with IsRunning False. The next engine tick decides whether its
        ' window is open.
        If Not ReadScheduleForm(schedule) Then Return
        _schedules.Add(schedule)
        RefreshAll()
        SelectRow(DataGridViewScheduleList, schedule.Id)
        SetStatus($"Schedule '{schedule.Name}' added.")
        AddLog("INFO", "Schedules", $"Schedule {schedule.Id} '{schedule.Name}' added for zone {schedule.ZoneId}.")
    End Sub

    ''' <summary>
    ''' ReadScheduleForm writes straight into the live schedule. A changed window, day or zone takes
    ''' effect on the next engine tick, which then opens or closes the valves to match.
    ''' </summary>
    Private Sub ButtonScheduleUpdate_Click(sender As Object, e As EventArgs) Handles ButtonScheduleUpdate.Click
        Dim schedule = _schedules.Find(Function(s) s.Id = TextBoxScheduleId.Text)
        If schedule Is Nothing Then
            SetStatus("Select a schedule to update.")
            Return
        End If
        If Not ReadScheduleForm(schedule) Then Return
        RefreshAll()
        SelectRow(DataGridViewScheduleList, schedule.Id)
        SetStatus($"Schedule '{schedule.Name}' updated.")
        AddLog("INFO", "Schedules", $"Schedule {schedule.Id} '{schedule.Name}' updated.")
    End Sub

    ''' <summary>
    ''' If the deleted schedule was running, its zone stays open until the next engine tick finds no
    ''' running schedule for it and closes the valve.
    ''' </summary>
    Private Sub ButtonScheduleDelete_Click(sender As Object, e As EventArgs) Handles ButtonScheduleDelete.Click
        Dim schedule = _schedules.Find(Function(s) s.Id = TextBoxScheduleId.Text)
        If schedule Is Nothing Then
            SetStatus("Select a schedule to delete.")
            Return
        End If
        _schedules.Remove(schedule)
        RefreshAll()
        ' Only the Id box is cleared, which is enough to stop Update and Delete from finding the
        ' removed schedule.
        TextBoxScheduleId.Clear()
        SetStatus($"Schedule '{schedule.Name}' deleted.")
        AddLog("INFO", "Schedules", $"Schedule {schedule.Id} '{schedule.Name}' deleted.")
    End Sub
#End Region

#Region "Sensors and logs"
    ''' <summary>
    ''' The sensor form has no Id box. The threshold update reads the grid's current row again
    ''' instead.
    ''' </summary>
    Private Sub DataGridViewSensorList_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewSensorList.SelectionChanged
        Dim sensor = _sensors.Find(Function(s) s.Id = SelectedId(DataGridViewSensorList))
        If sensor Is Nothing Then Return
        ComboBoxSensorZone.SelectedValue = sensor.ZoneId
        NumericUpDownSensorMinMoisture.Value = CDec(sensor.MinMoisture)
        NumericUpDownSensorMaxMoisture.Value = CDec(sensor.MaxMoisture)
    End Sub

    ''' <summary>
    ''' Requires the minimum to be strictly below the maximum, so 40 and 40 is rejected. The zone
    ''' picker's value is also written, so this button can move a sensor to another zone.
    ''' </summary>
    Private Sub ButtonSensorUpdateThresholds_Click(sender As Object, e As EventArgs) Handles ButtonSensorUpdateThresholds.Click
        Dim sensor = _sensors.Find(Function(s) s.Id = SelectedId(DataGridViewSensorList))
        If sensor Is Nothing Then
            SetStatus("Select a sensor to update.")
        ElseIf NumericUpDownSensorMinMoisture.Value >= NumericUpDownSensorMaxMoisture.Value Then
            SetStatus("Minimum moisture must be below maximum moisture.")
        Else
            sensor.ZoneId = CStr(ComboBoxSensorZone.SelectedValue)
            sensor.MinMoisture = CDbl(NumericUpDownSensorMinMoisture.Value)
            sensor.MaxMoisture = CDbl(NumericUpDownSensorMaxMoisture.Value)
            RefreshAll()
            SelectRow(DataGridViewSensorList, sensor.Id)
            SetStatus($"Sensor {sensor.Id} thresholds updated.")
            AddLog("INFO", "Sensors", $"Sensor {sensor.Id} thresholds set to {sensor.MinMoisture}-{sensor.MaxMoisture}%.")
        End If
    End Sub

    ''' <summary>
    ''' Logging right after the clear records the clear itself and rebinds the grid and the activity
    ''' box, which would otherwise still show the old entries.
    ''' </summary>
    Private Sub ButtonLogClear_Click(sender As Object, e As EventArgs) Handles ButtonLogClear.Click
        _logEntries.Clear()
        AddLog("INFO", "System", "System log cleared.")
    End Sub

    Private Sub ButtonLogExport_Click(sender As Object, e As EventArgs) Handles ButtonLogExport.Click
        Using dialog As New SaveFileDialog With {.Filter = "CSV files (*.csv)|*.csv", .FileName = "system-log.csv"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then ExportLogs(dialog.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Writes a header and then one row per entry with the timestamp as yyyy-MM-dd HH:mm:ss. The
    ''' export is logged after the file is written, so the file does not contain its own export
    ''' entry.
    ''' </summary>
    Friend Sub ExportLogs(path As String)
        Csv.WriteFile(path, "Timestamp,Level,Source,Message", _logEntries.Select(Function(entry) {
            entry.Timestamp.ToString("yyyy-MM-dd HH:mm:ss"), entry.Level, entry.Source, entry.Message}))
        SetStatus($"Log exported to {path}.")
        AddLog("INFO", "System", $"System log exported to {path}.")
    End Sub
#End Region

#Region "Engine, dashboard and simulation"
    ''' <summary>
    ''' Nothing until the first engine run, which makes that first run add no water.
    ''' </summary>
    Private _lastEngineTick As DateTime?

    Private Sub TimerScheduleEngine_Tick(sender As Object, e As EventArgs) Handles TimerScheduleEngine.Tick
        ' The wall clock is passed in. RunScheduleEngine takes the time as a parameter, so it can
        ' also be driven with chosen times.
        RunScheduleEngine(DateTime.Now)
    End Sub

    ''' <summary>
    ''' Adds the water of the running zones since the last tick, then opens each zone with an enabled
    ''' schedule whose day and time window hold the given time, and closes the others.
    ''' </summary>
    Friend Sub RunScheduleEngine(now As DateTime)
        ' Minutes since the previous run. Ticks at 10:00:00 and 10:00:30 give 0.5, so a zone with
        ' a rate of 4 adds 2. Water is added using the running state from before this tick, so it
        ' counts only the time the valve was already open.
        Dim minutes = If(_lastEngineTick.HasValue, (now - _lastEngineTick.Value).TotalMinutes, 0)
        _lastEngineTick = now
        For Each zone In _zones.Where(Function(z) z.IsRunning)
            zone.WaterUsed += zone.FlowRate * minutes
        Next
        ' Each schedule's start is today's date plus its time. A Monday 06:00 schedule of 30
        ' minutes runs at 06:15 but not at 06:30, because the end is exclusive. An active
        ' emergency stop forces every schedule off.
        For Each schedule In _schedules
            Dim start = now.Date.Add(schedule.StartTime.TimeOfDay)
            schedule.IsRunning = Not _emergencyStopActive AndAlso schedule.Enabled AndAlso
                schedule.Days.Contains(now.DayOfWeek) AndAlso now >= start AndAlso now < start.AddMinutes(schedule.DurationMinutes)
        Next
        Dim changed = False
        For Each zone In _zones
            ' If several running schedules cover a zone, the first one in the list is named in the
            ' log. The early Continue means valves are logged only when their state changes.
            Dim running = _schedules.Find(Function(s) s.IsRunning AndAlso s.ZoneId = zone.Id)
            If (running IsNot Nothing) = zone.IsRunning Then Continue For
            zone.IsRunning = Not zone.IsRunning
            changed = True
            If zone.IsRunning Then
                AddLog("ACTION", "Engine", $"Valve {zone.ValveNumber} opened for zone '{zone.Name}' by schedule '{running.Name}'.")
            Else
                AddLog("ACTION", "Engine", $"Valve {zone.ValveNumber} closed for zone '{zone.Name}'.")
            End If
        Next
        ' The full RefreshAll, which rebinds every grid, runs only when a valve changed. Otherwise
        ' the dashboard refresh is enough to update the water totals.
        If changed Then RefreshAll() Else RefreshDashboard()
    End Sub

    ''' <summary>
    ''' Total water counts every zone, open or closed. The F1 format turns 12.345 into "12.3
    ''' Gallons". The zone grid is only invalidated, because its bound copy holds the same Zone
    ''' objects, so a repaint shows the new IsRunning and WaterUsed values.
    ''' </summary>
    Private Sub RefreshDashboard()
        Dim running = _zones.Where(Function(z) z.IsRunning).ToList()
        LabelMasterStatusValue.Text = If(_emergencyStopActive, "EMERGENCY STOP", "ONLINE")
        LabelMasterStatusValue.ForeColor = If(_emergencyStopActive, Color.Red, Color.Green)
        LabelActiveZoneCountValue.Text = running.Count.ToString()
        LabelWaterUsageValue.Text = $"{_zones.Sum(Function(z) z.WaterUsed):F1} Gallons"
        DataGridViewActiveValves.DataSource = running.Select(Function(z) New With {
            .Valve = z.ValveNumber, .Zone = z.Name, z.PlantType, z.FlowRate, z.WaterUsed}).ToList()
        StatusLabelActiveZones.Text = $"Active Valves: {running.Count}"
        ' The progress bar shows while at least one valve is open.
        StatusProgressBar.Visible = running.Count > 0
        DataGridViewZoneList.Invalidate()
    End Sub

    Private Sub TimerSystemClock_Tick(sender As Object, e As EventArgs) Handles TimerSystemClock.Tick
        StatusLabelSystemTime.Text = $"System Time: {DateTime.Now:HH:mm:ss}"
    End Sub

    Private Sub MenuStripToolsSimulateSensors_Click(sender As Object, e As EventArgs) Handles MenuStripToolsSimulateSensors.Click
        ' Reads the menu item's Checked state instead of flipping a flag, so the flag always
        ' follows what the menu shows.
        _simulatingSensors = MenuStripToolsSimulateSensors.Checked
        AddLog("INFO", "Sensors", $"Sensor simulation {If(_simulatingSensors, "started", "stopped")}.")
    End Sub

    Private Sub TimerSensorPoller_Tick(sender As Object, e As EventArgs) Handles TimerSensorPoller.Tick
        PollSensors(_random, DateTime.Now)
    End Sub

    ''' <summary>
    ''' While simulation is on, gives each enabled sensor a new reading and warns outside its band.
    ''' </summary>
    Friend Sub PollSensors(random As Random, now As DateTime)
        ' With simulation off, sensors keep their last readings.
        If Not _simulatingSensors Then Return
        For Each sensor In _sensors.Where(Function(s) s.IsEnabled)
            ' Gives a uniform reading from 0 to 100, rounded to one decimal: 0.4567 becomes 45.7.
            ' With the default 30–80 band, a reading of exactly 30 or 80 raises no warning.
            ' RunScheduleEngine never reads Moisture, so readings lead only to log warnings.
            sensor.Moisture = Math.Round(random.NextDouble() * 100, 1)
            ' Records the last poll time for each sensor Id.
            _lastPollTimes(sensor.Id) = now
            If sensor.Moisture < sensor.MinMoisture Then
                AddLog("WARN", "Sensors", $"Sensor {sensor.Id} reads {sensor.Moisture}%: soil is dry (below {sensor.MinMoisture}%).")
            ElseIf sensor.Moisture > sensor.MaxMoisture Then
                AddLog("WARN", "Sensors", $"Sensor {sensor.Id} reads {sensor.Moisture}%: soil is saturated (above {sensor.MaxMoisture}%).")
            End If
        Next
        ' The sensor grid's bound copy holds the same Sensor objects, so a repaint shows the new
        ' readings without rebinding.
        DataGridViewSensorList.Invalidate()
    End Sub

    ''' <summary>
    ''' The menu item and the toolbar button share this toggle. Activating it clears every running
    ''' flag at once, without a per-valve "closed" log. While it is active, the engine keeps every
    ''' schedule off. Releasing it does not open valves itself: the next engine tick reopens zones
    ''' whose windows are still open and logs each opening.
    ''' </summary>
    Private Sub EmergencyStop_Click(sender As Object, e As EventArgs) Handles MenuStripToolsEmergencyStop.Click, ToolStripButtonEmergencyStop.Click
        _emergencyStopActive = Not _emergencyStopActive
        If _emergencyStopActive Then
            _schedules.ForEach(Sub(s) s.IsRunning = False)
            _zones.ForEach(Sub(z) z.IsRunning = False)
            SetStatus("EMERGENCY STOP")
            AddLog("ALERT", "Safety", "EMERGENCY STOP: all valves closed and all schedules stopped.")
        Else
            SetStatus("System Online")
            AddLog("INFO", "Safety", "Emergency stop released. System ONLINE.")
        End If
        RefreshAll()
    End Sub
#End Region

#Region "Configuration, menus and toolbar"
    Private Sub MenuStripFileSaveConfig_Click(sender As Object, e As EventArgs) Handles MenuStripFileSaveConfig.Click
        Using dialog As New SaveFileDialog With {.Filter = "Irrigation configuration (*.irc)|*.irc", .FileName = "irrigation.irc"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then SaveConfiguration(dialog.FileName)
        End Using
    End Sub

    Private Sub MenuStripFileLoadConfig_Click(sender As Object, e As EventArgs) Handles MenuStripFileLoadConfig.Click
        Using dialog As New OpenFileDialog With {.Filter = "Irrigation configuration (*.irc)|*.irc|All files (*.*)|*.*"}
            If dialog.ShowDialog(Me) = DialogResult.OK Then LoadConfiguration(dialog.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Wraps the live lists, not copies, and serializes the whole graph. This includes runtime
    ''' values such as IsRunning, WaterUsed and Moisture, but not the log. File.Create overwrites an
    ''' existing file.
    ''' </summary>
    Friend Sub SaveConfiguration(path As String)
        Using stream = IO.File.Create(path)
            Dim data As New SystemData With {.Zones = _zones, .Schedules = _schedules, .Sensors = _sensors}
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(stream, data)
        End Using
        SetStatus($"Configuration saved to {path}.")
        AddLog("INFO", "Config", $"Configuration saved to {path}.")
    End Sub

    ''' <summary>
    ''' A file that does not deserialize, or that holds something other than SystemData, only sets
    ''' the status and leaves the current data in place. Only SerializationException is caught;
    ''' errors from opening the file are not.
    ''' </summary>
    Friend Sub LoadConfiguration(path As String)
        Dim data As SystemData
        Try
            Using stream = IO.File.OpenRead(path)
                data = TryCast(New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(stream), SystemData)
            End Using
        Catch ex As Runtime.Serialization.SerializationException
            data = Nothing
        End Try
        If data Is Nothing Then
            SetStatus($"{path} is not a configuration file.")
            Return
        End If
        ' The loaded lists replace the current ones outright. _lastEngineTick and _lastPollTimes
        ' are kept, and the next engine tick corrects any zone that was saved while running.
        _zones = data.Zones
        _schedules = data.Schedules
        _sensors = data.Sensors
        RefreshAll()
        SetStatus($"Configuration loaded from {path}.")
        AddLog("INFO", "Config", $"Configuration loaded from {path}: {_zones.Count} zones, {_schedules.Count} schedules, {_sensors.Count} sensors.")
    End Sub

    Private Sub MenuStripFileExit_Click(sender As Object, e As EventArgs) Handles MenuStripFileExit.Click
        Close()
    End Sub

    Private Sub MenuStripHelpAbout_Click(sender As Object, e As EventArgs) Handles MenuStripHelpAbout.Click
        MessageBox.Show(Me, $"Smart Irrigation Controller{Environment.NewLine}Version {Application.ProductVersion}", "About")
    End Sub

    ''' <summary>
    ''' The order must match the tab page order of MainTabControl, because one index is used for
    ''' both tabs and buttons.
    ''' </summary>
    Private Function TabButtons() As ToolStripButton()
        Return {ToolStripButtonDashboard, ToolStripButtonZones, ToolStripButtonSchedules, ToolStripButtonSensors}
    End Function

    Private Sub TabButton_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDashboard.Click, ToolStripButtonZones.Click, ToolStripButtonSchedules.Click, ToolStripButtonSensors.Click
        ' If the sender is not in the array, IndexOf returns -1.
        MainTabControl.SelectedIndex = Array.IndexOf(TabButtons(), sender)
        ' Called explicitly because setting the index a tab already has raises no
        ' SelectedIndexChanged event.
        MainTabControl_SelectedIndexChanged(sender, e)
    End Sub

    ' The button of the tab on show is the checked one, also when its tab was already on show.
    Private Sub MainTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MainTabControl.SelectedIndexChanged
        Dim buttons = TabButtons()
        For i = 0 To buttons.Length - 1
            buttons(i).Checked = (i = MainTabControl.SelectedIndex)
        Next
    End Sub
#End Region

#Region "Advanced Weather Station Integration"
    ' -------------------------------------------------------------------------
    ' ADVANCED WEATHER STATION INTEGRATION & EVAPOTRANSPIRATION
    ' -------------------------------------------------------------------------

    Partial Public Class AdvancedOperationsManager
        Implements IDisposable

        ''' <summary>
        ''' These events let the manager report to its owner without holding a reference to the
        ''' form.
        ''' </summary>
        Public Event AlertRaised As AlertEventHandler
        Public Event StatusChanged As StatusEventHandler
        Public Event ProgressChanged As ProgressEventHandler
        Public Event NextRunChanged As NextRunEventHandler
        ''' <summary>
        ''' The arguments come in the order level, source, message, the same order as AddLog, so a
        ''' subscriber can pass them straight on.
        ''' </summary>
        Public Event LogMessage As Action(Of String, String, String)

        ''' <summary>
        ''' Holds at most 365 readings, trimmed in IngestWeatherData, and is changed only under
        ''' syncRoot.
        ''' </summary>
        Private weatherHistory As List(Of WeatherReading) = New List(Of WeatherReading)()
        ''' <summary>
        ''' Holds at most one record per calendar day, replaced in CalculateEvapotranspiration under
        ''' syncRoot.
        ''' </summary>
        Private etRecords As List(Of EvapotranspirationRecord) = New List(Of EvapotranspirationRecord)()
        Private irrigationRuns As List(Of IrrigationRun) = New List(Of IrrigationRun)()
        Private operations As List(Of ActiveOperation) = New List(Of ActiveOperation)()
        Private notifications As List(Of Notification) = New List(Of Notification)()
        Private notificationHistory As List(Of Notification) = New List(Of Notification)()
        Private zoneStates As Dictionary(Of String, ZoneState) = New Dictionary(Of String, ZoneState)()

        ''' <summary>
        ''' UpdateThresholds floors these tunable limits and RestoreDefaults resets them to the same
        ''' values as these initializers.
        ''' </summary>
        Private leakThreshold As Double = 0.004
        Private maxActiveZones As Integer = 5
        Private temperatureLimit As Double = 25.0
        Private alertThreshold As Integer = 3
        ''' <summary>
        ''' Zero means no rain delay. SetRainDelay never stores a negative value.
        ''' </summary>
        Private rainDelayHours As Integer = 0
        ''' <summary>
        ''' A percentage where 100 leaves ET unchanged. It becomes the factor on each new ET record,
        ''' for example 120 gives 1.2.
        ''' </summary>
        Private seasonalAdjustment As Double = 100.0

        ''' <summary>
        ''' Guards weatherHistory, etRecords and the limits written by UpdateThresholds.
        ''' </summary>
        Private syncRoot As Object = New Object()

        Private isProcessing As Boolean = False
        Private state As ManagerState = ManagerState.Idle
        Private lastRunTime As Date? = Nothing
        Private currentOperation As ActiveOperation = Nothing
        Private pendingRuns As List(Of IrrigationRun) = New List(Of IrrigationRun)()
        Private isPaused As Boolean = False
        Private lastCheckTime As Date? = Nothing
        Private consecutiveFailures As Integer = 0
        Private pendingCommands As Queue(Of String) = New Queue(Of String)()
        Private lastAlertTimes As Dictionary(Of String, Date) = New Dictionary(Of String, Date)()
        Private alertCooldownMinutes As Integer = 60

        Public Sub New()
            ' Restore defaults on fresh start
            RestoreDefaults()
            Log("INFO", "AdvancedManager", "Irrigation Advanced Operations Manager initialized.")
        End Sub

        ''' <summary>
        ''' Resets only the tunable limits. An active rain delay survives.
        ''' </summary>
        Private Sub RestoreDefaults()
            maxActiveZones = 5
            temperatureLimit = 25.0
            alertThreshold = 3
            leakThreshold = 0.004
            seasonalAdjustment = 100.0
        End Sub

        ''' <summary>
        ''' The floors turn (0, 2, -1, -0.5) into 1, 5, 0 and 0. The log call runs after the lock is
        ''' released, so subscribers never run while holding it.
        ''' </summary>
        Public Sub UpdateThresholds(maxZones As Integer, maxTemperature As Double, triggerThreshold As Integer, leakLimit As Double)
            SyncLock syncRoot
                ' Floors: at least one zone, a 5°C limit, and non-negative trigger and leak
                ' values.
                maxActiveZones = Math.Max(1, maxZones)
                temperatureLimit = Math.Max(5, maxTemperature)
                alertThreshold = Math.Max(0, triggerThreshold)
                leakThreshold = Math.Max(0, leakLimit)
            End SyncLock
            Log("INFO", "Config", "System thresholds updated successfully.")
        End Sub

        Public Sub SetSeasonalAdjustment(percent As Double)
            ' Out-of-range values are clamped rather than rejected. For example, 250 becomes 200
            ' and -10 becomes 0.
            If percent < 0 OrElse percent > 200 Then
                Log("WARN", "Config", "Seasonal adjustment out of bounds (0-200%). Clamped.")
                percent = Math.Max(0, Math.Min(200, percent))
            End If
            ' Only ET records calculated after this call use the new value. Existing records keep
            ' the factor they were created with.
            seasonalAdjustment = percent
            Log("INFO", "Config", $"Global seasonal adjustment set to {percent}%.")
        End Sub

        ''' <summary>
        ''' For example, -3 stores 0 and logs "deactivated", while 24 stores 24, raises a weather
        ''' notification and logs "activated".
        ''' </summary>
        Public Sub SetRainDelay(hours As Integer)
            ' Negative hours are stored as zero. Only positive input raises the notification.
            rainDelayHours = Math.Max(0, hours)
            If hours > 0 Then
                AddNotification(NotificationType.Weather, "Weather Override", "Rain Delay Activated", $"All schedules suspended for {hours} hours due to manual rain delay.")
                Log("ACTION", "Weather", $"Rain delay activated for {hours} hours.")
            Else
                Log("ACTION", "Weather", "Rain delay deactivated.")
            End If
        End Sub

        Private Sub Log(level As String, source As String, message As String)
            ' With no subscribers, this is a no-op and messages are dropped.
            RaiseEvent LogMessage(level, source, message)
        End Sub

        ''' <summary>
        ''' A Nothing reading is ignored without logging. The steps run in order: store, calculate
        ''' ET, check for rain, then log.
        ''' </summary>
        Public Sub IngestWeatherData(reading As WeatherReading)
            If reading Is Nothing Then Return

            SyncLock syncRoot
                weatherHistory.Add(reading)
                ' Caps history at 365 entries. Each add exceeds the cap by at most one, so
                ' removing the first-added entry is enough.
                If weatherHistory.Count > 365 Then weatherHistory.RemoveAt(0)
            End SyncLock

            ' Runs outside the lock because it takes the lock itself. Its errors are logged and
            ' swallowed, so the rain check below still runs.
            CalculateEvapotranspiration(reading)

            ' Either condition alone triggers the delay, for example 80% probability with no rain
            ' yet, or 6 mm already fallen.
            If reading.PrecipitationProbability >= 80 OrElse reading.Precipitation > 5.0 Then
                ' An active delay is neither reset nor extended by further rainy readings.
                If rainDelayHours <= 0 Then
                    ' Besides setting the delay, this raises the weather notification and its own
                    ' log line.
                    SetRainDelay(24)
                End If
            End If

            ' Logged last, so it comes after any ET and rain-delay messages for the same reading.
            Log("INFO", "Weather", $"Weather data ingested: {reading.Condition}, Temp: {reading.AvgTemperature}°C, Rain: {reading.Precipitation}mm")
        End Sub

        ''' <summary>
        ''' Builds the day's record from the reference ET and the seasonal factor current at this
        ''' moment, and keeps a reference to the reading it came from.
        ''' </summary>
        Private Sub CalculateEvapotranspiration(reading As WeatherReading)
            Try
                Dim referenceEt As Double = CalculateReferenceEt(reading)
                Dim record As New EvapotranspirationRecord With {
                    .RecordDate = reading.Timestamp,
                    .ReferenceEt = referenceEt,
                    .AdjustmentFactor = seasonalAdjustment / 100.0,
                    .Weather = reading
                }

                SyncLock syncRoot
                    ' Keeps one record per calendar day. Re-ingesting a day replaces its earlier
                    ' record instead of adding another.
                    etRecords.RemoveAll(Function(existing) existing.RecordDate.Date = record.RecordDate.Date)
                    etRecords.Add(record)
                End SyncLock

                Log("INFO", "ET Engine", $"Calculated Reference ET0: {referenceEt:F2} mm/day for {reading.Timestamp:yyyy-MM-dd}")
            Catch ex As Exception
                ' Catching here keeps a failed ET calculation from stopping the rest of
                ' IngestWeatherData.
                Log("ERROR", "ET Engine", $"Failed to calculate ET: {ex.Message}")
            End Try
        End Sub

        Private Function CalculateReferenceEt(reading As WeatherReading) As Double
            Dim maxTemp As Double = reading.MaxTemperature
            Dim minTemp As Double = reading.MinTemperature
            ' The average is taken as supplied and is not derived from max and min. For example,
            ' max 18 and min 20 becomes max 25, a spread of 5, while the average stays unchanged.
            Dim avgTemp As Double = reading.AvgTemperature
            ' Forces a 5°C spread when max does not exceed min, so the square-root term never
            ' collapses to zero.
            If maxTemp <= minTemp Then maxTemp = minTemp + 5

            ' The radiation term depends only on the reading's timestamp.
            Dim radiation As Double = GetExtraterrestrialRadiation(reading.Timestamp)
            ' Hargreaves reference ET. With radiation 15, average 20°C and a 9°C spread: 0.0023 ×
            ' 15 × 37.8 × 3 ≈ 3.91 mm/day.
            Dim et0 As Double = 0.0023 * radiation * (avgTemp + 17.8) * Math.Sqrt(Math.Max(0, maxTemp - minTemp))
            ' These multipliers compound. A dry, windy, overcast day gives 1.1 × 1.05 × 0.8 =
            ' 0.924.
            If reading.Humidity < 30 Then et0 *= 1.1
            ' Humidity of exactly 30 or wind of exactly 20 applies no multiplier, because both
            ' tests are strict.
            If reading.WindSpeed > 20 Then et0 *= 1.05
            ' Rain is damped the same way as overcast, so a rainy reading gets the 0.8 factor even
            ' when it is also dry and windy.
            If reading.Condition = WeatherCondition.Overcast OrElse reading.Condition = WeatherCondition.Rain Then et0 *= 0.8
            ' Averages below -17.8°C make the formula negative, so the result is floored at zero.
            Return Math.Max(0, et0)
        End Function
    End Class
#End Region

End Class
