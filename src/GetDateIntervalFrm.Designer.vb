Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetDateIntervalFrm
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SeccondLbl = New System.Windows.Forms.Label
        Me.FirstLbl = New System.Windows.Forms.Label
        Me.OkBtn = New System.Windows.Forms.Button
        Me.SeccondDateBox = New DevExpress.XtraEditors.TextEdit
        Me.FirstDateBox = New DevExpress.XtraEditors.TextEdit
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.DateBox = New DevExpress.XtraEditors.TextEdit
        Me.DateLbl = New System.Windows.Forms.Label
        Me.FormCustomiser1 = New TalmeRel.Customizer.FormsInterface(Me.components)
        CType(Me.SeccondDateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstDateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SeccondLbl
        '
        Me.SeccondLbl.AutoSize = True
        Me.SeccondLbl.BackColor = System.Drawing.Color.Transparent
        Me.SeccondLbl.Location = New System.Drawing.Point(136, 56)
        Me.SeccondLbl.Name = "SeccondLbl"
        Me.SeccondLbl.Size = New System.Drawing.Size(13, 13)
        Me.SeccondLbl.TabIndex = 6
        Me.SeccondLbl.Text = "تا"
        Me.SeccondLbl.Visible = False
        '
        'FirstLbl
        '
        Me.FirstLbl.AutoSize = True
        Me.FirstLbl.BackColor = System.Drawing.Color.Transparent
        Me.FirstLbl.Location = New System.Drawing.Point(136, 19)
        Me.FirstLbl.Name = "FirstLbl"
        Me.FirstLbl.Size = New System.Drawing.Size(14, 13)
        Me.FirstLbl.TabIndex = 7
        Me.FirstLbl.Text = "از"
        Me.FirstLbl.Visible = False
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(120, 88)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(54, 23)
        Me.OkBtn.TabIndex = 3
        Me.OkBtn.Text = "تایید"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'seccondDateBox
        '
        Me.SeccondDateBox.EnterMoveNextControl = True
        Me.SeccondDateBox.Location = New System.Drawing.Point(27, 53)
        Me.SeccondDateBox.Name = "SeccondDateBox"
        Me.SeccondDateBox.Size = New System.Drawing.Size(103, 20)
        Me.SeccondDateBox.TabIndex = 2
        Me.SeccondDateBox.Visible = False
        '
        'firstDateBox
        '
        Me.FirstDateBox.EnterMoveNextControl = True
        Me.FirstDateBox.Location = New System.Drawing.Point(27, 16)
        Me.FirstDateBox.Name = "FirstDateBox"
        Me.FirstDateBox.Size = New System.Drawing.Size(103, 20)
        Me.FirstDateBox.TabIndex = 0
        Me.FirstDateBox.Visible = False
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(12, 88)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(54, 23)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "انصراف"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'DateBox
        '
        Me.DateBox.EnterMoveNextControl = True
        Me.DateBox.Location = New System.Drawing.Point(27, 34)
        Me.DateBox.Name = "DateBox"
        Me.DateBox.Size = New System.Drawing.Size(103, 20)
        Me.DateBox.TabIndex = 1
        Me.DateBox.Visible = False
        '
        'DateLbl
        '
        Me.DateLbl.AutoSize = True
        Me.DateLbl.BackColor = System.Drawing.Color.Transparent
        Me.DateLbl.Location = New System.Drawing.Point(136, 37)
        Me.DateLbl.Name = "DateLbl"
        Me.DateLbl.Size = New System.Drawing.Size(28, 13)
        Me.DateLbl.TabIndex = 7
        Me.DateLbl.Text = "تاریخ"
        Me.DateLbl.Visible = False
        '
        'FormCustomiser1
        '
        Me.FormCustomiser1.MainForm = Me
        '
        'GetDateIntervalFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(186, 123)
        Me.Controls.Add(Me.SeccondLbl)
        Me.Controls.Add(Me.DateLbl)
        Me.Controls.Add(Me.FirstLbl)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.SeccondDateBox)
        Me.Controls.Add(Me.DateBox)
        Me.Controls.Add(Me.FirstDateBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "GetDateIntervalFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "دریافت اطلاعات"
        CType(Me.SeccondDateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstDateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SeccondLbl As System.Windows.Forms.Label
    Friend WithEvents FirstLbl As System.Windows.Forms.Label
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents SeccondDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents DateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLbl As System.Windows.Forms.Label
    Friend WithEvents FormCustomiser1 As Customizer.FormsInterface
End Class
