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
        Me.lblChartName = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblChest = New DevExpress.XtraEditors.LabelControl()
        Me.lblCb = New DevExpress.XtraEditors.LabelControl()
        Me.lblBWidth = New DevExpress.XtraEditors.LabelControl()
        Me.lblBSlope = New DevExpress.XtraEditors.LabelControl()
        Me.lblNeck = New DevExpress.XtraEditors.LabelControl()
        Me.lblWaist = New DevExpress.XtraEditors.LabelControl()
        Me.lblHip = New DevExpress.XtraEditors.LabelControl()
        Me.lblCrotchLength = New DevExpress.XtraEditors.LabelControl()
        Me.lblShWrist = New DevExpress.XtraEditors.LabelControl()
        Me.lblBicep = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeight = New DevExpress.XtraEditors.LabelControl()
        Me.lblBustDepth = New DevExpress.XtraEditors.LabelControl()
        Me.lblBustPt = New DevExpress.XtraEditors.LabelControl()
        Me.lblBraSize = New DevExpress.XtraEditors.LabelControl()
        Me.lblAge = New DevExpress.XtraEditors.LabelControl()
        Me.lblCharts = New DevExpress.XtraEditors.LabelControl()
        Me.lblNotes = New DevExpress.XtraEditors.LabelControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'txtChartName
        '
        Me.txtChartName.Location = New System.Drawing.Point(12, 24)
        Me.txtChartName.Name = "txtChartName"
        Me.txtChartName.Size = New System.Drawing.Size(140, 22)
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(164, 24)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(140, 22)
        '
        'txtChest
        '
        Me.txtChest.Location = New System.Drawing.Point(12, 70)
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Size = New System.Drawing.Size(140, 22)
        '
        'txtCb
        '
        Me.txtCb.Location = New System.Drawing.Point(164, 70)
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Size = New System.Drawing.Size(140, 22)
        '
        'txtBWidth
        '
        Me.txtBWidth.Location = New System.Drawing.Point(316, 70)
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBSlope
        '
        Me.txtBSlope.Location = New System.Drawing.Point(468, 70)
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Size = New System.Drawing.Size(140, 22)
        '
        'txtNeck
        '
        Me.txtNeck.Location = New System.Drawing.Point(620, 70)
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Size = New System.Drawing.Size(140, 22)
        '
        'txtWaist
        '
        Me.txtWaist.Location = New System.Drawing.Point(772, 70)
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Size = New System.Drawing.Size(140, 22)
        '
        'txtHip
        '
        Me.txtHip.Location = New System.Drawing.Point(12, 116)
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Size = New System.Drawing.Size(140, 22)
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Location = New System.Drawing.Point(164, 116)
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Size = New System.Drawing.Size(140, 22)
        '
        'txtShWrist
        '
        Me.txtShWrist.Location = New System.Drawing.Point(316, 116)
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Size = New System.Drawing.Size(140, 22)
        '
        'txtBicep
        '
        Me.txtBicep.Location = New System.Drawing.Point(468, 116)
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Size = New System.Drawing.Size(140, 22)
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(620, 116)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Location = New System.Drawing.Point(772, 116)
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustPt
        '
        Me.txtBustPt.Location = New System.Drawing.Point(12, 162)
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Location = New System.Drawing.Point(164, 162)
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Location = New System.Drawing.Point(316, 162)
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustMound
        '
        Me.txtBustMound.Location = New System.Drawing.Point(468, 162)
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Location = New System.Drawing.Point(620, 162)
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Location = New System.Drawing.Point(772, 162)
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Size = New System.Drawing.Size(140, 22)
        '
        'lblBustRadius
        '
        Me.lblBustRadius.Location = New System.Drawing.Point(772, 146)
        Me.lblBustRadius.Name = "lblBustRadius"
        Me.lblBustRadius.Size = New System.Drawing.Size(140, 14)
        Me.lblBustRadius.Text = "Bust Radius:"
        '
        'chkBustRadius
        '
        Me.chkBustRadius.Location = New System.Drawing.Point(772, 188)
        Me.chkBustRadius.Name = "chkBustRadius"
        Me.chkBustRadius.Size = New System.Drawing.Size(140, 22)
        Me.chkBustRadius.Properties.Caption = "On/Off"
        '
        'lblBustMound
        '
        Me.lblBustMound.Location = New System.Drawing.Point(468, 146)
        Me.lblBustMound.Name = "lblBustMound"
        Me.lblBustMound.Size = New System.Drawing.Size(140, 14)
        Me.lblBustMound.Text = "Bust Mound:"
        '
        'chkBustMound
        '
        Me.chkBustMound.Location = New System.Drawing.Point(468, 188)
        Me.chkBustMound.Name = "chkBustMound"
        Me.chkBustMound.Size = New System.Drawing.Size(140, 22)
        Me.chkBustMound.Properties.Caption = "On/Off"
        '
        'lblBustCurve
        '
        Me.lblBustCurve.Location = New System.Drawing.Point(620, 146)
        Me.lblBustCurve.Name = "lblBustCurve"
        Me.lblBustCurve.Size = New System.Drawing.Size(140, 14)
        Me.lblBustCurve.Text = "Bust Curve:"
        '
        'chkBustCurve
        '
        Me.chkBustCurve.Location = New System.Drawing.Point(620, 188)
        Me.chkBustCurve.Name = "chkBustCurve"
        Me.chkBustCurve.Size = New System.Drawing.Size(140, 22)
        Me.chkBustCurve.Properties.Caption = "On/Off"
        '
        'lblBraBustPt
        '
        Me.lblBraBustPt.Location = New System.Drawing.Point(316, 146)
        Me.lblBraBustPt.Name = "lblBraBustPt"
        Me.lblBraBustPt.Size = New System.Drawing.Size(140, 14)
        Me.lblBraBustPt.Text = "Bra Bust Pt:"
        '
        'chkBraBustPt
        '
        Me.chkBraBustPt.Location = New System.Drawing.Point(316, 188)
        Me.chkBraBustPt.Name = "chkBraBustPt"
        Me.chkBraBustPt.Size = New System.Drawing.Size(140, 22)
        Me.chkBraBustPt.Properties.Caption = "On/Off"
        '
        'lblBraBustCir
        '
        Me.lblBraBustCir.Location = New System.Drawing.Point(164, 146)
        Me.lblBraBustCir.Name = "lblBraBustCir"
        Me.lblBraBustCir.Size = New System.Drawing.Size(140, 14)
        Me.lblBraBustCir.Text = "Bra Bust Circum:"
        '
        'chkBraBustCir
        '
        Me.chkBraBustCir.Location = New System.Drawing.Point(164, 188)
        Me.chkBraBustCir.Name = "chkBraBustCir"
        Me.chkBraBustCir.Size = New System.Drawing.Size(140, 22)
        Me.chkBraBustCir.Properties.Caption = "On/Off"
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(12, 230)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(140, 22)
        Me.chkSeated.Properties.Caption = "Seated Figure"
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(164, 230)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Size = New System.Drawing.Size(140, 22)
        '
        'cmbAge
        '
        Me.cmbAge.Location = New System.Drawing.Point(316, 230)
        Me.cmbAge.Name = "cmbAge"
        Me.cmbAge.Size = New System.Drawing.Size(140, 22)
        '
        'lstCharts
        '
        Me.lstCharts.Location = New System.Drawing.Point(12, 312)
        Me.lstCharts.Name = "lstCharts"
        Me.lstCharts.Size = New System.Drawing.Size(300, 200)
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(324, 312)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(300, 200)
        '
        'picPhoto1
        '
        Me.picPhoto1.Location = New System.Drawing.Point(12, 524)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto2
        '
        Me.picPhoto2.Location = New System.Drawing.Point(164, 524)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto3
        '
        Me.picPhoto3.Location = New System.Drawing.Point(316, 524)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(140, 22)
        '
        'webChartSummary
        '
        Me.webChartSummary.Location = New System.Drawing.Point(636, 312)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Size = New System.Drawing.Size(300, 200)
        '
        'webMeasures
        '
        Me.webMeasures.Location = New System.Drawing.Point(948, 312)
        Me.webMeasures.Name = "webMeasures"
        Me.webMeasures.Size = New System.Drawing.Size(300, 200)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 560)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(12, 262)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(140, 26)
        Me.btnNew.Text = "New"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(164, 262)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 26)
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 262)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(140, 26)
        Me.btnDelete.Text = "Delete"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(468, 262)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(140, 26)
        Me.btnDone.Text = "Done"
        '
        'lblChartName
        '
        Me.lblChartName.Location = New System.Drawing.Point(12, 8)
        Me.lblChartName.Name = "lblChartName"
        Me.lblChartName.Size = New System.Drawing.Size(140, 14)
        Me.lblChartName.Text = "Chart Name:"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(164, 8)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(140, 14)
        Me.lblDate.Text = "Chart Date:"
        '
        'lblChest
        '
        Me.lblChest.Location = New System.Drawing.Point(12, 54)
        Me.lblChest.Name = "lblChest"
        Me.lblChest.Size = New System.Drawing.Size(140, 14)
        Me.lblChest.Text = "Chest Circumference:"
        '
        'lblCb
        '
        Me.lblCb.Location = New System.Drawing.Point(164, 54)
        Me.lblCb.Name = "lblCb"
        Me.lblCb.Size = New System.Drawing.Size(140, 14)
        Me.lblCb.Text = "Center Back Length:"
        '
        'lblBWidth
        '
        Me.lblBWidth.Location = New System.Drawing.Point(316, 54)
        Me.lblBWidth.Name = "lblBWidth"
        Me.lblBWidth.Size = New System.Drawing.Size(140, 14)
        Me.lblBWidth.Text = "Back Shoulder Width:"
        '
        'lblBSlope
        '
        Me.lblBSlope.Location = New System.Drawing.Point(468, 54)
        Me.lblBSlope.Name = "lblBSlope"
        Me.lblBSlope.Size = New System.Drawing.Size(140, 14)
        Me.lblBSlope.Text = "Back Shoulder Slope:"
        '
        'lblNeck
        '
        Me.lblNeck.Location = New System.Drawing.Point(620, 54)
        Me.lblNeck.Name = "lblNeck"
        Me.lblNeck.Size = New System.Drawing.Size(140, 14)
        Me.lblNeck.Text = "Neck Circumference:"
        '
        'lblWaist
        '
        Me.lblWaist.Location = New System.Drawing.Point(772, 54)
        Me.lblWaist.Name = "lblWaist"
        Me.lblWaist.Size = New System.Drawing.Size(140, 14)
        Me.lblWaist.Text = "Natural Waist:"
        '
        'lblHip
        '
        Me.lblHip.Location = New System.Drawing.Point(12, 100)
        Me.lblHip.Name = "lblHip"
        Me.lblHip.Size = New System.Drawing.Size(140, 14)
        Me.lblHip.Text = "Hip Circumference:"
        '
        'lblCrotchLength
        '
        Me.lblCrotchLength.Location = New System.Drawing.Point(164, 100)
        Me.lblCrotchLength.Name = "lblCrotchLength"
        Me.lblCrotchLength.Size = New System.Drawing.Size(140, 14)
        Me.lblCrotchLength.Text = "Crotch Length:"
        '
        'lblShWrist
        '
        Me.lblShWrist.Location = New System.Drawing.Point(316, 100)
        Me.lblShWrist.Name = "lblShWrist"
        Me.lblShWrist.Size = New System.Drawing.Size(140, 14)
        Me.lblShWrist.Text = "Shoulder to Wrist:"
        '
        'lblBicep
        '
        Me.lblBicep.Location = New System.Drawing.Point(468, 100)
        Me.lblBicep.Name = "lblBicep"
        Me.lblBicep.Size = New System.Drawing.Size(140, 14)
        Me.lblBicep.Text = "Bicep Circumference:"
        '
        'lblHeight
        '
        Me.lblHeight.Location = New System.Drawing.Point(620, 100)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(140, 14)
        Me.lblHeight.Text = "Height:"
        '
        'lblBustDepth
        '
        Me.lblBustDepth.Location = New System.Drawing.Point(772, 100)
        Me.lblBustDepth.Name = "lblBustDepth"
        Me.lblBustDepth.Size = New System.Drawing.Size(140, 14)
        Me.lblBustDepth.Text = "Bust Depth:"
        '
        'lblBustPt
        '
        Me.lblBustPt.Location = New System.Drawing.Point(12, 146)
        Me.lblBustPt.Name = "lblBustPt"
        Me.lblBustPt.Size = New System.Drawing.Size(140, 14)
        Me.lblBustPt.Text = "Bust Point:"
        '
        'lblBraSize
        '
        Me.lblBraSize.Location = New System.Drawing.Point(164, 214)
        Me.lblBraSize.Name = "lblBraSize"
        Me.lblBraSize.Size = New System.Drawing.Size(140, 14)
        Me.lblBraSize.Text = "Bra Cup Size:"
        '
        'lblAge
        '
        Me.lblAge.Location = New System.Drawing.Point(316, 214)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(140, 14)
        Me.lblAge.Text = "Age:"
        '
        'lblCharts
        '
        Me.lblCharts.Location = New System.Drawing.Point(12, 296)
        Me.lblCharts.Name = "lblCharts"
        Me.lblCharts.Size = New System.Drawing.Size(140, 14)
        Me.lblCharts.Text = "Charts"
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(324, 296)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(140, 14)
        Me.lblNotes.Text = "Notes"
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1260, 770)
        Me.Controls.Add(Me.lblChartName)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblChest)
        Me.Controls.Add(Me.lblCb)
        Me.Controls.Add(Me.lblBWidth)
        Me.Controls.Add(Me.lblBSlope)
        Me.Controls.Add(Me.lblNeck)
        Me.Controls.Add(Me.lblWaist)
        Me.Controls.Add(Me.lblHip)
        Me.Controls.Add(Me.lblCrotchLength)
        Me.Controls.Add(Me.lblShWrist)
        Me.Controls.Add(Me.lblBicep)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblBustDepth)
        Me.Controls.Add(Me.lblBustPt)
        Me.Controls.Add(Me.lblBraSize)
        Me.Controls.Add(Me.lblAge)
        Me.Controls.Add(Me.lblCharts)
        Me.Controls.Add(Me.lblNotes)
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
    Friend WithEvents lblChartName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCb As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBSlope As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNeck As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWaist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCrotchLength As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblShWrist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBicep As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBustDepth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBustPt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBraSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCharts As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton

End Class
