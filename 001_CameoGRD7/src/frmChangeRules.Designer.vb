<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeRules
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
        Me.lstRules = New DevExpress.XtraEditors.ListBoxControl()
        Me.lblCmdLine = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lstRules
        '
        Me.lstRules.Location = New System.Drawing.Point(12, 12)
        Me.lstRules.Name = "lstRules"
        Me.lstRules.Size = New System.Drawing.Size(300, 300)
        '
        'lblCmdLine
        '
        Me.lblCmdLine.Location = New System.Drawing.Point(12, 318)
        Me.lblCmdLine.Name = "lblCmdLine"
        Me.lblCmdLine.Size = New System.Drawing.Size(600, 22)
        '
        'frmChangeRules
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 358)
        Me.Controls.Add(Me.lstRules)
        Me.Controls.Add(Me.lblCmdLine)
        Me.Name = "frmChangeRules"
        Me.Text = "Change Rules"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstRules As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lblCmdLine As System.Windows.Forms.Label
End Class
