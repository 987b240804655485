<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink()
        Me.lstCharts = New System.Windows.Forms.ListBox()
        Me.optChartType0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optChartType1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtChartName = New System.Windows.Forms.TextBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.lblChest = New DevExpress.XtraEditors.LabelControl()
        Me.txtChest = New FocusedTextBox.FocusedTextBox()
        Me.lblCb = New DevExpress.XtraEditors.LabelControl()
        Me.txtCb = New FocusedTextBox.FocusedTextBox()
        Me.lblBWidth = New DevExpress.XtraEditors.LabelControl()
        Me.txtBWidth = New FocusedTextBox.FocusedTextBox()
        Me.lblBSlope = New DevExpress.XtraEditors.LabelControl()
        Me.txtBSlope = New FocusedTextBox.FocusedTextBox()
        Me.lblNeck = New DevExpress.XtraEditors.LabelControl()
        Me.txtNeck = New FocusedTextBox.FocusedTextBox()
        Me.lblWaist = New DevExpress.XtraEditors.LabelControl()
        Me.txtWaist = New FocusedTextBox.FocusedTextBox()
        Me.lblHip = New DevExpress.XtraEditors.LabelControl()
        Me.txtHip = New FocusedTextBox.FocusedTextBox()
        Me.lblCrotchLength = New DevExpress.XtraEditors.LabelControl()
        Me.txtCrotchLength = New FocusedTextBox.FocusedTextBox()
        Me.lblShWrist = New DevExpress.XtraEditors.LabelControl()
        Me.txtShWrist = New FocusedTextBox.FocusedTextBox()
        Me.lblBicep = New DevExpress.XtraEditors.LabelControl()
        Me.txtBicep = New FocusedTextBox.FocusedTextBox()
        Me.lblHeight = New DevExpress.XtraEditors.LabelControl()
        Me.txtHeight = New FocusedTextBox.FocusedTextBox()
        Me.lblBustDepth = New DevExpress.XtraEditors.LabelControl()
        Me.txtBustDepth = New FocusedTextBox.FocusedTextBox()
        Me.lblBustPt = New DevExpress.XtraEditors.LabelControl()
        Me.txtBustPt = New FocusedTextBox.FocusedTextBox()
        Me.lblBraBustCir = New DevExpress.XtraEditors.LabelControl()
        Me.txtBraBustCir = New FocusedTextBox.FocusedTextBox()
        Me.chkBraBustCir = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBraBustPt = New DevExpress.XtraEditors.LabelControl()
        Me.txtBraBustPt = New FocusedTextBox.FocusedTextBox()
        Me.chkBraBustPt = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBustMound = New DevExpress.XtraEditors.LabelControl()
        Me.txtBustMound = New FocusedTextBox.FocusedTextBox()
        Me.chkBustMound = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBustCurve = New DevExpress.XtraEditors.LabelControl()
        Me.txtBustCurve = New FocusedTextBox.FocusedTextBox()
        Me.chkBustCurve = New DevExpress.XtraEditors.CheckEdit()
        Me.lblBustRadius = New DevExpress.XtraEditors.LabelControl()
        Me.txtBustRadius = New FocusedTextBox.FocusedTextBox()
        Me.chkBustRadius = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbBraSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAge = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkSeated = New DevExpress.XtraEditors.CheckEdit()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.webMeasures = New System.Windows.Forms.WebBrowser()
        Me.webChartSummary = New System.Windows.Forms.WebBrowser()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        '
        'lstCharts
        '
        Me.lstCharts.Name = "lstCharts"
        Me.lstCharts.Location = New System.Drawing.Point(12, 12)
        Me.lstCharts.Size = New System.Drawing.Size(200, 380)
        Me.lstCharts.TabIndex = 2
        '
        'optChartType0
        '
        Me.optChartType0.Name = "optChartType0"
        Me.optChartType0.Size = New System.Drawing.Size(200, 22)
        Me.optChartType0.Location = New System.Drawing.Point(12, 400)
        Me.optChartType0.Text = "Client Charts"
        Me.optChartType0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optChartType0.Properties.RadioGroupIndex = 1
        Me.optChartType0.TabIndex = 3
        '
        'optChartType1
        '
        Me.optChartType1.Name = "optChartType1"
        Me.optChartType1.Size = New System.Drawing.Size(200, 22)
        Me.optChartType1.Location = New System.Drawing.Point(12, 426)
        Me.optChartType1.Text = "Base Size Charts"
        Me.optChartType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optChartType1.Properties.RadioGroupIndex = 1
        Me.optChartType1.TabIndex = 4
        '
        'txtChartName
        '
        Me.txtChartName.Name = "txtChartName"
        Me.txtChartName.Location = New System.Drawing.Point(230, 12)
        Me.txtChartName.Size = New System.Drawing.Size(200, 22)
        Me.txtChartName.TabIndex = 5
        '
        'txtDate
        '
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Location = New System.Drawing.Point(440, 12)
        Me.txtDate.Size = New System.Drawing.Size(150, 22)
        Me.txtDate.TabIndex = 6
        '
        'lblChest
        '
        Me.lblChest.Name = "lblChest"
        Me.lblChest.Location = New System.Drawing.Point(230, 47)
        Me.lblChest.Size = New System.Drawing.Size(90, 16)
        Me.lblChest.Text = "Chest"
        Me.lblChest.TabIndex = 7
        '
        'txtChest
        '
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Location = New System.Drawing.Point(330, 44)
        Me.txtChest.Size = New System.Drawing.Size(80, 22)
        Me.txtChest.TabIndex = 8
        '
        'lblCb
        '
        Me.lblCb.Name = "lblCb"
        Me.lblCb.Location = New System.Drawing.Point(230, 73)
        Me.lblCb.Size = New System.Drawing.Size(90, 16)
        Me.lblCb.Text = "Cb"
        Me.lblCb.TabIndex = 9
        '
        'txtCb
        '
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Location = New System.Drawing.Point(330, 70)
        Me.txtCb.Size = New System.Drawing.Size(80, 22)
        Me.txtCb.TabIndex = 10
        '
        'lblBWidth
        '
        Me.lblBWidth.Name = "lblBWidth"
        Me.lblBWidth.Location = New System.Drawing.Point(230, 99)
        Me.lblBWidth.Size = New System.Drawing.Size(90, 16)
        Me.lblBWidth.Text = "BWidth"
        Me.lblBWidth.TabIndex = 11
        '
        'txtBWidth
        '
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Location = New System.Drawing.Point(330, 96)
        Me.txtBWidth.Size = New System.Drawing.Size(80, 22)
        Me.txtBWidth.TabIndex = 12
        '
        'lblBSlope
        '
        Me.lblBSlope.Name = "lblBSlope"
        Me.lblBSlope.Location = New System.Drawing.Point(230, 125)
        Me.lblBSlope.Size = New System.Drawing.Size(90, 16)
        Me.lblBSlope.Text = "BSlope"
        Me.lblBSlope.TabIndex = 13
        '
        'txtBSlope
        '
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Location = New System.Drawing.Point(330, 122)
        Me.txtBSlope.Size = New System.Drawing.Size(80, 22)
        Me.txtBSlope.TabIndex = 14
        '
        'lblNeck
        '
        Me.lblNeck.Name = "lblNeck"
        Me.lblNeck.Location = New System.Drawing.Point(230, 151)
        Me.lblNeck.Size = New System.Drawing.Size(90, 16)
        Me.lblNeck.Text = "Neck"
        Me.lblNeck.TabIndex = 15
        '
        'txtNeck
        '
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Location = New System.Drawing.Point(330, 148)
        Me.txtNeck.Size = New System.Drawing.Size(80, 22)
        Me.txtNeck.TabIndex = 16
        '
        'lblWaist
        '
        Me.lblWaist.Name = "lblWaist"
        Me.lblWaist.Location = New System.Drawing.Point(230, 177)
        Me.lblWaist.Size = New System.Drawing.Size(90, 16)
        Me.lblWaist.Text = "Waist"
        Me.lblWaist.TabIndex = 17
        '
        'txtWaist
        '
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Location = New System.Drawing.Point(330, 174)
        Me.txtWaist.Size = New System.Drawing.Size(80, 22)
        Me.txtWaist.TabIndex = 18
        '
        'lblHip
        '
        Me.lblHip.Name = "lblHip"
        Me.lblHip.Location = New System.Drawing.Point(230, 203)
        Me.lblHip.Size = New System.Drawing.Size(90, 16)
        Me.lblHip.Text = "Hip"
        Me.lblHip.TabIndex = 19
        '
        'txtHip
        '
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Location = New System.Drawing.Point(330, 200)
        Me.txtHip.Size = New System.Drawing.Size(80, 22)
        Me.txtHip.TabIndex = 20
        '
        'lblCrotchLength
        '
        Me.lblCrotchLength.Name = "lblCrotchLength"
        Me.lblCrotchLength.Location = New System.Drawing.Point(230, 229)
        Me.lblCrotchLength.Size = New System.Drawing.Size(90, 16)
        Me.lblCrotchLength.Text = "CrotchLength"
        Me.lblCrotchLength.TabIndex = 21
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Location = New System.Drawing.Point(330, 226)
        Me.txtCrotchLength.Size = New System.Drawing.Size(80, 22)
        Me.txtCrotchLength.TabIndex = 22
        '
        'lblShWrist
        '
        Me.lblShWrist.Name = "lblShWrist"
        Me.lblShWrist.Location = New System.Drawing.Point(230, 255)
        Me.lblShWrist.Size = New System.Drawing.Size(90, 16)
        Me.lblShWrist.Text = "ShWrist"
        Me.lblShWrist.TabIndex = 23
        '
        'txtShWrist
        '
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Location = New System.Drawing.Point(330, 252)
        Me.txtShWrist.Size = New System.Drawing.Size(80, 22)
        Me.txtShWrist.TabIndex = 24
        '
        'lblBicep
        '
        Me.lblBicep.Name = "lblBicep"
        Me.lblBicep.Location = New System.Drawing.Point(230, 281)
        Me.lblBicep.Size = New System.Drawing.Size(90, 16)
        Me.lblBicep.Text = "Bicep"
        Me.lblBicep.TabIndex = 25
        '
        'txtBicep
        '
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Location = New System.Drawing.Point(330, 278)
        Me.txtBicep.Size = New System.Drawing.Size(80, 22)
        Me.txtBicep.TabIndex = 26
        '
        'lblHeight
        '
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Location = New System.Drawing.Point(230, 307)
        Me.lblHeight.Size = New System.Drawing.Size(90, 16)
        Me.lblHeight.Text = "Height"
        Me.lblHeight.TabIndex = 27
        '
        'txtHeight
        '
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Location = New System.Drawing.Point(330, 304)
        Me.txtHeight.Size = New System.Drawing.Size(80, 22)
        Me.txtHeight.TabIndex = 28
        '
        'lblBustDepth
        '
        Me.lblBustDepth.Name = "lblBustDepth"
        Me.lblBustDepth.Location = New System.Drawing.Point(230, 333)
        Me.lblBustDepth.Size = New System.Drawing.Size(90, 16)
        Me.lblBustDepth.Text = "BustDepth"
        Me.lblBustDepth.TabIndex = 29
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Location = New System.Drawing.Point(330, 330)
        Me.txtBustDepth.Size = New System.Drawing.Size(80, 22)
        Me.txtBustDepth.TabIndex = 30
        '
        'lblBustPt
        '
        Me.lblBustPt.Name = "lblBustPt"
        Me.lblBustPt.Location = New System.Drawing.Point(230, 359)
        Me.lblBustPt.Size = New System.Drawing.Size(90, 16)
        Me.lblBustPt.Text = "BustPt"
        Me.lblBustPt.TabIndex = 31
        '
        'txtBustPt
        '
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Location = New System.Drawing.Point(330, 356)
        Me.txtBustPt.Size = New System.Drawing.Size(80, 22)
        Me.txtBustPt.TabIndex = 32
        '
        'lblBraBustCir
        '
        Me.lblBraBustCir.Name = "lblBraBustCir"
        Me.lblBraBustCir.Location = New System.Drawing.Point(230, 385)
        Me.lblBraBustCir.Size = New System.Drawing.Size(90, 16)
        Me.lblBraBustCir.Text = "BraBustCir"
        Me.lblBraBustCir.TabIndex = 33
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Location = New System.Drawing.Point(330, 382)
        Me.txtBraBustCir.Size = New System.Drawing.Size(80, 22)
        Me.txtBraBustCir.TabIndex = 34
        '
        'chkBraBustCir
        '
        Me.chkBraBustCir.Name = "chkBraBustCir"
        Me.chkBraBustCir.Location = New System.Drawing.Point(420, 382)
        Me.chkBraBustCir.Size = New System.Drawing.Size(20, 20)
        Me.chkBraBustCir.TabIndex = 35
        '
        'lblBraBustPt
        '
        Me.lblBraBustPt.Name = "lblBraBustPt"
        Me.lblBraBustPt.Location = New System.Drawing.Point(230, 411)
        Me.lblBraBustPt.Size = New System.Drawing.Size(90, 16)
        Me.lblBraBustPt.Text = "BraBustPt"
        Me.lblBraBustPt.TabIndex = 36
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Location = New System.Drawing.Point(330, 408)
        Me.txtBraBustPt.Size = New System.Drawing.Size(80, 22)
        Me.txtBraBustPt.TabIndex = 37
        '
        'chkBraBustPt
        '
        Me.chkBraBustPt.Name = "chkBraBustPt"
        Me.chkBraBustPt.Location = New System.Drawing.Point(420, 408)
        Me.chkBraBustPt.Size = New System.Drawing.Size(20, 20)
        Me.chkBraBustPt.TabIndex = 38
        '
        'lblBustMound
        '
        Me.lblBustMound.Name = "lblBustMound"
        Me.lblBustMound.Location = New System.Drawing.Point(230, 437)
        Me.lblBustMound.Size = New System.Drawing.Size(90, 16)
        Me.lblBustMound.Text = "BustMound"
        Me.lblBustMound.TabIndex = 39
        '
        'txtBustMound
        '
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Location = New System.Drawing.Point(330, 434)
        Me.txtBustMound.Size = New System.Drawing.Size(80, 22)
        Me.txtBustMound.TabIndex = 40
        '
        'chkBustMound
        '
        Me.chkBustMound.Name = "chkBustMound"
        Me.chkBustMound.Location = New System.Drawing.Point(420, 434)
        Me.chkBustMound.Size = New System.Drawing.Size(20, 20)
        Me.chkBustMound.TabIndex = 41
        '
        'lblBustCurve
        '
        Me.lblBustCurve.Name = "lblBustCurve"
        Me.lblBustCurve.Location = New System.Drawing.Point(230, 463)
        Me.lblBustCurve.Size = New System.Drawing.Size(90, 16)
        Me.lblBustCurve.Text = "BustCurve"
        Me.lblBustCurve.TabIndex = 42
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Location = New System.Drawing.Point(330, 460)
        Me.txtBustCurve.Size = New System.Drawing.Size(80, 22)
        Me.txtBustCurve.TabIndex = 43
        '
        'chkBustCurve
        '
        Me.chkBustCurve.Name = "chkBustCurve"
        Me.chkBustCurve.Location = New System.Drawing.Point(420, 460)
        Me.chkBustCurve.Size = New System.Drawing.Size(20, 20)
        Me.chkBustCurve.TabIndex = 44
        '
        'lblBustRadius
        '
        Me.lblBustRadius.Name = "lblBustRadius"
        Me.lblBustRadius.Location = New System.Drawing.Point(230, 489)
        Me.lblBustRadius.Size = New System.Drawing.Size(90, 16)
        Me.lblBustRadius.Text = "BustRadius"
        Me.lblBustRadius.TabIndex = 45
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Location = New System.Drawing.Point(330, 486)
        Me.txtBustRadius.Size = New System.Drawing.Size(80, 22)
        Me.txtBustRadius.TabIndex = 46
        '
        'chkBustRadius
        '
        Me.chkBustRadius.Name = "chkBustRadius"
        Me.chkBustRadius.Location = New System.Drawing.Point(420, 486)
        Me.chkBustRadius.Size = New System.Drawing.Size(20, 20)
        Me.chkBustRadius.TabIndex = 47
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Location = New System.Drawing.Point(330, 512)
        Me.cmbBraSize.Size = New System.Drawing.Size(80, 22)
        Me.cmbBraSize.TabIndex = 48
        '
        'cmbAge
        '
        Me.cmbAge.Name = "cmbAge"
        Me.cmbAge.Location = New System.Drawing.Point(330, 538)
        Me.cmbAge.Size = New System.Drawing.Size(80, 22)
        Me.cmbAge.TabIndex = 49
        '
        'chkSeated
        '
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(200, 22)
        Me.chkSeated.Location = New System.Drawing.Point(230, 564)
        Me.chkSeated.Text = "Seated Figure"
        Me.chkSeated.TabIndex = 50
        '
        'rtfNotes
        '
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Location = New System.Drawing.Point(600, 44)
        Me.rtfNotes.Size = New System.Drawing.Size(300, 100)
        Me.rtfNotes.TabIndex = 51
        '
        'picPhoto1
        '
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Location = New System.Drawing.Point(600, 150)
        Me.picPhoto1.Size = New System.Drawing.Size(96, 96)
        Me.picPhoto1.TabIndex = 52
        '
        'picPhoto2
        '
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Location = New System.Drawing.Point(702, 150)
        Me.picPhoto2.Size = New System.Drawing.Size(96, 96)
        Me.picPhoto2.TabIndex = 53
        '
        'picPhoto3
        '
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Location = New System.Drawing.Point(804, 150)
        Me.picPhoto3.Size = New System.Drawing.Size(96, 96)
        Me.picPhoto3.TabIndex = 54
        '
        'webMeasures
        '
        Me.webMeasures.Name = "webMeasures"
        Me.webMeasures.Location = New System.Drawing.Point(600, 252)
        Me.webMeasures.Size = New System.Drawing.Size(300, 200)
        Me.webMeasures.TabIndex = 55
        '
        'webChartSummary
        '
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Location = New System.Drawing.Point(910, 12)
        Me.webChartSummary.Size = New System.Drawing.Size(300, 440)
        Me.webChartSummary.TabIndex = 56
        '
        'rtfEdit
        '
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Location = New System.Drawing.Point(910, 460)
        Me.rtfEdit.Size = New System.Drawing.Size(300, 40)
        Me.rtfEdit.Visible = False
        Me.rtfEdit.TabIndex = 57
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Location = New System.Drawing.Point(230, 596)
        Me.btnSave.Size = New System.Drawing.Size(80, 28)
        Me.btnSave.Text = "Save"
        Me.btnSave.TabIndex = 58
        '
        'btnNew
        '
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Location = New System.Drawing.Point(320, 596)
        Me.btnNew.Size = New System.Drawing.Size(80, 28)
        Me.btnNew.Text = "New"
        Me.btnNew.TabIndex = 59
        '
        'btnDone
        '
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Location = New System.Drawing.Point(410, 596)
        Me.btnDone.Size = New System.Drawing.Size(80, 28)
        Me.btnDone.Text = "Done"
        Me.btnDone.TabIndex = 60
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 636)
        Me.Controls.Add(Me.lstCharts)
        Me.Controls.Add(Me.optChartType0)
        Me.Controls.Add(Me.optChartType1)
        Me.Controls.Add(Me.txtChartName)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblChest)
        Me.Controls.Add(Me.txtChest)
        Me.Controls.Add(Me.lblCb)
        Me.Controls.Add(Me.txtCb)
        Me.Controls.Add(Me.lblBWidth)
        Me.Controls.Add(Me.txtBWidth)
        Me.Controls.Add(Me.lblBSlope)
        Me.Controls.Add(Me.txtBSlope)
        Me.Controls.Add(Me.lblNeck)
        Me.Controls.Add(Me.txtNeck)
        Me.Controls.Add(Me.lblWaist)
        Me.Controls.Add(Me.txtWaist)
        Me.Controls.Add(Me.lblHip)
        Me.Controls.Add(Me.txtHip)
        Me.Controls.Add(Me.lblCrotchLength)
        Me.Controls.Add(Me.txtCrotchLength)
        Me.Controls.Add(Me.lblShWrist)
        Me.Controls.Add(Me.txtShWrist)
        Me.Controls.Add(Me.lblBicep)
        Me.Controls.Add(Me.txtBicep)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.lblBustDepth)
        Me.Controls.Add(Me.txtBustDepth)
        Me.Controls.Add(Me.lblBustPt)
        Me.Controls.Add(Me.txtBustPt)
        Me.Controls.Add(Me.lblBraBustCir)
        Me.Controls.Add(Me.txtBraBustCir)
        Me.Controls.Add(Me.chkBraBustCir)
        Me.Controls.Add(Me.lblBraBustPt)
        Me.Controls.Add(Me.txtBraBustPt)
        Me.Controls.Add(Me.chkBraBustPt)
        Me.Controls.Add(Me.lblBustMound)
        Me.Controls.Add(Me.txtBustMound)
        Me.Controls.Add(Me.chkBustMound)
        Me.Controls.Add(Me.lblBustCurve)
        Me.Controls.Add(Me.txtBustCurve)
        Me.Controls.Add(Me.chkBustCurve)
        Me.Controls.Add(Me.lblBustRadius)
        Me.Controls.Add(Me.txtBustRadius)
        Me.Controls.Add(Me.chkBustRadius)
        Me.Controls.Add(Me.cmbBraSize)
        Me.Controls.Add(Me.cmbAge)
        Me.Controls.Add(Me.chkSeated)
        Me.Controls.Add(Me.rtfNotes)
        Me.Controls.Add(Me.picPhoto1)
        Me.Controls.Add(Me.picPhoto2)
        Me.Controls.Add(Me.picPhoto3)
        Me.Controls.Add(Me.webMeasures)
        Me.Controls.Add(Me.webChartSummary)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDone)
        Me.Name = "frmMeasure"
        Me.Text = "Measurements"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents lstCharts As System.Windows.Forms.ListBox
    Friend WithEvents optChartType0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optChartType1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtChartName As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents lblChest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChest As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblCb As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCb As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBSlope As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBSlope As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNeck As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNeck As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblWaist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWaist As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblHip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHip As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblCrotchLength As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCrotchLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblShWrist As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtShWrist As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBicep As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBicep As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHeight As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBustDepth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBustDepth As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBustPt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblBraBustCir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBraBustCir As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkBraBustCir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBraBustPt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBraBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkBraBustPt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBustMound As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBustMound As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkBustMound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBustCurve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBustCurve As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkBustCurve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBustRadius As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBustRadius As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkBustRadius As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbBraSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbAge As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkSeated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents picPhoto1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto3 As System.Windows.Forms.PictureBox
    Friend WithEvents webMeasures As System.Windows.Forms.WebBrowser
    Friend WithEvents webChartSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
End Class
