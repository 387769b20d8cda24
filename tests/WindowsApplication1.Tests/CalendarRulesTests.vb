''' <summary>The Hebrew calendar arithmetic of Module1 and Module2, against HebrewCalendar.</summary>
Public Class CalendarRulesTests

    ''' <summary>
    ''' Runs years 5344 to 5998, inside the span HebrewCalendar converts, and requires Tishrei1,
    ''' LengthOfYear and IsLeapYear to agree with it for every one of those years.
    ''' </summary>
    <Fact>
    Sub YearStartsLengthsAndLeapYearsMatchHebrewCalendar()
        ' A set, so each distinct year length is kept once, whatever the order of the years.
        Dim lengths As New HashSet(Of Long)
        For year As Integer = 5344 To 5998
            Assert.Equal(Hebrew.ToDateTime(year, 1, 1, 0, 0, 0, 0), Tishrei1(year))
            Assert.Equal(CLng(Hebrew.GetDaysInYear(year)), LengthOfYear(year))
            Assert.Equal(Hebrew.IsLeapYear(year), IsLeapYear(year))
            lengths.Add(LengthOfYear(year))
        Next
        ' Assert.Equal compares sequences in order, so the set is sorted first; all six lengths
        ' must occur, three common (353 to 355) and three leap (383 to 385).
        Assert.Equal({353L, 354L, 355L, 383L, 384L, 385L}, lengths.OrderBy(Function(n) n))
        ' Fixed anchors: 1 Tishrei 5785 is 3 October 2024 and 1 Tishrei 5787 is 12 September 2026.
        Assert.Equal(New Date(2024, 10, 3), Tishrei1(5785))
        Assert.Equal(New Date(2026, 9, 12), Tishrei1(5787))
    End Sub

    <Fact>
    Sub GregToHebAndHebToGregAgreeAcrossMonthAndYearEnds()
        ' GregToHeb hands back the year, month and day through these three variables.
        Dim year, month, day As Long
        Dim d As Date = New Date(2023, 9, 1)
        ' About four Hebrew years, so the walk crosses several new years and both a common Adar
        ' and the leap year 5787.
        Do While d <= New Date(2027, 10, 15)
            GregToHeb(d, year, month, day)
            ' Months are checked in the program's numbering from MonthNumber, where Adar is always
            ' 7; for example Nisan of a common year is HebrewCalendar's 7 but the program's 8.
            Assert.Equal({Hebrew.GetYear(d), MonthNumber(d), Hebrew.GetDayOfMonth(d)}, {CInt(year), CInt(month), CInt(day)})
            Assert.Equal(d, HebToGreg(year, month, day))
            ' The conversion must ignore the time of day, so 18:00 still gives the civil date's
            ' Hebrew date.
            Assert.Equal(DateToHeb(d), DateToHeb(d.AddHours(18)))
            d = d.AddDays(1)
        Loop
    End Sub

    <Fact>
    Sub AdarIsMonthSevenAndNamedByTheYear()
        ' In common 5786, month 7 is plain Adar; in leap 5787, month 6 is Adar A and month 7 is
        ' Adar B.
        Assert.Equal("Adar 1 5786", DateToHeb(HebToGreg(5786, 7, 1)))
        Assert.Equal("Adar A 1 5787", DateToHeb(HebToGreg(5787, 6, 1)))
        Assert.Equal("Adar B 1 5787", DateToHeb(HebToGreg(5787, 7, 1)))
        ' In a leap year HebrewCalendar also numbers Adar B as 7, so there the two numberings
        ' coincide.
        Assert.Equal(Hebrew.ToDateTime(5787, 7, 1, 0, 0, 0, 0), HebToGreg(5787, 7, 1))
    End Sub

    <Fact>
    Sub ConvertToYidSpellsDaysAndYears()
        ' Day and year become Hebrew letters, with the year taken mod 1000 (5784 becomes תשפד); 15
        ' is written טו (9+6) and 16 is written טז (9+7).
        Assert.Equal("ה תשרי תשפד", ConvertToYid("Tishrei 5 5784"))
        Assert.Equal("כג טבת תשפז", ConvertToYid("Teves 23 5787"))
        Assert.Equal("טו כסליו תשעה", ConvertToYid("Kislev 15 5775"))
        Assert.Equal("טז ניסן תשטז", ConvertToYid("Nisan 16 5716"))
        Assert.Equal("כ אדר א תשטו", ConvertToYid("Adar A 20 5715"))
    End Sub

    <Fact>
    Sub MonthLengthsAndFirstOfTishrei()
        ' Leap 5787 has 13 months; each month's length is checked from its 1st and its 15th, and
        ' the 15th must map back to 1 Tishrei, which is 12 September 2026.
        For month As Integer = 1 To 13
            Dim first As Date = Hebrew.ToDateTime(5787, month, 1, 0, 0, 0, 0)
            Dim days As Integer = Hebrew.GetDaysInMonth(5787, month)
            Assert.Equal(days, DaysInHebrewMonth(first))
            Assert.Equal(days, DaysInHebrewMonth(first.AddDays(14)))
            Assert.Equal(New Date(2026, 9, 12), FirstEDateOfHebrewYear(first.AddDays(14)))
        Next
        ' At the year boundary, 12 September 2026 is its own first day, and the day before belongs
        ' to 5786, which began 23 September 2025.
        Assert.Equal(New Date(2026, 9, 12), FirstEDateOfHebrewYear(New Date(2026, 9, 12)))
        Assert.Equal(New Date(2025, 9, 23), FirstEDateOfHebrewYear(New Date(2026, 9, 11)))
    End Sub
End Class
