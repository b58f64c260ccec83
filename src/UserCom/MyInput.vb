' Shared helpers that open modal input dialogs and return what the user entered. Value prompts go
' to InputForm.MyInputBox, and the overloads choose a display mask from the default value's type.
' When an exception occurs, they report it through MyMsg.MyErrMsgBox and return the caller's
' cancel value. Date prompts reuse GetDateIntervalFrm, showing either its two range boxes or its
' single date box. The entered values are read back from the form's properties after ShowDialog
' returns.
Namespace UserCom
Public Class MyInput
    ''' <summary>
    ''' Shared mask for Decimal defaults when no mask is passed; changing it affects every later
    ''' call.
    ''' </summary>
    Private Shared _CurencyMask As String = "c"
    Public Shared Property CurencyMask() As String
        Get
            Return _CurencyMask
        End Get
        Set(ByVal value As String)
            _CurencyMask = value
        End Set
    End Property

    Public Shared Function MyInputBox(ByVal Message As String, ByVal Defaultindex As Integer, ByVal CancelValue As Object, ByVal Items As TalmeRel.MyObjects.ComboItem()) As Object
        Try
            ' Exceptions are reported to the user and turned into the cancel value instead of
            ' propagating.
            Return InputForm.MyInputBox(Message, Defaultindex, CancelValue, Items)
        Catch ex As Exception
            MyMsg.MyErrMsgBox(ex, "", False)
            Return CancelValue
        End Try
    End Function

    Public Shared Function MyInputBox(ByVal Message As String, ByVal DefaultValue As Object,
          Optional ByVal CancelValue As Object = Nothing, Optional ByVal MaskFormatString As String = Nothing, Optional ByVal RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem = Nothing) As Object
        Try
            ' A supplied repository item takes precedence, and the mask argument is forwarded
            ' unchanged with it.
            If RepositoryItem IsNot Nothing Then
                Return InputForm.MyInputBox(Message, DefaultValue, CancelValue, MaskFormatString, RepositoryItem)
            End If
            If MaskFormatString Is Nothing Then
                ' Example: a default of 12.5D gets the currency mask, 42 gets f0 (no decimals),
                ' and a String gets no mask.
                If TypeOf DefaultValue Is Decimal Then
                    Return InputForm.MyInputBox(Message, DefaultValue, CancelValue, _CurencyMask, Nothing)
                ElseIf TypeOf DefaultValue Is Integer Or TypeOf DefaultValue Is Long Or TypeOf DefaultValue Is Short Then
                    Return InputForm.MyInputBox(Message, DefaultValue, CancelValue, "f0", Nothing)
                End If
                Return InputForm.MyInputBox(Message, DefaultValue, CancelValue, Nothing, Nothing)
            Else
                Return InputForm.MyInputBox(Message, DefaultValue, CancelValue, MaskFormatString, Nothing)
            End If
        Catch ex As Exception
            MyMsg.MyErrMsgBox(ex, "", False)
            Return CancelValue
        End Try
    End Function

    Public Structure DateItem
        Dim FirstDate As String
        Dim SeccondDate As String
        Dim Filled As Boolean
    End Structure

    Public Shared Function GetTowDates(ByVal First As String, ByVal Seccond As String) As DateItem
        Dim Dt As New DateItem
        Try
            Dim Frm As New GetDateIntervalFrm
            Frm.FirstDateBox.Visible = True
            Frm.FirstLbl.Visible = True
            Frm.SeccondDateBox.Visible = True
            Frm.SeccondLbl.Visible = True
            Frm.DateBox.Visible = False
            Frm.DateLbl.Visible = False

            Frm.FirstDate = First
            Frm.SeccondDate = Seccond
            Frm.ShowDialog()
            Dt.FirstDate = Frm.FirstDate
            Dt.SeccondDate = Frm.SeccondDate
            ' Filled is True whenever no exception occurred, including when the user closes the
            ' dialog without changing the dates.
            Dt.Filled = True
            Frm.Dispose()
        Catch ex As Exception
            MyMsg.MyErrMsgBox(ex, "", False)
        End Try
        Return Dt
    End Function

    Public Shared Function GetOneDate(ByVal SingleDate As String) As String
        Dim Str As String = Nothing
        Try
            Dim Frm As New GetDateIntervalFrm
            Frm.FirstDateBox.Visible = False
            Frm.FirstLbl.Visible = False
            Frm.SeccondDateBox.Visible = False
            Frm.SeccondLbl.Visible = False
            Frm.DateBox.Visible = True
            Frm.DateLbl.Visible = True
            Frm.SingleDate = SingleDate
            Frm.ShowDialog()
            Str = Frm.SingleDate
            Frm.Dispose()
        Catch ex As Exception
            MyMsg.MyErrMsgBox(ex, "", False)
        End Try
        ' Returns Nothing if an exception occurred before the form's value was read.
        Return Str
    End Function



End Class
End Namespace
