' Stand-in for the Infragistics WinForms controls, which no package registry serves: only the
' members that TalmeRel's forms use, built on the plain WinForms controls.

Namespace Infragistics.Win.UltraWinEditors
    ''' <summary>
    ''' A picture box, as Msgform and InfoBox show their icon in.
    ''' </summary>
    Public Class UltraPictureBox
        Inherits PictureBox
        Public Property BorderShadowColor As Color
        Public Property ImageTransparentColor As Color
        Public Property SupportThemes As Boolean
    End Class
End Namespace

Namespace Infragistics.Win.Misc
    Public Enum GroupBoxCaptionAlignment
        Near
        Center
        Far
    End Enum

    Public Enum GroupBoxExpansionIndicator
        None
        Near
        Far
    End Enum

    ''' <summary>
    ''' A group box that collapses to its caption and expands to ExpandedSize, when its caption is
    ''' clicked or Expanded is set.
    ''' </summary>
    Public Class UltraExpandableGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property ExpansionIndicator As GroupBoxExpansionIndicator
        Public Property SupportThemes As Boolean
        Public Property ExpandedSize As Size

        ''' <summary>
        ''' Raised before the state flips, so Expanded still holds the old state; Cancel keeps it.
        ''' </summary>
        Public Event ExpandedStateChanging As CancelEventHandler

        Private _Expanded As Boolean = True
        Public Property Expanded As Boolean
            Get
                Return _Expanded
            End Get
            Set(ByVal value As Boolean)
                If value = _Expanded Then Return
                Dim e As New CancelEventArgs
                RaiseEvent ExpandedStateChanging(Me, e)
                If e.Cancel Then Return
                _Expanded = value
                For Each Child As Control In Controls
                    Child.Visible = value
                Next
                Height = If(value, ExpandedSize.Height, DisplayRectangle.Top)
            End Set
        End Property

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Y < DisplayRectangle.Top Then Expanded = Not Expanded
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel
    End Class
End Namespace
