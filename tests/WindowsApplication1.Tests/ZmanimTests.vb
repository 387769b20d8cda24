''' <summary>The prayer times of the selected day, through Form1 and the Zmanim class.</summary>
Public Class ZmanimTests

    ''' <summary>Asserts that a box's time lies within two minutes of the almanac's hh:mm.</summary>
    Sub AssertNear(ByVal almanac As String, ByVal box As TextBox)
        ' Only the time of day is compared, with a tolerance of two minutes either way.
        Dim minutes As Double = (CDate(box.Text).TimeOfDay - TimeSpan.Parse(almanac)).TotalMinutes
        Assert.InRange(minutes, -2, 2)
    End Sub

    <Fact>
    Sub PrayerTimesFollowTheSelectedDayAndDaylightSaving()
        Using f = Shown()
            ' 14 December falls in standard time and 21 June in daylight saving, so the summer
            ' times include the extra hour.
            ShowDate(f, New Date(2026, 12, 14))
            AssertNear("7:15", f.SunRise)
            AssertNear("16:28", f.SunSet)
            ' Alot is 72 minutes before sunrise (7:15 becomes 6:03) and Dusk is 72 minutes after
            ' sunset (16:28 becomes 17:40).
            AssertNear("6:03", f.Alot)
            AssertNear("17:40", f.Dusk)
            ShowDate(f, New Date(2026, 6, 21))
            AssertNear("5:23", f.SunRise)
            AssertNear("20:33", f.SunSet)
        End Using
    End Sub

    <Fact>
    Sub CityChoiceRecomputesTheTimesOnly()
        Using f = Shown()
            ShowDate(f, New Date(2026, 12, 14))
            Dim kiryasJoel As String = f.SunRise.Text
            ' Changing the city changes the times but not the selected day or its highlight, and
            ' switching back restores the exact text.
            f.cmbCity.SelectedIndex = 1
            AssertNear("7:12", f.SunRise)
            AssertNear("16:29", f.SunSet)
            Assert.NotEqual(kiryasJoel, f.SunRise.Text)
            Assert.Equal(New Date(2026, 12, 14), ShownDate(f))
            Assert.Equal({CellOf(New Date(2026, 12, 14))}, Highlighted(f))
            f.cmbCity.SelectedIndex = 0
            Assert.Equal(kiryasJoel, f.SunRise.Text)
        End Using
    End Sub

    <Fact>
    Sub DerivedTimesStandOnSunriseAndSunset()
        Dim z As New Zmanim(New Date(2026, 6, 21), 40.703, -73.955, -5)
        Assert.Equal(z.m_sunRise.AddMinutes(-72), z.Alot)
        Assert.Equal(z.Alot.AddMinutes(22), z.ErliestTalit)
        Assert.Equal(z.m_sunSet.AddMinutes(72), z.m_dusk)
        ' LatestShma is Alot plus a quarter of the span from Alot to dusk, and Hatzot is midway
        ' between sunrise and sunset, each within one second.
        Assert.InRange((CDate(z.LatestShma) - z.Alot).TotalSeconds - (z.m_dusk - z.Alot).TotalSeconds / 4, -1, 1)
        Assert.InRange((z.Hatzot - z.m_sunRise).TotalSeconds - (z.m_sunSet - z.m_sunRise).TotalSeconds / 2, -1, 1)
    End Sub
End Class
