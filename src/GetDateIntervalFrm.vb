''' <summary>
''' Dialog that collects either a date range or a single date as masked text. The load handler
''' applies the shared date mask to all three boxes, and the properties read and write the box text
''' directly. The OK and Cancel buttons set DialogResult, which closes the dialog when it is shown
''' modally.
''' </summary>
Friend Class GetDateIntervalFrm
    Public Property FirstDate() As String
        Get
            Return FirstDateBox.Text
        End Get
        Set(ByVal value As String)
            FirstDateBox.Text = value
        End Set
    End Property

    Public Property SeccondDate() As String
        Get
            Return SeccondDateBox.Text
        End Get
        Set(ByVal value As String)
            SeccondDateBox.Text = value
        End Set
    End Property
    Public Property SingleDate() As String
        Get
            Return DateBox.Text
        End Get
        Set(ByVal value As String)
            DateBox.Text = value
        End Set
    End Property
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The box text is not checked here; callers read FirstDate, SeccondDate or SingleDate after
    ''' OK.
    ''' </summary>
    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GetDateIntervalFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Customizer.Objects.DateBoxMaskSetting(SeccondDateBox)
        Customizer.Objects.DateBoxMaskSetting(FirstDateBox)
        Customizer.Objects.DateBoxMaskSetting(DateBox)
    End Sub
End Class
