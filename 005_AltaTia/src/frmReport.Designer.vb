<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.SuspendLayout()
        '
        'rtfEdit
        '
        Me.rtfEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(200, 150)
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 210)
        Me.Controls.Add(Me.rtfEdit)
        Me.Name = "frmReport"
        Me.Text = "Report"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink

End Class
