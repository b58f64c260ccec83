''' <summary>
''' A modal prompt whose shared MyInputBox overloads each build a fresh form, reveal one editor (a
''' lookup configured from a repository item, a text editor with an optional numeric mask, or a
''' combo), and block on ShowDialog. The OK and Cancel handlers set DialogResult before closing. The
''' overloads check DialogResult after the dialog returns, giving the editor's value on OK and the
''' caller's cancel value otherwise. Each overload disposes the form it created.
''' </summary>
Friend Class InputForm


    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' A repository item takes precedence, and then MaskFormat and DefaultValue are ignored. Editor
    ''' is typed as Object, so Visible, Focus and EditValue bind late to whichever editor was
    ''' chosen.
    ''' </summary>
    Public Shared Function MyInputBox(ByVal Message As String, ByVal DefaultValue As Object, ByVal CancelValue As Object, ByVal MaskFormat As String, Optional ByVal RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem = Nothing) As Object
        Dim InputFom As New TalmeRel.InputForm
        Dim Editor As Object = Nothing
        InputFom.MsgLbl.Text = Message
        If Not RepositoryItem Is Nothing Then
            InputFom.LookUpEditor.Properties.Assign(RepositoryItem)
            InputFom.LookUpEditor.Properties.Appearance.Assign(RepositoryItem.Appearance)
            Editor = InputFom.LookUpEditor
        Else
            If MaskFormat IsNot Nothing Then
                ' Because the mask type is fixed to Numeric, MaskFormat must be a numeric format
                ' string.
                InputFom.NormalEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                InputFom.NormalEditor.Properties.Mask.EditMask = MaskFormat
                InputFom.NormalEditor.Properties.Mask.UseMaskAsDisplayFormat = True
            End If
            InputFom.NormalEditor.Text = DefaultValue
            Editor = InputFom.NormalEditor

        End If
        Editor.Visible = True
        Editor.TabIndex = 0
        Editor.Focus()
        InputFom.ShowDialog()
        If InputFom.DialogResult = DialogResult.OK Then
            MyInputBox = Editor.EditValue
        Else
            MyInputBox = CancelValue
        End If
        InputFom.Dispose()
    End Function
    ''' <summary>
    ''' Items go through MyObjects.ComboItem.Fill, and the result reads Value from the selected item
    ''' through a late-bound call.
    ''' </summary>
    Public Shared Function MyInputBox(ByVal Message As String, ByVal DefaultIndex As Integer, ByVal CancelValue As Object, ByVal Items As Object()) As Object
        Dim InputFom As New TalmeRel.InputForm
        InputFom.MsgLbl.Text = Message
        MyObjects.ComboItem.Fill(InputFom.ComboEditor, Items)
        InputFom.ComboEditor.SelectedIndex = DefaultIndex
        InputFom.ComboEditor.Visible = True
        InputFom.ComboEditor.TabIndex = 0
        InputFom.ComboEditor.Focus()
        InputFom.ShowDialog()
        If InputFom.DialogResult = DialogResult.OK Then
            MyInputBox = InputFom.ComboEditor.SelectedItem.Value
        Else
            MyInputBox = CancelValue
        End If
        InputFom.Dispose()
    End Function

    Private Sub NormalEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalEditor.Enter
        ' Selecting all on entry means typing replaces the default value instead of appending to
        ' it.
        sender.SelectAll()
    End Sub
End Class
