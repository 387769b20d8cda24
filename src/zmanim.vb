' Computes the times of one day from sunrise and sunset for a date and location. Each constructor
' obtains sunrise and sunset from SunNET.SunTime and sets dusk, and the read-only properties
' derive the other times from those stored values.
Imports System
Imports System.Globalization

Public Class Zmanim
    Public m_sunRise As Date
    Public m_d As Date
    Public m_shaaZmanit As Date
    Public m_erliestTalit As Date
    Public m_latestShma As Date
    Public m_mincheGedola As Date
    Public m_plagHaMinche As Date
    Public m_sunSet As Date
    Public m_dusk As Date

    Public Sub New(ByVal d As Date)
        m_d = d
        ' Uses this machine's time-zone daylight rules for the date's year, even when the
        ' coordinates describe another place.
        Dim dtStartDST As DaylightTime = TimeZone.CurrentTimeZone.GetDaylightChanges(d.Year)
        Dim suntime As SunNET.SunTime = New SunNET.SunTime(41.3409, -74.1684, -5.0, dtStartDST, d)
        m_sunRise = suntime.RiseTime
        m_sunSet = suntime.SetTime
        ' Dusk is 72 minutes after sunset.
        m_dusk = DateAdd(DateInterval.Minute, 72.0, m_sunSet)
    End Sub

    Public Sub New(ByVal d As Date, ByVal latitude As Double, ByVal longitude As Double, ByVal offset As Double)
        m_d = d
        Dim dtStartDST As DaylightTime = TimeZone.CurrentTimeZone.GetDaylightChanges(d.Year)
        Dim suntime As SunNET.SunTime = New SunNET.SunTime(latitude, longitude, offset, dtStartDST, d)
        m_sunRise = suntime.RiseTime
        m_sunSet = suntime.SetTime
        m_dusk = DateAdd(DateInterval.Minute, 72.0, m_sunSet)
    End Sub

    Public ReadOnly Property Alot() As Date
        Get
            ' 72 minutes before sunrise.
            Return DateAdd(DateInterval.Minute, -72, m_sunRise)
        End Get
    End Property

    Public ReadOnly Property ErliestTalit() As Date
        Get
            Return DateAdd(DateInterval.Minute, 22, Alot)
        End Get
    End Property

    Public ReadOnly Property LatestShma() As Object
        Get
            Dim td As Long
            ' Takes a quarter of the span from Alot to dusk: Alot 5:00 and dusk 21:00 give 16
            ' hours, so the result is 9:00.
            td = DateDiff(DateInterval.Second, Alot, m_dusk)
            Return DateAdd(DateInterval.Second, td / 4, Alot)
        End Get
    End Property

    Public ReadOnly Property Hatzot() As Date
        Get
            Dim td As Long
            td = DateDiff(DateInterval.Second, m_sunRise, m_sunSet)
            ' Midpoint of sunrise and sunset: 6:00 and 18:00 give 12:00.
            Return DateAdd(DateInterval.Second, td / 2, m_sunRise)

        End Get
    End Property
End Class
