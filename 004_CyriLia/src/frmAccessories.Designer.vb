<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessories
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
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.cmbCircum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbOpenHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbOpenWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPocket1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPocket5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle12 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle13 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle14 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle15 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle16 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle17 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle18 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.tbCharts = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEase = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFullScreen = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHome = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSave = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomWin = New DevExpress.XtraBars.BarButtonItem()
        Me.webSummary = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'CAD1
        '
        Me.CAD1.Location = New System.Drawing.Point(12, 12)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(300, 200)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(324, 12)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(300, 200)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(636, 12)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(300, 200)
        '
        'cmbCircum
        '
        Me.cmbCircum.Location = New System.Drawing.Point(12, 224)
        Me.cmbCircum.Name = "cmbCircum"
        Me.cmbCircum.Size = New System.Drawing.Size(140, 22)
        '
        'cmbDepth
        '
        Me.cmbDepth.Location = New System.Drawing.Point(164, 224)
        Me.cmbDepth.Name = "cmbDepth"
        Me.cmbDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbHeight
        '
        Me.cmbHeight.Location = New System.Drawing.Point(316, 224)
        Me.cmbHeight.Name = "cmbHeight"
        Me.cmbHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbLength
        '
        Me.cmbLength.Location = New System.Drawing.Point(468, 224)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbOpenHeight
        '
        Me.cmbOpenHeight.Location = New System.Drawing.Point(620, 224)
        Me.cmbOpenHeight.Name = "cmbOpenHeight"
        Me.cmbOpenHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbOpenWidth
        '
        Me.cmbOpenWidth.Location = New System.Drawing.Point(772, 224)
        Me.cmbOpenWidth.Name = "cmbOpenWidth"
        Me.cmbOpenWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Location = New System.Drawing.Point(12, 436)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktHeight5
        '
        Me.cmbPktHeight5.Location = New System.Drawing.Point(164, 436)
        Me.cmbPktHeight5.Name = "cmbPktHeight5"
        Me.cmbPktHeight5.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Location = New System.Drawing.Point(316, 436)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktWidth5
        '
        Me.cmbPktWidth5.Location = New System.Drawing.Point(468, 436)
        Me.cmbPktWidth5.Name = "cmbPktWidth5"
        Me.cmbPktWidth5.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(620, 436)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPocket5
        '
        Me.cmbPocket5.Location = New System.Drawing.Point(772, 436)
        Me.cmbPocket5.Name = "cmbPocket5"
        Me.cmbPocket5.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(12, 648)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Size = New System.Drawing.Size(140, 22)
        '
        'cmbWidth
        '
        Me.cmbWidth.Location = New System.Drawing.Point(164, 648)
        Me.cmbWidth.Name = "cmbWidth"
        Me.cmbWidth.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle1
        '
        Me.optStyle1.Location = New System.Drawing.Point(316, 648)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(468, 648)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(620, 648)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(772, 648)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(12, 860)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(164, 860)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(316, 860)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(468, 860)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(620, 860)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(772, 860)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(12, 1072)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(164, 1072)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(316, 1072)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(468, 1072)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(620, 1072)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(772, 1072)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(12, 1284)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Size = New System.Drawing.Size(140, 22)
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(164, 1284)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Size = New System.Drawing.Size(140, 22)
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(316, 1284)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(140, 22)
        '
        'webSummary
        '
        Me.webSummary.Location = New System.Drawing.Point(468, 1284)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(300, 200)
        '
        'frmAccessories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 1524)
        Me.Controls.Add(Me.webSummary)
        Me.Controls.Add(Me.picStylePicFront)
        Me.Controls.Add(Me.optStyle9)
        Me.Controls.Add(Me.optStyle8)
        Me.Controls.Add(Me.optStyle7)
        Me.Controls.Add(Me.optStyle6)
        Me.Controls.Add(Me.optStyle5)
        Me.Controls.Add(Me.optStyle4)
        Me.Controls.Add(Me.optStyle3)
        Me.Controls.Add(Me.optStyle2)
        Me.Controls.Add(Me.optStyle18)
        Me.Controls.Add(Me.optStyle17)
        Me.Controls.Add(Me.optStyle16)
        Me.Controls.Add(Me.optStyle15)
        Me.Controls.Add(Me.optStyle14)
        Me.Controls.Add(Me.optStyle13)
        Me.Controls.Add(Me.optStyle12)
        Me.Controls.Add(Me.optStyle11)
        Me.Controls.Add(Me.optStyle10)
        Me.Controls.Add(Me.optStyle1)
        Me.Controls.Add(Me.cmbWidth)
        Me.Controls.Add(Me.cmbSeams)
        Me.Controls.Add(Me.cmbPocket5)
        Me.Controls.Add(Me.cmbPocket1)
        Me.Controls.Add(Me.cmbPktWidth5)
        Me.Controls.Add(Me.cmbPktWidth1)
        Me.Controls.Add(Me.cmbPktHeight5)
        Me.Controls.Add(Me.cmbPktHeight1)
        Me.Controls.Add(Me.cmbOpenWidth)
        Me.Controls.Add(Me.cmbOpenHeight)
        Me.Controls.Add(Me.cmbLength)
        Me.Controls.Add(Me.cmbHeight)
        Me.Controls.Add(Me.cmbDepth)
        Me.Controls.Add(Me.cmbCircum)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD1)
        Me.Name = "frmAccessories"
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents cmbCircum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbOpenHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbOpenWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktHeight1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktHeight5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktWidth1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktWidth5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPocket1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPocket5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picStylePicFront As System.Windows.Forms.PictureBox
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents webSummary As System.Windows.Forms.WebBrowser

End Class
