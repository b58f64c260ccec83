Imports DevExpress.XtraEditors.Repository
Imports TalmeRel.MyObjects
Imports TalmeRel.UserCom

''' <summary>
''' Runs MyInput's dialogs through Drive, sets their named controls as a user would, and checks what
''' each call returns once its dialog closes.
''' </summary>
Public Class InputTests
    ''' <summary>
    ''' Types Value into the dialog's NormalEditor box and presses OK; the result is whatever
    ''' LibraryCall returned after the dialog closed.
    ''' </summary>
    Private Shared Function Typed(ByVal Value As String, ByVal LibraryCall As Func(Of Object)) As Object
        Return Drive(Sub(Box)
                         Find(Of TextBox)(Box, "NormalEditor").Text = Value
                         Click(Box, "OkBtn")
                     End Sub, LibraryCall)
    End Function

    <Fact>
    Public Sub MyInputBox_ReturnsWhatWasTyped_AsTheDefaultsType()
        ' The default's type picks the result's type: a String default gives the text back, and
        ' both 0D and the Integer 0 give a Decimal, since 42D equals only a boxed Decimal 42.
        Assert.Equal("علی", Typed("علی", Function() MyInput.MyInputBox("نام", "")))
        Assert.Equal(1234.5D, Typed("1234.5", Function() MyInput.MyInputBox("مبلغ", 0D)))
        Assert.Equal(42D, Typed("42", Function() MyInput.MyInputBox("تعداد", 0)))
    End Sub

    <Fact>
    Public Sub MyInputBox_ReturnsCancelValueOnCancel()
        ' Cancel returns the third argument, -1, not the default text.
        Assert.Equal(-1, Drive(Sub(Box) Click(Box, "CancelBtn"), Function() MyInput.MyInputBox("نام", "علی", -1)))
    End Sub

    <Fact>
    Public Sub MyInputBox_WithALookup_ReturnsTheValueOfTheRowChosen()
        Dim Cities As New DataTable
        Cities.Columns.Add("Id", GetType(Integer))
        Cities.Columns.Add("Name", GetType(String))
        Cities.Rows.Add(1, "تهران")
        Cities.Rows.Add(2, "شیراز")
        ' Passed as the fifth argument, the lookup lists the Name column and answers with the Id
        ' column.
        Dim LookUp As New RepositoryItemLookUpEdit With {.DataSource = Cities, .DisplayMember = "Name", .ValueMember = "Id"}
        Assert.Equal(2, Drive(Sub(Box)
                                  ' Index 1 is the second row, so the call must return its Id, 2,
                                  ' and not its text.
                                  Find(Of ComboBox)(Box, "LookUpEditor").SelectedIndex = 1
                                  Click(Box, "OkBtn")
                              End Sub, Function() MyInput.MyInputBox("شهر", Nothing, Nothing, Nothing, LookUp)))
    End Sub

    <Fact>
    Public Sub MyInputBox_WithItems_ReturnsTheValueOfTheItemChosenOrCancelValue()
        Dim Items As ComboItem() = {New ComboItem("نقد", "C"), New ComboItem("چک", "Q")}
        Assert.Equal("Q", Drive(Sub(Box)
                                    Dim Combo As ComboBox = Find(Of ComboBox)(Box, "ComboEditor")
                                    ' With 0 as the second argument, the dialog opens on the first
                                    ' item.
                                    Assert.Equal("نقد", Combo.GetItemText(Combo.SelectedItem))
                                    Combo.SelectedIndex = 1
                                    Click(Box, "OkBtn")
                                End Sub, Function() MyInput.MyInputBox("نوع", 0, "X", Items)))
        ' Cancelling returns the cancel value, X, rather than any item's value.
        Assert.Equal("X", Drive(Sub(Box) Click(Box, "CancelBtn"), Function() MyInput.MyInputBox("نوع", 0, "X", Items)))
    End Sub

    <Fact>
    Public Sub MyInputBox_ReportsAnErrorAndReturnsCancelValue()
        Dim Items As ComboItem() = {New ComboItem("نقد", "C")}
        ' DefaultErrMsg is shared by MyMsg, so it is set here to the text that the error box must
        ' show.
        MyMsg.DefaultErrMsg = "خطای پیش بینی نشده"
        ' Asking for 5 with a single item makes the call fail: an error box carrying DefaultErrMsg
        ' opens in place of the input box, and after it closes the call returns X.
        Assert.Equal("X", Drive(Sub(Box)
                                    Assert.Equal("خطای پیش بینی نشده", Find(Of TextBox)(Box, "MSGTextBox").Text)
                                    Click(Box, "B2Btn")
                                End Sub, Function() MyInput.MyInputBox("نوع", 5, "X", Items)))
    End Sub

    <Fact>
    Public Sub GetTowDates_ReturnsBothDatesAsTyped()
        Dim Dates As MyInput.DateItem = Drive(Sub(Box)
                                                  Find(Of TextBox)(Box, "FirstDateBox").Text = "99/01/01"
                                                  Find(Of TextBox)(Box, "SeccondDateBox").Text = "99/12/30"
                                                  Click(Box, "OkBtn")
                                              End Sub, Function() MyInput.GetTowDates("98/01/01", "98/12/29"))
        ' The typed dates replace the defaults, and Filled is True once OK closes the dialog.
        Assert.Equal("99/01/01", Dates.FirstDate)
        Assert.Equal("99/12/30", Dates.SeccondDate)
        Assert.True(Dates.Filled)
    End Sub

    <Fact>
    Public Sub GetOneDate_RefusesADateOutsideTheMask_ThenReturnsTheDateTyped()
        ' Set inside the dialog and checked after the call returns: whether focus reached OK.
        Dim Taken As Boolean
        Assert.Equal("05/09/24", Drive(Sub(Box)
                                           Dim DateBox As TextBox = Find(Of TextBox)(Box, "DateBox")
                                           Dim Ok As Button = Find(Of Button)(Box, "OkBtn")
                                           DateBox.Focus()
                                           ' Month 13 fails the date box's mask, so its Validating
                                           ' is cancelled and focus stays in the box.
                                           DateBox.Text = "99/13/01"
                                           Ok.Focus()
                                           Assert.True(DateBox.Focused)
                                           ' A valid date lets focus move to OK, and this text is
                                           ' what the call returns.
                                           DateBox.Text = "05/09/24"
                                           Ok.Focus()
                                           Taken = Ok.Focused
                                           Ok.PerformClick()
                                       End Sub, Function() MyInput.GetOneDate("")))
        Assert.True(Taken)
    End Sub
End Class
