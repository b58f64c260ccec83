Namespace Customizer
''' <summary>
''' A component that a form's designer places on the form and hands the form to as MainForm.
''' </summary>
Public Class FormsInterface
    Inherits System.ComponentModel.Component

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Container.Add(Me)
    End Sub

    Private _MainForm As Form
    Public Property MainForm() As Form
        Get
            Return _MainForm
        End Get
        Set(ByVal value As Form)
            _MainForm = value
        End Set
    End Property
End Class
End Namespace
