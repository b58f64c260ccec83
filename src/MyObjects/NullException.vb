Namespace MyObjects
''' <summary>
''' Stops an operation with nothing to tell the user: MyErrMsgBox passes it over silently.
''' </summary>
Public Class NullException
    Inherits System.ApplicationException
End Class
End Namespace
