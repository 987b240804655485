<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFullScreen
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
        Me.lblCmd = New DevExpress.XtraEditors.LabelControl()
        Me.CADAll = New CADEngine.NET.CADControl()
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.btnZoomAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZoomWin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblCmd
        '
        Me.lblCmd.Location = New System.Drawing.Point(10, 10)
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(600, 20)
        '
        'CADAll
        '
        Me.CADAll.Location = New System.Drawing.Point(620, 10)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(200, 150)
        '
        'CADTorso
        '
        Me.CADTorso.Location = New System.Drawing.Point(10, 170)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(200, 150)
        '
        'CADCollar
        '
        Me.CADCollar.Location = New System.Drawing.Point(220, 170)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(200, 150)
        '
        'CADSleeve
        '
        Me.CADSleeve.Location = New System.Drawing.Point(430, 170)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(200, 150)
        '
        'CADPocket
        '
        Me.CADPocket.Location = New System.Drawing.Point(640, 170)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(200, 150)
        '
        'CADLower
        '
        Me.CADLower.Location = New System.Drawing.Point(10, 330)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(200, 150)
        '
        'CADFacing
        '
        Me.CADFacing.Location = New System.Drawing.Point(220, 330)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(200, 150)
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Location = New System.Drawing.Point(540, 490)
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.Size = New System.Drawing.Size(90, 24)
        Me.btnZoomAll.Text = "Zoom All"
        '
        'btnZoomWin
        '
        Me.btnZoomWin.Location = New System.Drawing.Point(640, 490)
        Me.btnZoomWin.Name = "btnZoomWin"
        Me.btnZoomWin.Size = New System.Drawing.Size(90, 24)
        Me.btnZoomWin.Text = "Zoom Window"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(740, 490)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 24)
        Me.btnDone.Text = "Done"
        '
        'frmFullScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 530)
        Me.Controls.Add(Me.lblCmd)
        Me.Controls.Add(Me.CADAll)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADPocket)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.btnZoomAll)
        Me.Controls.Add(Me.btnZoomWin)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmFullScreen"
        Me.Text = "Full Screen"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCmd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents btnZoomAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZoomWin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
