<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStyleName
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
        Me.lstStyles = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.SuspendLayout()
        '
        'lstStyles
        '
        Me.lstStyles.Location = New System.Drawing.Point(10, 10)
        Me.lstStyles.Name = "lstStyles"
        Me.lstStyles.Size = New System.Drawing.Size(200, 150)
        '
        'frmStyleName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 210)
        Me.Controls.Add(Me.lstStyles)
        Me.Name = "frmStyleName"
        Me.Text = "Style Name"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstStyles As DevExpress.XtraEditors.ImageListBoxControl

End Class
