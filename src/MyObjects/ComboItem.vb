Namespace MyObjects
''' <summary>
''' An item of a choice list: the text shown and the value it stands for.
''' </summary>
Public Class ComboItem
    Private _Text As String
    Private _Value As Object

    Public Sub New(ByVal Text As String, ByVal Value As Object)
        _Text = Text
        _Value = Value
    End Sub

    Public ReadOnly Property Value() As Object
        Get
            Return _Value
        End Get
    End Property

    ''' <summary>
    ''' The text shown in the list.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Text
    End Function

    ''' <summary>
    ''' Puts the items in the combo's list, in their order.
    ''' </summary>
    Public Shared Sub Fill(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit, ByVal Items As Object())
        Combo.Properties.Items.AddRange(Items)
    End Sub
End Class
End Namespace
