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
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.CADAll = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.lstStyles = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.webSaveSummary = New System.Windows.Forms.WebBrowser()
        Me.txtStyleName = New DevExpress.XtraEditors.TextEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStyleName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(12, 43)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(300, 200)
        Me.CAD2.TabIndex = 3
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(336, 43)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(300, 200)
        Me.CAD3.TabIndex = 4
        '
        'CADAll
        '
        Me.CADAll.Location = New System.Drawing.Point(660, 43)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(300, 200)
        Me.CADAll.TabIndex = 5
        '
        'CADCollar
        '
        Me.CADCollar.Location = New System.Drawing.Point(12, 251)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(300, 200)
        Me.CADCollar.TabIndex = 6
        '
        'CADFacing
        '
        Me.CADFacing.Location = New System.Drawing.Point(336, 251)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(300, 200)
        Me.CADFacing.TabIndex = 7
        '
        'CADLower
        '
        Me.CADLower.Location = New System.Drawing.Point(660, 251)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(300, 200)
        Me.CADLower.TabIndex = 8
        '
        'CADPocket
        '
        Me.CADPocket.Location = New System.Drawing.Point(12, 459)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(300, 200)
        Me.CADPocket.TabIndex = 9
        '
        'CADSleeve
        '
        Me.CADSleeve.Location = New System.Drawing.Point(336, 459)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(300, 200)
        Me.CADSleeve.TabIndex = 10
        '
        'CADTorso
        '
        Me.CADTorso.Location = New System.Drawing.Point(660, 459)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(300, 200)
        Me.CADTorso.TabIndex = 11
        '
        'lstStyles
        '
        Me.lstStyles.Location = New System.Drawing.Point(12, 667)
        Me.lstStyles.Name = "lstStyles"
        Me.lstStyles.Size = New System.Drawing.Size(300, 200)
        Me.lstStyles.TabIndex = 12
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(336, 667)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        Me.rtfEdit.TabIndex = 13
        '
        'webSaveSummary
        '
        Me.webSaveSummary.Location = New System.Drawing.Point(660, 667)
        Me.webSaveSummary.Name = "webSaveSummary"
        Me.webSaveSummary.Size = New System.Drawing.Size(300, 200)
        Me.webSaveSummary.TabIndex = 14
        '
        'txtStyleName
        '
        Me.txtStyleName.Location = New System.Drawing.Point(182, 12)
        Me.txtStyleName.Name = "txtStyleName"
        Me.txtStyleName.Size = New System.Drawing.Size(300, 20)
        Me.txtStyleName.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(506, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(620, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'lblStyleName
        '
        Me.lblStyleName.AutoSize = True
        Me.lblStyleName.Location = New System.Drawing.Point(12, 15)
        Me.lblStyleName.Name = "lblStyleName"
        Me.lblStyleName.Text = "Style Name:"
        '
        'frmSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(960, 560)
        Me.Controls.Add(Me.lblStyleName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtStyleName)
        Me.Controls.Add(Me.webSaveSummary)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.lstStyles)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADPocket)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADAll)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Name = "frmSave"
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents lstStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents webSaveSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents txtStyleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStyleName As System.Windows.Forms.Label

End Class
