<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocker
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
        Me.fraCO = New DevExpress.XtraEditors.GroupControl()
        Me.fraNT = New DevExpress.XtraEditors.GroupControl()
        Me.txtNTDepth = New FocusedTextBox.FocusedTextBox()
        Me.txtNTWidth = New FocusedTextBox.FocusedTextBox()
        Me.cboYP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lstSymbolFiles = New System.Windows.Forms.ListBox()
        Me.txtYPLength = New FocusedTextBox.FocusedTextBox()
        Me.txtYPOffset = New FocusedTextBox.FocusedTextBox()
        Me.txtYPCopies = New FocusedTextBox.FocusedTextBox()
        Me.txtYPDiam = New FocusedTextBox.FocusedTextBox()
        Me.optYPDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.fraOF = New DevExpress.XtraEditors.GroupControl()
        Me.fraPS = New DevExpress.XtraEditors.GroupControl()
        Me.fraRA = New DevExpress.XtraEditors.GroupControl()
        Me.fraSE = New DevExpress.XtraEditors.GroupControl()
        Me.fraSZ = New DevExpress.XtraEditors.GroupControl()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.fraTM = New DevExpress.XtraEditors.GroupControl()
        Me.SuspendLayout()
        '
        'fraCO
        '
        Me.fraCO.Location = New System.Drawing.Point(12, 12)
        Me.fraCO.Name = "fraCO"
        Me.fraCO.Size = New System.Drawing.Size(290, 90)
        Me.fraCO.Text = "Copy Objects"
        '
        'fraNT
        '
        Me.fraNT.Location = New System.Drawing.Point(12, 108)
        Me.fraNT.Name = "fraNT"
        Me.fraNT.Size = New System.Drawing.Size(290, 90)
        Me.fraNT.Text = "Notches"
        '
        'txtNTDepth
        '
        Me.txtNTDepth.Location = New System.Drawing.Point(12, 204)
        Me.txtNTDepth.Name = "txtNTDepth"
        Me.txtNTDepth.Size = New System.Drawing.Size(80, 22)
        '
        'txtNTWidth
        '
        Me.txtNTWidth.Location = New System.Drawing.Point(12, 232)
        Me.txtNTWidth.Name = "txtNTWidth"
        Me.txtNTWidth.Size = New System.Drawing.Size(80, 22)
        '
        'cboYP
        '
        Me.cboYP.Location = New System.Drawing.Point(12, 260)
        Me.cboYP.Name = "cboYP"
        Me.cboYP.Size = New System.Drawing.Size(211, 22)
        '
        'lstSymbolFiles
        '
        Me.lstSymbolFiles.Location = New System.Drawing.Point(12, 288)
        Me.lstSymbolFiles.Name = "lstSymbolFiles"
        Me.lstSymbolFiles.Size = New System.Drawing.Size(211, 80)
        '
        'txtYPLength
        '
        Me.txtYPLength.Location = New System.Drawing.Point(12, 374)
        Me.txtYPLength.Name = "txtYPLength"
        Me.txtYPLength.Size = New System.Drawing.Size(80, 22)
        '
        'txtYPOffset
        '
        Me.txtYPOffset.Location = New System.Drawing.Point(12, 402)
        Me.txtYPOffset.Name = "txtYPOffset"
        Me.txtYPOffset.Size = New System.Drawing.Size(80, 22)
        '
        'txtYPCopies
        '
        Me.txtYPCopies.Location = New System.Drawing.Point(12, 430)
        Me.txtYPCopies.Name = "txtYPCopies"
        Me.txtYPCopies.Size = New System.Drawing.Size(80, 22)
        '
        'txtYPDiam
        '
        Me.txtYPDiam.Location = New System.Drawing.Point(12, 458)
        Me.txtYPDiam.Name = "txtYPDiam"
        Me.txtYPDiam.Size = New System.Drawing.Size(80, 22)
        '
        'optYPDirection0
        '
        Me.optYPDirection0.Location = New System.Drawing.Point(12, 486)
        Me.optYPDirection0.Name = "optYPDirection0"
        Me.optYPDirection0.Size = New System.Drawing.Size(300, 22)
        Me.optYPDirection0.Properties.Caption = "Horizontal"
        Me.optYPDirection0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPDirection0.Properties.RadioGroupIndex = 2
        '
        'optYPDirection1
        '
        Me.optYPDirection1.Location = New System.Drawing.Point(12, 514)
        Me.optYPDirection1.Name = "optYPDirection1"
        Me.optYPDirection1.Size = New System.Drawing.Size(300, 22)
        Me.optYPDirection1.Properties.Caption = "Vertical"
        Me.optYPDirection1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYPDirection1.Properties.RadioGroupIndex = 2
        '
        'fraOF
        '
        Me.fraOF.Location = New System.Drawing.Point(12, 542)
        Me.fraOF.Name = "fraOF"
        Me.fraOF.Size = New System.Drawing.Size(290, 90)
        Me.fraOF.Text = "Offset"
        '
        'fraPS
        '
        Me.fraPS.Location = New System.Drawing.Point(12, 638)
        Me.fraPS.Name = "fraPS"
        Me.fraPS.Size = New System.Drawing.Size(290, 90)
        Me.fraPS.Text = "Symbols"
        '
        'fraRA
        '
        Me.fraRA.Location = New System.Drawing.Point(12, 734)
        Me.fraRA.Name = "fraRA"
        Me.fraRA.Size = New System.Drawing.Size(290, 90)
        Me.fraRA.Text = "Rotate by Angle"
        '
        'fraSE
        '
        Me.fraSE.Location = New System.Drawing.Point(12, 830)
        Me.fraSE.Name = "fraSE"
        Me.fraSE.Size = New System.Drawing.Size(290, 90)
        Me.fraSE.Text = "Select"
        '
        'fraSZ
        '
        Me.fraSZ.Location = New System.Drawing.Point(12, 926)
        Me.fraSZ.Name = "fraSZ"
        Me.fraSZ.Size = New System.Drawing.Size(290, 90)
        Me.fraSZ.Text = "Scale"
        '
        'fraTEChange
        '
        Me.fraTEChange.Location = New System.Drawing.Point(12, 1022)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(290, 90)
        Me.fraTEChange.Text = "Text"
        '
        'fraTM
        '
        Me.fraTM.Location = New System.Drawing.Point(12, 1118)
        Me.fraTM.Name = "fraTM"
        Me.fraTM.Size = New System.Drawing.Size(290, 90)
        Me.fraTM.Text = "Text Move"
        '
        'frmDocker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 1226)
        Me.Controls.Add(Me.fraCO)
        Me.Controls.Add(Me.fraNT)
        Me.Controls.Add(Me.txtNTDepth)
        Me.Controls.Add(Me.txtNTWidth)
        Me.Controls.Add(Me.cboYP)
        Me.Controls.Add(Me.lstSymbolFiles)
        Me.Controls.Add(Me.txtYPLength)
        Me.Controls.Add(Me.txtYPOffset)
        Me.Controls.Add(Me.txtYPCopies)
        Me.Controls.Add(Me.txtYPDiam)
        Me.Controls.Add(Me.optYPDirection0)
        Me.Controls.Add(Me.optYPDirection1)
        Me.Controls.Add(Me.fraOF)
        Me.Controls.Add(Me.fraPS)
        Me.Controls.Add(Me.fraRA)
        Me.Controls.Add(Me.fraSE)
        Me.Controls.Add(Me.fraSZ)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.fraTM)
        Me.TopMost = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Name = "frmDocker"
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents fraCO As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraNT As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNTDepth As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNTWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboYP As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lstSymbolFiles As System.Windows.Forms.ListBox
    Friend WithEvents txtYPLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPOffset As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPCopies As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPDiam As FocusedTextBox.FocusedTextBox
    Friend WithEvents optYPDirection0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optYPDirection1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents fraOF As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraPS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraRA As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraSE As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraSZ As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraTEChange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fraTM As DevExpress.XtraEditors.GroupControl
End Class
