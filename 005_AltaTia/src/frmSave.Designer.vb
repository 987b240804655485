<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSave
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
        Me.webSaveSummary = New System.Windows.Forms.WebBrowser()
        Me.txtStyleName = New DevExpress.XtraEditors.TextEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lstStyles
        '
        Me.lstStyles.Location = New System.Drawing.Point(10, 10)
        Me.lstStyles.Name = "lstStyles"
        Me.lstStyles.Size = New System.Drawing.Size(200, 150)
        '
        'CADAll
        '
        Me.CADAll.Location = New System.Drawing.Point(220, 10)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(200, 150)
        '
        'CADTorso
        '
        Me.CADTorso.Location = New System.Drawing.Point(430, 10)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(200, 150)
        '
        'CADCollar
        '
        Me.CADCollar.Location = New System.Drawing.Point(640, 10)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(200, 150)
        '
        'CADSleeve
        '
        Me.CADSleeve.Location = New System.Drawing.Point(10, 170)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(200, 150)
        '
        'CADPocket
        '
        Me.CADPocket.Location = New System.Drawing.Point(220, 170)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(200, 150)
        '
        'CADLower
        '
        Me.CADLower.Location = New System.Drawing.Point(430, 170)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(200, 150)
        '
        'CADFacing
        '
        Me.CADFacing.Location = New System.Drawing.Point(640, 170)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(200, 150)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(10, 330)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(200, 150)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(220, 330)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(200, 150)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(430, 330)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(200, 150)
        '
        'webSaveSummary
        '
        Me.webSaveSummary.Location = New System.Drawing.Point(640, 330)
        Me.webSaveSummary.Name = "webSaveSummary"
        Me.webSaveSummary.Size = New System.Drawing.Size(200, 150)
        '
        'txtStyleName
        '
        Me.txtStyleName.Location = New System.Drawing.Point(90, 494)
        Me.txtStyleName.Name = "txtStyleName"
        Me.txtStyleName.Size = New System.Drawing.Size(330, 20)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(430, 492)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 24)
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(530, 492)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 24)
        Me.btnCancel.Text = "Cancel"
        '
        'frmSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 530)
        Me.Controls.Add(Me.lstStyles)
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
        Me.Controls.Add(Me.webSaveSummary)
        Me.Controls.Add(Me.txtStyleName)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmSave"
        Me.Text = "Save Style"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstStyles As DevExpress.XtraEditors.ImageListBoxControl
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
    Friend WithEvents webSaveSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents txtStyleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton

End Class
