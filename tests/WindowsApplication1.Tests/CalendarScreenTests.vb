''' <summary>The calendar screen's jobs, through Form1 shown and clicked.</summary>
Public Class CalendarScreenTests

    <Fact>
    Sub StartsOnToday()
        ' Exactly one cell is highlighted, meaning one cell has a blue background, and the form
        ' opens on today.
        Using f = Shown()
            Assert.Equal("Hebrew Luach", f.Text)
            Assert.Equal(Today, ShownDate(f))
            Assert.Equal(HebrewDate(Today), f.txthd.Text)
            Assert.Equal(HebrewMonthName(Today), f.lblMonth.Text)
            ' The year label drops the thousands and shows the year mod 1000 in letters.
            Assert.Equal(Letters(Hebrew.GetYear(Today) Mod 1000), f.lblYear.Text)
            Assert.Equal("היום: " & HebrewDate(Today), f.Button1.Text)
            Assert.Equal({CellOf(Today)}, Highlighted(f))
            Assert.Equal(Letters(Hebrew.GetDayOfMonth(Today)), Cell(f, CellOf(Today)).Text)
            ' The sunrise box is already filled, so times are computed as the form opens.
            Assert.NotEqual("", f.SunRise.Text)
        End Using
    End Sub

    <Fact>
    Sub ClickOnACellSelectsItsDay()
        Using f = Shown()
            Dim day As Date = FirstOfMonth(Today)
            ' If today is the 1st, the test clicks the 2nd, so that the click really changes the
            ' selection.
            If day = Today Then day = day.AddDays(1)
            Cell(f, CellOf(day)).PerformClick()
            Assert.Equal(day, ShownDate(f))
            Assert.Equal(HebrewDate(day), f.txthd.Text)
            Assert.Equal({CellOf(day)}, Highlighted(f))
        End Using
    End Sub

    <Fact>
    Sub NextAndPreviousMonthShowTheirFirst()
        Using f = Shown()
            Dim first As Date = FirstOfMonth(Today)
            ' The next month's first day equals this month's first day plus this month's day
            ' count.
            Dim nextFirst As Date = first.AddDays(Hebrew.GetDaysInMonth(Hebrew.GetYear(first), Hebrew.GetMonth(first)))
            f.cmdplus.PerformClick()
            Assert.Equal(nextFirst, ShownDate(f))
            ' The grid puts day 1 in the cell of its weekday, with Sunday as 1, so after a month
            ' change the first is highlighted there.
            Assert.Equal({Weekday(nextFirst)}, Highlighted(f))
            Dim days As Integer = Hebrew.GetDaysInMonth(Hebrew.GetYear(nextFirst), Hebrew.GetMonth(nextFirst))
            ' Only cells for real days are visible; 36 cells cover 30 days plus an offset of up to
            ' six.
            Assert.Equal(days, Enumerable.Range(1, 36).Count(Function(i) Cell(f, i).Visible))
            ' The last day sits in cell Weekday + days - 1; for example, a 30-day month starting
            ' on Saturday (7) ends in cell 36.
            Assert.Equal(Letters(days), Cell(f, Weekday(nextFirst) + days - 1).Text)
            ' Two steps back from next month land on the month before today's month, shown at its
            ' first day.
            f.cmdmminus.PerformClick()
            f.cmdmminus.PerformClick()
            Assert.Equal(FirstOfMonth(first.AddDays(-1)), ShownDate(f))
            Assert.Equal(HebrewMonthName(first.AddDays(-1)), f.lblMonth.Text)
        End Using
    End Sub

    <Fact>
    Sub NextAndPreviousYearShowTheirFirstOfTishrei()
        Using f = Shown()
            Dim year As Integer = Hebrew.GetYear(Today)
            ' Button3 moves a year forward and Button2 a year back, and both land on 1 Tishrei.
            f.Button3.PerformClick()
            Assert.Equal(Hebrew.ToDateTime(year + 1, 1, 1, 0, 0, 0, 0), ShownDate(f))
            Assert.Equal(Letters((year + 1) Mod 1000), f.lblYear.Text)
            f.Button2.PerformClick()
            f.Button2.PerformClick()
            Assert.Equal(Hebrew.ToDateTime(year - 1, 1, 1, 0, 0, 0, 0), ShownDate(f))
            Assert.Equal("תשרי", f.lblMonth.Text)
        End Using
    End Sub

    <Fact>
    Sub TodayButtonComesBackToToday()
        Using f = Shown()
            f.Button3.PerformClick()
            f.cmdplus.PerformClick()
            f.Button1.PerformClick()
            Assert.Equal(Today, ShownDate(f))
            Assert.Equal({CellOf(Today)}, Highlighted(f))
        End Using
    End Sub

    <Fact>
    Sub MonthMenuListsTheYearsMonthsAndShowsTheFirst()
        Using f = Shown()
            ' 5787 is a leap year, so the month menu lists 13 months, including Adar A and Adar B.
            ShowYear(f, 5787)
            Dim months = f.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text)
            Assert.Equal({"תשרי", "חשון", "כסליו", "טבת", "שבט", "אדר א", "אדר ב", "ניסן", "אייר", "סיון", "תמוז", "אב", "אלול"}, months)
            ' Item 7 is the eighth entry, Nisan, which is HebrewCalendar's month 8 in a leap year.
            f.ContextMenuStrip1.Items(7).PerformClick()
            Assert.Equal(Hebrew.ToDateTime(5787, 8, 1, 0, 0, 0, 0), ShownDate(f))
            Assert.Equal("ניסן", f.lblMonth.Text)
            ' Back in common 5786, the menu is rebuilt with 12 items and a single Adar at index 5.
            f.Button2.PerformClick()
            Assert.Equal(12, f.ContextMenuStrip1.Items.Count)
            Assert.Equal("אדר", f.ContextMenuStrip1.Items(5).Text)
        End Using
    End Sub

    <Fact>
    Sub YearMenuListsTwentyYearsAndShowsTheFirstOfTishrei()
        Using f = Shown()
            Dim year As Integer = Hebrew.GetYear(Today)
            Dim years = f.ContextMenuStrip2.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text)
            ' The year menu runs from year-11 to year+8, so item 14 is year+3.
            Assert.Equal(Enumerable.Range(year - 11, 20).Select(Function(y) Letters(y Mod 1000)), years)
            f.ContextMenuStrip2.Items(14).PerformClick()
            Assert.Equal(Hebrew.ToDateTime(year + 3, 1, 1, 0, 0, 0, 0), ShownDate(f))
            Assert.Equal(Letters((year + 3) Mod 1000), f.lblYear.Text)
        End Using
    End Sub

    <Fact>
    Sub MonthLabelHoldsTheMonthAloneOnTwoLetterDays()
        Using f = Shown()
            ' 25 December 2026 is 15 Teves 5787, whose day is written with two letters; the month
            ' label must still show the month alone.
            ShowDate(f, New Date(2026, 12, 25))
            Assert.Equal("טו טבת תשפז", f.txthd.Text)
            Assert.Equal("טבת", f.lblMonth.Text)
            ' A two-word month name, Adar B, must also appear whole.
            ShowDate(f, Hebrew.ToDateTime(5787, 7, 20, 0, 0, 0, 0))
            Assert.Equal("אדר ב", f.lblMonth.Text)
        End Using
    End Sub

    <Fact>
    Sub TwoLetterYearFillsTheYearLabelAndMenusWhole()
        Using f = Shown()
            ' 5800 mod 1000 is 800, the two-letter year תת; 5800 is a common year, so the menu has
            ' 12 months.
            ShowYear(f, 5800)
            Assert.Equal(Hebrew.ToDateTime(5800, 1, 1, 0, 0, 0, 0), ShownDate(f))
            Assert.Equal("תת", f.lblYear.Text)
            Dim months = f.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text)
            Assert.Equal({"תשרי", "חשון", "כסליו", "טבת", "שבט", "אדר", "ניסן", "אייר", "סיון", "תמוז", "אב", "אלול"}, months)
            ' Item 11 of the year menu is the shown year, so that menu is rebuilt around the year
            ' in view.
            Assert.Equal("תת", f.ContextMenuStrip2.Items(11).Text)
        End Using
    End Sub
End Class
