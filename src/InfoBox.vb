''' <summary>
''' Modal dialog that shows a message, a title and a bound list of items, returning an OK result
''' when its button closes it.
''' </summary>
Friend Class InfoBox
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Public Shared Sub CustomShow(ByVal Message As String, ByVal CollectionStr As Collection, ByVal Title As String)
        Dim FrmObeject As New InfoBox
        FrmObeject.MSGTextBox.Text = Message
        FrmObeject.Text = Title
        FrmObeject.ListBox.DataSource = CollectionStr
        FrmObeject.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the form is disposed only after use.
        FrmObeject.Dispose()
    End Sub

End Class
