<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDecimal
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
        Me.lvwDecimal = New System.Windows.Forms.ListView()
        Me.colFraction = New System.Windows.Forms.ColumnHeader()
        Me.colDecimal = New System.Windows.Forms.ColumnHeader()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lvwDecimal
        '
        Me.lvwDecimal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFraction, Me.colDecimal})
        Me.lvwDecimal.FullRowSelect = True
        Me.lvwDecimal.Location = New System.Drawing.Point(12, 12)
        Me.lvwDecimal.Name = "lvwDecimal"
        Me.lvwDecimal.Size = New System.Drawing.Size(236, 330)
        Me.lvwDecimal.TabIndex = 0
        Me.lvwDecimal.UseCompatibleStateImageBehavior = False
        Me.lvwDecimal.View = System.Windows.Forms.View.Details
        '
        'colFraction
        '
        Me.colFraction.Text = "Fraction"
        Me.colFraction.Width = 110
        '
        'colDecimal
        '
        Me.colDecimal.Text = "Decimal"
        Me.colDecimal.Width = 110
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(12, 352)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(236, 26)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmDecimal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(260, 390)
        Me.Controls.Add(Me.lvwDecimal)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmDecimal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Decimal Chart"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvwDecimal As System.Windows.Forms.ListView
    Friend WithEvents colFraction As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton

End Class
