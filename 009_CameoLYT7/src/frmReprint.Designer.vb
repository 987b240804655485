<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReprint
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
        Me.lstPrintFiles = New System.Windows.Forms.ListBox()
        Me.CADReprint = New CADEngine.NET.CADControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lstPrintFiles
        '
        Me.lstPrintFiles.Location = New System.Drawing.Point(12, 12)
        Me.lstPrintFiles.Name = "lstPrintFiles"
        Me.lstPrintFiles.Size = New System.Drawing.Size(240, 400)
        Me.lstPrintFiles.TabIndex = 0
        '
        'CADReprint
        '
        Me.CADReprint.Name = "CADReprint"
        Me.CADReprint.Location = New System.Drawing.Point(264, 12)
        Me.CADReprint.Size = New System.Drawing.Size(500, 400)
        Me.CADReprint.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Location = New System.Drawing.Point(12, 424)
        Me.btnPrint.Size = New System.Drawing.Size(80, 28)
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TabIndex = 2
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Location = New System.Drawing.Point(104, 424)
        Me.btnDelete.Size = New System.Drawing.Size(80, 28)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TabIndex = 3
        '
        'btnDone
        '
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Location = New System.Drawing.Point(684, 424)
        Me.btnDone.Size = New System.Drawing.Size(80, 28)
        Me.btnDone.Text = "Done"
        Me.btnDone.TabIndex = 4
        '
        'frmReprint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 464)
        Me.Controls.Add(Me.lstPrintFiles)
        Me.Controls.Add(Me.CADReprint)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnDone)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmReprint"
        Me.Text = "Reprint"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstPrintFiles As System.Windows.Forms.ListBox
    Friend WithEvents CADReprint As CADEngine.NET.CADControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
