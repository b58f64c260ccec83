<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoBox))
        Me.OK_Button = New System.Windows.Forms.Button
        Me.MSGTextBox = New System.Windows.Forms.TextBox
        Me.PicBox = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.Location = New System.Drawing.Point(164, 291)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(107, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "تایید"
        '
        'MSGTextBox
        '
        Me.MSGTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSGTextBox.Location = New System.Drawing.Point(86, 12)
        Me.MSGTextBox.Multiline = True
        Me.MSGTextBox.Name = "MSGTextBox"
        Me.MSGTextBox.ReadOnly = True
        Me.MSGTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MSGTextBox.Size = New System.Drawing.Size(337, 64)
        Me.MSGTextBox.TabIndex = 2
        Me.MSGTextBox.TabStop = False
        '
        'PicBox
        '
        Me.PicBox.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicBox.Image = CType(resources.GetObject("PicBox.Image"), Object)
        Me.PicBox.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PicBox.Location = New System.Drawing.Point(12, 12)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(68, 64)
        Me.PicBox.SupportThemes = False
        Me.PicBox.TabIndex = 4
        '
        'ListBox
        '
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.Location = New System.Drawing.Point(12, 82)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(411, 199)
        Me.ListBox.TabIndex = 5
        '
        'InfoBox
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(435, 325)
        Me.Controls.Add(Me.ListBox)
        Me.Controls.Add(Me.PicBox)
        Me.Controls.Add(Me.MSGTextBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoBox"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "InfoBox"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents MSGTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PicBox As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents ListBox As System.Windows.Forms.ListBox

#End Region

End Class
