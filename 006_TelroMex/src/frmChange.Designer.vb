<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChange
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkColor = New DevExpress.XtraEditors.CheckEdit()
        Me.cboColor = New DevExpress.XtraEditors.ColorEdit()
        Me.chkStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.cboStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.spnWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'chkColor
        '
        Me.chkColor.Location = New System.Drawing.Point(12, 12)
        Me.chkColor.Name = "chkColor"
        Me.chkColor.Properties.Caption = "Color"
        Me.chkColor.Size = New System.Drawing.Size(80, 20)
        Me.chkColor.TabIndex = 0
        '
        'cboColor
        '
        Me.cboColor.EditValue = System.Drawing.Color.Black
        Me.cboColor.Enabled = False
        Me.cboColor.Location = New System.Drawing.Point(100, 12)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(180, 20)
        Me.cboColor.TabIndex = 1
        '
        'chkStyle
        '
        Me.chkStyle.Location = New System.Drawing.Point(12, 42)
        Me.chkStyle.Name = "chkStyle"
        Me.chkStyle.Properties.Caption = "Style"
        Me.chkStyle.Size = New System.Drawing.Size(80, 20)
        Me.chkStyle.TabIndex = 2
        '
        'cboStyle
        '
        Me.cboStyle.Enabled = False
        Me.cboStyle.Location = New System.Drawing.Point(100, 42)
        Me.cboStyle.Name = "cboStyle"
        Me.cboStyle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStyle.Size = New System.Drawing.Size(180, 20)
        Me.cboStyle.TabIndex = 3
        '
        'chkWidth
        '
        Me.chkWidth.Location = New System.Drawing.Point(12, 72)
        Me.chkWidth.Name = "chkWidth"
        Me.chkWidth.Properties.Caption = "Width"
        Me.chkWidth.Size = New System.Drawing.Size(80, 20)
        Me.chkWidth.TabIndex = 4
        '
        'spnWidth
        '
        Me.spnWidth.Enabled = False
        Me.spnWidth.Location = New System.Drawing.Point(100, 72)
        Me.spnWidth.Name = "spnWidth"
        Me.spnWidth.Properties.IsFloatValue = False
        Me.spnWidth.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.spnWidth.Size = New System.Drawing.Size(60, 20)
        Me.spnWidth.TabIndex = 5
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(100, 108)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 26)
        Me.btnApply.TabIndex = 6
        Me.btnApply.Text = "Apply"
        '
        'frmChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 146)
        Me.Controls.Add(Me.chkColor)
        Me.Controls.Add(Me.cboColor)
        Me.Controls.Add(Me.chkStyle)
        Me.Controls.Add(Me.cboStyle)
        Me.Controls.Add(Me.chkWidth)
        Me.Controls.Add(Me.spnWidth)
        Me.Controls.Add(Me.btnApply)
        Me.Name = "frmChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chkColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents chkStyle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboStyle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkWidth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents spnWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton

End Class
