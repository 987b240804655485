<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCollections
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
        Me.webCollections = New System.Windows.Forms.WebBrowser()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'webCollections
        '
        Me.webCollections.Location = New System.Drawing.Point(10, 10)
        Me.webCollections.Name = "webCollections"
        Me.webCollections.Size = New System.Drawing.Size(880, 500)
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(800, 520)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 24)
        Me.btnDone.Text = "Done"
        '
        'frmCollections
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 555)
        Me.Controls.Add(Me.webCollections)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmCollections"
        Me.Text = "Collections"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents webCollections As System.Windows.Forms.WebBrowser
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
