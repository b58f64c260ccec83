' Stand-in for the DevExpress WinForms editors, which no package registry serves: only the members
' that TalmeRel's forms use and the repository item that its callers hand in, built on the plain
' WinForms TextBox and ComboBox.

Namespace DevExpress.Utils
    Public Enum HorzAlignment
        Near
        Far
    End Enum

    Public Class AppearanceOptions
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Sub Assign(ByVal Source As AppearanceObject)
            Options.UseTextOptions = Source.Options.UseTextOptions
            TextOptions.HAlignment = Source.TextOptions.HAlignment
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property ShowPlaceHolders As Boolean = True
        Public Property BeepOnError As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum TextEditStyles
        Standard
        HideTextEditor
    End Enum

    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines

        Public Sub New(ByVal Kind As ButtonPredefines)
            Me.Kind = Kind
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>
    ''' The settings of an editor, which a caller can make apart and hand to an editor's Assign.
    ''' </summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property AppearanceFocused As New Utils.AppearanceObject

        Public Overridable Sub Assign(ByVal Item As RepositoryItem)
            Appearance.Assign(Item.Appearance)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public Property NullText As String = ""
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public Property TextEditStyle As Controls.TextEditStyles
        Public ReadOnly Property AppearanceDropDown As New Utils.AppearanceObject
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        ''' <summary>The items of the ComboBoxEdit that owns these settings.</summary>
        Public ReadOnly Property Items As ComboBox.ObjectCollection

        Friend Sub New(ByVal Items As ComboBox.ObjectCollection)
            Me.Items = Items
        End Sub
    End Class

    ''' <summary>
    ''' A lookup's settings: the rows of DataSource are listed by DisplayMember, and the chosen
    ''' row's ValueMember is the editor's value.
    ''' </summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemPopupBase
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public ReadOnly Property AppearanceDropDownHeader As New Utils.AppearanceObject

        Public Overrides Sub Assign(ByVal Item As RepositoryItem)
            MyBase.Assign(Item)
            Dim LookUp As RepositoryItemLookUpEdit = TryCast(Item, RepositoryItemLookUpEdit)
            If LookUp Is Nothing Then Return
            DataSource = LookUp.DataSource
            DisplayMember = LookUp.DisplayMember
            ValueMember = LookUp.ValueMember
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' A text box whose Properties.Mask rules what it takes: a Numeric mask refuses keys that cannot
    ''' make a number, and EditValue is then the number; a RegEx mask refuses, when the box is left,
    ''' text that does not match the whole EditMask.
    ''' </summary>
    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New Repository.RepositoryItemTextEdit
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                If Properties.Mask.MaskType = Mask.MaskType.Numeric Then Return If(Text = "", 0D, CDec(Text))
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Properties.Mask.MaskType = Mask.MaskType.Numeric AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim Wanted As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                Dim Point As String = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
                ' A format that shows no fraction, such as "f0", takes whole numbers only.
                If Not IsNumeric(Wanted & "0") OrElse (Wanted.Contains(Point) AndAlso Not 0.5D.ToString(Properties.Mask.EditMask).Contains(Point)) Then
                    e.Handled = True
                    If Properties.Mask.BeepOnError Then Beep()
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            If Properties.Mask.MaskType = Mask.MaskType.RegEx AndAlso Text <> "" AndAlso
                Not System.Text.RegularExpressions.Regex.IsMatch(Text, "^(?:" & Properties.Mask.EditMask & ")$") Then
                e.Cancel = True
                If Properties.Mask.BeepOnError Then Beep()
            End If
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Function ProcessDialogKey(ByVal KeyData As Keys) As Boolean
            If KeyData = Keys.Enter AndAlso EnterMoveNextControl Then Return Parent.SelectNextControl(Me, True, True, True, True)
            Return MyBase.ProcessDialogKey(KeyData)
        End Function
    End Class

    ''' <summary>
    ''' An editor that lists its choices in a drop-down; EditValue is the one chosen.
    ''' </summary>
    Public Class PopupBaseEdit
        Inherits ComboBox

        Public Property EnterMoveNextControl As Boolean

        Public Overridable Property EditValue As Object
            Get
                Return SelectedItem
            End Get
            Set(ByVal value As Object)
                SelectedItem = value
            End Set
        End Property

        Protected Overrides Function ProcessDialogKey(ByVal KeyData As Keys) As Boolean
            If KeyData = Keys.Enter AndAlso EnterMoveNextControl Then Return Parent.SelectNextControl(Me, True, True, True, True)
            Return MyBase.ProcessDialogKey(KeyData)
        End Function
    End Class

    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox

        Public Sub New()
            Properties = New Repository.RepositoryItemComboBox(Items)
        End Sub
    End Class

    ''' <summary>
    ''' Lists the rows of the data source that its Properties took over through Assign; EditValue is
    ''' the chosen row's ValueMember.
    ''' </summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit

        Public ReadOnly Property Properties As New Repository.RepositoryItemLookUpEdit

        Public Overrides Property EditValue As Object
            Get
                Return SelectedValue
            End Get
            Set(ByVal value As Object)
                SelectedValue = value
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            DisplayMember = Properties.DisplayMember
            ValueMember = Properties.ValueMember
            DataSource = Properties.DataSource
            SelectedIndex = -1
        End Sub
    End Class
End Namespace
