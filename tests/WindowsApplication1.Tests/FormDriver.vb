' Drives Form1 as a user does, and spells Hebrew dates independently of the program, from
' HebrewCalendar's numbers.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module FormDriver
    Friend ReadOnly Hebrew As New HebrewCalendar()

    ''' <summary>Hebrew letters of 1 to 999, with 15 and 16 written as 9+6 and 9+7.</summary>
    Function Letters(ByVal n As Integer) As String
        Dim hundreds() As String = {"", "ק", "ר", "ש", "ת", "תק", "תר", "תש", "תת", "תתק"}
        Dim s As String = hundreds(n \ 100) & " יכלמנסעפצ"((n \ 10) Mod 10) & " אבגדהוזחט"(n Mod 10)
        Return s.Replace(" ", "").Replace("יה", "טו").Replace("יו", "טז")
    End Function

    ''' <summary>d's month in the program's numbering: 1 to 13 in every year, with 7 for Adar or Adar B.</summary>
    Function MonthNumber(ByVal d As Date) As Integer
        Dim m As Integer = Hebrew.GetMonth(d)
        If Not Hebrew.IsLeapYear(Hebrew.GetYear(d)) AndAlso m >= 6 Then m += 1
        Return m
    End Function

    Function HebrewMonthName(ByVal d As Date) As String
        If Hebrew.IsLeapYear(Hebrew.GetYear(d)) AndAlso MonthNumber(d) = 7 Then Return "אדר ב"
        Return {"תשרי", "חשון", "כסליו", "טבת", "שבט", "אדר א", "אדר", "ניסן", "אייר", "סיון", "תמוז", "אב", "אלול"}(MonthNumber(d) - 1)
    End Function

    Function HebrewDate(ByVal d As Date) As String
        Return Letters(Hebrew.GetDayOfMonth(d)) & " " & HebrewMonthName(d) & " " & Letters(Hebrew.GetYear(d) Mod 1000)
    End Function

    Function FirstOfMonth(ByVal d As Date) As Date
        Return d.AddDays(1 - Hebrew.GetDayOfMonth(d))
    End Function

    ''' <summary>The grid cell of d: the weekday of its month's 1st (Sunday 1) plus its day, less one.</summary>
    Function CellOf(ByVal d As Date) As Integer
        Return Weekday(FirstOfMonth(d)) + Hebrew.GetDayOfMonth(d) - 1
    End Function

    Function Shown() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Function Cell(ByVal f As Form1, ByVal i As Integer) As Button
        Return CType(f.Controls("cmd" & i), Button)
    End Function

    Function Highlighted(ByVal f As Form1) As Integer()
        Return Enumerable.Range(1, 36).Where(Function(i) Cell(f, i).BackColor = Color.Blue).ToArray()
    End Function

    Function ShownDate(ByVal f As Form1) As Date
        Return CDate(f.txtd.Text)
    End Function

    ''' <summary>Steps with the year buttons to 1 Tishrei of year.</summary>
    Sub ShowYear(ByVal f As Form1, ByVal year As Integer)
        Dim years As Integer = year - Hebrew.GetYear(ShownDate(f))
        For i = 1 To Math.Abs(years)
            If years > 0 Then f.Button3.PerformClick() Else f.Button2.PerformClick()
        Next
    End Sub

    ''' <summary>Goes to d with the year buttons, the month menu and a click on d's cell.</summary>
    Sub ShowDate(ByVal f As Form1, ByVal d As Date)
        ShowYear(f, Hebrew.GetYear(d))
        f.ContextMenuStrip1.Items(Hebrew.GetMonth(d) - 1).PerformClick()
        Cell(f, CellOf(d)).PerformClick()
    End Sub
End Module
