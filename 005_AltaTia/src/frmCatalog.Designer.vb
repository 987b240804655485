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
        Me.barBlouses = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barDresses = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barJackets = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barJumpsuits = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barPants = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSheaths = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSkirts = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barAccessory = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barToddlers = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barInfants = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barSwimwear = New DevExpress.XtraNavBar.NavBarGroup()
        Me.barHistoric = New DevExpress.XtraNavBar.NavBarGroup()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picSide = New System.Windows.Forms.PictureBox()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'navbarGarments
        '
        Me.navbarGarments.Location = New System.Drawing.Point(10, 10)
        Me.navbarGarments.Name = "navbarGarments"
        Me.navbarGarments.Size = New System.Drawing.Size(180, 400)
        Me.navbarGarments.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.barSlopers, Me.barBlouses, Me.barDresses, Me.barJackets, Me.barJumpsuits, Me.barPants, Me.barSkirts, Me.barAccessory, Me.barToddlers, Me.barInfants, Me.barSwimwear})
        '
        'barSlopers
        '
        Me.barSlopers.Caption = "Slopers"
        Me.barSlopers.Name = "barSlopers"
        '
        'barBlouses
        '
        Me.barBlouses.Caption = "Blouses"
        Me.barBlouses.Name = "barBlouses"
        '
        'barDresses
        '
        Me.barDresses.Caption = "Dresses"
        Me.barDresses.Name = "barDresses"
        '
        'barJackets
        '
        Me.barJackets.Caption = "Jackets"
        Me.barJackets.Name = "barJackets"
        '
        'barJumpsuits
        '
        Me.barJumpsuits.Caption = "Jumpsuits"
        Me.barJumpsuits.Name = "barJumpsuits"
        '
        'barPants
        '
        Me.barPants.Caption = "Pants"
        Me.barPants.Name = "barPants"
        '
        'barSheaths
        '
        Me.barSheaths.Caption = "Sheaths"
        Me.barSheaths.Name = "barSheaths"
        '
        'barSkirts
        '
        Me.barSkirts.Caption = "Skirts"
        Me.barSkirts.Name = "barSkirts"
        '
        'barAccessory
        'barToddlers
        'barInfants
        'barSwimwear
        '
        Me.barAccessory.Caption = "Accessory"
        Me.barToddlers.Caption = "Toddlers"
        Me.barInfants.Caption = "Infants"
        Me.barSwimwear.Caption = "Swimwear"
        Me.barAccessory.Name = "barAccessory"
        Me.barToddlers.Name = "barToddlers"
        Me.barInfants.Name = "barInfants"
        Me.barSwimwear.Name = "barSwimwear"
        '
        'barHistoric
        '
        Me.barHistoric.Caption = "Historic"
        Me.barHistoric.Name = "barHistoric"
        '
        'CAD1
        '
        Me.CAD1.Location = New System.Drawing.Point(200, 10)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(200, 150)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(410, 10)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(200, 150)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(620, 10)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(200, 150)
        '
        'picFront
        '
        Me.picFront.Location = New System.Drawing.Point(10, 170)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(200, 150)
        '
        'picBack
        '
        Me.picBack.Location = New System.Drawing.Point(220, 170)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(200, 150)
        '
        'picSide
        '
        Me.picSide.Location = New System.Drawing.Point(430, 170)
        Me.picSide.Name = "picSide"
        Me.picSide.Size = New System.Drawing.Size(200, 150)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(640, 170)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(200, 150)
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(10, 420)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(180, 26)
        Me.btnDone.Text = "Done"
        '
        'frmCatalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 530)
        Me.Controls.Add(Me.navbarGarments)
        Me.Controls.Add(Me.CAD1)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.picFront)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.picSide)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmCatalog"
        Me.Text = "Style Catalog"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents navbarGarments As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents barSlopers As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barBlouses As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barDresses As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barJackets As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barJumpsuits As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barPants As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSheaths As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSkirts As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barAccessory As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barToddlers As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barInfants As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barSwimwear As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents barHistoric As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picSide As System.Windows.Forms.PictureBox
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
