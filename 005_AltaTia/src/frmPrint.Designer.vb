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
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReprint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'CADAll
        '
        Me.CADAll.Location = New System.Drawing.Point(10, 10)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(200, 150)
        '
        'CADTorso
        '
        Me.CADTorso.Location = New System.Drawing.Point(220, 10)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(200, 150)
        '
        'CADCollar
        '
        Me.CADCollar.Location = New System.Drawing.Point(430, 10)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(200, 150)
        '
        'CADSleeve
        '
        Me.CADSleeve.Location = New System.Drawing.Point(640, 10)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(200, 150)
        '
        'CADPocket
        '
        Me.CADPocket.Location = New System.Drawing.Point(10, 170)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(200, 150)
        '
        'CADLower
        '
        Me.CADLower.Location = New System.Drawing.Point(220, 170)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(200, 150)
        '
        'CADFacing
        '
        Me.CADFacing.Location = New System.Drawing.Point(430, 170)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(200, 150)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(640, 170)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(200, 150)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(10, 330)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(200, 150)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(220, 330)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(200, 150)
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(640, 490)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 24)
        Me.btnPrint.Text = "Print"
        '
        'btnReprint
        '
        Me.btnReprint.Location = New System.Drawing.Point(540, 490)
        Me.btnReprint.Name = "btnReprint"
        Me.btnReprint.Size = New System.Drawing.Size(90, 24)
        Me.btnReprint.Text = "Reprint"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(740, 490)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 24)
        Me.btnDone.Text = "Done"
        '
        'frmPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 530)
        Me.Controls.Add(Me.CADAll)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADPocket)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReprint)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmPrint"
        Me.Text = "Material to Cut"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReprint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
