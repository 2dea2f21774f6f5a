Partial Public Class MainForm

    Public Enum WeatherCondition
        Clear
        Overcast
        Rain
    End Enum

    Public Enum NotificationType
        Weather
    End Enum

    Public Enum ManagerState
        Idle
    End Enum

    ''' <summary>
    ''' One weather observation handed to IngestWeatherData; the tests show the temperature fields
    ''' feeding the reference ET and the precipitation fields triggering the rain delay.
    ''' </summary>
    Public Class WeatherReading
        Public Property Timestamp As Date
        Public Property MaxTemperature As Double
        Public Property MinTemperature As Double
        Public Property AvgTemperature As Double
        Public Property Humidity As Double
        Public Property WindSpeed As Double
        Public Property Condition As WeatherCondition
        Public Property Precipitation As Double
        Public Property PrecipitationProbability As Double
    End Class

    Public Class EvapotranspirationRecord
        Public Property RecordDate As Date
        Public Property ReferenceEt As Double
        Public Property AdjustmentFactor As Double
        Public Property Weather As WeatherReading
    End Class

    Public Class Notification
        Public Property Type As NotificationType
        Public Property Source As String
        Public Property Title As String
        Public Property Message As String
    End Class

    Public Class IrrigationRun
    End Class

    Public Class ActiveOperation
    End Class

    Public Class ZoneState
    End Class

    ''' <summary>
    ''' Event signatures; an alert carries the Notification that AddNotification builds.
    ''' </summary>
    Public Delegate Sub AlertEventHandler(alert As Notification)
    Public Delegate Sub StatusEventHandler(newState As ManagerState)
    Public Delegate Sub ProgressEventHandler(percent As Integer)
    Public Delegate Sub NextRunEventHandler(nextRun As Date?)

    Partial Public Class AdvancedOperationsManager

        ' Site latitude in degrees north, used for the extraterrestrial radiation.
        Private latitude As Double = 40.0

        ''' <summary>
        ''' The item goes into both the live and the history lists under syncRoot, and AlertRaised
        ''' fires only after the lock is released, so handlers never run while holding syncRoot.
        ''' </summary>
        Private Sub AddNotification(type As NotificationType, source As String, title As String, message As String)
            Dim item As New Notification With {.Type = type, .Source = source, .Title = title, .Message = message}
            SyncLock syncRoot
                notifications.Add(item)
                notificationHistory.Add(item)
            End SyncLock
            RaiseEvent AlertRaised(item)
        End Sub

        ''' <summary>
        ''' Daily extraterrestrial radiation Ra (FAO-56 eq. 21) for the day of the year at the site's
        ''' latitude, as mm/day of evaporation.
        ''' </summary>
        Private Function GetExtraterrestrialRadiation(day As Date) As Double
            ' Latitude in radians, phi, as the trigonometric calls below expect.
            Dim phi As Double = latitude * Math.PI / 180
            ' Day of year as a fraction of a 365-day circle. Day 182 gives about 3.133 rad, so dr
            ' is about 0.967 and delta about 0.403 rad.
            Dim angle As Double = 2 * Math.PI * day.DayOfYear / 365
            Dim dr As Double = 1 + 0.033 * Math.Cos(angle)
            Dim delta As Double = 0.409 * Math.Sin(angle - 1.39)
            ' Sunset hour angle. Math.Acos needs its argument within -1..1, which holds at this
            ' 40° latitude.
            Dim ws As Double = Math.Acos(-Math.Tan(phi) * Math.Tan(delta))
            ' 24·60/π spreads the per-minute solar constant 0.082 over a day of sunlight, giving
            ' Ra in MJ/m²/day.
            Dim ra As Double = 24 * 60 / Math.PI * 0.082 * dr *
                (ws * Math.Sin(phi) * Math.Sin(delta) + Math.Cos(phi) * Math.Cos(delta) * Math.Sin(ws))
            ' 0.408 converts MJ/m²/day into the mm/day of evaporation that the summary promises.
            Return 0.408 * ra
        End Function

        ''' <summary>
        ''' Empties the weather, ET and live notification lists under the same lock that
        ''' AddNotification takes.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            SyncLock syncRoot
                weatherHistory.Clear()
                etRecords.Clear()
                notifications.Clear()
            End SyncLock
        End Sub
    End Class

End Class
