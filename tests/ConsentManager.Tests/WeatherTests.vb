''' <summary>
''' Tests AdvancedOperationsManager on its own, without a form, by listening to its LogMessage and
''' AlertRaised events. Capture turns each log call into "level|source|message" text, so a test can
''' match whole lines. The cases cover the reference ET logged for a reading, raising the rain delay
''' once, clamping the seasonal adjustment, and switching the delay off.
''' </summary>
Public Class WeatherTests

    ''' <summary>
    ''' Attach this before feeding any data, because entries logged earlier are not recorded.
    ''' </summary>
    Private Shared Function Capture(manager As MainForm.AdvancedOperationsManager) As List(Of String)
        Dim lines As New List(Of String)()
        AddHandler manager.LogMessage, Sub(level, source, message) lines.Add($"{level}|{source}|{message}")
        Return lines
    End Function

    <Fact>
    Public Sub IngestWeatherData_LogsHargreavesReferenceEt()
        Dim manager As New MainForm.AdvancedOperationsManager()
        Dim lines = Capture(manager)
        Dim day As New Date(2026, 7, 1)
        manager.IngestWeatherData(New MainForm.WeatherReading With {
            .Timestamp = day, .MaxTemperature = 30, .MinTemperature = 16, .AvgTemperature = 23, .Humidity = 50})

        ' FAO-56 eq. 21 at 40° N, then Hargreaves: 0.0023 × Ra × (T + 17.8) × √(Tmax − Tmin).
        Dim phi = 40 * Math.PI / 180
        ' Recomputes Ra the same way GetExtraterrestrialRadiation does, independently of it.
        Dim j = day.DayOfYear
        Dim dr = 1 + 0.033 * Math.Cos(2 * Math.PI / 365 * j)
        Dim delta = 0.409 * Math.Sin(2 * Math.PI / 365 * j - 1.39)
        Dim ws = Math.Acos(-Math.Tan(phi) * Math.Tan(delta))
        Dim ra = 0.408 * 24 * 60 / Math.PI * 0.082 * dr * (ws * Math.Sin(phi) * Math.Sin(delta) + Math.Cos(phi) * Math.Cos(delta) * Math.Sin(ws))
        ' The mean temperature is 23, and Tmax − Tmin = 30 − 16 = 14.
        Dim expected = 0.0023 * ra * (23 + 17.8) * Math.Sqrt(14)

        Assert.Contains($"INFO|ET Engine|Calculated Reference ET0: {expected:F2} mm/day for 2026-07-01", lines)
    End Sub

    <Fact>
    Public Sub RainyReading_RaisesWeatherAlertAndDelayOnce()
        Dim manager As New MainForm.AdvancedOperationsManager()
        Dim lines = Capture(manager)
        Dim alerts As New List(Of MainForm.Notification)()
        AddHandler manager.AlertRaised, Sub(alert) alerts.Add(alert)

        ' A probability of 80 alone starts the delay. The second reading, with 6 of rain, arrives
        ' while the delay is already active, so it raises no second alert and no second log line.
        manager.IngestWeatherData(New MainForm.WeatherReading With {.Timestamp = Date.Today, .PrecipitationProbability = 80})
        manager.IngestWeatherData(New MainForm.WeatherReading With {.Timestamp = Date.Today, .Precipitation = 6})

        Assert.Single(alerts)
        Assert.Equal(MainForm.NotificationType.Weather, alerts(0).Type)
        Assert.Single(lines, "ACTION|Weather|Rain delay activated for 24 hours.")
    End Sub

    <Fact>
    Public Sub HeavyRainAlone_TriggersTheDelay()
        Dim manager As New MainForm.AdvancedOperationsManager()
        Dim alerts As New List(Of MainForm.Notification)()
        AddHandler manager.AlertRaised, Sub(alert) alerts.Add(alert)
        ' A precipitation of 5.1 alone, with no probability, is enough to start the delay.
        manager.IngestWeatherData(New MainForm.WeatherReading With {.Timestamp = Date.Today, .Precipitation = 5.1})
        Assert.Single(alerts)
    End Sub

    <Fact>
    Public Sub SetSeasonalAdjustment_ClampsOutOfRange()
        Dim manager As New MainForm.AdvancedOperationsManager()
        Dim lines = Capture(manager)
        ' 250 is clamped to 200 and −10 to 0.
        manager.SetSeasonalAdjustment(250)
        manager.SetSeasonalAdjustment(-10)
        Assert.Contains("INFO|Config|Global seasonal adjustment set to 200%.", lines)
        Assert.Contains("INFO|Config|Global seasonal adjustment set to 0%.", lines)
    End Sub

    <Fact>
    Public Sub SetRainDelayZero_DeactivatesWithoutAlert()
        Dim manager As New MainForm.AdvancedOperationsManager()
        Dim lines = Capture(manager)
        Dim alerts As New List(Of MainForm.Notification)()
        AddHandler manager.AlertRaised, Sub(alert) alerts.Add(alert)
        ' Zero turns the delay off and logs exactly one line, with no alert.
        manager.SetRainDelay(0)
        Assert.Empty(alerts)
        Assert.Equal({"ACTION|Weather|Rain delay deactivated."}, lines.ToArray())
    End Sub
End Class
