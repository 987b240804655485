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
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.chkSeated = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbBraSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.txtBSlope = New FocusedTextBox.FocusedTextBox()
        Me.txtBWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtBicep = New FocusedTextBox.FocusedTextBox()
        Me.txtBraBustCir = New FocusedTextBox.FocusedTextBox()
        Me.txtBraBustPt = New FocusedTextBox.FocusedTextBox()
        Me.txtBustCurve = New FocusedTextBox.FocusedTextBox()
        Me.txtBustDepth = New FocusedTextBox.FocusedTextBox()
        Me.txtBustMound = New FocusedTextBox.FocusedTextBox()
        Me.txtBustPt = New FocusedTextBox.FocusedTextBox()
        Me.txtBustRadius = New FocusedTextBox.FocusedTextBox()
        Me.txtCb = New FocusedTextBox.FocusedTextBox()
        Me.txtChest = New FocusedTextBox.FocusedTextBox()
        Me.txtCrotchLength = New FocusedTextBox.FocusedTextBox()
        Me.txtHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtHip = New FocusedTextBox.FocusedTextBox()
        Me.txtNeck = New FocusedTextBox.FocusedTextBox()
        Me.txtShWrist = New FocusedTextBox.FocusedTextBox()
        Me.txtWaist = New FocusedTextBox.FocusedTextBox()
        Me.webChartSummary = New System.Windows.Forms.WebBrowser()
        Me.txtChartName = New FocusedTextBox.FocusedTextBox()
        Me.txtDate = New FocusedTextBox.FocusedTextBox()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.lblChartName = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblChest = New System.Windows.Forms.Label()
        Me.lblBraSize = New System.Windows.Forms.Label()
        Me.lblCb = New System.Windows.Forms.Label()
        Me.lblBustDepth = New System.Windows.Forms.Label()
        Me.lblBWidth = New System.Windows.Forms.Label()
        Me.lblBustPt = New System.Windows.Forms.Label()
        Me.lblBSlope = New System.Windows.Forms.Label()
        Me.lblBraBustCir = New System.Windows.Forms.Label()
        Me.lblNeck = New System.Windows.Forms.Label()
        Me.lblBraBustPt = New System.Windows.Forms.Label()
        Me.lblWaist = New System.Windows.Forms.Label()
        Me.lblBustMound = New System.Windows.Forms.Label()
        Me.lblHip = New System.Windows.Forms.Label()
        Me.lblBustCurve = New System.Windows.Forms.Label()
        Me.lblCrotchLength = New System.Windows.Forms.Label()
        Me.lblBustRadius = New System.Windows.Forms.Label()
        Me.lblShWrist = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblBicep = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(306, 343)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(140, 22)
        Me.chkSeated.TabIndex = 22
        Me.chkSeated.Properties.Caption = "Seated Figure"
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(476, 73)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Size = New System.Drawing.Size(100, 22)
        Me.cmbBraSize.TabIndex = 4
        '
        'picPhoto1
        '
        Me.picPhoto1.Location = New System.Drawing.Point(12, 461)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(120, 120)
        Me.picPhoto1.TabIndex = 24
        '
        'picPhoto2
        '
        Me.picPhoto2.Location = New System.Drawing.Point(156, 461)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(120, 120)
        Me.picPhoto2.TabIndex = 25
        '
        'picPhoto3
        '
        Me.picPhoto3.Location = New System.Drawing.Point(300, 461)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(120, 120)
        Me.picPhoto3.TabIndex = 26
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(336, 589)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        Me.rtfEdit.TabIndex = 28
        '
        'txtBSlope
        '
        Me.txtBSlope.Location = New System.Drawing.Point(182, 163)
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Size = New System.Drawing.Size(100, 22)
        Me.txtBSlope.TabIndex = 9
        '
        'txtBWidth
        '
        Me.txtBWidth.Location = New System.Drawing.Point(182, 133)
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Size = New System.Drawing.Size(100, 22)
        Me.txtBWidth.TabIndex = 7
        '
        'txtBicep
        '
        Me.txtBicep.Location = New System.Drawing.Point(182, 343)
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Size = New System.Drawing.Size(100, 22)
        Me.txtBicep.TabIndex = 21
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Location = New System.Drawing.Point(476, 163)
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Size = New System.Drawing.Size(100, 22)
        Me.txtBraBustCir.TabIndex = 10
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Location = New System.Drawing.Point(476, 193)
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Size = New System.Drawing.Size(100, 22)
        Me.txtBraBustPt.TabIndex = 12
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Location = New System.Drawing.Point(476, 253)
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Size = New System.Drawing.Size(100, 22)
        Me.txtBustCurve.TabIndex = 16
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Location = New System.Drawing.Point(476, 103)
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Size = New System.Drawing.Size(100, 22)
        Me.txtBustDepth.TabIndex = 6
        '
        'txtBustMound
        '
        Me.txtBustMound.Location = New System.Drawing.Point(476, 223)
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Size = New System.Drawing.Size(100, 22)
        Me.txtBustMound.TabIndex = 14
        '
        'txtBustPt
        '
        Me.txtBustPt.Location = New System.Drawing.Point(476, 133)
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Size = New System.Drawing.Size(100, 22)
        Me.txtBustPt.TabIndex = 8
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Location = New System.Drawing.Point(476, 283)
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Size = New System.Drawing.Size(100, 22)
        Me.txtBustRadius.TabIndex = 18
        '
        'txtCb
        '
        Me.txtCb.Location = New System.Drawing.Point(182, 103)
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Size = New System.Drawing.Size(100, 22)
        Me.txtCb.TabIndex = 5
        '
        'txtChest
        '
        Me.txtChest.Location = New System.Drawing.Point(182, 73)
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Size = New System.Drawing.Size(100, 22)
        Me.txtChest.TabIndex = 3
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Location = New System.Drawing.Point(182, 283)
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Size = New System.Drawing.Size(100, 22)
        Me.txtCrotchLength.TabIndex = 17
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(476, 313)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(100, 22)
        Me.txtHeight.TabIndex = 20
        '
        'txtHip
        '
        Me.txtHip.Location = New System.Drawing.Point(182, 253)
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Size = New System.Drawing.Size(100, 22)
        Me.txtHip.TabIndex = 15
        '
        'txtNeck
        '
        Me.txtNeck.Location = New System.Drawing.Point(182, 193)
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Size = New System.Drawing.Size(100, 22)
        Me.txtNeck.TabIndex = 11
        '
        'txtShWrist
        '
        Me.txtShWrist.Location = New System.Drawing.Point(182, 313)
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Size = New System.Drawing.Size(100, 22)
        Me.txtShWrist.TabIndex = 19
        '
        'txtWaist
        '
        Me.txtWaist.Location = New System.Drawing.Point(182, 223)
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Size = New System.Drawing.Size(100, 22)
        Me.txtWaist.TabIndex = 13
        '
        'webChartSummary
        '
        Me.webChartSummary.Location = New System.Drawing.Point(12, 589)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Size = New System.Drawing.Size(300, 200)
        Me.webChartSummary.TabIndex = 27
        '
        'txtChartName
        '
        Me.txtChartName.Location = New System.Drawing.Point(182, 43)
        Me.txtChartName.Name = "txtChartName"
        Me.txtChartName.Size = New System.Drawing.Size(200, 22)
        Me.txtChartName.TabIndex = 1
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(576, 43)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(120, 22)
        Me.txtDate.TabIndex = 2
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(182, 373)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(420, 80)
        Me.rtfNotes.TabIndex = 23
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(12, 12)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 23)
        Me.btnDone.TabIndex = 0
        Me.btnDone.Text = "Done"
        '
        'lblChartName
        '
        Me.lblChartName.AutoSize = True
        Me.lblChartName.Location = New System.Drawing.Point(12, 46)
        Me.lblChartName.Name = "lblChartName"
        Me.lblChartName.Text = "Chart Name:"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(406, 46)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Text = "Chart Date:"
        '
        'lblChest
        '
        Me.lblChest.AutoSize = True
        Me.lblChest.Location = New System.Drawing.Point(12, 76)
        Me.lblChest.Name = "lblChest"
        Me.lblChest.Text = "Chest Circumference:"
        '
        'lblBraSize
        '
        Me.lblBraSize.AutoSize = True
        Me.lblBraSize.Location = New System.Drawing.Point(306, 76)
        Me.lblBraSize.Name = "lblBraSize"
        Me.lblBraSize.Text = "Bra Cup Size:"
        '
        'lblCb
        '
        Me.lblCb.AutoSize = True
        Me.lblCb.Location = New System.Drawing.Point(12, 106)
        Me.lblCb.Name = "lblCb"
        Me.lblCb.Text = "Center Back Length:"
        '
        'lblBustDepth
        '
        Me.lblBustDepth.AutoSize = True
        Me.lblBustDepth.Location = New System.Drawing.Point(306, 106)
        Me.lblBustDepth.Name = "lblBustDepth"
        Me.lblBustDepth.Text = "Bust Depth:"
        '
        'lblBWidth
        '
        Me.lblBWidth.AutoSize = True
        Me.lblBWidth.Location = New System.Drawing.Point(12, 136)
        Me.lblBWidth.Name = "lblBWidth"
        Me.lblBWidth.Text = "Back Shoulder Width:"
        '
        'lblBustPt
        '
        Me.lblBustPt.AutoSize = True
        Me.lblBustPt.Location = New System.Drawing.Point(306, 136)
        Me.lblBustPt.Name = "lblBustPt"
        Me.lblBustPt.Text = "Bust Point:"
        '
        'lblBSlope
        '
        Me.lblBSlope.AutoSize = True
        Me.lblBSlope.Location = New System.Drawing.Point(12, 166)
        Me.lblBSlope.Name = "lblBSlope"
        Me.lblBSlope.Text = "Back Shoulder Slope:"
        '
        'lblBraBustCir
        '
        Me.lblBraBustCir.AutoSize = True
        Me.lblBraBustCir.Location = New System.Drawing.Point(306, 166)
        Me.lblBraBustCir.Name = "lblBraBustCir"
        Me.lblBraBustCir.Text = "Bra Bust Circum:"
        '
        'lblNeck
        '
        Me.lblNeck.AutoSize = True
        Me.lblNeck.Location = New System.Drawing.Point(12, 196)
        Me.lblNeck.Name = "lblNeck"
        Me.lblNeck.Text = "Neck Circumference:"
        '
        'lblBraBustPt
        '
        Me.lblBraBustPt.AutoSize = True
        Me.lblBraBustPt.Location = New System.Drawing.Point(306, 196)
        Me.lblBraBustPt.Name = "lblBraBustPt"
        Me.lblBraBustPt.Text = "Bra Bust Pt:"
        '
        'lblWaist
        '
        Me.lblWaist.AutoSize = True
        Me.lblWaist.Location = New System.Drawing.Point(12, 226)
        Me.lblWaist.Name = "lblWaist"
        Me.lblWaist.Text = "Natural Waist:"
        '
        'lblBustMound
        '
        Me.lblBustMound.AutoSize = True
        Me.lblBustMound.Location = New System.Drawing.Point(306, 226)
        Me.lblBustMound.Name = "lblBustMound"
        Me.lblBustMound.Text = "Bust Mound:"
        '
        'lblHip
        '
        Me.lblHip.AutoSize = True
        Me.lblHip.Location = New System.Drawing.Point(12, 256)
        Me.lblHip.Name = "lblHip"
        Me.lblHip.Text = "Hip Circumference:"
        '
        'lblBustCurve
        '
        Me.lblBustCurve.AutoSize = True
        Me.lblBustCurve.Location = New System.Drawing.Point(306, 256)
        Me.lblBustCurve.Name = "lblBustCurve"
        Me.lblBustCurve.Text = "Bust Curve:"
        '
        'lblCrotchLength
        '
        Me.lblCrotchLength.AutoSize = True
        Me.lblCrotchLength.Location = New System.Drawing.Point(12, 286)
        Me.lblCrotchLength.Name = "lblCrotchLength"
        Me.lblCrotchLength.Text = "Crotch Length:"
        '
        'lblBustRadius
        '
        Me.lblBustRadius.AutoSize = True
        Me.lblBustRadius.Location = New System.Drawing.Point(306, 286)
        Me.lblBustRadius.Name = "lblBustRadius"
        Me.lblBustRadius.Text = "Bust Radius:"
        '
        'lblShWrist
        '
        Me.lblShWrist.AutoSize = True
        Me.lblShWrist.Location = New System.Drawing.Point(12, 316)
        Me.lblShWrist.Name = "lblShWrist"
        Me.lblShWrist.Text = "Shoulder to Wrist:"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(306, 316)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Text = "Height:"
        '
        'lblBicep
        '
        Me.lblBicep.AutoSize = True
        Me.lblBicep.Location = New System.Drawing.Point(12, 346)
        Me.lblBicep.Name = "lblBicep"
        Me.lblBicep.Text = "Bicep Circumference:"
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Location = New System.Drawing.Point(12, 376)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Text = "Notes:"
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblBicep)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblShWrist)
        Me.Controls.Add(Me.lblBustRadius)
        Me.Controls.Add(Me.lblCrotchLength)
        Me.Controls.Add(Me.lblBustCurve)
        Me.Controls.Add(Me.lblHip)
        Me.Controls.Add(Me.lblBustMound)
        Me.Controls.Add(Me.lblWaist)
        Me.Controls.Add(Me.lblBraBustPt)
        Me.Controls.Add(Me.lblNeck)
        Me.Controls.Add(Me.lblBraBustCir)
        Me.Controls.Add(Me.lblBSlope)
        Me.Controls.Add(Me.lblBustPt)
        Me.Controls.Add(Me.lblBWidth)
        Me.Controls.Add(Me.lblBustDepth)
        Me.Controls.Add(Me.lblCb)
        Me.Controls.Add(Me.lblBraSize)
        Me.Controls.Add(Me.lblChest)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblChartName)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.rtfNotes)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.txtChartName)
        Me.Controls.Add(Me.webChartSummary)
        Me.Controls.Add(Me.txtWaist)
        Me.Controls.Add(Me.txtShWrist)
        Me.Controls.Add(Me.txtNeck)
        Me.Controls.Add(Me.txtHip)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtCrotchLength)
        Me.Controls.Add(Me.txtChest)
        Me.Controls.Add(Me.txtCb)
        Me.Controls.Add(Me.txtBustRadius)
        Me.Controls.Add(Me.txtBustPt)
        Me.Controls.Add(Me.txtBustMound)
        Me.Controls.Add(Me.txtBustDepth)
        Me.Controls.Add(Me.txtBustCurve)
        Me.Controls.Add(Me.txtBraBustPt)
        Me.Controls.Add(Me.txtBraBustCir)
        Me.Controls.Add(Me.txtBicep)
        Me.Controls.Add(Me.txtBWidth)
        Me.Controls.Add(Me.txtBSlope)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.picPhoto3)
        Me.Controls.Add(Me.picPhoto2)
        Me.Controls.Add(Me.picPhoto1)
        Me.Controls.Add(Me.cmbBraSize)
        Me.Controls.Add(Me.chkSeated)
        Me.Name = "frmMeasure"
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents chkSeated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbBraSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents picPhoto1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPhoto3 As System.Windows.Forms.PictureBox
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents txtBSlope As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBicep As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBraBustCir As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBraBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustCurve As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustDepth As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustMound As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustPt As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtBustRadius As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCb As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtChest As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCrotchLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtHeight As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtHip As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNeck As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtShWrist As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWaist As FocusedTextBox.FocusedTextBox
    Friend WithEvents webChartSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents txtChartName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtDate As FocusedTextBox.FocusedTextBox
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblChartName As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblChest As System.Windows.Forms.Label
    Friend WithEvents lblBraSize As System.Windows.Forms.Label
    Friend WithEvents lblCb As System.Windows.Forms.Label
    Friend WithEvents lblBustDepth As System.Windows.Forms.Label
    Friend WithEvents lblBWidth As System.Windows.Forms.Label
    Friend WithEvents lblBustPt As System.Windows.Forms.Label
    Friend WithEvents lblBSlope As System.Windows.Forms.Label
    Friend WithEvents lblBraBustCir As System.Windows.Forms.Label
    Friend WithEvents lblNeck As System.Windows.Forms.Label
    Friend WithEvents lblBraBustPt As System.Windows.Forms.Label
    Friend WithEvents lblWaist As System.Windows.Forms.Label
    Friend WithEvents lblBustMound As System.Windows.Forms.Label
    Friend WithEvents lblHip As System.Windows.Forms.Label
    Friend WithEvents lblBustCurve As System.Windows.Forms.Label
    Friend WithEvents lblCrotchLength As System.Windows.Forms.Label
    Friend WithEvents lblBustRadius As System.Windows.Forms.Label
    Friend WithEvents lblShWrist As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblBicep As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label

End Class
