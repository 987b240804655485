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
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.barAccessory = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barActivewear = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barFoundation = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barPants = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSkirts = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSlopers = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSwimwear = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navbarGarments = New DevExpress.XtraNavBar.NavBarControl()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picSide = New System.Windows.Forms.PictureBox()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'CAD1
        '
        Me.CAD1.Location = New System.Drawing.Point(12, 12)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(300, 200)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(324, 12)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(300, 200)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(636, 12)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(300, 200)
        '
        'navbarGarments
        '
        Me.navbarGarments.Location = New System.Drawing.Point(12, 224)
        Me.navbarGarments.Name = "navbarGarments"
        Me.navbarGarments.Size = New System.Drawing.Size(300, 200)
        Me.navbarGarments.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.barSlopers, Me.barFoundation, Me.barActivewear, Me.barSwimwear, Me.barPants, Me.barSkirts, Me.barAccessory})
        '
        'barSlopers
        '
        Me.barSlopers.Caption = "Fit Garments"
        Me.barSlopers.Name = "barSlopers"
        '
        'barFoundation
        '
        Me.barFoundation.Caption = "Foundation"
        Me.barFoundation.Name = "barFoundation"
        '
        'barActivewear
        '
        Me.barActivewear.Caption = "Activewear"
        Me.barActivewear.Name = "barActivewear"
        '
        'barSwimwear
        '
        Me.barSwimwear.Caption = "Swimwear"
        Me.barSwimwear.Name = "barSwimwear"
        '
        'barPants
        '
        Me.barPants.Caption = "Pants"
        Me.barPants.Name = "barPants"
        '
        'barSkirts
        '
        Me.barSkirts.Caption = "Skirts"
        Me.barSkirts.Name = "barSkirts"
        '
        'barAccessory
        '
        Me.barAccessory.Caption = "Accessories"
        Me.barAccessory.Name = "barAccessory"
        '
        'picBack
        '
        Me.picBack.Location = New System.Drawing.Point(324, 224)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(140, 22)
        '
        'picFront
        '
        Me.picFront.Location = New System.Drawing.Point(476, 224)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(140, 22)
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
        Me.Controls.Add(Me.picFront)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.navbarGarments)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD1)
        Me.Name = "frmCatalog"
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents barAccessory As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barActivewear As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barFoundation As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barPants As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSkirts As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSlopers As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSwimwear As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents navbarGarments As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picSide As System.Windows.Forms.PictureBox
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
