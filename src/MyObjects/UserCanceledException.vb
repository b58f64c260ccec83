Namespace MyObjects
''' <summary>
''' Carries the UserCancelError resource text; MyMsg.MyErrMsgBox shows nothing for it.
''' </summary>
Public Class UserCanceledException
    Inherits System.ApplicationException
    Public Sub New()
        MyBase.New(My.Resources.UserCancelError)
    End Sub
End Class


End Namespace
