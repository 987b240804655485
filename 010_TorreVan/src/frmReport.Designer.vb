<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
    Inherits DevExpress.XtraEditors.XtraForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 12)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(200, 22)
        Me.rtfEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfEdit.TabIndex = 0
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(12, 40)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(200, 22)
        Me.btnDone.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDone.Text = "Done"
        Me.btnDone.TabIndex = 1
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmReport"
        Me.Text = "Report Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
