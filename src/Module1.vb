''' <summary>
''' Converts between Gregorian dates and Hebrew year, month and day numbers. MonSinceFirstMolad
''' counts months from the epoch, Tishrei1 turns that count into the Gregorian first day of a Hebrew
''' year, and LengthOfYear subtracts two consecutive first days. HebToGreg adds month lengths
''' forward from a first day. GregToHeb estimates the year, corrects it with Tishrei1, then
''' subtracts month lengths. Months run 1 to 13 from Tishrei, and month 6 has days only in leap
''' years.
''' </summary>
Module Module1
    ''' <summary>
    ''' Counts the months before year nYearH: 235 per whole 19-year cycle, 12 per earlier year of
    ''' the current cycle, plus one per leap year already passed. For 5784, 5783 gives 304 cycles
    ''' and 7 years, so 71440 + 84 + 2 = 71526.
    ''' </summary>
    Function MonSinceFirstMolad(ByVal nYearH As Long) As Long
        Dim nMon As Long
        nYearH = nYearH - 1
        nMon = Int(nYearH / 19) * 235
        nYearH = nYearH Mod 19
        nMon = nMon + (12 * nYearH)
        If nYearH >= 17 Then
            nMon = nMon + 6
        ElseIf nYearH >= 14 Then
            nMon = nMon + 5
        ElseIf nYearH >= 11 Then
            nMon = nMon + 4
        ElseIf nYearH >= 8 Then
            nMon = nMon + 3
        ElseIf nYearH >= 6 Then
            nMon = nMon + 2
        ElseIf nYearH >= 3 Then
            nMon = nMon + 1
        End If
        MonSinceFirstMolad = nMon
    End Function


    ''' <summary>
    ''' The leap positions in the 19-year cycle are 3, 6, 8, 11, 14, 17 and 19, and 19 shows as
    ''' remainder 0. For example, 5784 Mod 19 = 8, so 5784 is leap.
    ''' </summary>
    Function IsLeapYear(ByVal nYearH As Long) As Boolean
        Dim x As Long
        x = nYearH Mod 19
        IsLeapYear = ((x = 3) Or (x = 6) Or (x = 8) Or (x = 11) Or (x = 14) Or (x = 17) Or (x = 0))
    End Function


    Function Tishrei1(ByVal nYearH As Long) As Date
        Dim nMon As Long
        Dim RH As Long
        Dim cDow As Long
        Dim RD As Long
        Dim DaysSince1900 As Long

        nMon = MonSinceFirstMolad(nYearH)
        ' Multiplies the month count out into parts, hours and days, carrying at 1080 parts per
        ' hour and 24 hours per day. 204, 5 and 2 are the epoch offsets in each unit. RD ends as
        ' the hour of the day and RH as the leftover parts.
        RH = 793 * nMon
        RH = RH + 204
        RD = Int(RH / 1080)
        RH = RH Mod 1080
        RD = RD + (nMon * 12)
        RD = RD + 5
        DaysSince1900 = Int(RD / 24)
        RD = RD Mod 24
        DaysSince1900 = DaysSince1900 + 29 * nMon
        DaysSince1900 = DaysSince1900 + 2
        cDow = DaysSince1900 Mod 7

        ' A common year on weekday 3 past one time threshold moves two days. A year after a leap
        ' year on weekday 2 past another threshold moves one day. The time compared is hours times
        ' 1080 plus parts.
        If (IsLeapYear(nYearH) = False) And (cDow = 3) And ((RD * 1080) + RH >= 9924) Then
            cDow = 5
            DaysSince1900 = DaysSince1900 + 2
        ElseIf IsLeapYear(nYearH - 1) And (cDow = 2) And ((RD * 1080) + RH >= 16789) Then
            cDow = 3
            DaysSince1900 = DaysSince1900 + 1
        Else
            ' Otherwise an hour of 18 or later moves to the next day, and landing on weekday 1, 4
            ' or 6 moves one day more, so the shift is at most two days.
            If RD >= 18 Then
                cDow = cDow + 1
                cDow = cDow Mod 7
                DaysSince1900 = DaysSince1900 + 1
            End If
            If (cDow = 1) Or (cDow = 4) Or (cDow = 6) Then
                cDow = cDow + 1
                cDow = cDow Mod 7
                DaysSince1900 = DaysSince1900 + 1
            End If
        End If
        ' The count runs from 2067025 days before 1 January 1900, so subtracting leaves the offset
        ' from that date.
        DaysSince1900 = DaysSince1900 - 2067025
        Tishrei1 = #1/1/1900#
        Tishrei1 = DateAdd(DateInterval.Day, DaysSince1900, Tishrei1)
    End Function


    Function LengthOfYear(ByVal nYearH As Long) As Long
        Dim nThisYear As Date
        Dim nNextYear As Date
        nThisYear = Tishrei1(nYearH)
        nNextYear = Tishrei1(nYearH + 1)
        LengthOfYear = CLng(nNextYear.ToOADate - nThisYear.ToOADate)
    End Function


    Function HebToGreg(ByVal nYearH As Long, ByVal nMonthH As Long, ByVal nDateH As Long) _
     As Date
        Dim cLeapYear As Boolean
        Dim cK As Boolean
        Dim cM As Boolean
        Dim nAnswer As Date
        Dim nMonthLength As Long
        Dim nDaysInYear As Long

        cLeapYear = IsLeapYear(nYearH)
        nDaysInYear = LengthOfYear(nYearH)
        ' cK marks the short year lengths and cM the long ones. With neither set, month 2 has 29
        ' days and month 3 has 30.
        cK = ((nDaysInYear = 353) Or (nDaysInYear = 383))
        cM = ((nDaysInYear = 355) Or (nDaysInYear = 385))

        nAnswer = Tishrei1(nYearH)
        ' Month 6 adds nothing in a common year, so there month 7 follows month 5 directly. nDateH
        ' is added without checking it against the month's length.
        For x = 1 To nMonthH - 1
            Select Case x
                Case 1, 5, 8, 10, 12
                    nMonthLength = 30
                Case 4, 7, 9, 11, 13
                    nMonthLength = 29
                Case 6
                    nMonthLength = IIf(cLeapYear = True, 30, 0)
                Case 2
                    nMonthLength = IIf(cM = True, 30, 29)
                Case 3
                    nMonthLength = IIf(cK = True, 29, 30)
            End Select

            nAnswer = DateAdd(DateInterval.Day, nMonthLength, nAnswer)
        Next
        nAnswer = DateAdd(DateInterval.Day, nDateH - 1, nAnswer)
        HebToGreg = nAnswer
    End Function

    Function GregToHeb(ByVal dGreg As Date, ByRef nYearH As Long, ByRef nMonthH As Long, ByRef nDateH As Long) As String
        Dim MoL As Double
        Dim LoT As Double
        Dim dTishrei1 As Date
        Dim RD As Long
        Dim nDaysInYear As Long
        Dim cK As Boolean
        Dim cM As Boolean
        Dim cLeapYear As Boolean
        Dim nMonLen As Long
        Dim GoAgain As Boolean

        ' LoT is a mean month times 235/19, which is a mean year. Dividing the days since the
        ' epoch by it gives a year estimate that the loops below correct.
        MoL = 29 + (13753 / 25920)
        LoT = MoL * 12.368421052631579
        RD = CLng(dGreg.Date.ToOADate - #1/1/1900#.ToOADate)
        RD = RD + 2067025

        nYearH = Int(RD / LoT) + 1

        dTishrei1 = Tishrei1(nYearH)

        If dTishrei1 = dGreg Then
            nMonthH = 1
            nDateH = 1
            GregToHeb = nMonthH & "/" & nDateH & "/" & nYearH
            Exit Function
        ElseIf dTishrei1 < dGreg Then
            While (Tishrei1(nYearH + 1) <= dGreg)
                nYearH = nYearH + 1
            End While
        Else
            nYearH = nYearH - 1
            While (Tishrei1(nYearH) > dGreg)
                nYearH = nYearH - 1
            End While
        End If

        dTishrei1 = Tishrei1(nYearH)

        RD = CLng(dGreg.Date.ToOADate - dTishrei1.ToOADate)
        nDaysInYear = LengthOfYear(nYearH)
        cK = ((nDaysInYear = 353) Or (nDaysInYear = 383))
        cM = ((nDaysInYear = 355) Or (nDaysInYear = 385))
        cLeapYear = IsLeapYear(nYearH)

        nMonthH = 1
        ' Subtracts month lengths until less than a month remains. Month 6 always counts 30 here,
        ' but a common year steps from 5 straight to 7. Example: offset 65 with cK and cM false
        ' gives 65-30-29 = 6, so day 7 of month 3.
        Do
            Select Case nMonthH
                Case 1, 5, 8, 10, 12
                    nMonLen = 30
                Case 4, 7, 9, 11, 13
                    nMonLen = 29
                Case 6
                    nMonLen = 30
                Case 2
                    nMonLen = IIf(cM = True, 30, 29)
                Case 3
                    nMonLen = IIf(cK = True, 29, 30)
            End Select
            If RD >= nMonLen Then
                GoAgain = True
                If (cLeapYear = False) And (nMonthH = 5) Then
                    nMonthH = nMonthH + 2
                Else
                    nMonthH = nMonthH + 1
                End If
                RD = RD - nMonLen
            Else
                GoAgain = False
            End If
        Loop While GoAgain

        nDateH = RD + 1

        GregToHeb = nMonthH & "/" & nDateH & "/" & nYearH
    End Function

    ''' <summary>
    ''' Module2 parses this "Month day year" layout by position. Month 7 reads Adar B only in leap
    ''' years.
    ''' </summary>
    Function FormatDateH(ByVal nYearH, ByVal nMonthH, ByVal nDateH)
        Dim nMonth As String
        nMonth = ""
        Select Case nMonthH
            Case 1
                nMonth = "Tishrei"
            Case 2
                nMonth = "Cheshvan"
            Case 3
                nMonth = "Kislev"
            Case 4
                nMonth = "Teves"
            Case 5
                nMonth = "Shevat"
            Case 6
                nMonth = "Adar A"
            Case 7
                nMonth = IIf(IsLeapYear(nYearH), "Adar B", "Adar")
            Case 8
                nMonth = "Nisan"
            Case 9
                nMonth = "Iyar"
            Case 10
                nMonth = "Sivan"
            Case 11
                nMonth = "Tamuz"
            Case 12
                nMonth = "Av"
            Case 13
                nMonth = "Elul"
        End Select
        FormatDateH = nMonth & " " & nDateH & " " & nYearH
    End Function

    ''' <summary>
    ''' The string GregToHeb returns is discarded, and only its ByRef parts are formatted.
    ''' </summary>
    Function TodayHeb()
        Dim nYear As Long
        Dim nMonth As Long
        Dim nDH As Long
        GregToHeb(Today, nYear, nMonth, nDH)
        TodayHeb = FormatDateH(nYear, nMonth, nDH)
    End Function


    Function DateToHeb(ByVal dDate)
        Dim nYear As Long
        Dim nMonth As Long
        Dim nDH As Long
        GregToHeb(dDate, nYear, nMonth, nDH)
        DateToHeb = FormatDateH(nYear, nMonth, nDH)
    End Function


End Module
