' Converts between Gregorian dates and two-digit Persian "yy/mm/dd" text, using the Persia
' library's Calendar for exact conversion and day arithmetic in OldShamsiDate. CCDate parses text
' to a Date and DateString formats it back. AddToDate therefore goes text to Date, adds days, and
' returns text in the same form. IsDate checks the text's shape and ranges without converting, and
' can raise NotCorrectDateFormat instead of returning False.
Imports Persia

Namespace Date_Time
''' <summary>
''' Provides date manupulation methods
''' </summary>
''' <remarks></remarks>
Public Class MYDate
    '''<summary>
    '''Convert Persian Date To Date
    '''</summary>
    Public Shared Function CCDate(ByVal DateStr As String) As Date
        Dim DateArr() As Integer
        ' Text is read by fixed position as yy/mm/dd. Years above 60 are 1361 to 1399 and the rest
        ' 1400 to 1460, so "99/01/15" becomes 1399/1/15 and "05/01/15" 1405/1/15. Text that is not
        ' numeric in these positions makes CInt throw.
        DateArr = {CInt(Strings.Left(DateStr, 2)), CInt(Strings.Mid(DateStr, 4, 2)), CInt(Strings.Right(DateStr, 2))}
        DateArr(0) += If(DateArr(0) > 60, 1300, 1400)
        Return Calendar.ConvertToGregorian(DateArr(0), DateArr(1), DateArr(2))
    End Function

    ''' <summary>
    ''' Negative Days move backward, and the result is always in the simple yy/mm/dd form whatever
    ''' the input.
    ''' </summary>
    Public Shared Function AddToDate(ByVal DateStr As String, ByVal Days As Integer) As String
        Dim inputDate As Date = CCDate(DateStr)
        Dim result As Date = DateAdd(Microsoft.VisualBasic.DateInterval.Day, Days, inputDate)
        Return DateString(result)
    End Function

    ''' <summary>
    ''' All three outputs come from the same Persian conversion; any Type other than LongFormat or
    ''' WeekdayFormat gives the two-digit form.
    ''' </summary>
    Public Shared Function DateString(ByVal DS As Date, Optional ByVal Type As DateStringType = DateStringType.SimpleFormat) As String
        Select Case Type
            Case DateStringType.LongFormat
                Return Calendar.ConvertToPersian(DS).Persian
            Case DateStringType.WeekdayFormat
                Return Calendar.ConvertToPersian(DS).Weekday
            Case Else
                Dim ArrF() As Integer = Calendar.ConvertToPersian(DS).ArrayType
                ' The year keeps its last two digits, as CCDate reads them: 1399 gives "99" and 1405
                ' gives "05".
                Return (ArrF(0) Mod 100).ToString("00") & "/" & ArrF(1).ToString("00") & "/" & ArrF(2).ToString("00")
        End Select
    End Function

    Enum DateStringType
        SimpleFormat = 0
        LongFormat = 1
        WeekdayFormat = 2
    End Enum

    ''' <summary>
    ''' Finds the Persian date by arithmetic on the day of the Gregorian year, without using
    ''' Calendar; On Error Resume Next lets a failing step carry on with the values it has so far.
    ''' </summary>
    Public Shared Function OldShamsiDate(ByVal DS As Date) As String
        On Error Resume Next
        Dim SDate As Date, g_days_in_month As Integer, f_leap As Byte, Sy As Integer, Sm As Integer, Sd As Integer, days As Integer
        Dim dFY2K As Date, s_now As String
        Sy = Year(DS)
        Sm = Month(DS)
        Sd = Microsoft.VisualBasic.DateAndTime.Day(DS)

        SDate = Sy & "/" & Sm & "/" & Sd
        dFY2K = CDate(Sy & "/01/01")

        days = DateDiff(Microsoft.VisualBasic.DateInterval.Day, dFY2K, SDate)

        Sy -= 1900
        g_days_in_month = 287

        If (Sy - 1) Mod 4 = 0 Then f_leap = 1

        ' Shifting by 287 days plus the leap flag moves the count into the Persian year; for
        ' 2020-03-20, days is 79, becomes 366, then 365 after the decrement, which exceeds 364, so
        ' days becomes 0 and year 98 becomes 99, giving 99/01/01.
        days += g_days_in_month + f_leap

        Sy -= 22
        days -= 1
        If days > 364 + f_leap Then
            days = days - 365 - f_leap
            Sy += 1
        End If

        ' The first six Persian months have 31 days (6 × 31 = 186) and the rest have 30, so the
        ' zero-based day count is divided by 31, or by 30 after removing 186.
        If days >= 186 Then
            Sm = 6
            days -= 186
            Sm += Int(days / 30) + 1
            days = days Mod 30
        Else
            Sm = Int(days / 31) + 1
            days = days Mod 31
        End If

        days += 1
        s_now = Format(Sy Mod 100, "00") & "/" & Format(Sm, "00") & "/" & Format(days, "00")
        Err.Clear()
        Return s_now
    End Function

    Public Shared Function TodayDateString(ByVal Type As DateStringType)
        Return DateString(Today.Date, Type)
    End Function

    Public Shared Function IsDate(ByVal DS As String, Optional ByVal RaiseError As Boolean = False) As Boolean
        Try
            Dim Sm As Integer, Sy As Integer, Sd As Integer
            Dim StrInput As String
            StrInput = DS
            ' Val gives 0 for non-numeric month or day text, which the range checks below then
            ' reject.
            Sm = Val(Strings.Mid(StrInput, 4, 2))
            Sy = Val(Strings.Left(StrInput, 2))
            Sd = Val(Strings.Right(StrInput, 2))
            StrInput = Format(Sy, "00") & "/" & Format(Sm, "00") & "/" & Format(Sd, "00")
            If Sd <= 0 Or Sd > 31 Then Throw New Exception
            ' Every two-digit year is a year, as CCDate reads it; other text there is rejected.
            If Not Strings.Left(DS, 2) Like "##" Then Throw New Exception
            If (Sm <= 0) Or (Sm > 12) Then Throw New Exception
            ' Months 7 to 12 allow at most 30 days, and month 12 day 30 passes in every year.
            If (Sm > 6) And (Sd > 30) Then Throw New Exception
            DS = StrInput
            Return True
        Catch Ex As Exception
            ' Every failed check ends here, giving False or, when RaiseError is set,
            ' NotCorrectDateFormat.
            If RaiseError Then
                Throw New NotCorrectDateFormat
            Else
                Return False
            End If
        End Try
    End Function


End Class

''' <summary>
''' Raised by IsDate, with its message taken from the IncorectDate resource.
''' </summary>
Public Class NotCorrectDateFormat
    Inherits System.ApplicationException
    Public Sub New()
        MyBase.New(My.Resources.IncorectDate)
    End Sub
End Class
End Namespace
