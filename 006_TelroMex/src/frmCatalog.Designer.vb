<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCatalog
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
        Me.navbarGarments = New DevExpress.XtraNavBar.NavBarControl()
        Me.barSlopers = New DevExpress.XtraNavBar.NavBarGroup()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picSide = New System.Windows.Forms.PictureBox()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'navbarGarments
        '
        Me.navbarGarments.Location = New System.Drawing.Point(12, 12)
        Me.navbarGarments.Name = "navbarGarments"
        Me.navbarGarments.Size = New System.Drawing.Size(300, 200)
        '
        'CAD1
        '
        Me.CAD1.Location = New System.Drawing.Point(324, 12)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(300, 200)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(636, 12)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(300, 200)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(12, 224)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(300, 200)
        '
        'picFront
        '
        Me.picFront.Location = New System.Drawing.Point(324, 224)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(140, 22)
        '
        'picBack
        '
        Me.picBack.Location = New System.Drawing.Point(476, 224)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(140, 22)
        '
        'picSide
        '
        Me.picSide.Location = New System.Drawing.Point(628, 224)
        Me.picSide.Name = "picSide"
        Me.picSide.Size = New System.Drawing.Size(140, 22)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(780, 224)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(12, 436)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(140, 26)
        Me.btnDone.Text = "Done"
        '
        'frmCatalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 676)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.picSide)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.picFront)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD1)
        Me.Controls.Add(Me.navbarGarments)
        Me.Name = "frmCatalog"
        Me.Text = "Style Catalog"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents navbarGarments As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents barSlopers As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picSide As System.Windows.Forms.PictureBox
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink

End Class
