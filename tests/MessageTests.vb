Imports TalmeRel.MyObjects
Imports TalmeRel.UserCom

''' <summary>
''' Opens MyMsg's message, error and info boxes through Drive and checks what they show and what
''' they return.
''' </summary>
Public Class MessageTests
    ''' <summary>
    ''' Each row gives a button style, the button control to click, its caption and the result
    ''' expected; B1, B2 and B3 are positions, so OkOnly's single button and YesNoCancel's No both
    ''' sit on B2.
    ''' </summary>
    <Theory>
    <InlineData(MsgBoxStyle.OkOnly, "B2Btn", "قبول", MsgBoxResult.Ok)>
    <InlineData(MsgBoxStyle.OkCancel, "B3Btn", "انصراف", MsgBoxResult.Cancel)>
    <InlineData(MsgBoxStyle.AbortRetryIgnore, "B1Btn", "ترک کردن", MsgBoxResult.Abort)>
    <InlineData(MsgBoxStyle.AbortRetryIgnore, "B3Btn", "صرف نظر کردن", MsgBoxResult.Ignore)>
    <InlineData(MsgBoxStyle.YesNoCancel, "B2Btn", "خیر", MsgBoxResult.No)>
    <InlineData(MsgBoxStyle.YesNo, "B1Btn", "بلی", MsgBoxResult.Yes)>
    <InlineData(MsgBoxStyle.RetryCancel, "B1Btn", "تکرار", MsgBoxResult.Retry)>
    Public Sub MyMsgBox_ReturnsTheButtonClicked(ByVal Buttons As MsgBoxStyle, ByVal Button As String, ByVal Caption As String, ByVal Expected As MsgBoxResult)
        Assert.Equal(Expected, Drive(Sub(Box)
                                         ' The caption is checked first, so a button that returns
                                         ' the right result under a wrong label still fails.
                                         Assert.Equal(Caption, Find(Of Button)(Box, Button).Text)
                                         Click(Box, Button)
                                     End Sub, Function() MyMsg.MyMsgBox("پیام", Buttons)))
    End Sub

    ''' <summary>
    ''' With no DefaultButton flag the first button is the default, so OkCancel gives Ok;
    ''' DefaultButton2 and DefaultButton3 move it to No and Cancel.
    ''' </summary>
    <Theory>
    <InlineData(MsgBoxStyle.OkOnly, MsgBoxResult.Ok)>
    <InlineData(MsgBoxStyle.OkCancel, MsgBoxResult.Ok)>
    <InlineData(MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton2, MsgBoxResult.No)>
    <InlineData(MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, MsgBoxResult.No)>
    <InlineData(MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, MsgBoxResult.Cancel)>
    Public Sub MyMsgBox_EnterClicksTheDefaultButton(ByVal Buttons As MsgBoxStyle, ByVal Expected As MsgBoxResult)
        ' Enter clicks the form's AcceptButton.
        Assert.Equal(Expected, Drive(Sub(Box)
                                         ' Clicking the AcceptButton, as Enter would, must itself
                                         ' set DialogResult, which ends the modal call; its result
                                         ' is then checked against the row.
                                         Box.AcceptButton.PerformClick()
                                         Assert.NotEqual(DialogResult.None, Box.DialogResult)
                                     End Sub, Function() MyMsg.MyMsgBox("پیام", Buttons)))
    End Sub

    <Theory>
    <InlineData(MsgBoxStyle.Question, True)>
    <InlineData(MsgBoxStyle.OkOnly, False)>
    Public Sub MyMsgBox_ShowsTheIconAndKeepsMessageAndButtonInsideTheBox(ByVal Buttons As MsgBoxStyle, ByVal WithIcon As Boolean)
        ' Question style shows the icon in PicBox and OkOnly hides it; in both cases the message
        ' and the OK button must fit in the client area.
        Drive(Sub(Box)
                  Dim Ok As Button = Find(Of Button)(Box, "B2Btn")
                  Assert.Equal(WithIcon, Find(Of PictureBox)(Box, "PicBox").Visible)
                  Assert.True(Box.ClientRectangle.Contains(Find(Of TextBox)(Box, "MSGTextBox").Bounds))
                  ' The button's rectangle goes through screen coordinates because it may sit in a
                  ' nested container, whose Bounds are relative to that parent rather than to the
                  ' form.
                  Assert.True(Box.ClientRectangle.Contains(Box.RectangleToClient(Ok.RectangleToScreen(Ok.ClientRectangle))))
                  Ok.PerformClick()
              End Sub, Function() MyMsg.MyMsgBox("پیام", Buttons))
    End Sub

    <Fact>
    Public Sub MyMsgBox_ShowsTheExtraMessageInAPanelThatExpands()
        ' The third argument is extra text, kept in EXTBox inside AdvancePanel, and the fourth is
        ' the title.
        Drive(Sub(Box)
                  ' Held as Object so that Expanded is set below by late binding.
                  Dim Panel As Object = Find(Of Control)(Box, "AdvancePanel")
                  Dim Extra As TextBox = Find(Of TextBox)(Box, "EXTBox")
                  Assert.Equal("عنوان", Box.Text)
                  Assert.Equal("جزئیات", Extra.Text)
                  Assert.False(Extra.Visible)
                  Dim Collapsed As Integer = Box.Height
                  ' Expanding shows the hidden extra text and must make the form taller than it
                  ' was when collapsed.
                  Panel.Expanded = True
                  Assert.True(Extra.Visible)
                  Assert.True(Box.Height > Collapsed)
                  Click(Box, "B2Btn")
              End Sub, Function() MyMsg.MyMsgBox("پیام", MsgBoxStyle.Information, "جزئیات", "عنوان"))
    End Sub

    <Fact>
    Public Sub MyErrMsgBox_ShowsTheMessageWithTheErrorIcon()
        ' With two strings, the first is the message and the second the extra text, and the icon
        ' is shown.
        Drive(Sub(Box)
                  Assert.True(Find(Of PictureBox)(Box, "PicBox").Visible)
                  Assert.Equal("خطا", Find(Of TextBox)(Box, "MSGTextBox").Text)
                  Assert.Equal("جزئیات", Find(Of TextBox)(Box, "EXTBox").Text)
                  Click(Box, "B2Btn")
              End Sub, Sub() MyMsg.MyErrMsgBox("خطا", "جزئیات"))
    End Sub

    ''' <summary>The message and the extra text of the error box shown, or Nothing when none is.</summary>
    Private Shared Function ErrorBoxFor(ByVal Err As Exception) As String()
        ' Stays Nothing when no box opens, because Drive's timer acts only once a form is open and
        ' is disposed when the call returns.
        Dim Shown As String() = Nothing
        Drive(Sub(Box)
                  Shown = {Find(Of TextBox)(Box, "MSGTextBox").Text, Find(Of TextBox)(Box, "EXTBox").Text}
                  Click(Box, "B2Btn")
              End Sub, Sub() MyMsg.MyErrMsgBox(Err))
        Return Shown
    End Function

    <Fact>
    Public Sub MyErrMsgBox_OfAnException_ShowsTheMessageMeantForTheUser()
        MyMsg.DefaultErrMsg = "خطای پیش بینی نشده"
        ' NullException and UserCanceledException open no box; a CustomException shows its own
        ' message with empty extra text; an IOException shows DefaultErrMsg with its own message
        ' as the extra text.
        Assert.Null(ErrorBoxFor(New NullException))
        Assert.Null(ErrorBoxFor(New UserCanceledException))
        Assert.Equal({"موجودی کافی نیست", ""}, ErrorBoxFor(New CustomException("موجودی کافی نیست")))
        Assert.Equal({"خطای پیش بینی نشده", "Disk full"}, ErrorBoxFor(New IO.IOException("Disk full")))
    End Sub

    <Fact>
    Public Sub MyInfoBox_ListsTheItemsOfTheCollection()
        Dim Items As New Collection
        Items.Add("الف")
        Items.Add("ب")
        Drive(Sub(Box)
                  Dim List As ListBox = Find(Of ListBox)(Box, "ListBox")
                  Assert.Equal("عنوان", Box.Text)
                  Assert.Equal("پیام", Find(Of TextBox)(Box, "MSGTextBox").Text)
                  ' Compares the text shown for each list item, in the collection's order.
                  Assert.Equal({"الف", "ب"}, List.Items.Cast(Of Object).Select(Function(Item) List.GetItemText(Item)))
                  ' The info box closes through OK_Button rather than B2Btn.
                  Click(Box, "OK_Button")
              End Sub, Sub() MyMsg.MyInfoBox("پیام", Items, "عنوان"))
    End Sub
End Class
