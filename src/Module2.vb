''' <summary>
''' Renders Module1's Hebrew dates in Hebrew letters and finds Hebrew month and year boundaries.
''' Every routine here reads the "Month day year" string from FormatDateH by character position.
''' Each therefore assumes a four-digit year and a day of one or two digits.
''' </summary>
Module Module2

    ''' <summary>
    ''' Digit-to-letter tables indexed 0 to 9. ConvertToYid fills them on first use.
    ''' </summary>
    Dim HebrewOnes(9), HebrewTens(9), HebrewHundreds(9) As String

    Function ConvertToYid(ByVal strHEDate As String) As String
        Dim HEDay, HEYear
        Dim strHEYear1, strHEYear2, strHEMo, strHEDay, strHEDay1, strHEYear3, strHEDay2 As Object
        Dim HODate

        HODate = ""

        Dim tmpyear As String

        If HebrewOnes(1) <> "א" Then
            HebrewOnes(0) = ""
            HebrewOnes(1) = "א"
            HebrewOnes(2) = "ב"
            HebrewOnes(3) = "ג"
            HebrewOnes(4) = "ד"
            HebrewOnes(5) = "ה"
            HebrewOnes(6) = "ו"
            HebrewOnes(7) = "ז"
            HebrewOnes(8) = "ח"
            HebrewOnes(9) = "ט"
        End If

        If HebrewTens(1) <> "י" Then
            HebrewTens(0) = ""
            HebrewTens(1) = "י"
            HebrewTens(2) = "כ"
            HebrewTens(3) = "ל"
            HebrewTens(4) = "מ"
            HebrewTens(5) = "נ"
            HebrewTens(6) = "ס"
            HebrewTens(7) = "ע"
            HebrewTens(8) = "פ"
            HebrewTens(9) = "צ"
        End If

        If HebrewHundreds(1) <> "ק" Then
            HebrewHundreds(0) = ""
            HebrewHundreds(1) = "ק"
            HebrewHundreds(2) = "ר"
            HebrewHundreds(3) = "ש"
            HebrewHundreds(4) = "ת"
            HebrewHundreds(5) = "תק"
            HebrewHundreds(6) = "תר"
            HebrewHundreds(7) = "תש"
            HebrewHundreds(8) = "תת"
            HebrewHundreds(9) = "תתק"
        End If

        ' Only the last three digits of the year are written, and each digit indexes a table
        ' through implicit string-to-number conversion. For "Nisan 15 5784" the year becomes תש +
        ' פ + ד, and the day becomes י + ה, which the check below replaces.
        tmpyear = Right(strHEDate, 3)
        strHEYear1 = HebrewOnes(Right(tmpyear, 1))
        strHEYear2 = HebrewTens(Mid(tmpyear, 2, 1))
        strHEYear3 = HebrewHundreds(Left(tmpyear, 1))
        strHEDay = Trim(Mid(Right(strHEDate, 7), 1, 2))
        If Len(strHEDay) <> 1 Then
            strHEDay1 = HebrewOnes(Mid(strHEDay, 2, 1))
            strHEDay2 = HebrewTens(Left(strHEDay, 1))
        Else
            strHEDay2 = ""
            strHEDay1 = HebrewOnes(strHEDay)
        End If
        HEDay = strHEDay2 & strHEDay1
        ' Fifteen and sixteen are written as nine plus six and nine plus seven.
        If HEDay = "יה" Then
            HEDay = "טו"
        End If
        If HEDay = "יו" Then
            HEDay = "טז"
        End If
        HEYear = strHEYear2 & strHEYear1
        If HEYear = "יה" Then
            HEYear = "טו"
        End If
        If HEYear = "יו" Then
            HEYear = "טז"
        End If
        ' The month name is everything before the last seven characters, trimmed.
        strHEMo = Trim(Mid(strHEDate, 1, Len(strHEDate) - 7))
        Select Case strHEMo
            Case "Tishrei"
                HODate = "תשרי"
            Case "Cheshvan"
                HODate = "חשון"
            Case "Kislev"
                HODate = "כסליו"
            Case "Teves"
                HODate = "טבת"
            Case "Shevat"
                HODate = "שבט"
            Case "Adar A"
                HODate = "אדר א"
            Case "Adar B"
                HODate = "אדר ב"
            Case "Adar"
                HODate = "אדר"
            Case "Nisan"
                HODate = "ניסן"
            Case "Iyar"
                HODate = "אייר"
            Case "Sivan"
                HODate = "סיון"
            Case "Tamuz"
                HODate = "תמוז"
            Case "Av"
                HODate = "אב"
            Case "Elul"
                HODate = "אלול"
        End Select
        ConvertToYid = HEDay & " " & HODate & " " & strHEYear3 & HEYear
    End Function

    ''' <summary>
    ''' Builds month/dm/year strings from day 27 upward. Weekday never returns 0, so the loop runs
    ''' until a day that cannot exist makes the conversion fail with error 13. dm is then the first
    ''' missing day: a 28-day February fails at 29 and returns 28.
    ''' </summary>
    Function DaysInMonth(ByVal d As Date) As Integer
        On Error GoTo L1
        Dim dm As Integer
        Dim lx As Integer
        lx = 1
        dm = 27
        While lx
            lx = Weekday(CType(Month(d) & "/" & dm & "/" & Year(d), Date))
            dm = dm + 1
        End While
L1:
        If Err.Number = 13 Then
            DaysInMonth = dm - 1
            Exit Function
        End If
        On Error GoTo 0
    End Function

    ''' <summary>
    ''' Moves d to day 27 of its Hebrew month, either from day 1 plus 26 or back to day 0 and
    ''' forward 27. It then steps one day at a time, counting in dm, until a date reads day 1. For a
    ''' 30-day month it reads days 27 to 30 and then 1, dm reaches 31, and 30 is returned.
    ''' </summary>
    Function DaysInHebrewMonth(ByVal d As Date) As Integer
        Dim dm, dm1 As Integer
        dm = 26
        dm1 = Trim(Mid(Right(DateToHeb(d), 7), 1, 2))
        If dm1 = 1 Then
            dm1 = 26
            d = DateAdd(DateInterval.Day, dm1, d)
        Else
            d = DateAdd(DateInterval.Day, -dm1, d)
            d = DateAdd(DateInterval.Day, 27, d)
        End If
        While dm1 <> 1
            dm1 = Trim(Mid(Right(DateToHeb(d), 7), 1, 2))
            d = DateAdd(DateInterval.Day, 1, d)
            dm = dm + 1
        End While
        DaysInHebrewMonth = dm - 1
    End Function

    ''' <summary>
    ''' Steps back from d until a date reads the previous year. By then the date has moved one more
    ''' day back, so it sits two days before the year's first day, and adding 2 lands on that first
    ''' day.
    ''' </summary>
    Function FirstEDateOfHebrewYear(ByVal d As Date) As Date
        Dim dheb As String
        Dim nYear As Integer
        dheb = Right(DateToHeb(d), 4)
        FirstEDateOfHebrewYear = d
        While nYear <> dheb - 1
            nYear = Right(DateToHeb(FirstEDateOfHebrewYear), 4)
            FirstEDateOfHebrewYear = DateAdd(DateInterval.Day, -1, FirstEDateOfHebrewYear)
        End While
        FirstEDateOfHebrewYear = DateAdd(DateInterval.Day, 2, FirstEDateOfHebrewYear)
    End Function

    ''' <summary>
    ''' Subtracts the day of the month minus one, so day 15 moves back 14 days.
    ''' </summary>
    Function FirstEDateOfHebrewMonth(ByVal d As Date) As Date
        FirstEDateOfHebrewMonth = DateAdd(DateInterval.Day, -Trim(Mid(Right(DateToHeb(d), 7), 1, 2)) + 1, d)
    End Function

End Module
