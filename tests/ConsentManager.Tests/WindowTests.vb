<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly-wide setting above runs all test classes one at a time, so forms from different
''' tests never exist at once.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub MainForm_ShowsEachTabWithItsControls()
        Using form As New MainForm()
            form.Show()
            ' Processes pending window messages so that the form's show and layout complete before
            ' the checks.
            Application.DoEvents()
            Assert.True(form.Visible)
            ' Contains matches controls nested at any depth inside each tab.
            Assert.True(form.TabPageDashboard.Contains(form.DataGridViewActiveValves))
            Assert.True(form.TabPageZones.Contains(form.ButtonZoneAdd))
            Assert.True(form.TabPageSchedules.Contains(form.CheckedListBoxScheduleDays))
            Assert.True(form.TabPageSensorsLogs.Contains(form.ButtonSensorUpdateThresholds))
            Assert.True(form.TabPageSensorsLogs.Contains(form.DataGridViewSystemLogs))
        End Using
    End Sub

    <Fact>
    Public Sub ConsentManagerForm_ShowsWithoutException()
        Using form As New ConsentManagerForm()
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
