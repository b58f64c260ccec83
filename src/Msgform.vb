' Implements a custom message box. CustomShow builds a fresh Msgform and decodes the MsgBoxStyle
' bit fields to set the button captions, results and images, the Escape button, the default button
' and the icon. It also sets the optional extra text, then shows the form modally and returns the
' clicked button's result. Button images travel through B1Img to B3Img and are applied in Load,
' which also narrows the form when no icon is set. The form is disposed once ShowDialog returns.
Option Explicit On


Partial Friend Class Msgform
    ''' <summary>
    ''' CustomShow fills these before ShowDialog, and Load copies them onto the buttons. Any left
    ''' unset give that button no image.
    ''' </summary>
    Public B1Img, B2Img, B3Img As Bitmap
    ''' <summary>
    ''' WithPictureSize is the designed size. WithoutPictureSize drops the picture box width, so a
    ''' 400-wide form with a 60-wide PicBox becomes 340.
    ''' </summary>
    Dim WithPictureSize, WithoutPictureSize As Size

    Private Sub Msgform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs inside ShowDialog, after CustomShow has set PicBox.Image, so this test sees
        ' the chosen icon.
        WithPictureSize = Me.Size
        WithoutPictureSize = New Size(Me.Width - PicBox.Width, Me.Height)
        If PicBox.Image Is Nothing Then
            Me.Size = WithoutPictureSize
            PicBox.Visible = False
        Else
            Me.Size = WithPictureSize
            PicBox.Visible = True
        End If


        B1Btn.Image = B1Img
        B2Btn.Image = B2Img
        B3Btn.Image = B3Img
    End Sub

    Private Sub AdvancePanel_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AdvancePanel.ExpandedStateChanging
        ' While the panel reports expanded, the height fits the message box plus 110. Otherwise it
        ' also fits EXTBox plus 130, so an 80-high message and a 100-high extra box give 190 or
        ' 310.
        If AdvancePanel.Expanded Then
            Me.Size = New Size(Me.Width, MSGTextBox.Height + 110)
        Else
            Me.Size = New Size(Me.Width, MSGTextBox.Height + Me.EXTBox.Height + 130)
        End If
    End Sub


    Friend Overloads Shared Function CustomShow(ByVal Message As String, ByVal Buttons As Microsoft.VisualBasic.MsgBoxStyle, ByVal ExtraMessage As String, ByVal Title As String) As MsgBoxResult
        Dim MBins As New Msgform

        ' Masking with 15 keeps only the button-set bits. A value matching no case leaves the
        ' designer's buttons untouched.
        Select Case CInt(Buttons) And 15
            Case MsgBoxStyle.AbortRetryIgnore
                MBins.B1Btn.Text = My.Resources.Abort
                MBins.B1Btn.DialogResult = DialogResult.Abort
                MBins.B1Img = My.Resources.CancelPic

                MBins.B2Btn.Text = My.Resources.Retry
                MBins.B2Btn.DialogResult = DialogResult.Retry
                MBins.B2Img = My.Resources.RepeatPic

                MBins.B3Btn.Text = My.Resources.Ignor
                ' The Ignore button reports Ignore; Escape clicks it through CancelButton.
                MBins.B3Btn.DialogResult = DialogResult.Ignore
                MBins.B3Img = My.Resources.IgnorPic

                ' Escape clicks B3Btn here, so the dialog returns Ignore.
                MBins.CancelButton = MBins.B3Btn

            Case MsgBoxStyle.OKCancel
                MBins.B1Btn.Text = My.Resources.OK
                MBins.B1Btn.DialogResult = DialogResult.OK
                MBins.B1Img = My.Resources.CheckMarkPic

                MBins.B2Btn.Visible = False
                MBins.B2Btn.Enabled = False

                MBins.B3Btn.Text = My.Resources.Cancel
                MBins.B3Img = My.Resources.CancelPic
                MBins.B3Btn.DialogResult = DialogResult.Cancel

                MBins.CancelButton = MBins.B3Btn
            ' OkOnly uses the middle button. It is also the cancel button, so Escape returns OK.
            Case MsgBoxStyle.OkOnly
                MBins.B2Btn.Text = My.Resources.OK
                MBins.B2Btn.DialogResult = DialogResult.OK
                MBins.B2Img = My.Resources.CheckMarkPic

                MBins.B1Btn.Visible = False
                MBins.B3Btn.Visible = False
                MBins.B1Btn.Enabled = False
                MBins.B3Btn.Enabled = False

                MBins.CancelButton = MBins.B2Btn
            Case MsgBoxStyle.RetryCancel
                MBins.B1Btn.Text = My.Resources.Retry
                MBins.B1Btn.DialogResult = DialogResult.Retry
                MBins.B1Img = My.Resources.RepeatPic

                MBins.B2Btn.Visible = False
                MBins.B2Btn.Enabled = False

                MBins.B3Btn.Text = My.Resources.Cancel
                MBins.B3Btn.DialogResult = DialogResult.Cancel
                MBins.B3Img = My.Resources.CancelPic

                MBins.CancelButton = MBins.B3Btn
            Case MsgBoxStyle.YesNo
                MBins.B1Btn.Text = My.Resources.Yes
                MBins.B1Btn.DialogResult = DialogResult.Yes
                MBins.B1Img = My.Resources.CheckMarkPic

                MBins.B2Btn.Visible = False
                MBins.B2Btn.Enabled = False

                MBins.B3Btn.Text = My.Resources.No
                MBins.B3Btn.DialogResult = DialogResult.No
                MBins.B3Img = My.Resources.NoImg

                MBins.CancelButton = MBins.B3Btn

            Case MsgBoxStyle.YesNoCancel
                MBins.B1Btn.Text = My.Resources.Yes
                MBins.B1Btn.DialogResult = DialogResult.Yes
                MBins.B1Img = My.Resources.CheckMarkPic

                MBins.B2Btn.Text = My.Resources.No
                MBins.B2Btn.DialogResult = DialogResult.No
                MBins.B2Img = My.Resources.NoImg

                MBins.B3Btn.Text = My.Resources.Cancel
                MBins.B3Btn.DialogResult = DialogResult.Cancel
                MBins.B3Img = My.Resources.CancelPic

                MBins.CancelButton = MBins.B3Btn
        End Select

        ' Fallback default button, kept when the default-button bits match no case below or the
        ' first button is hidden.
        MBins.AcceptButton = IIf(MBins.B1Btn.Enabled, MBins.B1Btn, MBins.B2Btn)

        ' Masking with 896 keeps the default-button bits. DefaultButton1 is zero, so a style with
        ' none of these bits lands in the first case.
        Select Case CInt(Buttons) And 896
            Case MsgBoxStyle.DefaultButton1
                If MBins.B1Btn.Enabled Then
                    MBins.B1Btn.TabIndex = 0
                    MBins.AcceptButton = MBins.B1Btn
                End If

            ' In the two-button sets B2Btn is disabled, so DefaultButton2 falls to B3Btn. For
            ' example, YesNo with DefaultButton2 makes No the default.
            Case MsgBoxStyle.DefaultButton2
                If MBins.B2Btn.Enabled Then
                    MBins.B2Btn.TabIndex = 0
                    MBins.AcceptButton = MBins.B2Btn
                Else
                    MBins.B3Btn.TabIndex = 0
                    MBins.AcceptButton = MBins.B3Btn
                End If

            Case MsgBoxStyle.DefaultButton3
                MBins.B3Btn.TabIndex = 0
                MBins.AcceptButton = MBins.B3Btn
        End Select

        ' Masking with 112 keeps the icon bits. With none of them set, PicBox keeps its designer
        ' image, and Load hides the box if that image is Nothing.
        Select Case CInt(Buttons) And 112
            Case MsgBoxStyle.Question
                MBins.PicBox.Image = My.Resources.questionPic

            Case MsgBoxStyle.Critical
                MBins.PicBox.Image = My.Resources.errorPic

            Case MsgBoxStyle.Exclamation
                MBins.PicBox.Image = My.Resources.warningPic

            Case MsgBoxStyle.Information
                MBins.PicBox.Image = My.Resources.INFOPic

        End Select

        ' Nothing or an empty string hides the whole panel. Otherwise the text goes into EXTBox
        ' and the panel starts collapsed.
        If (ExtraMessage Is Nothing) OrElse (ExtraMessage = "") Then
            MBins.AdvancePanel.Visible = False
        Else
            MBins.AdvancePanel.Visible = True
            MBins.EXTBox.Text = ExtraMessage
            MBins.AdvancePanel.Expanded = False
        End If

        MBins.MSGTextBox.Text = Message
        MBins.Text = Title
        ' The DialogResult values used on these buttons share their numbers with MsgBoxResult, so
        ' the cast maps Yes to Yes, Abort to Abort and so on. Closing the window returns Cancel.
        CustomShow = CType(MBins.ShowDialog, MsgBoxResult)
        ' The result has already been read, so the form is released and never reused.
        MBins.Dispose()

    End Function

End Class
