<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEase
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
        Me.lvwEase = New System.Windows.Forms.ListView()
        Me.colGarment = New System.Windows.Forms.ColumnHeader()
        Me.colChestEase = New System.Windows.Forms.ColumnHeader()
        Me.colWaistEase = New System.Windows.Forms.ColumnHeader()
        Me.colHipEase = New System.Windows.Forms.ColumnHeader()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lvwEase
        '
        Me.lvwEase.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colGarment, Me.colChestEase, Me.colWaistEase, Me.colHipEase})
        Me.lvwEase.FullRowSelect = True
        Me.lvwEase.Location = New System.Drawing.Point(12, 12)
        Me.lvwEase.Name = "lvwEase"
        Me.lvwEase.Size = New System.Drawing.Size(456, 230)
        Me.lvwEase.TabIndex = 0
        Me.lvwEase.UseCompatibleStateImageBehavior = False
        Me.lvwEase.View = System.Windows.Forms.View.Details
        '
        'colGarment
        '
        Me.colGarment.Text = "Garment"
        Me.colGarment.Width = 140
        '
        'colChestEase
        '
        Me.colChestEase.Text = "Chest Ease"
        Me.colChestEase.Width = 100
        '
        'colWaistEase
        '
        Me.colWaistEase.Text = "Waist Ease"
        Me.colWaistEase.Width = 100
        '
        'colHipEase
        '
        Me.colHipEase.Text = "Hip Ease"
        Me.colHipEase.Width = 100
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(12, 252)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(456, 26)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmEase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(480, 290)
        Me.Controls.Add(Me.lvwEase)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmEase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ease Chart"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvwEase As System.Windows.Forms.ListView
    Friend WithEvents colGarment As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChestEase As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWaistEase As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHipEase As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton

End Class
