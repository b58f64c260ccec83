<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputForm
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
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.OkBtn = New System.Windows.Forms.Button
        Me.MsgLbl = New System.Windows.Forms.Label
        Me.LookUpEditor = New DevExpress.XtraEditors.LookUpEdit
        Me.NormalEditor = New DevExpress.XtraEditors.TextEdit
        Me.ComboEditor = New DevExpress.XtraEditors.ComboBoxEdit
        Me.FormCustomiser1 = New TalmeRel.Customizer.FormsInterface(Me.components)
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NormalEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CancelBtn
        '
        Me.CancelBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CancelBtn.Location = New System.Drawing.Point(12, 109)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(90, 23)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "انصراف"
        '
        'OkBtn
        '
        Me.OkBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OkBtn.Location = New System.Drawing.Point(270, 109)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(90, 23)
        Me.OkBtn.TabIndex = 3
        Me.OkBtn.Text = "تایید"
        '
        'MsgLbl
        '
        Me.MsgLbl.Location = New System.Drawing.Point(12, 9)
        Me.MsgLbl.Name = "MsgLbl"
        Me.MsgLbl.Size = New System.Drawing.Size(349, 29)
        Me.MsgLbl.TabIndex = 3
        Me.MsgLbl.Text = "Label1"
        '
        'LookUpEditor
        '
        Me.LookUpEditor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookUpEditor.EnterMoveNextControl = True
        Me.LookUpEditor.Location = New System.Drawing.Point(33, 50)
        Me.LookUpEditor.Name = "LookUpEditor"
        Me.LookUpEditor.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEditor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEditor.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.LookUpEditor.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LookUpEditor.Properties.AppearanceDropDownHeader.Options.UseTextOptions = True
        Me.LookUpEditor.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LookUpEditor.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.LookUpEditor.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LookUpEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditor.Properties.NullText = ""
        Me.LookUpEditor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEditor.Size = New System.Drawing.Size(295, 20)
        Me.LookUpEditor.TabIndex = 2
        Me.LookUpEditor.Visible = False
        '
        'NormalEditor
        '
        Me.NormalEditor.EditValue = ""
        Me.NormalEditor.EnterMoveNextControl = True
        Me.NormalEditor.Location = New System.Drawing.Point(33, 50)
        Me.NormalEditor.Name = "NormalEditor"
        Me.NormalEditor.Properties.Mask.BeepOnError = True
        Me.NormalEditor.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NormalEditor.Size = New System.Drawing.Size(295, 20)
        Me.NormalEditor.TabIndex = 1
        Me.NormalEditor.Visible = False
        '
        'ComboEditor
        '
        Me.ComboEditor.EditValue = ""
        Me.ComboEditor.EnterMoveNextControl = True
        Me.ComboEditor.Location = New System.Drawing.Point(33, 50)
        Me.ComboEditor.Name = "ComboEditor"
        Me.ComboEditor.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboEditor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComboEditor.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.ComboEditor.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComboEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboEditor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboEditor.Size = New System.Drawing.Size(295, 20)
        Me.ComboEditor.TabIndex = 0
        Me.ComboEditor.Visible = False
        '
        'FormCustomiser1
        '
        Me.FormCustomiser1.MainForm = Me
        '
        'InputForm
        '
        Me.AcceptButton = Me.OkBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(372, 144)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.MsgLbl)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.ComboEditor)
        Me.Controls.Add(Me.NormalEditor)
        Me.Controls.Add(Me.LookUpEditor)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "دریافت اطلاعات"
        Me.TopMost = True
        CType(Me.LookUpEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NormalEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents OkBtn As System.Windows.Forms.Button
    Private WithEvents CancelBtn As System.Windows.Forms.Button
    Public WithEvents MsgLbl As System.Windows.Forms.Label
    Public WithEvents LookUpEditor As DevExpress.XtraEditors.LookUpEdit
    Public WithEvents ComboEditor As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents NormalEditor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormCustomiser1 As TalmeRel.Customizer.FormsInterface
End Class
