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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtChartName = New FocusedTextBox.FocusedTextBox()
        Me.txtDate = New FocusedTextBox.FocusedTextBox()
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
        Me.lblBustRadius = New DevExpress.XtraEditors.LabelControl()
        Me.chkBustRadius = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBustMound = New DevExpress.XtraEditors.LabelControl()
        Me.chkBustMound = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBustCurve = New DevExpress.XtraEditors.LabelControl()
        Me.chkBustCurve = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBraBustPt = New DevExpress.XtraEditors.LabelControl()
        Me.chkBraBustPt = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBraBustCir = New DevExpress.XtraEditors.LabelControl()
        Me.chkBraBustCir = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSeated = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbBraSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAge = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lstCharts = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.webChartSummary = New System.Windows.Forms.WebBrowser()
        Me.webMeasures = New System.Windows.Forms.WebBrowser()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'txtChartName
        '
        Me.txtChartName.Location = New System.Drawing.Point(12, 12)
        Me.txtChartName.Name = "txtChartName"
        Me.txtChartName.Size = New System.Drawing.Size(140, 22)
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(164, 12)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(140, 22)
        '
        'txtChest
        '
        Me.txtChest.Location = New System.Drawing.Point(12, 48)
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Size = New System.Drawing.Size(140, 22)
        '
        'txtCb
        '
        Me.txtCb.Location = New System.Drawing.Point(164, 48)
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Size = New System.Drawing.Size(140, 22)
        '
        'txtBWidth
        '
        Me.txtBWidth.Location = New System.Drawing.Point(316, 48)
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBSlope
        '
        Me.txtBSlope.Location = New System.Drawing.Point(468, 48)
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Size = New System.Drawing.Size(140, 22)
        '
        'txtNeck
        '
        Me.txtNeck.Location = New System.Drawing.Point(620, 48)
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Size = New System.Drawing.Size(140, 22)
        '
        'txtWaist
        '
        Me.txtWaist.Location = New System.Drawing.Point(772, 48)
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Size = New System.Drawing.Size(140, 22)
        '
        'txtHip
        '
        Me.txtHip.Location = New System.Drawing.Point(12, 78)
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Size = New System.Drawing.Size(140, 22)
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Location = New System.Drawing.Point(164, 78)
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Size = New System.Drawing.Size(140, 22)
        '
        'txtShWrist
        '
        Me.txtShWrist.Location = New System.Drawing.Point(316, 78)
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Size = New System.Drawing.Size(140, 22)
        '
        'txtBicep
        '
        Me.txtBicep.Location = New System.Drawing.Point(468, 78)
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Size = New System.Drawing.Size(140, 22)
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(620, 78)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Location = New System.Drawing.Point(772, 78)
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustPt
        '
        Me.txtBustPt.Location = New System.Drawing.Point(12, 108)
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Location = New System.Drawing.Point(164, 108)
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Location = New System.Drawing.Point(316, 108)
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustMound
        '
        Me.txtBustMound.Location = New System.Drawing.Point(468, 108)
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Location = New System.Drawing.Point(620, 108)
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Location = New System.Drawing.Point(772, 108)
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Size = New System.Drawing.Size(140, 22)
        '
        'lblBustRadius
        '
        Me.lblBustRadius.Location = New System.Drawing.Point(12, 144)
        Me.lblBustRadius.Name = "lblBustRadius"
        Me.lblBustRadius.Size = New System.Drawing.Size(140, 22)
        '
        'chkBustRadius
        '
        Me.chkBustRadius.Location = New System.Drawing.Point(164, 144)
        Me.chkBustRadius.Name = "chkBustRadius"
        Me.chkBustRadius.Size = New System.Drawing.Size(140, 22)
        '
        'lblBustMound
        '
        Me.lblBustMound.Location = New System.Drawing.Point(316, 144)
        Me.lblBustMound.Name = "lblBustMound"
        Me.lblBustMound.Size = New System.Drawing.Size(140, 22)
        '
        'chkBustMound
        '
        Me.chkBustMound.Location = New System.Drawing.Point(468, 144)
        Me.chkBustMound.Name = "chkBustMound"
        Me.chkBustMound.Size = New System.Drawing.Size(140, 22)
        '
        'lblBustCurve
        '
        Me.lblBustCurve.Location = New System.Drawing.Point(620, 144)
        Me.lblBustCurve.Name = "lblBustCurve"
        Me.lblBustCurve.Size = New System.Drawing.Size(140, 22)
        '
        'chkBustCurve
        '
        Me.chkBustCurve.Location = New System.Drawing.Point(772, 144)
        Me.chkBustCurve.Name = "chkBustCurve"
        Me.chkBustCurve.Size = New System.Drawing.Size(140, 22)
        '
        'lblBraBustPt
        '
        Me.lblBraBustPt.Location = New System.Drawing.Point(12, 174)
        Me.lblBraBustPt.Name = "lblBraBustPt"
        Me.lblBraBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'chkBraBustPt
        '
        Me.chkBraBustPt.Location = New System.Drawing.Point(164, 174)
        Me.chkBraBustPt.Name = "chkBraBustPt"
        Me.chkBraBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'lblBraBustCir
        '
        Me.lblBraBustCir.Location = New System.Drawing.Point(316, 174)
        Me.lblBraBustCir.Name = "lblBraBustCir"
        Me.lblBraBustCir.Size = New System.Drawing.Size(140, 22)
        '
        'chkBraBustCir
        '
        Me.chkBraBustCir.Location = New System.Drawing.Point(468, 174)
        Me.chkBraBustCir.Name = "chkBraBustCir"
        Me.chkBraBustCir.Size = New System.Drawing.Size(140, 22)
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(12, 210)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(164, 210)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Size = New System.Drawing.Size(140, 22)
        '
        'cmbAge
        '
        Me.cmbAge.Location = New System.Drawing.Point(316, 210)
        Me.cmbAge.Name = "cmbAge"
        Me.cmbAge.Size = New System.Drawing.Size(140, 22)
        '
        'lstCharts
        '
        Me.lstCharts.Location = New System.Drawing.Point(12, 282)
        Me.lstCharts.Name = "lstCharts"
        Me.lstCharts.Size = New System.Drawing.Size(300, 200)
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(324, 282)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(300, 200)
        '
        'picPhoto1
        '
        Me.picPhoto1.Location = New System.Drawing.Point(12, 494)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto2
        '
        Me.picPhoto2.Location = New System.Drawing.Point(164, 494)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto3
        '
        Me.picPhoto3.Location = New System.Drawing.Point(316, 494)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(140, 22)
        '
        'webChartSummary
        '
        Me.webChartSummary.Location = New System.Drawing.Point(636, 282)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Size = New System.Drawing.Size(300, 200)
        '
        'webMeasures
        '
        Me.webMeasures.Location = New System.Drawing.Point(948, 282)
        Me.webMeasures.Name = "webMeasures"
        Me.webMeasures.Size = New System.Drawing.Size(300, 200)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 530)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(12, 246)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(140, 26)
        Me.btnNew.Text = "New"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(164, 246)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 26)
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 246)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(140, 26)
        Me.btnDelete.Text = "Delete"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(468, 246)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(140, 26)
        Me.btnDone.Text = "Done"
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1260, 740)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.webMeasures)
        Me.Controls.Add(Me.webChartSummary)
        Me.Controls.Add(Me.picPhoto3)
        Me.Controls.Add(Me.picPhoto2)
        Me.Controls.Add(Me.picPhoto1)
        Me.Controls.Add(Me.rtfNotes)
        Me.Controls.Add(Me.lstCharts)
        Me.Controls.Add(Me.cmbAge)
        Me.Controls.Add(Me.cmbBraSize)
        Me.Controls.Add(Me.chkSeated)
        Me.Controls.Add(Me.chkBraBustCir)
        Me.Controls.Add(Me.lblBraBustCir)
        Me.Controls.Add(Me.chkBraBustPt)
        Me.Controls.Add(Me.lblBraBustPt)
        Me.Controls.Add(Me.chkBustCurve)
        Me.Controls.Add(Me.lblBustCurve)
        Me.Controls.Add(Me.chkBustMound)
        Me.Controls.Add(Me.lblBustMound)
        Me.Controls.Add(Me.chkBustRadius)
        Me.Controls.Add(Me.lblBustRadius)
        Me.Controls.Add(Me.txtBustRadius)
        Me.Controls.Add(Me.txtBustCurve)
        Me.Controls.Add(Me.txtBustMound)
        Me.Controls.Add(Me.txtBraBustPt)
        Me.Controls.Add(Me.txtBraBustCir)
        Me.Controls.Add(Me.txtBustPt)
        Me.Controls.Add(Me.txtBustDepth)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtBicep)
        Me.Controls.Add(Me.txtShWrist)
        Me.Controls.Add(Me.txtCrotchLength)
        Me.Controls.Add(Me.txtHip)
        Me.Controls.Add(Me.txtWaist)
        Me.Controls.Add(Me.txtNeck)
        Me.Controls.Add(Me.txtBSlope)
        Me.Controls.Add(Me.txtBWidth)
        Me.Controls.Add(Me.txtCb)
        Me.Controls.Add(Me.txtChest)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtChartName)
        Me.Name = "frmMeasure"
        Me.Text = "Measurement Charts"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtChartName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtDate As FocusedTextBox.FocusedTextBox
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
    Friend WithEvents lblBustRadius As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBustRadius As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBustMound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBustMound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBustCurve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBustCurve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBraBustPt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBraBustPt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBraBustCir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBraBustCir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSeated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbBraSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbAge As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lstCharts As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents picPhoto1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto3 As System.Windows.Forms.PictureBox
    Friend WithEvents webChartSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents webMeasures As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
