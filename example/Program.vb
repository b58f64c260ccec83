' Shows a message box, an input box and the date-range dialog, and prints what each returned and
' today's Persian date.
Imports TalmeRel.Date_Time
Imports TalmeRel.UserCom

Module Program
    <STAThread>
    Sub Main()
        MyMsg.DefaultTitle = "TalmeRel"
        Console.WriteLine("MyMsgBox: " & MyMsg.MyMsgBox("فاکتور ذخیره شود؟", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question).ToString())
        Console.WriteLine("MyInputBox: " & CStr(MyInput.MyInputBox("مبلغ را وارد کنید", 0D, -1D)))
        Dim Dates As MyInput.DateItem = MyInput.GetTowDates("", "")
        Console.WriteLine("GetTowDates: " & Dates.FirstDate & " - " & Dates.SeccondDate)
        Console.WriteLine("Today: " & MYDate.TodayDateString(MYDate.DateStringType.LongFormat))
    End Sub
End Module
