''' <summary>
''' Exercises the irrigation main form through its controls: zones and the sensor each zone gets,
''' schedules, sensor thresholds, the system log and its CSV export, and configuration save and
''' load. The schedule engine, the sensor poll and the clock are driven by explicit calls with fixed
''' times and seeded Random instances, so the outcomes are exact. AddZone and AddSchedule fill a
''' form and click through Ui.Click. Later helpers and tests rely on the added zone staying
''' selected, and on the first zone being picked for schedules. Each test gets a fresh shown form,
''' because xUnit builds a new instance for every test.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly form As New MainForm()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Message column of the system log grid, which most tests search for the expected entries.
    ''' </summary>
    Private Function Logs() As String()
        Return Column(form.DataGridViewSystemLogs, "Message")
    End Function

    ''' <summary>
    ''' Clearing first empties the ID box, so Add creates a new zone. Pin 4 appears as ValveNumber,
    ''' and 2.5 appears as FlowRate in gallons per minute, per the water totals below.
    ''' </summary>
    Private Sub AddZone(name As String)
        Click(form.ButtonZoneClearForm)
        form.TextBoxZoneName.Text = name
        form.NumericUpDownZonePin.Value = 4
        form.ComboBoxZoneType.SelectedItem = "Drip Irrigation"
        form.NumericUpDownZoneMaxFlow.Value = 2.5D
        Click(form.ButtonZoneAdd)
    End Sub

    ''' <summary>
    ''' Day indexes run 0 for Monday through 6 for Sunday. With no zones, the zone combo stays
    ''' unselected, and the refusal test relies on that.
    ''' </summary>
    Private Sub AddSchedule(name As String, ParamArray dayIndexes As Integer())
        form.TextBoxScheduleName.Text = name
        If form.ComboBoxScheduleZone.Items.Count > 0 Then form.ComboBoxScheduleZone.SelectedIndex = 0
        form.NumericUpDownScheduleDuration.Value = 15
        ' Every box is set, not only the listed ones, so ticks left over from an earlier call
        ' cannot carry into this schedule.
        For i = 0 To 6
            form.CheckedListBoxScheduleDays.SetItemChecked(i, dayIndexes.Contains(i))
        Next
        Click(form.ButtonScheduleAdd)
    End Sub

    <Fact>
    Public Sub AddZone_ListsTheZoneAndItsSensor()
        AddZone("Front Lawn")
        ' After Add, the new zone stays selected and its generated ID shows in the ID box.
        Dim id = form.TextBoxZoneId.Text
        Assert.NotEqual("", id)
        Assert.Equal({id}, Column(form.DataGridViewZoneList, "Id"))
        Assert.Equal({"4"}, Column(form.DataGridViewZoneList, "ValveNumber"))
        Assert.Equal({"Drip Irrigation"}, Column(form.DataGridViewZoneList, "PlantType"))
        Assert.Equal({"2.5"}, Column(form.DataGridViewZoneList, "FlowRate"))
        ' Adding a zone also creates its sensor, with default band 30 to 80.
        Assert.Equal({id}, Column(form.DataGridViewSensorList, "ZoneId"))
        Assert.Equal({"30"}, Column(form.DataGridViewSensorList, "MinMoisture"))
        Assert.Contains(Logs(), Function(m) m.Contains("'Front Lawn' added"))
    End Sub

    <Fact>
    Public Sub SelectingAZone_FillsTheForm_AndUpdateChangesIt()
        AddZone("Front Lawn")
        AddZone("Back Lawn")
        ' Making a row current loads that zone into the form, so Update changes that row in place.
        form.DataGridViewZoneList.CurrentCell = form.DataGridViewZoneList.Rows(0).Cells(0)
        Assert.Equal("Front Lawn", form.TextBoxZoneName.Text)
        Assert.Equal("Drip Irrigation", form.ComboBoxZoneType.Text)
        form.TextBoxZoneName.Text = "Side Lawn"
        Click(form.ButtonZoneUpdate)
        Assert.Equal({"Side Lawn", "Back Lawn"}, Column(form.DataGridViewZoneList, "Name"))
    End Sub

    <Fact>
    Public Sub DeleteZone_RemovesItsSchedulesAndSensor()
        AddZone("Front Lawn")
        AddSchedule("Morning", 0)
        AddZone("Back Lawn")
        ' Row 0 is the zone that owns the schedule, so deleting it must also remove that schedule
        ' and its sensor.
        form.DataGridViewZoneList.CurrentCell = form.DataGridViewZoneList.Rows(0).Cells(0)
        Click(form.ButtonZoneDelete)
        Assert.Equal({"Back Lawn"}, Column(form.DataGridViewZoneList, "Name"))
        Assert.Empty(Column(form.DataGridViewScheduleList, "Id"))
        Assert.Single(Column(form.DataGridViewSensorList, "Id"))
        ' The ID box is emptied, so a following Update or Delete is refused.
        Assert.Equal("", form.TextBoxZoneId.Text)
    End Sub

    <Fact>
    Public Sub ClearForm_EmptiesTheZoneForm()
        AddZone("Front Lawn")
        Click(form.ButtonZoneClearForm)
        Assert.Equal("", form.TextBoxZoneId.Text)
        Assert.Equal("", form.TextBoxZoneName.Text)
        Assert.Equal(-1, form.ComboBoxZoneType.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ZoneRefusals_ChangeNothing()
        ' A whitespace-only name counts as empty.
        form.TextBoxZoneName.Text = "  "
        Click(form.ButtonZoneAdd)
        Assert.Equal("Status: Zone name is required.", form.StatusLabelSystemStatus.Text)
        Assert.Empty(Column(form.DataGridViewZoneList, "Id"))
        AddZone("Front Lawn")
        ' Clearing the form deselects the zone, so both Update and Delete refuse and the zone
        ' keeps its name.
        Click(form.ButtonZoneClearForm)
        form.TextBoxZoneName.Text = "Renamed"
        Click(form.ButtonZoneUpdate)
        Assert.Equal("Status: Select a zone to update.", form.StatusLabelSystemStatus.Text)
        Click(form.ButtonZoneDelete)
        Assert.Equal("Status: Select a zone to delete.", form.StatusLabelSystemStatus.Text)
        Assert.Equal({"Front Lawn"}, Column(form.DataGridViewZoneList, "Name"))
    End Sub

    <Fact>
    Public Sub AddSchedule_MapsMondayToSundayOntoDayOfWeek()
        AddZone("Front Lawn")
        ' Ticking the first and last boxes yields "Monday, Sunday", which shows the list runs
        ' Monday to Sunday.
        AddSchedule("Morning", 0, 6)
        Assert.Equal({"Monday, Sunday"}, Column(form.DataGridViewScheduleList, "Days"))
        Assert.Equal({form.TextBoxZoneId.Text}, Column(form.DataGridViewScheduleList, "ZoneId"))
        Assert.Equal({"15"}, Column(form.DataGridViewScheduleList, "DurationMinutes"))
        ' Unticking everything and then reselecting the row proves the boxes are rebuilt from the
        ' stored days, back to indexes 0 and 6.
        For i = 0 To 6
            form.CheckedListBoxScheduleDays.SetItemChecked(i, False)
        Next
        form.DataGridViewScheduleList.CurrentCell = form.DataGridViewScheduleList.Rows(0).Cells(0)
        Assert.Equal({0, 6}, form.CheckedListBoxScheduleDays.CheckedIndices.Cast(Of Integer)().ToArray())
    End Sub

    <Fact>
    Public Sub UpdateAndDeleteSchedule_WorkOnTheSelectedSchedule()
        AddZone("Front Lawn")
        AddSchedule("Morning", 2)
        ' The schedule just added stays selected, so Update applies to it without reselecting.
        form.TextBoxScheduleName.Text = "Evening"
        form.CheckBoxScheduleEnabled.Checked = False
        Click(form.ButtonScheduleUpdate)
        Assert.Equal({"Evening"}, Column(form.DataGridViewScheduleList, "Name"))
        Assert.Equal({"False"}, Column(form.DataGridViewScheduleList, "Enabled"))
        Click(form.ButtonScheduleDelete)
        Assert.Empty(Column(form.DataGridViewScheduleList, "Id"))
    End Sub

    <Fact>
    Public Sub ScheduleRefusals_NeedNameZoneAndDay()
        ' No zone exists yet, so the zone combo is empty and the schedule is refused.
        AddSchedule("No zone yet", 1)
        Assert.Equal("Status: A schedule needs a name, a zone and at least one day.", form.StatusLabelSystemStatus.Text)
        AddZone("Front Lawn")
        AddSchedule("", 1)
        Assert.Equal("Status: A schedule needs a name, a zone and at least one day.", form.StatusLabelSystemStatus.Text)
        ' No indexes given, so no day is ticked.
        AddSchedule("No day")
        Assert.Equal("Status: A schedule needs a name, a zone and at least one day.", form.StatusLabelSystemStatus.Text)
        Assert.Empty(Column(form.DataGridViewScheduleList, "Id"))
    End Sub

    <Fact>
    Public Sub UpdateThresholds_StoresThemOnTheSelectedSensor_AndRefusesMinNotBelowMax()
        AddZone("Front Lawn")
        AddZone("Back Lawn")
        form.MainTabControl.SelectedTab = form.TabPageSensorsLogs
        ' Selecting the second sensor row loads its zone into the sensor form, so the thresholds
        ' apply to that sensor only.
        form.DataGridViewSensorList.CurrentCell = form.DataGridViewSensorList.Rows(1).Cells(0)
        Assert.Equal("Back Lawn", form.ComboBoxSensorZone.Text)
        form.NumericUpDownSensorMinMoisture.Value = 40
        form.NumericUpDownSensorMaxMoisture.Value = 70
        Click(form.ButtonSensorUpdateThresholds)
        ' The first sensor keeps the defaults 30 and 80; the second becomes 40 and 70.
        Assert.Equal({"30", "40"}, Column(form.DataGridViewSensorList, "MinMoisture"))
        Assert.Equal({"80", "70"}, Column(form.DataGridViewSensorList, "MaxMoisture"))
        ' A minimum of 70 against a maximum of 70 is refused: the minimum must be strictly lower.
        form.NumericUpDownSensorMinMoisture.Value = 70
        Click(form.ButtonSensorUpdateThresholds)
        Assert.Equal("Status: Minimum moisture must be below maximum moisture.", form.StatusLabelSystemStatus.Text)
        Assert.Equal({"30", "40"}, Column(form.DataGridViewSensorList, "MinMoisture"))
    End Sub

    <Fact>
    Public Sub ClearLogs_EmptiesTheLog_AndTheActivityBoxKeepsTheLast50()
        ' Each add logs one entry. After 55 adds, the activity box holds only the 50 newest, with
        ' the latest on its last line.
        For i = 1 To 55
            AddZone($"Zone {i}")
        Next
        Assert.Equal(50, form.RichTextBoxRecentActivity.Lines.Length)
        Assert.Contains("'Zone 55' added", form.RichTextBoxRecentActivity.Lines.Last())
        Click(form.ButtonLogClear)
        ' Clearing leaves a single entry that records the clear itself.
        Assert.Equal({"System log cleared."}, Logs())
    End Sub

    <Fact>
    Public Sub ExportLogs_WritesCsvUnderAHeader()
        ' The comma and the quotes make CSV quoting keep the name inside one field.
        AddZone("Lawn, ""North""")
        Dim path = IO.Path.GetTempFileName()
        form.ExportLogs(path)
        Dim lines = IO.File.ReadAllLines(path)
        IO.File.Delete(path)
        Assert.Equal("Timestamp,Level,Source,Message", lines(0))
        ' The file has three lines: the header, one earlier entry, and the zone-added entry last.
        ' \w+ in the pattern below matches the zone's generated ID.
        Assert.Equal(3, lines.Length)
        Assert.Matches("^""[0-9-]+ [0-9:]+"",""INFO"",""Zones"",""Zone \w+ 'Lawn, """"North""""' added", lines(2))
    End Sub

    ' Monday 14 December 2026, 06:00 to 06:15, on a 2.5 GPM zone.
    Private Shared ReadOnly Monday6 As New Date(2026, 12, 14, 6, 0, 0)

    ''' <summary>
    ''' The start picker is set before the schedule is added, so the schedule runs Mondays from
    ''' 06:00 for 15 minutes on the 4th valve.
    ''' </summary>
    Private Sub AddMorningSchedule()
        AddZone("Front Lawn")
        form.DateTimePickerScheduleStart.Value = Monday6
        AddSchedule("Morning", 0)
    End Sub

    <Fact>
    Public Sub ScheduleEngine_OpensAndClosesTheValve_AndSumsTheWater()
        AddMorningSchedule()
        ' One minute before the start, and the following day inside the time span, both leave the
        ' valve shut: the run is bound to both the day and the time.
        form.RunScheduleEngine(Monday6.AddMinutes(-1))
        form.RunScheduleEngine(Monday6.AddDays(1).AddMinutes(5))
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
        ' RunScheduleEngine takes the current time as an argument, so the test drives the clock
        ' itself.
        form.RunScheduleEngine(Monday6)
        form.RunScheduleEngine(Monday6.AddMinutes(10))
        Assert.Equal("1", form.LabelActiveZoneCountValue.Text)
        Assert.Equal("Active Valves: 1", form.StatusLabelActiveZones.Text)
        Assert.Equal({"Front Lawn"}, Column(form.DataGridViewActiveValves, "Zone"))
        ' Ten minutes open at 2.5 GPM gives 25.0 gallons.
        Assert.Equal("25.0 Gallons", form.LabelWaterUsageValue.Text)
        ' At 06:15 the window has ended, so the valve closes. The total reaches 15 × 2.5 = 37.5
        ' gallons.
        form.RunScheduleEngine(Monday6.AddMinutes(15))
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
        Assert.Equal("37.5 Gallons", form.LabelWaterUsageValue.Text)
        Assert.Empty(Column(form.DataGridViewActiveValves, "Zone"))
        Assert.Contains("Valve 4 opened for zone 'Front Lawn' by schedule 'Morning'.", Logs())
        Assert.Contains("Valve 4 closed for zone 'Front Lawn'.", Logs())
    End Sub

    <Fact>
    Public Sub ScheduleEngine_ClosesTheValve_WhenTheScheduleIsDisabledOrDeleted()
        AddMorningSchedule()
        form.RunScheduleEngine(Monday6)
        ' Disabling the schedule through Update closes the open valve at the next engine pass.
        ' Re-enabling it inside the window reopens the valve, and deleting the schedule closes it
        ' again.
        form.CheckBoxScheduleEnabled.Checked = False
        Click(form.ButtonScheduleUpdate)
        form.RunScheduleEngine(Monday6.AddMinutes(1))
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
        form.CheckBoxScheduleEnabled.Checked = True
        Click(form.ButtonScheduleUpdate)
        form.RunScheduleEngine(Monday6.AddMinutes(2))
        Assert.Equal("1", form.LabelActiveZoneCountValue.Text)
        Click(form.ButtonScheduleDelete)
        form.RunScheduleEngine(Monday6.AddMinutes(3))
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
    End Sub

    <Fact>
    Public Sub EmergencyStop_ClosesValvesAndHoldsThemShut_UntilReleased()
        AddMorningSchedule()
        form.RunScheduleEngine(Monday6)
        ' The stop closes the valve at once, before any engine pass, and logs at ALERT level.
        form.ToolStripButtonEmergencyStop.PerformClick()
        Assert.Equal("EMERGENCY STOP", form.LabelMasterStatusValue.Text)
        Assert.Equal(Drawing.Color.Red, form.LabelMasterStatusValue.ForeColor)
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
        Assert.Equal("ALERT", Column(form.DataGridViewSystemLogs, "Level").Last())
        ' Inside the window the engine still keeps the valve shut while the stop holds.
        form.RunScheduleEngine(Monday6.AddMinutes(1))
        Assert.Equal("0", form.LabelActiveZoneCountValue.Text)
        ' The menu item toggles the same stop off. The next pass then reopens the valve.
        form.MenuStripToolsEmergencyStop.PerformClick()
        Assert.Equal("ONLINE", form.LabelMasterStatusValue.Text)
        form.RunScheduleEngine(Monday6.AddMinutes(2))
        Assert.Equal("1", form.LabelActiveZoneCountValue.Text)
    End Sub

    <Fact>
    Public Sub SimulatedPoll_ReadsEachSensor_AndWarnsOutsideItsBand()
        For i = 1 To 6
            AddZone($"Zone {i}")
        Next
        ' With simulation off, polling leaves every reading at 50 whatever the Random produces.
        form.PollSensors(New Random(3), Date.Now)
        Assert.All(Column(form.DataGridViewSensorList, "Moisture"), Sub(m) Assert.Equal("50", m))
        form.MenuStripToolsSimulateSensors.PerformClick()
        ' With simulation on, each sensor in row order takes NextDouble × 100 rounded to one
        ' decimal. Replaying seed 3 therefore reproduces the readings exactly.
        form.PollSensors(New Random(3), Date.Now)
        Dim expected As New Random(3)
        Dim readings = Enumerable.Range(0, 6).Select(Function(i) Math.Round(expected.NextDouble() * 100, 1)).ToArray()
        Assert.Equal(readings.Select(Function(r) r.ToString()), Column(form.DataGridViewSensorList, "Moisture"))
        Dim messages = Logs()
        ' One dry warning per reading below 30, and one saturated warning per reading above 80.
        Assert.Equal(readings.Count(Function(r) r < 30), messages.Count(Function(m) m.Contains("soil is dry")))
        Assert.Equal(readings.Count(Function(r) r > 80), messages.Count(Function(m) m.Contains("soil is saturated")))
        ' These two checks ensure that seed 3 really exercises both warnings.
        Assert.Contains(readings, Function(r) r < 30)
        Assert.Contains(readings, Function(r) r > 80)
    End Sub

    <Fact>
    Public Sub SaveThenLoadConfiguration_RestoresZonesSchedulesAndSensors_AndRefusesOtherFiles()
        ' The zone is still selected after the helper, so Delete removes it. Loading the saved
        ' file then restores the zone, its schedule and its sensor.
        AddMorningSchedule()
        Dim path = IO.Path.GetTempFileName()
        form.SaveConfiguration(path)
        Click(form.ButtonZoneDelete)
        form.LoadConfiguration(path)
        IO.File.WriteAllText(path, "not a configuration")
        ' A file that is not a configuration is refused and leaves the restored state untouched.
        form.LoadConfiguration(path)
        IO.File.Delete(path)
        Assert.Equal($"Status: {path} is not a configuration file.", form.StatusLabelSystemStatus.Text)
        Assert.Equal({"Front Lawn"}, Column(form.DataGridViewZoneList, "Name"))
        Assert.Equal({"Morning"}, Column(form.DataGridViewScheduleList, "Name"))
        Assert.Single(Column(form.DataGridViewSensorList, "Id"))
        ' Loading also refills the schedule zone combo.
        Assert.Equal("Front Lawn", form.ComboBoxScheduleZone.Text)
    End Sub

    <Fact>
    Public Sub ToolbarButtons_SelectTheirTab_AndOnlyItsButtonIsChecked()
        ' A second click keeps the button checked and does not toggle it off.
        form.ToolStripButtonSchedules.PerformClick()
        form.ToolStripButtonSchedules.PerformClick()
        Assert.Same(form.TabPageSchedules, form.MainTabControl.SelectedTab)
        Assert.True(form.ToolStripButtonSchedules.Checked)
        Assert.False(form.ToolStripButtonDashboard.Checked)
        ' Changing the tab directly also updates the toolbar, so only that tab's button is
        ' checked.
        form.MainTabControl.SelectedTab = form.TabPageSensorsLogs
        Assert.True(form.ToolStripButtonSensors.Checked)
        Assert.False(form.ToolStripButtonSchedules.Checked)
    End Sub
End Class
