' Stand-in for the Persia calendar library, which no package registry serves: only the members
' that TalmeRel calls, with the arithmetic handed to System.Globalization.PersianCalendar.

Namespace Persia
    ''' <summary>
    ''' A Persian (Shamsi) date as Calendar.ConvertToPersian returns it.
    ''' </summary>
    Public Class SolarDate
        ''' <summary>{year, month, day}</summary>
        Public ReadOnly ArrayType As Integer()
        ''' <summary>The Persian name of the day of the week.</summary>
        Public ReadOnly Weekday As String
        ''' <summary>The long Persian date: day name, day, month name, year.</summary>
        Public ReadOnly Persian As String

        Private Shared ReadOnly MonthNames As String() = {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
        ' In the order of System.DayOfWeek, from Sunday.
        Private Shared ReadOnly DayNames As String() = {"یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه", "شنبه"}

        Friend Sub New(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer, ByVal DayOfWeek As DayOfWeek)
            ArrayType = {Year, Month, Day}
            Weekday = DayNames(DayOfWeek)
            Persian = Weekday & " " & Day & " " & MonthNames(Month - 1) & " " & Year
        End Sub
    End Class

    Public Class Calendar
        Private Shared ReadOnly Shamsi As New Globalization.PersianCalendar

        Public Shared Function ConvertToGregorian(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer) As Date
            Return Shamsi.ToDateTime(Year, Month, Day, 0, 0, 0, 0)
        End Function

        Public Shared Function ConvertToPersian(ByVal Value As Date) As SolarDate
            Return New SolarDate(Shamsi.GetYear(Value), Shamsi.GetMonth(Value), Shamsi.GetDayOfMonth(Value), Value.DayOfWeek)
        End Function
    End Class
End Namespace
