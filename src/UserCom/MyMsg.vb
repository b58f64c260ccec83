Namespace UserCom
Public Class MyMsg

#Region "Custom Message Boxes"

    ''' <summary>
    ''' Shared by every caller of the class; used as the main text when MyErrMsgBox gets an
    ''' exception with an empty ErrMsg.
    ''' </summary>
    Private Shared _DefaultErrMsg As String
    ''' <summary>
    ''' Gets or sets default message for MyErrMsgBox method
    ''' </summary>
    Public Shared Property DefaultErrMsg() As String
        Get
            Return _DefaultErrMsg
        End Get
        Set(value As String)
            _DefaultErrMsg = value
        End Set
    End Property

    ''' <summary>
    ''' MyMsgBox and MyInfoBox use this title only when Title is Nothing; an empty string passed as
    ''' Title is kept as it is.
    ''' </summary>
    Private Shared _DefaultTitle As String
    ''' <summary>
    ''' Gets or sets default Title of this class methods.
    ''' </summary>
    Public Shared Property DefaultTitle() As String
        Get
            Return _DefaultTitle
        End Get
        Set(value As String)
            _DefaultTitle = value
        End Set
    End Property
    Public Shared Function MyMsgBox(ByVal Message As String, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal ExtendedMessage As String = "", Optional ByVal Title As String = Nothing) As MsgBoxResult
        If Title Is Nothing Then Title = _DefaultTitle
        Return Msgform.CustomShow(Message, Buttons, ExtendedMessage, Title)
    End Function
    ''' <summary>
    ''' Title is left as Nothing, so error boxes from this overload always show DefaultTitle.
    ''' </summary>
    Public Shared Sub MyErrMsgBox(ByVal ErrMsg As String, Optional ByVal EXMsg As String = Nothing)
        MyMsgBox(ErrMsg, MsgBoxStyle.Critical, EXMsg)
    End Sub

    Public Shared Sub MyInfoBox(ByVal Message As String, ByVal CollectionStr As Collection, Optional ByVal Title As String = Nothing)
        If Title Is Nothing Then Title = _DefaultTitle
        InfoBox.CustomShow(Message, CollectionStr, Title)
    End Sub
    Public Shared Sub MyErrMsgBox(ByVal Err As Exception, Optional ByVal ErrMsg As String = "", Optional ByVal DontUseDefaultMsg As Boolean = False)
        ' These two exception types return without showing anything, so a canceled operation
        ' produces no box.
        If TypeOf Err Is TalmeRel.MyObjects.NullException _
            Or TypeOf Err Is TalmeRel.MyObjects.UserCanceledException Then Return
        ' SQL errors numbered above 50000 are shown as the user's message: Number 50001 displays
        ' Err.Message itself, while 50000 or below gets the default text with Err.Message as the
        ' extended detail.
        DontUseDefaultMsg = DontUseDefaultMsg Or (TypeOf Err Is SqlClient.SqlException AndAlso CType(Err, SqlClient.SqlException).Number > 50000)

        DontUseDefaultMsg = DontUseDefaultMsg Or TypeOf Err Is TalmeRel.MyObjects.CustomException
        If DontUseDefaultMsg Then
            ' With a caller message, that message is the main text and Err.Message becomes the
            ' detail; otherwise Err.Message stands alone.
            If ErrMsg <> "" Then
                MyErrMsgBox(ErrMsg, Err.Message)
            Else
                MyErrMsgBox(Err.Message)
            End If
        Else
            ' An empty ErrMsg falls back to DefaultErrMsg, and the exception text always goes to
            ' the extended part.
            If ErrMsg = String.Empty Then ErrMsg = DefaultErrMsg
            MyErrMsgBox(ErrMsg, Err.Message)
        End If
    End Sub

#End Region
End Class
End Namespace
