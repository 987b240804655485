<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMeasure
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
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.chkSeated = New DevExpress.XtraEditors.CheckEdit()
        Me.txtChest = New FocusedTextBox.FocusedTextBox()
        Me.txtCb = New FocusedTextBox.FocusedTextBox()
        Me.txtBWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtBSlope = New FocusedTextBox.FocusedTextBox()
        Me.txtNeck = New FocusedTextBox.FocusedTextBox()
        Me.txtWaist = New FocusedTextBox.FocusedTextBox()
        Me.txtHip = New FocusedTextBox.FocusedTextBox()
        Me.txtCrotchLength = New FocusedTextBox.FocusedTextBox()
        Me.txtShWrist = New FocusedTextBox.FocusedTextBox()
        Me.txtBicep = New FocusedTextBox.FocusedTextBox()
        Me.txtHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtBustDepth = New FocusedTextBox.FocusedTextBox()
        Me.txtBustPt = New FocusedTextBox.FocusedTextBox()
        Me.txtBraBustCir = New FocusedTextBox.FocusedTextBox()
        Me.txtBraBustPt = New FocusedTextBox.FocusedTextBox()
        Me.txtBustMound = New FocusedTextBox.FocusedTextBox()
        Me.txtBustCurve = New FocusedTextBox.FocusedTextBox()
        Me.txtBustRadius = New FocusedTextBox.FocusedTextBox()
        Me.cmbBraSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAge = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.webChartSummary = New System.Windows.Forms.WebBrowser()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.cboChart = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'cboChart
        '
        Me.cboChart.Location = New System.Drawing.Point(460, 12)
        Me.cboChart.Name = "cboChart"
        Me.cboChart.Size = New System.Drawing.Size(200, 20)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(670, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 24)
        Me.btnSave.Text = "Save"
        '
        'picPhoto1
        '
        Me.picPhoto1.Location = New System.Drawing.Point(12, 12)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(120, 120)
        '
        'picPhoto2
        '
        Me.picPhoto2.Location = New System.Drawing.Point(12, 138)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(120, 120)
        '
        'picPhoto3
        '
        Me.picPhoto3.Location = New System.Drawing.Point(12, 264)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(120, 120)
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(12, 390)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(300, 22)
        Me.chkSeated.Properties.Caption = "Seated"
        '
        'txtChest
        '
        Me.txtChest.Location = New System.Drawing.Point(12, 418)
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Size = New System.Drawing.Size(120, 22)
        '
        'txtCb
        '
        Me.txtCb.Location = New System.Drawing.Point(12, 446)
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Size = New System.Drawing.Size(120, 22)
        '
        'txtBWidth
        '
        Me.txtBWidth.Location = New System.Drawing.Point(12, 474)
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Size = New System.Drawing.Size(120, 22)
        '
        'txtBSlope
        '
        Me.txtBSlope.Location = New System.Drawing.Point(12, 502)
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Size = New System.Drawing.Size(120, 22)
        '
        'txtNeck
        '
        Me.txtNeck.Location = New System.Drawing.Point(12, 530)
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Size = New System.Drawing.Size(120, 22)
        '
        'txtWaist
        '
        Me.txtWaist.Location = New System.Drawing.Point(12, 558)
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Size = New System.Drawing.Size(120, 22)
        '
        'txtHip
        '
        Me.txtHip.Location = New System.Drawing.Point(12, 586)
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Size = New System.Drawing.Size(120, 22)
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Location = New System.Drawing.Point(12, 614)
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Size = New System.Drawing.Size(120, 22)
        '
        'txtShWrist
        '
        Me.txtShWrist.Location = New System.Drawing.Point(12, 642)
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Size = New System.Drawing.Size(120, 22)
        '
        'txtBicep
        '
        Me.txtBicep.Location = New System.Drawing.Point(12, 670)
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Size = New System.Drawing.Size(120, 22)
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(12, 698)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(120, 22)
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Location = New System.Drawing.Point(12, 726)
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Size = New System.Drawing.Size(120, 22)
        '
        'txtBustPt
        '
        Me.txtBustPt.Location = New System.Drawing.Point(12, 754)
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Size = New System.Drawing.Size(120, 22)
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Location = New System.Drawing.Point(12, 782)
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Size = New System.Drawing.Size(120, 22)
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Location = New System.Drawing.Point(12, 810)
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Size = New System.Drawing.Size(120, 22)
        '
        'txtBustMound
        '
        Me.txtBustMound.Location = New System.Drawing.Point(12, 838)
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Size = New System.Drawing.Size(120, 22)
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Location = New System.Drawing.Point(12, 866)
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Size = New System.Drawing.Size(120, 22)
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Location = New System.Drawing.Point(12, 894)
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Size = New System.Drawing.Size(120, 22)
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(12, 922)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Size = New System.Drawing.Size(120, 22)
        '
        'cmbAge
        '
        Me.cmbAge.Location = New System.Drawing.Point(12, 950)
        Me.cmbAge.Name = "cmbAge"
        Me.cmbAge.Size = New System.Drawing.Size(120, 22)
        '
        'webChartSummary
        '
        Me.webChartSummary.Location = New System.Drawing.Point(12, 978)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Size = New System.Drawing.Size(300, 120)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 1104)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 120)
        '
        'PrintingSystem1
        '
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 1242)
        Me.Controls.Add(Me.cboChart)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.picPhoto1)
        Me.Controls.Add(Me.picPhoto2)
        Me.Controls.Add(Me.picPhoto3)
        Me.Controls.Add(Me.chkSeated)
        Me.Controls.Add(Me.txtChest)
        Me.Controls.Add(Me.txtCb)
        Me.Controls.Add(Me.txtBWidth)
        Me.Controls.Add(Me.txtBSlope)
        Me.Controls.Add(Me.txtNeck)
        Me.Controls.Add(Me.txtWaist)
        Me.Controls.Add(Me.txtHip)
        Me.Controls.Add(Me.txtCrotchLength)
        Me.Controls.Add(Me.txtShWrist)
        Me.Controls.Add(Me.txtBicep)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtBustDepth)
        Me.Controls.Add(Me.txtBustPt)
        Me.Controls.Add(Me.txtBraBustCir)
        Me.Controls.Add(Me.txtBraBustPt)
        Me.Controls.Add(Me.txtBustMound)
        Me.Controls.Add(Me.txtBustCurve)
        Me.Controls.Add(Me.txtBustRadius)
        Me.Controls.Add(Me.cmbBraSize)
        Me.Controls.Add(Me.cmbAge)
        Me.Controls.Add(Me.webChartSummary)
        Me.Controls.Add(Me.rtfEdit)
        Me.AutoScroll = True
        Me.Name = "frmMeasure"
        Me.Text = "Measurements"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboChart As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picPhoto1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkSeated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtChest As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCb As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBSlope As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNeck As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWaist As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtHip As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCrotchLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtShWrist As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBicep As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtHeight As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustDepth As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBraBustCir As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBraBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustMound As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustCurve As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustRadius As FocusedTextBox.FocusedTextBox
    Friend WithEvents cmbBraSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbAge As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents webChartSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
End Class
