Namespace MyObjects
''' <summary>
''' Carries a message meant for the user, which MyErrMsgBox shows in place of DefaultErrMsg.
''' </summary>
Public Class CustomException
    Inherits System.ApplicationException
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
End Namespace
