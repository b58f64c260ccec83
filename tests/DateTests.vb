Imports TalmeRel.Date_Time

''' <summary>
''' Checks MYDate's conversions between Gregorian dates and Shamsi dates written as two-digit year,
''' month and day.
''' </summary>
Public Class DateTests
    <Fact>
    Public Sub CCDate_AndAddToDate_CountShamsiDays()
        Assert.Equal(#4/3/2020#, MYDate.CCDate("99/01/15"))
        ' 15 Farvardin plus 20 is day 35, past the month's 31 days, so 4 Ordibehesht; minus 20
        ' falls back into Esfand 1398, which has 29 days, giving 29 − 5 = 24.
        Assert.Equal("99/02/04", MYDate.AddToDate("99/01/15", 20))
        Assert.Equal("98/12/24", MYDate.AddToDate("99/01/15", -20))
        ' A year of 05 is read as 1405, not 1305, so the date lands in 2026.
        Assert.Equal(#12/15/2026#, MYDate.CCDate("05/09/24"))
        ' 1399 is a leap year with a 30 Esfand, so the next day opens 1400, written as 00.
        Assert.Equal("00/01/01", MYDate.AddToDate("99/12/30", 1))
    End Sub

    <Fact>
    Public Sub DateString_WritesEachFormat()
        Assert.Equal("99/01/15", MYDate.DateString(#4/3/2020#))
        Assert.Equal("جمعه 15 فروردین 1399", MYDate.DateString(#4/3/2020#, MYDate.DateStringType.LongFormat))
        Assert.Equal("جمعه", MYDate.DateString(#4/3/2020#, MYDate.DateStringType.WeekdayFormat))
        Assert.Equal(MYDate.DateString(Today, MYDate.DateStringType.LongFormat), MYDate.TodayDateString(MYDate.DateStringType.LongFormat))
    End Sub

    <Fact>
    Public Sub OldShamsiDate_TurnsTheYearAtNowruz()
        Assert.Equal("97/12/29", MYDate.OldShamsiDate(#3/20/2019#))
        Assert.Equal("98/01/01", MYDate.OldShamsiDate(#3/21/2019#))
        Assert.Equal("99/10/12", MYDate.OldShamsiDate(#1/1/2021#))
        Assert.Equal("05/09/24", MYDate.OldShamsiDate(#12/15/2026#))
    End Sub

    <Fact>
    Public Sub IsDate_TakesOnlyShamsiDates_AndRaisesNotCorrectDateFormat()
        ' Months one to six have 31 days and months seven to eleven have 30, so day 31 passes in
        ' month 6 but not in month 7.
        Assert.True(MYDate.IsDate("99/06/31"))
        Assert.False(MYDate.IsDate("99/07/31"))
        Assert.True(MYDate.IsDate("05/09/24"))
        Assert.False(MYDate.IsDate("ab/01/01"))
        Assert.False(MYDate.IsDate("99/13/01"))
        Assert.False(MYDate.IsDate("99/01/00"))
        ' With True as the second argument, IsDate throws instead of returning False.
        Dim Err As NotCorrectDateFormat = Assert.Throws(Of NotCorrectDateFormat)(Function() MYDate.IsDate("99/13/01", True))
        Assert.Equal("فرمت تاریخ صحیح نمی باشد", Err.Message)
    End Sub
End Class
