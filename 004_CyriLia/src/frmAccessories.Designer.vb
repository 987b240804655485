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
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLength = New DevExpress.XtraEditors.LabelControl()
        Me.cmbWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblWidth = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDepth = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblHeight = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCircum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCircum = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOpenWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblOpenWidth = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOpenHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblOpenHeight = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSeams = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPocket1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktHeight1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPktHeight1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPktWidth1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPocket5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktHeight5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPktHeight5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPktWidth5 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle12 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle13 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle14 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle15 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle16 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle17 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle18 = New DevExpress.XtraEditors.CheckEdit()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.tbHome = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCharts = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSave = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomWin = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFullScreen = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEase = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.webSummary = New System.Windows.Forms.WebBrowser()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbHome, Me.tbCharts, Me.tbSave, Me.tbPrint, Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbEase, Me.tbHelp})
        Me.barTools.MaxItemId = 9
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tbHome), New DevExpress.XtraBars.LinkPersistInfo(Me.tbCharts), New DevExpress.XtraBars.LinkPersistInfo(Me.tbSave), New DevExpress.XtraBars.LinkPersistInfo(Me.tbPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.tbZoomAll), New DevExpress.XtraBars.LinkPersistInfo(Me.tbZoomWin), New DevExpress.XtraBars.LinkPersistInfo(Me.tbFullScreen), New DevExpress.XtraBars.LinkPersistInfo(Me.tbEase), New DevExpress.XtraBars.LinkPersistInfo(Me.tbHelp)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'tbHome
        '
        Me.tbHome.Caption = "Home"
        Me.tbHome.Id = 0
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.Id = 1
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        '
        'tbSave
        '
        Me.tbSave.Caption = "Save"
        Me.tbSave.Id = 2
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.Id = 3
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.Id = 4
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.Id = 5
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.Id = 6
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        '
        'tbEase
        '
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.Id = 7
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.Id = 8
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1200, 40)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 900)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1200, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 40)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 860)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1200, 40)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 860)
        '
        'optStyle1
        '
        Me.optStyle1.Location = New System.Drawing.Point(12, 52)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Caption = "Bath Wrap"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(145, 22)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(162, 52)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Caption = "Neck Roll"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(145, 22)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.Tag = "2"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(12, 74)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Caption = "Neck Pillow"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(145, 22)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.Tag = "3"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(162, 74)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Caption = "Eye Mask"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(145, 22)
        Me.optStyle4.TabIndex = 3
        Me.optStyle4.Tag = "4"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(12, 96)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Caption = "Bath Mitt"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(145, 22)
        Me.optStyle5.TabIndex = 4
        Me.optStyle5.Tag = "5"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(162, 96)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Caption = "Turban"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(145, 22)
        Me.optStyle6.TabIndex = 5
        Me.optStyle6.Tag = "6"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(12, 118)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Caption = "Thumbed Mitts"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(145, 22)
        Me.optStyle7.TabIndex = 6
        Me.optStyle7.Tag = "7"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(162, 118)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Caption = "Sun Hat"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(145, 22)
        Me.optStyle8.TabIndex = 7
        Me.optStyle8.Tag = "8"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(12, 140)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Caption = "Rain Hat"
        Me.optStyle9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(145, 22)
        Me.optStyle9.TabIndex = 8
        Me.optStyle9.Tag = "9"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(162, 140)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Caption = "Winter Hat"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(145, 22)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.Tag = "10"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(12, 162)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Caption = "Hand Warmer"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(145, 22)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.Tag = "11"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(162, 162)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Caption = "Armband Case"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(145, 22)
        Me.optStyle12.TabIndex = 11
        Me.optStyle12.Tag = "12"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(12, 184)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Caption = "Wrist Wallet"
        Me.optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(145, 22)
        Me.optStyle13.TabIndex = 12
        Me.optStyle13.Tag = "13"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(162, 184)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Caption = "Garment Bag"
        Me.optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(145, 22)
        Me.optStyle14.TabIndex = 13
        Me.optStyle14.Tag = "14"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(12, 206)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Caption = "Bottle Carrier"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(145, 22)
        Me.optStyle15.TabIndex = 14
        Me.optStyle15.Tag = "15"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(162, 206)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Caption = "Locker Caddy"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(145, 22)
        Me.optStyle16.TabIndex = 15
        Me.optStyle16.Tag = "16"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(12, 228)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Caption = "Yoga Mat Bag"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(145, 22)
        Me.optStyle17.TabIndex = 16
        Me.optStyle17.Tag = "17"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(162, 228)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Caption = "Laundry Bag"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(145, 22)
        Me.optStyle18.TabIndex = 17
        Me.optStyle18.Tag = "18"
        '
        'lblLength
        '
        Me.lblLength.Location = New System.Drawing.Point(12, 261)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(130, 16)
        Me.lblLength.Text = "Length:"
        '
        'cmbLength
        '
        Me.cmbLength.Location = New System.Drawing.Point(150, 258)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(150, 22)
        Me.cmbLength.TabIndex = 18
        '
        'lblWidth
        '
        Me.lblWidth.Location = New System.Drawing.Point(12, 287)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(130, 16)
        Me.lblWidth.Text = "Width:"
        '
        'cmbWidth
        '
        Me.cmbWidth.Location = New System.Drawing.Point(150, 284)
        Me.cmbWidth.Name = "cmbWidth"
        Me.cmbWidth.Size = New System.Drawing.Size(150, 22)
        Me.cmbWidth.TabIndex = 19
        '
        'lblDepth
        '
        Me.lblDepth.Location = New System.Drawing.Point(12, 313)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(130, 16)
        Me.lblDepth.Text = "Depth:"
        '
        'cmbDepth
        '
        Me.cmbDepth.Location = New System.Drawing.Point(150, 310)
        Me.cmbDepth.Name = "cmbDepth"
        Me.cmbDepth.Size = New System.Drawing.Size(150, 22)
        Me.cmbDepth.TabIndex = 20
        '
        'lblHeight
        '
        Me.lblHeight.Location = New System.Drawing.Point(12, 339)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(130, 16)
        Me.lblHeight.Text = "Height:"
        '
        'cmbHeight
        '
        Me.cmbHeight.Location = New System.Drawing.Point(150, 336)
        Me.cmbHeight.Name = "cmbHeight"
        Me.cmbHeight.Size = New System.Drawing.Size(150, 22)
        Me.cmbHeight.TabIndex = 21
        '
        'lblCircum
        '
        Me.lblCircum.Location = New System.Drawing.Point(12, 365)
        Me.lblCircum.Name = "lblCircum"
        Me.lblCircum.Size = New System.Drawing.Size(130, 16)
        Me.lblCircum.Text = "Circumference:"
        '
        'cmbCircum
        '
        Me.cmbCircum.Location = New System.Drawing.Point(150, 362)
        Me.cmbCircum.Name = "cmbCircum"
        Me.cmbCircum.Size = New System.Drawing.Size(150, 22)
        Me.cmbCircum.TabIndex = 22
        '
        'lblOpenWidth
        '
        Me.lblOpenWidth.Location = New System.Drawing.Point(12, 391)
        Me.lblOpenWidth.Name = "lblOpenWidth"
        Me.lblOpenWidth.Size = New System.Drawing.Size(130, 16)
        Me.lblOpenWidth.Text = "Opening Width:"
        '
        'cmbOpenWidth
        '
        Me.cmbOpenWidth.Location = New System.Drawing.Point(150, 388)
        Me.cmbOpenWidth.Name = "cmbOpenWidth"
        Me.cmbOpenWidth.Size = New System.Drawing.Size(150, 22)
        Me.cmbOpenWidth.TabIndex = 23
        '
        'lblOpenHeight
        '
        Me.lblOpenHeight.Location = New System.Drawing.Point(12, 417)
        Me.lblOpenHeight.Name = "lblOpenHeight"
        Me.lblOpenHeight.Size = New System.Drawing.Size(130, 16)
        Me.lblOpenHeight.Text = "Opening Height:"
        '
        'cmbOpenHeight
        '
        Me.cmbOpenHeight.Location = New System.Drawing.Point(150, 414)
        Me.cmbOpenHeight.Name = "cmbOpenHeight"
        Me.cmbOpenHeight.Size = New System.Drawing.Size(150, 22)
        Me.cmbOpenHeight.TabIndex = 24
        '
        'lblSeams
        '
        Me.lblSeams.Location = New System.Drawing.Point(12, 443)
        Me.lblSeams.Name = "lblSeams"
        Me.lblSeams.Size = New System.Drawing.Size(130, 16)
        Me.lblSeams.Text = "Seam Allowance:"
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(150, 440)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Size = New System.Drawing.Size(150, 22)
        Me.cmbSeams.TabIndex = 25
        '
        'lblPocket1
        '
        Me.lblPocket1.Location = New System.Drawing.Point(12, 469)
        Me.lblPocket1.Name = "lblPocket1"
        Me.lblPocket1.Size = New System.Drawing.Size(130, 16)
        Me.lblPocket1.Text = "Pocket Style:"
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(150, 466)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Size = New System.Drawing.Size(150, 22)
        Me.cmbPocket1.TabIndex = 26
        Me.cmbPocket1.Tag = "1"
        '
        'lblPktHeight1
        '
        Me.lblPktHeight1.Location = New System.Drawing.Point(12, 495)
        Me.lblPktHeight1.Name = "lblPktHeight1"
        Me.lblPktHeight1.Size = New System.Drawing.Size(130, 16)
        Me.lblPktHeight1.Text = "Pocket Height:"
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Location = New System.Drawing.Point(150, 492)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Size = New System.Drawing.Size(150, 22)
        Me.cmbPktHeight1.TabIndex = 27
        Me.cmbPktHeight1.Tag = "1"
        '
        'lblPktWidth1
        '
        Me.lblPktWidth1.Location = New System.Drawing.Point(12, 521)
        Me.lblPktWidth1.Name = "lblPktWidth1"
        Me.lblPktWidth1.Size = New System.Drawing.Size(130, 16)
        Me.lblPktWidth1.Text = "Pocket Width:"
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Location = New System.Drawing.Point(150, 518)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Size = New System.Drawing.Size(150, 22)
        Me.cmbPktWidth1.TabIndex = 28
        Me.cmbPktWidth1.Tag = "1"
        '
        'lblPocket5
        '
        Me.lblPocket5.Location = New System.Drawing.Point(12, 547)
        Me.lblPocket5.Name = "lblPocket5"
        Me.lblPocket5.Size = New System.Drawing.Size(130, 16)
        Me.lblPocket5.Text = "Flap Style:"
        '
        'cmbPocket5
        '
        Me.cmbPocket5.Location = New System.Drawing.Point(150, 544)
        Me.cmbPocket5.Name = "cmbPocket5"
        Me.cmbPocket5.Size = New System.Drawing.Size(150, 22)
        Me.cmbPocket5.TabIndex = 29
        Me.cmbPocket5.Tag = "5"
        '
        'lblPktHeight5
        '
        Me.lblPktHeight5.Location = New System.Drawing.Point(12, 573)
        Me.lblPktHeight5.Name = "lblPktHeight5"
        Me.lblPktHeight5.Size = New System.Drawing.Size(130, 16)
        Me.lblPktHeight5.Text = "Flap Height:"
        '
        'cmbPktHeight5
        '
        Me.cmbPktHeight5.Location = New System.Drawing.Point(150, 570)
        Me.cmbPktHeight5.Name = "cmbPktHeight5"
        Me.cmbPktHeight5.Size = New System.Drawing.Size(150, 22)
        Me.cmbPktHeight5.TabIndex = 30
        Me.cmbPktHeight5.Tag = "5"
        '
        'lblPktWidth5
        '
        Me.lblPktWidth5.Location = New System.Drawing.Point(12, 599)
        Me.lblPktWidth5.Name = "lblPktWidth5"
        Me.lblPktWidth5.Size = New System.Drawing.Size(130, 16)
        Me.lblPktWidth5.Text = "Flap Width:"
        '
        'cmbPktWidth5
        '
        Me.cmbPktWidth5.Location = New System.Drawing.Point(150, 596)
        Me.cmbPktWidth5.Name = "cmbPktWidth5"
        Me.cmbPktWidth5.Size = New System.Drawing.Size(150, 22)
        Me.cmbPktWidth5.TabIndex = 31
        Me.cmbPktWidth5.Tag = "5"
        '
        'CAD1
        '
        Me.CAD1.Location = New System.Drawing.Point(320, 52)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(560, 420)
        '
        'CAD2
        '
        Me.CAD2.Location = New System.Drawing.Point(890, 52)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(298, 205)
        '
        'CAD3
        '
        Me.CAD3.Location = New System.Drawing.Point(890, 267)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(298, 205)
        '
        'webSummary
        '
        Me.webSummary.Location = New System.Drawing.Point(320, 482)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(868, 200)
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(12, 640)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(30, 30)
        Me.picStylePicFront.Visible = False
        '
        'frmAccessories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 900)
        Me.Controls.Add(Me.webSummary)
        Me.Controls.Add(Me.picStylePicFront)
        Me.Controls.Add(Me.CAD3)
        Me.Controls.Add(Me.CAD2)
        Me.Controls.Add(Me.CAD1)
        Me.Controls.Add(Me.cmbLength)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.cmbWidth)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.cmbDepth)
        Me.Controls.Add(Me.lblDepth)
        Me.Controls.Add(Me.cmbHeight)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.cmbCircum)
        Me.Controls.Add(Me.lblCircum)
        Me.Controls.Add(Me.cmbOpenWidth)
        Me.Controls.Add(Me.lblOpenWidth)
        Me.Controls.Add(Me.cmbOpenHeight)
        Me.Controls.Add(Me.lblOpenHeight)
        Me.Controls.Add(Me.cmbSeams)
        Me.Controls.Add(Me.lblSeams)
        Me.Controls.Add(Me.cmbPocket1)
        Me.Controls.Add(Me.lblPocket1)
        Me.Controls.Add(Me.cmbPktHeight1)
        Me.Controls.Add(Me.lblPktHeight1)
        Me.Controls.Add(Me.cmbPktWidth1)
        Me.Controls.Add(Me.lblPktWidth1)
        Me.Controls.Add(Me.cmbPocket5)
        Me.Controls.Add(Me.lblPocket5)
        Me.Controls.Add(Me.cmbPktHeight5)
        Me.Controls.Add(Me.lblPktHeight5)
        Me.Controls.Add(Me.cmbPktWidth5)
        Me.Controls.Add(Me.lblPktWidth5)
        Me.Controls.Add(Me.optStyle1)
        Me.Controls.Add(Me.optStyle2)
        Me.Controls.Add(Me.optStyle3)
        Me.Controls.Add(Me.optStyle4)
        Me.Controls.Add(Me.optStyle5)
        Me.Controls.Add(Me.optStyle6)
        Me.Controls.Add(Me.optStyle7)
        Me.Controls.Add(Me.optStyle8)
        Me.Controls.Add(Me.optStyle9)
        Me.Controls.Add(Me.optStyle10)
        Me.Controls.Add(Me.optStyle11)
        Me.Controls.Add(Me.optStyle12)
        Me.Controls.Add(Me.optStyle13)
        Me.Controls.Add(Me.optStyle14)
        Me.Controls.Add(Me.optStyle15)
        Me.Controls.Add(Me.optStyle16)
        Me.Controls.Add(Me.optStyle17)
        Me.Controls.Add(Me.optStyle18)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmAccessories"
        Me.Text = "Accessories"
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblLength As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblDepth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCircum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCircum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbOpenWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblOpenWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbOpenHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblOpenHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSeams As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPocket1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPocket1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktHeight1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPktHeight1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktWidth1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPktWidth1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPocket5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPocket5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktHeight5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPktHeight5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktWidth5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPktWidth5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picStylePicFront As System.Windows.Forms.PictureBox
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents webSummary As System.Windows.Forms.WebBrowser

End Class
