Partial Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccessories))
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle13 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle14 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle15 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle12 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle16 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabPatterns = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPatt = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl51 = New DevExpress.XtraEditors.GroupControl()
        Me.webSummary = New System.Windows.Forms.WebBrowser()
        Me.webPrint = New System.Windows.Forms.WebBrowser()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbDiameter = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbOpenWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbOpenHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.scrollGarments = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle23 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle21 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle20 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle22 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle19 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle18 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle17 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl61 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl114 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl115 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl122 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCircum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.mnuGarments = New DevExpress.XtraBars.BarSubItem()
        Me.btnFitGarments = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBlouses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDresses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJackets = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJumpsuits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSheaths = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkirts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAccessories = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHome = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCharts = New DevExpress.XtraBars.BarButtonItem()
        Me.tbView = New DevExpress.XtraBars.BarSubItem()
        Me.tbZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomWin = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFullScreen = New DevExpress.XtraBars.BarButtonItem()
        Me.tbDecimal = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEase = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSave = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCalc = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPatterns.SuspendLayout()
        Me.tabPatt.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl51.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        CType(Me.cmbDiameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpenWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpenHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.scrollGarments.SuspendLayout()
        CType(Me.optStyle23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbPocket1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCircum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(9, 81)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Eye Mask"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(122, 19)
        Me.optStyle4.TabIndex = 57
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Location = New System.Drawing.Point(11, 427)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl45.TabIndex = 41
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(9, 127)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Turban"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(122, 19)
        Me.optStyle6.TabIndex = 46
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(9, 12)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Bath Wrap"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(122, 19)
        Me.optStyle1.TabIndex = 49
        Me.optStyle1.Tag = "1"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(9, 35)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Neck Roll"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(122, 19)
        Me.optStyle2.TabIndex = 47
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(9, 58)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Neck Pillow"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(122, 19)
        Me.optStyle3.TabIndex = 48
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl43.Appearance.Options.UseBackColor = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl43.Location = New System.Drawing.Point(11, 154)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl43.TabIndex = 44
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(9, 167)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Evening Gloves"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(144, 19)
        Me.optStyle7.TabIndex = 55
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(9, 327)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Shaped Hat"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(122, 19)
        Me.optStyle13.TabIndex = 56
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(9, 190)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Thumbed Mitts"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(144, 19)
        Me.optStyle8.TabIndex = 62
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(9, 103)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Bath Mitt"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(122, 19)
        Me.optStyle5.TabIndex = 61
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(9, 350)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Sun Hat"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(136, 19)
        Me.optStyle14.TabIndex = 63
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(9, 214)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Chapel Mitts"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(136, 19)
        Me.optStyle9.TabIndex = 50
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(9, 373)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Rain Hat"
        Me.optStyle15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(122, 19)
        Me.optStyle15.TabIndex = 53
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(9, 258)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Oval Veil"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(136, 19)
        Me.optStyle10.TabIndex = 58
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(9, 304)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Brimmed Hat"
        Me.optStyle12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(144, 19)
        Me.optStyle12.TabIndex = 59
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(9, 443)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Scalloped Clutch"
        Me.optStyle16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(144, 19)
        Me.optStyle16.TabIndex = 60
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(9, 282)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Pointed Veil"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(136, 19)
        Me.optStyle11.TabIndex = 54
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.1891!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.8109!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1242, 773)
        Me.TableLayoutPanel1.TabIndex = 67
        '
        'tabPatterns
        '
        Me.tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(580, 747)
        Me.tabPatterns.TabIndex = 20
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(578, 703)
        Me.tabPatt.Text = "Patterns"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.07692!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.92308!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(578, 703)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(572, 423)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(568, 419)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(292, 432)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(283, 268)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(279, 264)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 432)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(283, 268)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(279, 264)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(586, 721)
        Me.tabSummary.Text = "Style Summary"
        '
        'GroupControl51
        '
        Me.GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.Appearance.Options.UseFont = True
        Me.GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.webSummary)
        Me.GroupControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl51.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New System.Drawing.Size(586, 721)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(582, 697)
        Me.webSummary.TabIndex = 1
        '
        'webPrint
        '
        Me.webPrint.Location = New System.Drawing.Point(1053, 61)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(589, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(650, 747)
        Me.XtraScrollableControl1.TabIndex = 21
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(14, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(577, 730)
        Me.tabAll.TabIndex = 67
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle})
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.Label10)
        Me.tabStyle.Controls.Add(Me.cmbDiameter)
        Me.tabStyle.Controls.Add(Me.Label8)
        Me.tabStyle.Controls.Add(Me.cmbOpenWidth)
        Me.tabStyle.Controls.Add(Me.Label9)
        Me.tabStyle.Controls.Add(Me.cmbOpenHeight)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl18)
        Me.tabStyle.Controls.Add(Me.GroupControl1)
        Me.tabStyle.Controls.Add(Me.picStylePicFront)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(575, 686)
        Me.tabStyle.Text = "Style"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(292, 446)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 149
        Me.Label10.Text = "Diameter:"
        Me.Label10.Visible = False
        '
        'cmbDiameter
        '
        Me.cmbDiameter.Enabled = False
        Me.cmbDiameter.Location = New System.Drawing.Point(378, 439)
        Me.cmbDiameter.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbDiameter.Name = "cmbDiameter"
        Me.cmbDiameter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDiameter.Size = New System.Drawing.Size(70, 20)
        Me.cmbDiameter.TabIndex = 148
        Me.cmbDiameter.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(288, 500)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 30)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "Opening Width:"
        Me.Label8.Visible = False
        '
        'cmbOpenWidth
        '
        Me.cmbOpenWidth.Enabled = False
        Me.cmbOpenWidth.Location = New System.Drawing.Point(378, 502)
        Me.cmbOpenWidth.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbOpenWidth.Name = "cmbOpenWidth"
        Me.cmbOpenWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpenWidth.Size = New System.Drawing.Size(70, 20)
        Me.cmbOpenWidth.TabIndex = 146
        Me.cmbOpenWidth.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(288, 465)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 32)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Opening Height:"
        Me.Label9.Visible = False
        '
        'cmbOpenHeight
        '
        Me.cmbOpenHeight.Enabled = False
        Me.cmbOpenHeight.Location = New System.Drawing.Point(378, 467)
        Me.cmbOpenHeight.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbOpenHeight.Name = "cmbOpenHeight"
        Me.cmbOpenHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpenHeight.Size = New System.Drawing.Size(70, 20)
        Me.cmbOpenHeight.TabIndex = 144
        Me.cmbOpenHeight.Visible = False
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.scrollGarments)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(163, 653)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'scrollGarments
        '
        Me.scrollGarments.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollGarments.Appearance.Options.UseBackColor = True
        Me.scrollGarments.Controls.Add(Me.optStyle23)
        Me.scrollGarments.Controls.Add(Me.optStyle15)
        Me.scrollGarments.Controls.Add(Me.optStyle7)
        Me.scrollGarments.Controls.Add(Me.optStyle8)
        Me.scrollGarments.Controls.Add(Me.optStyle11)
        Me.scrollGarments.Controls.Add(Me.optStyle5)
        Me.scrollGarments.Controls.Add(Me.optStyle4)
        Me.scrollGarments.Controls.Add(Me.optStyle6)
        Me.scrollGarments.Controls.Add(Me.optStyle13)
        Me.scrollGarments.Controls.Add(Me.LabelControl45)
        Me.scrollGarments.Controls.Add(Me.LabelControl2)
        Me.scrollGarments.Controls.Add(Me.optStyle21)
        Me.scrollGarments.Controls.Add(Me.optStyle20)
        Me.scrollGarments.Controls.Add(Me.optStyle22)
        Me.scrollGarments.Controls.Add(Me.optStyle19)
        Me.scrollGarments.Controls.Add(Me.optStyle18)
        Me.scrollGarments.Controls.Add(Me.optStyle17)
        Me.scrollGarments.Controls.Add(Me.optStyle16)
        Me.scrollGarments.Controls.Add(Me.LabelControl43)
        Me.scrollGarments.Controls.Add(Me.optStyle14)
        Me.scrollGarments.Controls.Add(Me.optStyle3)
        Me.scrollGarments.Controls.Add(Me.optStyle2)
        Me.scrollGarments.Controls.Add(Me.optStyle12)
        Me.scrollGarments.Controls.Add(Me.optStyle9)
        Me.scrollGarments.Controls.Add(Me.optStyle1)
        Me.scrollGarments.Controls.Add(Me.optStyle10)
        Me.scrollGarments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollGarments.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scrollGarments.Location = New System.Drawing.Point(2, 22)
        Me.scrollGarments.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollGarments.Name = "scrollGarments"
        Me.scrollGarments.Size = New System.Drawing.Size(159, 629)
        Me.scrollGarments.TabIndex = 0
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(9, 398)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Winter Hat"
        Me.optStyle23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(122, 19)
        Me.optStyle23.TabIndex = 53
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(11, 247)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl2.TabIndex = 44
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(9, 593)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Bottle Carrier"
        Me.optStyle21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(136, 19)
        Me.optStyle21.TabIndex = 60
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(9, 568)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Garment Bag"
        Me.optStyle20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(136, 19)
        Me.optStyle20.TabIndex = 60
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(9, 543)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Hand Warmer"
        Me.optStyle22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(144, 19)
        Me.optStyle22.TabIndex = 60
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "33"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(9, 518)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Reticule"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(122, 19)
        Me.optStyle19.TabIndex = 60
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(9, 493)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Clam Shell Purse"
        Me.optStyle18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(144, 19)
        Me.optStyle18.TabIndex = 60
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(9, 468)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Gathered Clutch"
        Me.optStyle17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(144, 19)
        Me.optStyle17.TabIndex = 60
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'GroupControl18
        '
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl18.Location = New System.Drawing.Point(337, 11)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(170, 264)
        Me.GroupControl18.TabIndex = 143
        Me.GroupControl18.Text = "Pocket"
        '
        'XtraScrollableControl61
        '
        Me.XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl61.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl61.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl61.Name = "XtraScrollableControl61"
        Me.XtraScrollableControl61.Size = New System.Drawing.Size(166, 240)
        Me.XtraScrollableControl61.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(9, 8)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl3.TabIndex = 31
        Me.LabelControl3.Text = "Pocket:"
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(9, 27)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket1.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket1.Properties.DropDownRows = 25
        Me.cmbPocket1.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket1.TabIndex = 140
        Me.cmbPocket1.Tag = "1"
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Enabled = False
        Me.cmbPktWidth1.Location = New System.Drawing.Point(85, 81)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth1.TabIndex = 29
        Me.cmbPktWidth1.Tag = "1"
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Enabled = False
        Me.cmbPktHeight1.Location = New System.Drawing.Point(9, 81)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight1.TabIndex = 28
        Me.cmbPktHeight1.Tag = "1"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(89, 58)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl5.TabIndex = 30
        Me.LabelControl5.Text = "Width:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(9, 58)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Height:"
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Location = New System.Drawing.Point(98, 182)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl114.TabIndex = 30
        Me.LabelControl114.Text = "Width:"
        '
        'LabelControl115
        '
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(18, 182)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl115.TabIndex = 31
        Me.LabelControl115.Text = "Height:"
        '
        'cmbPktWidth5
        '
        Me.cmbPktWidth5.Enabled = False
        Me.cmbPktWidth5.Location = New System.Drawing.Point(85, 201)
        Me.cmbPktWidth5.Name = "cmbPktWidth5"
        Me.cmbPktWidth5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth5.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth5.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth5.TabIndex = 46
        Me.cmbPktWidth5.Tag = "5"
        '
        'cmbPktHeight5
        '
        Me.cmbPktHeight5.Enabled = False
        Me.cmbPktHeight5.Location = New System.Drawing.Point(9, 201)
        Me.cmbPktHeight5.Name = "cmbPktHeight5"
        Me.cmbPktHeight5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight5.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight5.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight5.TabIndex = 45
        Me.cmbPktHeight5.Tag = "5"
        '
        'LabelControl122
        '
        Me.LabelControl122.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl122.Appearance.Options.UseFont = True
        Me.LabelControl122.Location = New System.Drawing.Point(9, 134)
        Me.LabelControl122.Name = "LabelControl122"
        Me.LabelControl122.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl122.TabIndex = 47
        Me.LabelControl122.Text = "Flap:"
        '
        'cmbPocket5
        '
        Me.cmbPocket5.Location = New System.Drawing.Point(9, 153)
        Me.cmbPocket5.Name = "cmbPocket5"
        Me.cmbPocket5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket5.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket5.Properties.DropDownRows = 25
        Me.cmbPocket5.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket5.TabIndex = 44
        Me.cmbPocket5.Tag = "5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(18, 120)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(125, 2)
        Me.LabelControl6.TabIndex = 41
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(183, 11)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(145, 264)
        Me.GroupControl1.TabIndex = 35
        Me.GroupControl1.Text = "Settings"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl67)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbSeams)
        Me.XtraScrollableControl3.Controls.Add(Me.Label5)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbCircum)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbDepth)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbHeight)
        Me.XtraScrollableControl3.Controls.Add(Me.Label3)
        Me.XtraScrollableControl3.Controls.Add(Me.Label4)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbWidth)
        Me.XtraScrollableControl3.Controls.Add(Me.cmbLength)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(141, 240)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Location = New System.Drawing.Point(12, 204)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl67.TabIndex = 23
        Me.LabelControl67.Text = "Seams:"
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(68, 201)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSeams.Size = New System.Drawing.Size(57, 20)
        Me.cmbSeams.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 117)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Depth:"
        '
        'cmbCircum
        '
        Me.cmbCircum.Location = New System.Drawing.Point(68, 141)
        Me.cmbCircum.Name = "cmbCircum"
        Me.cmbCircum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCircum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCircum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCircum.Size = New System.Drawing.Size(57, 20)
        Me.cmbCircum.TabIndex = 34
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(12, 144)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl7.TabIndex = 33
        Me.LabelControl7.Text = "Circum:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 87)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Height:"
        '
        'cmbDepth
        '
        Me.cmbDepth.Enabled = False
        Me.cmbDepth.Location = New System.Drawing.Point(68, 111)
        Me.cmbDepth.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbDepth.Name = "cmbDepth"
        Me.cmbDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDepth.Size = New System.Drawing.Size(57, 20)
        Me.cmbDepth.TabIndex = 31
        '
        'cmbHeight
        '
        Me.cmbHeight.Enabled = False
        Me.cmbHeight.Location = New System.Drawing.Point(68, 80)
        Me.cmbHeight.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbHeight.Name = "cmbHeight"
        Me.cmbHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHeight.Size = New System.Drawing.Size(57, 20)
        Me.cmbHeight.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 53)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Width:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Length:"
        '
        'cmbWidth
        '
        Me.cmbWidth.Enabled = False
        Me.cmbWidth.Location = New System.Drawing.Point(68, 46)
        Me.cmbWidth.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbWidth.Name = "cmbWidth"
        Me.cmbWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWidth.Size = New System.Drawing.Size(57, 20)
        Me.cmbWidth.TabIndex = 27
        '
        'cmbLength
        '
        Me.cmbLength.Enabled = False
        Me.cmbLength.Location = New System.Drawing.Point(68, 15)
        Me.cmbLength.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLength.Size = New System.Drawing.Size(57, 20)
        Me.cmbLength.TabIndex = 28
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(17, 181)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 2)
        Me.LabelControl1.TabIndex = 41
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(326, 586)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(72, 36)
        Me.picStylePicFront.TabIndex = 127
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblSepHorz, 2)
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(3, 3)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1236, 2)
        Me.lblSepHorz.TabIndex = 22
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnSheaths, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses})
        Me.barTools.MaxItemId = 28
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSheaths), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        '
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Blouses"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDresses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Tag = "3"
        '
        'btnJackets
        '
        Me.btnJackets.Caption = "Jackets"
        Me.btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJackets.Id = 20
        Me.btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJackets.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Tag = "4"
        '
        'btnJumpsuits
        '
        Me.btnJumpsuits.Caption = "Jumpsuits"
        Me.btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJumpsuits.Id = 21
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Tag = "5"
        '
        'btnPants
        '
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        '
        'btnSheaths
        '
        Me.btnSheaths.Caption = "Sheaths"
        Me.btnSheaths.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSheaths.Id = 23
        Me.btnSheaths.ImageOptions.Image = CType(resources.GetObject("btnSheaths.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSheaths.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSheaths.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSheaths.Name = "btnSheaths"
        Me.btnSheaths.Tag = "7"
        '
        'btnSkirts
        '
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        '
        'btnAccessories
        '
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        '
        'tbHome
        '
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        '
        'tbView
        '
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        '
        'tbDecimal
        '
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        '
        'tbEase
        '
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        '
        'tbSave
        '
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        '
        'tbCalc
        '
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1242, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 823)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1242, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 773)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1242, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 773)
        '
        'frmAccessories
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1242, 823)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAccessories"
        Me.ShowInTaskbar = False
        Me.Text = "Accessories"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPatterns.ResumeLayout(False)
        Me.tabPatt.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl51.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        Me.tabStyle.PerformLayout()
        CType(Me.cmbDiameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpenWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpenHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.scrollGarments.ResumeLayout(False)
        CType(Me.optStyle23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.XtraScrollableControl61.ResumeLayout(False)
        Me.XtraScrollableControl61.PerformLayout()
        CType(Me.cmbPocket1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktWidth1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktHeight1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktWidth5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPktHeight5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPocket5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCircum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDepth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
