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
        Me.SuspendLayout()
        '
        'chkSeated
        '
        Me.chkSeated.Location = New System.Drawing.Point(12, 12)
        Me.chkSeated.Name = "chkSeated"
        Me.chkSeated.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBraSize
        '
        Me.cmbBraSize.Location = New System.Drawing.Point(164, 12)
        Me.cmbBraSize.Name = "cmbBraSize"
        Me.cmbBraSize.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto1
        '
        Me.picPhoto1.Location = New System.Drawing.Point(316, 12)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto2
        '
        Me.picPhoto2.Location = New System.Drawing.Point(468, 12)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(140, 22)
        '
        'picPhoto3
        '
        Me.picPhoto3.Location = New System.Drawing.Point(620, 12)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(140, 22)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(772, 12)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'txtBSlope
        '
        Me.txtBSlope.Location = New System.Drawing.Point(12, 224)
        Me.txtBSlope.Name = "txtBSlope"
        Me.txtBSlope.Size = New System.Drawing.Size(140, 22)
        '
        'txtBWidth
        '
        Me.txtBWidth.Location = New System.Drawing.Point(164, 224)
        Me.txtBWidth.Name = "txtBWidth"
        Me.txtBWidth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBicep
        '
        Me.txtBicep.Location = New System.Drawing.Point(316, 224)
        Me.txtBicep.Name = "txtBicep"
        Me.txtBicep.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustCir
        '
        Me.txtBraBustCir.Location = New System.Drawing.Point(468, 224)
        Me.txtBraBustCir.Name = "txtBraBustCir"
        Me.txtBraBustCir.Size = New System.Drawing.Size(140, 22)
        '
        'txtBraBustPt
        '
        Me.txtBraBustPt.Location = New System.Drawing.Point(620, 224)
        Me.txtBraBustPt.Name = "txtBraBustPt"
        Me.txtBraBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustCurve
        '
        Me.txtBustCurve.Location = New System.Drawing.Point(772, 224)
        Me.txtBustCurve.Name = "txtBustCurve"
        Me.txtBustCurve.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustDepth
        '
        Me.txtBustDepth.Location = New System.Drawing.Point(12, 436)
        Me.txtBustDepth.Name = "txtBustDepth"
        Me.txtBustDepth.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustMound
        '
        Me.txtBustMound.Location = New System.Drawing.Point(164, 436)
        Me.txtBustMound.Name = "txtBustMound"
        Me.txtBustMound.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustPt
        '
        Me.txtBustPt.Location = New System.Drawing.Point(316, 436)
        Me.txtBustPt.Name = "txtBustPt"
        Me.txtBustPt.Size = New System.Drawing.Size(140, 22)
        '
        'txtBustRadius
        '
        Me.txtBustRadius.Location = New System.Drawing.Point(468, 436)
        Me.txtBustRadius.Name = "txtBustRadius"
        Me.txtBustRadius.Size = New System.Drawing.Size(140, 22)
        '
        'txtCb
        '
        Me.txtCb.Location = New System.Drawing.Point(620, 436)
        Me.txtCb.Name = "txtCb"
        Me.txtCb.Size = New System.Drawing.Size(140, 22)
        '
        'txtChest
        '
        Me.txtChest.Location = New System.Drawing.Point(772, 436)
        Me.txtChest.Name = "txtChest"
        Me.txtChest.Size = New System.Drawing.Size(140, 22)
        '
        'txtCrotchLength
        '
        Me.txtCrotchLength.Location = New System.Drawing.Point(12, 648)
        Me.txtCrotchLength.Name = "txtCrotchLength"
        Me.txtCrotchLength.Size = New System.Drawing.Size(140, 22)
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(164, 648)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(140, 22)
        '
        'txtHip
        '
        Me.txtHip.Location = New System.Drawing.Point(316, 648)
        Me.txtHip.Name = "txtHip"
        Me.txtHip.Size = New System.Drawing.Size(140, 22)
        '
        'txtNeck
        '
        Me.txtNeck.Location = New System.Drawing.Point(468, 648)
        Me.txtNeck.Name = "txtNeck"
        Me.txtNeck.Size = New System.Drawing.Size(140, 22)
        '
        'txtShWrist
        '
        Me.txtShWrist.Location = New System.Drawing.Point(620, 648)
        Me.txtShWrist.Name = "txtShWrist"
        Me.txtShWrist.Size = New System.Drawing.Size(140, 22)
        '
        'txtWaist
        '
        Me.txtWaist.Location = New System.Drawing.Point(772, 648)
        Me.txtWaist.Name = "txtWaist"
        Me.txtWaist.Size = New System.Drawing.Size(140, 22)
        '
        'webChartSummary
        '
        Me.webChartSummary.Location = New System.Drawing.Point(12, 860)
        Me.webChartSummary.Name = "webChartSummary"
        Me.webChartSummary.Size = New System.Drawing.Size(300, 200)
        '
        'txtChartName
        '
        Me.txtChartName.Location = New System.Drawing.Point(324, 860)
        Me.txtChartName.Name = "txtChartName"
        Me.txtChartName.Size = New System.Drawing.Size(140, 22)
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(476, 860)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(140, 22)
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(628, 860)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(300, 200)
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(960, 12)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 23)
        Me.btnDone.Text = "Done"
        '
        'frmMeasure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 1312)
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

End Class
