<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeTags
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
        Me.optBodySide0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodySide1 = New DevExpress.XtraEditors.CheckEdit()
        Me.tvTags = New System.Windows.Forms.TreeView()
        Me.lblCmdLine = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'optBodySide0
        '
        Me.optBodySide0.Location = New System.Drawing.Point(12, 12)
        Me.optBodySide0.Name = "optBodySide0"
        Me.optBodySide0.Size = New System.Drawing.Size(300, 22)
        Me.optBodySide0.Properties.Caption = "Left"
        Me.optBodySide0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide0.Properties.RadioGroupIndex = 1
        Me.optBodySide0.Tag = "0"
        '
        'optBodySide1
        '
        Me.optBodySide1.Location = New System.Drawing.Point(12, 40)
        Me.optBodySide1.Name = "optBodySide1"
        Me.optBodySide1.Size = New System.Drawing.Size(300, 22)
        Me.optBodySide1.Properties.Caption = "Right"
        Me.optBodySide1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide1.Properties.RadioGroupIndex = 1
        Me.optBodySide1.Tag = "1"
        '
        'tvTags
        '
        Me.tvTags.Location = New System.Drawing.Point(12, 68)
        Me.tvTags.Name = "tvTags"
        Me.tvTags.Size = New System.Drawing.Size(300, 300)
        '
        'lblCmdLine
        '
        Me.lblCmdLine.Location = New System.Drawing.Point(12, 374)
        Me.lblCmdLine.Name = "lblCmdLine"
        Me.lblCmdLine.Size = New System.Drawing.Size(600, 22)
        '
        'frmChangeTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 414)
        Me.Controls.Add(Me.optBodySide0)
        Me.Controls.Add(Me.optBodySide1)
        Me.Controls.Add(Me.tvTags)
        Me.Controls.Add(Me.lblCmdLine)
        Me.Name = "frmChangeTags"
        Me.Text = "Change Tags"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents optBodySide0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodySide1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tvTags As System.Windows.Forms.TreeView
    Friend WithEvents lblCmdLine As System.Windows.Forms.Label
End Class
