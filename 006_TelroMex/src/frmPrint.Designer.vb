<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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
        Me.CADAll = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.webPrintSummary = New System.Windows.Forms.WebBrowser()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picSwatch = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReprint = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'CADAll
        '
        Me.CADAll.Location = New System.Drawing.Point(12, 12)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(300, 200)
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
        'CADTorso
        '
        Me.CADTorso.Location = New System.Drawing.Point(12, 224)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(300, 200)
        '
        'CADCollar
        '
        Me.CADCollar.Location = New System.Drawing.Point(324, 224)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(300, 200)
        '
        'CADSleeve
        '
        Me.CADSleeve.Location = New System.Drawing.Point(636, 224)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(300, 200)
        '
        'CADLower
        '
        Me.CADLower.Location = New System.Drawing.Point(12, 436)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(300, 200)
        '
        'CADPocket
        '
        Me.CADPocket.Location = New System.Drawing.Point(324, 436)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(300, 200)
        '
        'CADFacing
        '
        Me.CADFacing.Location = New System.Drawing.Point(636, 436)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(300, 200)
        '
        'webPrintSummary
        '
        Me.webPrintSummary.Location = New System.Drawing.Point(12, 648)
        Me.webPrintSummary.Name = "webPrintSummary"
        Me.webPrintSummary.Size = New System.Drawing.Size(300, 200)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(324, 648)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'picFront
        '
        Me.picFront.Location = New System.Drawing.Point(636, 648)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(140, 22)
        '
        'picBack
        '
        Me.picBack.Location = New System.Drawing.Point(788, 648)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(140, 22)
        '
        'picSwatch
        '
        Me.picSwatch.Location = New System.Drawing.Point(12, 860)
        Me.picSwatch.Name = "picSwatch"
        Me.picSwatch.Size = New System.Drawing.Size(140, 22)
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(164, 860)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(140, 22)
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(316, 860)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(140, 22)
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 1100)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(640, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 30)
        Me.btnPrint.Text = "Print"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(750, 12)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(100, 30)
        Me.btnDone.Text = "Done"
        '
        'btnReprint
        '
        Me.btnReprint.Location = New System.Drawing.Point(860, 12)
        Me.btnReprint.Name = "btnReprint"
        Me.btnReprint.Size = New System.Drawing.Size(100, 30)
        Me.btnReprint.Text = "Reprint"
        Me.Controls.Add(Me.btnReprint)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.picStylePicBack)
        Me.Controls.Add(Me.picStylePicFront)
        Me.Controls.Add(Me.picSwatch)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.picFront)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.webPrintSummary)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.CADPocket)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CADAll)
        Me.Name = "frmPrint"
        Me.Text = "Print"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReprint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents webPrintSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picSwatch As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicFront As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicBack As System.Windows.Forms.PictureBox
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink

End Class
