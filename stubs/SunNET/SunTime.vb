' Stand-in for the SunNET library, which no registry serves: the members that zmanim.vb calls,
' computing the day's sunrise and sunset from place and date with the almanac's solar-position
' formulas, the sun's centre 90.833 degrees from the zenith.
Imports System.Globalization

Public Class SunTime
    Private Const Zenith As Double = 90.833

    Public ReadOnly RiseTime As Date
    Public ReadOnly SetTime As Date

    ''' <summary>
    ''' latitude north and longitude east in degrees, offset the zone's standard UTC offset in
    ''' hours, dst the daylight-saving period of d's year; the times are local clock times of d.
    ''' </summary>
    Public Sub New(ByVal latitude As Double, ByVal longitude As Double, ByVal offset As Double, ByVal dst As DaylightTime, ByVal d As Date)
        RiseTime = LocalTime(latitude, longitude, offset, dst, d.Date, True)
        SetTime = LocalTime(latitude, longitude, offset, dst, d.Date, False)
    End Sub

    Private Shared Function LocalTime(ByVal latitude As Double, ByVal longitude As Double, ByVal offset As Double, ByVal dst As DaylightTime, ByVal d As Date, ByVal rising As Boolean) As Date
        Dim lngHour As Double = longitude / 15
        Dim t As Double = d.DayOfYear + ((If(rising, 6, 18) - lngHour) / 24)
        ' The sun's mean anomaly, then its true longitude and right ascension in hours.
        Dim m As Double = 0.9856 * t - 3.289
        Dim l As Double = Normalize(m + 1.916 * Sin(m) + 0.02 * Sin(2 * m) + 282.634, 360)
        Dim ra As Double = Normalize(Degrees(Math.Atan(0.91764 * Tan(l))), 360)
        ra = (ra + Math.Floor(l / 90) * 90 - Math.Floor(ra / 90) * 90) / 15
        ' The declination, and the hour angle at which the sun stands at the zenith distance.
        Dim sinDec As Double = 0.39782 * Sin(l)
        Dim cosDec As Double = Math.Cos(Math.Asin(sinDec))
        Dim cosH As Double = (Cos(Zenith) - sinDec * Sin(latitude)) / (cosDec * Cos(latitude))
        Dim h As Double = Degrees(Math.Acos(cosH))
        If rising Then h = 360 - h
        Dim ut As Double = Normalize(h / 15 + ra - 0.06571 * t - 6.622 - lngHour, 24)
        Dim result As Date = d.AddHours(Normalize(ut + offset, 24))
        If result >= dst.Start AndAlso result < dst.End Then result = result.Add(dst.Delta)
        Return result
    End Function

    Private Shared Function Normalize(ByVal value As Double, ByVal range As Double) As Double
        Return value - Math.Floor(value / range) * range
    End Function

    Private Shared Function Degrees(ByVal radians As Double) As Double
        Return radians * 180 / Math.PI
    End Function

    Private Shared Function Sin(ByVal degrees As Double) As Double
        Return Math.Sin(degrees * Math.PI / 180)
    End Function

    Private Shared Function Cos(ByVal degrees As Double) As Double
        Return Math.Cos(degrees * Math.PI / 180)
    End Function

    Private Shared Function Tan(ByVal degrees As Double) As Double
        Return Math.Tan(degrees * Math.PI / 180)
    End Function
End Class
