<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Msgform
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.B2Btn = New System.Windows.Forms.Button()
        Me.B3Btn = New System.Windows.Forms.Button()
        Me.B1Btn = New System.Windows.Forms.Button()
        Me.MSGTextBox = New System.Windows.Forms.TextBox()
        Me.PicBox = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.AdvancePanel = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.EXTBox = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AdvancePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvancePanel.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.B2Btn, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B3Btn, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.B1Btn, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 227)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(389, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'B2Btn
        '
        Me.B2Btn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B2Btn.DialogResult = System.Windows.Forms.DialogResult.None
        Me.B2Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B2Btn.Location = New System.Drawing.Point(151, 3)
        Me.B2Btn.Name = "B2Btn"
        Me.B2Btn.Size = New System.Drawing.Size(90, 23)
        Me.B2Btn.TabIndex = 1
        Me.B2Btn.Text = "B2"
        '
        'B3Btn
        '
        Me.B3Btn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B3Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B3Btn.Location = New System.Drawing.Point(21, 3)
        Me.B3Btn.Name = "B3Btn"
        Me.B3Btn.Size = New System.Drawing.Size(90, 23)
        Me.B3Btn.TabIndex = 2
        Me.B3Btn.Text = "B3"
        '
        'B1Btn
        '
        Me.B1Btn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.B1Btn.DialogResult = System.Windows.Forms.DialogResult.None
        Me.B1Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B1Btn.Location = New System.Drawing.Point(280, 3)
        Me.B1Btn.Name = "B1Btn"
        Me.B1Btn.Size = New System.Drawing.Size(90, 23)
        Me.B1Btn.TabIndex = 0
        Me.B1Btn.Text = "B1"
        '
        'MSGTextBox
        '
        Me.MSGTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MSGTextBox.Location = New System.Drawing.Point(91, 12)
        Me.MSGTextBox.Multiline = True
        Me.MSGTextBox.Name = "MSGTextBox"
        Me.MSGTextBox.ReadOnly = True
        Me.MSGTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MSGTextBox.Size = New System.Drawing.Size(309, 64)
        Me.MSGTextBox.TabIndex = 1
        Me.MSGTextBox.TabStop = False
        '
        'PicBox
        '
        Me.PicBox.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicBox.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PicBox.Location = New System.Drawing.Point(8, 12)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(77, 64)
        Me.PicBox.SupportThemes = False
        Me.PicBox.TabIndex = 3
        '
        'AdvancePanel
        '
        Me.AdvancePanel.CaptionAlignment = CType(2, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.AdvancePanel.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.AdvancePanel.ExpandedSize = New System.Drawing.Size(390, 139)
        Me.AdvancePanel.ExpansionIndicator = CType(1, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.AdvancePanel.Location = New System.Drawing.Point(12, 82)
        Me.AdvancePanel.Name = "AdvancePanel"
        Me.AdvancePanel.Size = New System.Drawing.Size(390, 139)
        Me.AdvancePanel.SupportThemes = False
        Me.AdvancePanel.TabIndex = 7
        Me.AdvancePanel.Text = "توضیحات"
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.EXTBox)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(384, 117)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'EXTBox
        '
        Me.EXTBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EXTBox.BackColor = System.Drawing.Color.White
        Me.EXTBox.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.EXTBox.Location = New System.Drawing.Point(3, 3)
        Me.EXTBox.Multiline = True
        Me.EXTBox.Name = "EXTBox"
        Me.EXTBox.ReadOnly = True
        Me.EXTBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EXTBox.Size = New System.Drawing.Size(378, 111)
        Me.EXTBox.TabIndex = 1
        Me.EXTBox.TabStop = False
        '
        'Msgform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 268)
        Me.Controls.Add(Me.PicBox)
        Me.Controls.Add(Me.MSGTextBox)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.AdvancePanel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Msgform"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Msgform"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AdvancePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancePanel.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents B3Btn As System.Windows.Forms.Button
    Friend WithEvents B1Btn As System.Windows.Forms.Button
    Friend WithEvents MSGTextBox As System.Windows.Forms.TextBox
    Friend WithEvents B2Btn As System.Windows.Forms.Button
    Friend WithEvents PicBox As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents AdvancePanel As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents EXTBox As System.Windows.Forms.TextBox
End Class
