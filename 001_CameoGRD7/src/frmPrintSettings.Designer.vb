<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSettings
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkPrintStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintStyleName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintDate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintSeason = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintSizeRange = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintBase = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintCompany = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintNotes = New DevExpress.XtraEditors.CheckEdit()
        Me.cboHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'chkPrintStyle
        '
        Me.chkPrintStyle.Location = New System.Drawing.Point(12, 12)
        Me.chkPrintStyle.Name = "chkPrintStyle"
        Me.chkPrintStyle.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintStyle.Properties.Caption = "Style Number"
        '
        'chkPrintStyleName
        '
        Me.chkPrintStyleName.Location = New System.Drawing.Point(12, 40)
        Me.chkPrintStyleName.Name = "chkPrintStyleName"
        Me.chkPrintStyleName.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintStyleName.Properties.Caption = "Style Name"
        '
        'chkPrintDate
        '
        Me.chkPrintDate.Location = New System.Drawing.Point(12, 68)
        Me.chkPrintDate.Name = "chkPrintDate"
        Me.chkPrintDate.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintDate.Properties.Caption = "Style Date"
        '
        'chkPrintSeason
        '
        Me.chkPrintSeason.Location = New System.Drawing.Point(12, 96)
        Me.chkPrintSeason.Name = "chkPrintSeason"
        Me.chkPrintSeason.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintSeason.Properties.Caption = "Season"
        '
        'chkPrintSizeRange
        '
        Me.chkPrintSizeRange.Location = New System.Drawing.Point(12, 124)
        Me.chkPrintSizeRange.Name = "chkPrintSizeRange"
        Me.chkPrintSizeRange.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintSizeRange.Properties.Caption = "Size Range"
        '
        'chkPrintBase
        '
        Me.chkPrintBase.Location = New System.Drawing.Point(12, 152)
        Me.chkPrintBase.Name = "chkPrintBase"
        Me.chkPrintBase.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintBase.Properties.Caption = "Base Size"
        '
        'chkPrintCompany
        '
        Me.chkPrintCompany.Location = New System.Drawing.Point(12, 180)
        Me.chkPrintCompany.Name = "chkPrintCompany"
        Me.chkPrintCompany.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintCompany.Properties.Caption = "Company Info"
        '
        'chkPrintNotes
        '
        Me.chkPrintNotes.Location = New System.Drawing.Point(12, 208)
        Me.chkPrintNotes.Name = "chkPrintNotes"
        Me.chkPrintNotes.Size = New System.Drawing.Size(300, 22)
        Me.chkPrintNotes.Properties.Caption = "Notes"
        '
        'cboHeight
        '
        Me.cboHeight.Location = New System.Drawing.Point(12, 236)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Size = New System.Drawing.Size(120, 22)
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(12, 264)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(80, 30)
        Me.btnApply.Text = "Apply"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(12, 300)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(80, 30)
        Me.btnDone.Text = "Done"
        '
        'frmPrintSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 348)
        Me.Controls.Add(Me.chkPrintStyle)
        Me.Controls.Add(Me.chkPrintStyleName)
        Me.Controls.Add(Me.chkPrintDate)
        Me.Controls.Add(Me.chkPrintSeason)
        Me.Controls.Add(Me.chkPrintSizeRange)
        Me.Controls.Add(Me.chkPrintBase)
        Me.Controls.Add(Me.chkPrintCompany)
        Me.Controls.Add(Me.chkPrintNotes)
        Me.Controls.Add(Me.cboHeight)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnDone)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmPrintSettings"
        Me.Text = "Style Text"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkPrintStyle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintStyleName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintSeason As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintSizeRange As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintBase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintCompany As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintNotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
