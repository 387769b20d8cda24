' Shows one Hebrew month as a grid of 36 buttons, named cmd1 to cmd36, seven to a row, with the
' form-level date d marked in blue and its Gregorian and Hebrew forms in text boxes. Each
' navigation handler (today, previous or next month or year, and the month and year menus) sets d
' and then calls sCalc, which redraws the grid and ends by calling Fin. Clicking a day button
' instead goes through MySelectedDate, which moves d and the highlight without redrawing the grid.
' Fin rebuilds both menus for d and refreshes the times of day through ShowZmanim. Day numbers are
' read by position from the text that DateToHeb returns.
Imports System.Math

Public Class Form1
    ''' <summary>
    ''' The Gregorian date the form shows and highlights; every handler changes it before redrawing.
    ''' </summary>
    Dim d As Date




    ''' <summary>
    ''' Hebrew letters for the digits 0 to 9 at each place; index 0 is an empty string, so a zero
    ''' digit adds nothing and 20 gives only the tens letter.
    ''' </summary>
    Private HebrewOnes(9) As String
    Private HebrewTens(9) As String
    Private HebrewHundreds(9) As String
    ''' <summary>
    ''' Gregorian date of the 1st of d's Hebrew month, set by sCalc and MySelectedDate; cmdmminus
    ''' briefly uses it for the last day of the previous month.
    ''' </summary>
    Dim v1stHebD As Date
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        d = Today

        Call sCalc()


    End Sub
    Sub sCalc()
        ' The tables are filled on the first call only; the check on index 1 skips refilling on
        ' later redraws.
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


        Dim DayLetters
        Dim byTen
        Dim byOne
        ' All 36 buttons are reset and hidden first, so cells before the 1st and after the last
        ' day stay hidden.
        For i As Integer = 1 To 36
            Me.Controls("cmd" & i).BackColor = Color.Azure
            Me.Controls("cmd" & i).ForeColor = Color.Black
            Me.Controls("cmd" & i).Text = ""
            Me.Controls("cmd" & i).Visible = False
        Next i
        ' The day of the Hebrew month is read as the two characters starting seven from the end of
        ' DateToHeb's text; going back day minus 1 days gives the 1st, so day 15 means 14 days
        ' back.
        v1stHebD = DateAdd(DateInterval.Day, -Trim(Mid(Strings.Right(DateToHeb(d), 7), 1, 2)) + 1, d)
        ' Sunday is 1, so the 1st sits in that column of the first row; a 30-day month starting on
        ' Saturday ends in cell 7 + 30 - 1 = 36, the last button.
        Dim FirstWeekday As Integer = Weekday(v1stHebD, FirstDayOfWeek.Sunday)
        Dim HebDays As Integer = DaysInHebrewMonth(d)
        Dim HebD As Integer = 1

        Dim cell As Integer
        For cell = FirstWeekday To HebDays + FirstWeekday - 1
            ' Two-digit days take the tens letter from the first digit and the ones letter from
            ' the second, so 23 gives כ then ג, while 20 and 30 have an empty ones part.
            If HebD > 9 Then
                byOne = HebrewOnes(Mid(HebD, 2, 1))
                byTen = HebrewTens(Strings.Left(HebD, 1))
            Else
                byTen = ""
                byOne = HebrewOnes(HebD)

            End If

            DayLetters = byTen & byOne
            ' Days 15 and 16 are built as יה and יו and are swapped here for טו and טז.
            If DayLetters = "יה" Then DayLetters = "טו"
            If DayLetters = "יו" Then DayLetters = "טז"

            Me.Controls("cmd" & cell).Text = DayLetters
            Me.Controls("cmd" & cell).Visible = True

            HebD = HebD + 1
        Next
        txtd.Text = d
        txthd.Text = ConvertToYid(DateToHeb(d))
        Dim CD As Integer

        ' Cell of d is the days since the 1st plus the 1st's column: the 15th in a month starting
        ' on Tuesday (3) is 14 + 3 = 17.
        CD = d.ToOADate - v1stHebD.ToOADate + FirstWeekday

        Me.Controls("cmd" & CD).BackColor = Color.Blue
        Me.Controls("cmd" & CD).ForeColor = Color.White

        ' Button1 always shows today's Hebrew date, whatever d is.
        Button1.Text = "היום: " & ConvertToYid(DateToHeb(Today))
        Fin()
    End Sub

    ''' <summary>
    ''' Highlights button i, resets all others, then moves d to the date in that cell without
    ''' redrawing the grid. The date is the 1st plus i minus the 1st's column, the reverse of the
    ''' cell formula in sCalc: cell 17 with the 1st on Tuesday (3) gives the 1st plus 14 days.
    ''' </summary>
    Function MySelectedDate(ByVal i As Integer) As DateTime
        Me.Controls("cmd" & i).BackColor = Color.Blue
        Me.Controls("cmd" & i).ForeColor = Color.White

        Call MyNotSelectedDate(i)
        ' Computed from d before it changes, so the 1st is that of the month on screen.
        v1stHebD = DateAdd(DateInterval.Day, -Trim(Mid(Strings.Right(DateToHeb(d), 7), 1, 2)) + 1, d)
        Dim FirstWeekday As Integer = Weekday(v1stHebD)

        d = DateAdd(DateInterval.Day, -FirstWeekday, DateAdd(DateInterval.Day, i, v1stHebD))
        txtd.Text = d
        txthd.Text = ConvertToYid(DateToHeb(d))
        Fin()

    End Function

    ''' <summary>
    ''' Fills ContextMenuStrip1 with the months of d's Hebrew year and ContextMenuStrip2 with 20
    ''' years around it, each item's Tag holding the date to jump to, then sets lblMonth and lblYear
    ''' from d's text and shows the times of day.
    ''' </summary>
    Sub Fin()
        Dim d1 As Date = FirstEDateOfHebrewYear(d)
        ' Adding 400 days to a year's first date lands inside the next Hebrew year, as a year has
        ' 353 to 385 days, so d2 becomes the next year's first date and ends the month loop.
        Dim d2 As Date = d1.AddDays(400)

        d2 = FirstEDateOfHebrewYear(d2)
        Dim ss1 As String
        ContextMenuStrip1.Items.Clear()
        Do While d1 < d2
            ss1 = ConvertToYid(DateToHeb(d1))
            ' The entry text is the month in the ConvertToYid output of the month's 1st: between
            ' the first space and the last. Tag keeps d1 for the click handler.
            ContextMenuStrip1.Items.Add(Trim(Mid(ss1, InStr(ss1, " ") + 1, InStrRev(ss1, " ") - InStr(ss1, " "))), Nothing, AddressOf ContextMenuStrip1_ItemClicked).Tag = d1
            ' The next month starts DaysInHebrewMonth(d1) days after this month's first date.
            d1 = DateAdd(DateInterval.Day, DaysInHebrewMonth(d1), FirstEDateOfHebrewMonth(d1))

        Loop
        ss1 = ConvertToYid(DateToHeb(d))
        ' The month lies between the first space, after the day, and the last, before the year.
        lblMonth.Text = Trim(Mid(ss1, InStr(ss1, " ") + 1, InStrRev(ss1, " ") - InStr(ss1, " ")))
        ContextMenuStrip2.Items.Clear()
        ' Starts at the last day of the previous year; each pass steps back one more year to its
        ' first date, so after 10 passes d1 is the first date of the year 11 before d's.
        d1 = FirstEDateOfHebrewYear(d).AddDays(-1)
        For i = 1 To 10
            d1 = FirstEDateOfHebrewYear(d1).AddDays(-1)
            d1 = FirstEDateOfHebrewYear(d1)
        Next


        ' Lists 20 years, from 11 before d's year to 8 after it, so d's own year is the 12th item;
        ' adding 400 days and taking the year's start moves to the following year.
        For i = 1 To 20

            ' The year is the ConvertToYid text after its last space.
            ss1 = ConvertToYid(DateToHeb(d1))
            ContextMenuStrip2.Items.Add(Trim(Mid(ss1, InStrRev(ss1, " ") + 1)), Nothing, AddressOf ContextMenuStrip2_ItemClicked).Tag = d1
            d1 = d1.AddDays(400)
            d1 = FirstEDateOfHebrewYear(d1)
        Next
        ss1 = ConvertToYid(DateToHeb(d))
        lblYear.Text = Trim(Mid(ss1, InStrRev(ss1, " ") + 1))

        ' SelectedItem is Nothing until the user picks a city, because the designer only sets
        ' Text. Until then ShowZmanim takes the Else branch.
        ShowZmanim(cmbCity.SelectedItem)

    End Sub
    ''' <summary>
    ''' Builds the times of day for d: the one city named here passes the fixed numbers 40.703,
    ''' -73.955 and -5 along with d, and any other value, Nothing included, uses the constructor
    ''' that takes only d.
    ''' </summary>
    Sub ShowZmanim(ByVal City As String)
        Dim Z As Zmanim
        If City = "וויליאמסבורג" Then
            Z = New Zmanim(d, 40.703, -73.955, -5)

        Else
            Z = New Zmanim(d)
        End If

        Alot.Text = Z.Alot.ToLongTimeString
        Talit.Text = Z.ErliestTalit.ToLongTimeString
        SunRise.Text = Z.m_sunRise.ToLongTimeString
        Shmaa.Text = Z.LatestShma.ToLongTimeString
        Hatzot.Text = Z.Hatzot.ToLongTimeString
        SunSet.Text = Z.m_sunSet.ToLongTimeString

        Dusk.Text = Z.m_dusk.ToLongTimeString

    End Sub
    ''' <summary>
    ''' Each menu item carries its date in Tag, set in Fin; picking one makes that date d and
    ''' redraws everything.
    ''' </summary>
    Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim DropDownBtn As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If DropDownBtn IsNot Nothing Then
            d = DropDownBtn.Tag
            Call sCalc()
        End If
    End Sub
    ''' <summary>
    ''' Same as the month menu, for the year items.
    ''' </summary>
    Sub ContextMenuStrip2_ItemClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim DropDownBtn As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If DropDownBtn IsNot Nothing Then
            d = DropDownBtn.Tag
            Call sCalc()
        End If
    End Sub
    ''' <summary>
    ''' Resets the colours of every button except i, visible or not.
    ''' </summary>
    Sub MyNotSelectedDate(ByVal i As Integer)
        For k = 1 To i - 1
            Me.Controls("cmd" & k).BackColor = Color.Azure
            Me.Controls("cmd" & k).ForeColor = Color.Black
        Next



        For k = i + 1 To 36
            Me.Controls("cmd" & k).BackColor = Color.Azure
            Me.Controls("cmd" & k).ForeColor = Color.Black
        Next

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        d = Today
        Call sCalc()
    End Sub

    Private Sub cmdmminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdmminus.Click
        ' Going back the full day count, not day minus 1, gives the last day of the previous
        ' month; going back that month's length minus 1 more gives its 1st, so from day 15 it goes
        ' back 15 days, then 28 more if that month has 29 days.
        v1stHebD = DateAdd(DateInterval.Day, -Trim(Mid(Strings.Right(DateToHeb(d), 7), 1, 2)), d)
        d = DateAdd(DateInterval.Day, -DaysInHebrewMonth(v1stHebD) + 1, v1stHebD)

        Call sCalc()
    End Sub

    Private Sub cmdplus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdplus.Click
        v1stHebD = DateAdd(DateInterval.Day, -Trim(Mid(Strings.Right(DateToHeb(d), 7), 1, 2)) + 1, d)
        ' Moves to the 1st of the next month by length minus day plus 1 days: day 15 of a 30-day
        ' month moves 16 days. The v1stHebD set above is recomputed by sCalc.
        d = DateAdd(DateInterval.Day, DaysInHebrewMonth(d) - Trim(Mid(Strings.Right(DateToHeb(d), 7), 1, 2)) + 1, d)

        Call sCalc()
    End Sub

    ''' <summary>
    ''' Each of the 36 cmd handlers passes its own number to MySelectedDate.
    ''' </summary>
    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        MySelectedDate(7)
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        MySelectedDate(6)
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        MySelectedDate(5)
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        MySelectedDate(3)
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        MySelectedDate(4)
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        MySelectedDate(1)
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        MySelectedDate(2)
    End Sub

    Private Sub cmd28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd28.Click
        MySelectedDate(28)
    End Sub

    Private Sub cmd27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd27.Click
        MySelectedDate(27)
    End Sub

    Private Sub cmd26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd26.Click
        MySelectedDate(26)
    End Sub

    Private Sub cmd24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd24.Click
        MySelectedDate(24)
    End Sub

    Private Sub cmd25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd25.Click
        MySelectedDate(25)
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        MySelectedDate(9)
    End Sub

    Private Sub cmd23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd23.Click
        MySelectedDate(23)
    End Sub

    Private Sub cmd35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd35.Click
        MySelectedDate(35)
    End Sub

    Private Sub cmd34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd34.Click
        MySelectedDate(34)
    End Sub

    Private Sub cmd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd33.Click
        MySelectedDate(33)
    End Sub

    Private Sub cmd31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd31.Click
        MySelectedDate(31)
    End Sub

    Private Sub cmd32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd32.Click
        MySelectedDate(32)
    End Sub

    Private Sub cmd29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd29.Click
        MySelectedDate(29)
    End Sub

    Private Sub cmd30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd30.Click
        MySelectedDate(30)
    End Sub

  
    Private Sub cmd21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd21.Click
        MySelectedDate(21)
    End Sub

    Private Sub cmd20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd20.Click
        MySelectedDate(20)
    End Sub

    Private Sub cmd19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd19.Click
        MySelectedDate(19)
    End Sub

    Private Sub cmd17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd17.Click
        MySelectedDate(17)
    End Sub

    Private Sub cmd18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd18.Click
        MySelectedDate(18)
    End Sub

    Private Sub cmd15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd15.Click
        MySelectedDate(15)
    End Sub

    Private Sub cmd16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd16.Click
        MySelectedDate(16)
    End Sub

    Private Sub cmd14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd14.Click
        MySelectedDate(14)
    End Sub

    Private Sub cmd13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd13.Click
        MySelectedDate(13)
    End Sub

    Private Sub cmd12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd12.Click
        MySelectedDate(12)
    End Sub

    Private Sub cmd10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd10.Click
        MySelectedDate(10)
    End Sub

    Private Sub cmd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd11.Click
        MySelectedDate(11)
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        MySelectedDate(8)
    End Sub

    Private Sub cmd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd22.Click
        MySelectedDate(22)
    End Sub

   

    Private Sub cmd36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd36.Click
        MySelectedDate(36)
    End Sub

   

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The day before this year's first date lies in the previous year, so its first date is
        ' the previous year's start.
        d = FirstEDateOfHebrewYear(d).AddDays(-1)
        d = FirstEDateOfHebrewYear(d)


        Call sCalc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' 400 days past this year's start falls inside the next year, so this gives the next
        ' year's start.
        d = FirstEDateOfHebrewYear(d).AddDays(400)
        d = FirstEDateOfHebrewYear(d)

        Call sCalc()
    End Sub

    
    Private Sub cmbCity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCity.SelectedIndexChanged
        ' Only the times are refreshed; the grid and menus stay as they are.
        Call ShowZmanim(cmbCity.SelectedItem)
    End Sub

    Private Sub lblMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMonth.Click
        ' The menu opens where the label was clicked, in the label's own coordinates.
        ContextMenuStrip1.Show(Me.lblMonth, Me.lblMonth.PointToClient(Cursor.Position))
    End Sub

    Private Sub lblYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblYear.Click
        ContextMenuStrip2.Show(Me.lblYear, Me.lblYear.PointToClient(Cursor.Position))
    End Sub


End Class
