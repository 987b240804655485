<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilter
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dtPickFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtPickTo = New System.Windows.Forms.DateTimePicker()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'dtPickFrom
        '
        Me.dtPickFrom.Location = New System.Drawing.Point(12, 12)
        Me.dtPickFrom.Name = "dtPickFrom"
        Me.dtPickFrom.Size = New System.Drawing.Size(200, 22)
        '
        'dtPickTo
        '
        Me.dtPickTo.Location = New System.Drawing.Point(12, 40)
        Me.dtPickTo.Name = "dtPickTo"
        Me.dtPickTo.Size = New System.Drawing.Size(200, 22)
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(12, 68)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(80, 30)
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(12, 104)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 30)
        Me.btnCancel.Text = "Cancel"
        '
        'frmFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 152)
        Me.Controls.Add(Me.dtPickFrom)
        Me.Controls.Add(Me.dtPickTo)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmFilter"
        Me.Text = "Show Date Range"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dtPickFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtPickTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
