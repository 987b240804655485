Partial Class frmPatternSpecSheet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatternSpecSheet))
        Me.tabImage = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFront = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear1 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.btnOpen1 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabBack = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear2 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.btnOpen2 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear3 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.btnOpen3 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtDateCreated = New FocusedTextBox.FocusedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl10 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabSpecs = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPatterns = New DevExpress.XtraTab.XtraTabPage()
        Me.txtFuse = New FocusedTextBox.FocusedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.grpPatterns = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lvwPatterns = New System.Windows.Forms.ListView()
        Me.colNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colQty = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colFabric = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colCut = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colFuse = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tvPatterns = New System.Windows.Forms.TreeView()
        Me.imgPatterns = New System.Windows.Forms.ImageList(Me.components)
        Me.txtPatternName = New FocusedTextBox.FocusedTextBox()
        Me.cboStyleNums = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPatternQty = New FocusedTextBox.FocusedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnAddPattern = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPatternComments = New FocusedTextBox.FocusedTextBox()
        Me.btnDeletePattern = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCut = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboMaterialGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboFabric = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tabTrims = New DevExpress.XtraTab.XtraTabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.txtTrimComments = New FocusedTextBox.FocusedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboSizeUnits = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lvwTrims = New System.Windows.Forms.ListView()
        Me.lvName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvQty = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colNote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboUnits = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tvTrims = New System.Windows.Forms.TreeView()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTrimSize = New FocusedTextBox.FocusedTextBox()
        Me.txtTrimQty = New FocusedTextBox.FocusedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAddTrim = New DevExpress.XtraEditors.SimpleButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnDeleteTrim = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkPatternsPic = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.lblStyleNum = New DevExpress.XtraBars.BarStaticItem()
        Me.lblGarmentType = New DevExpress.XtraBars.BarStaticItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.tabImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabImage.SuspendLayout()
        Me.tabFront.SuspendLayout()
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBack.SuspendLayout()
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDetails.SuspendLayout()
        CType(Me.picPhoto3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        Me.XtraScrollableControl10.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.tabSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSpecs.SuspendLayout()
        Me.tabPatterns.SuspendLayout()
        CType(Me.grpPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPatterns.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.cboStyleNums.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMaterialGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFabric.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTrims.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSizeUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.chkPatternsPic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabImage
        '
        Me.tabImage.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabImage.Appearance.Options.UseFont = True
        Me.tabImage.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabImage.AppearancePage.Header.Options.UseFont = True
        Me.tabImage.Location = New System.Drawing.Point(11, 3)
        Me.tabImage.Name = "tabImage"
        Me.tabImage.SelectedTabPage = Me.tabFront
        Me.tabImage.Size = New System.Drawing.Size(373, 507)
        Me.tabImage.TabIndex = 325
        Me.tabImage.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFront, Me.tabBack, Me.tabDetails})
        '
        'tabFront
        '
        Me.tabFront.Controls.Add(Me.btnClear1)
        Me.tabFront.Controls.Add(Me.picPhoto1)
        Me.tabFront.Controls.Add(Me.btnOpen1)
        Me.tabFront.Name = "tabFront"
        Me.tabFront.Size = New System.Drawing.Size(371, 477)
        Me.tabFront.Text = "Image 1"
        '
        'btnClear1
        '
        Me.btnClear1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.Appearance.Options.UseBackColor = True
        Me.btnClear1.Appearance.Options.UseFont = True
        Me.btnClear1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear1.ImageOptions.Image = CType(resources.GetObject("btnClear1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnClear1.Location = New System.Drawing.Point(302, 14)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(32, 32)
        Me.btnClear1.TabIndex = 354
        Me.btnClear1.Tag = "1"
        Me.btnClear1.Text = vbCrLf
        Me.btnClear1.ToolTip = "Clear Photo"
        '
        'picPhoto1
        '
        Me.picPhoto1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto1.Location = New System.Drawing.Point(9, 54)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(352, 411)
        Me.picPhoto1.TabIndex = 1
        Me.picPhoto1.TabStop = False
        '
        'btnOpen1
        '
        Me.btnOpen1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen1.Appearance.Options.UseBackColor = True
        Me.btnOpen1.Appearance.Options.UseFont = True
        Me.btnOpen1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen1.ImageOptions.Image = CType(resources.GetObject("btnOpen1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnOpen1.Location = New System.Drawing.Point(264, 14)
        Me.btnOpen1.Name = "btnOpen1"
        Me.btnOpen1.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen1.TabIndex = 353
        Me.btnOpen1.Tag = "1"
        Me.btnOpen1.Text = vbCrLf
        Me.btnOpen1.ToolTip = "Open Photo"
        '
        'tabBack
        '
        Me.tabBack.Controls.Add(Me.btnClear2)
        Me.tabBack.Controls.Add(Me.picPhoto2)
        Me.tabBack.Controls.Add(Me.btnOpen2)
        Me.tabBack.Name = "tabBack"
        Me.tabBack.Size = New System.Drawing.Size(371, 477)
        Me.tabBack.Tag = "0"
        Me.tabBack.Text = "Image 2"
        '
        'btnClear2
        '
        Me.btnClear2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.Appearance.Options.UseBackColor = True
        Me.btnClear2.Appearance.Options.UseFont = True
        Me.btnClear2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear2.ImageOptions.Image = CType(resources.GetObject("btnClear2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnClear2.Location = New System.Drawing.Point(302, 14)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(32, 32)
        Me.btnClear2.TabIndex = 345
        Me.btnClear2.Tag = "2"
        Me.btnClear2.Text = vbCrLf
        Me.btnClear2.ToolTip = "Clear Photo"
        '
        'picPhoto2
        '
        Me.picPhoto2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto2.Location = New System.Drawing.Point(9, 54)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(352, 411)
        Me.picPhoto2.TabIndex = 1
        Me.picPhoto2.TabStop = False
        '
        'btnOpen2
        '
        Me.btnOpen2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen2.Appearance.Options.UseBackColor = True
        Me.btnOpen2.Appearance.Options.UseFont = True
        Me.btnOpen2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen2.ImageOptions.Image = CType(resources.GetObject("btnOpen2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnOpen2.Location = New System.Drawing.Point(264, 14)
        Me.btnOpen2.Name = "btnOpen2"
        Me.btnOpen2.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen2.TabIndex = 344
        Me.btnOpen2.Tag = "2"
        Me.btnOpen2.Text = vbCrLf
        Me.btnOpen2.ToolTip = "Open Photo"
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.btnClear3)
        Me.tabDetails.Controls.Add(Me.picPhoto3)
        Me.tabDetails.Controls.Add(Me.btnOpen3)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(371, 477)
        Me.tabDetails.Text = "Image 3"
        '
        'btnClear3
        '
        Me.btnClear3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear3.Appearance.Options.UseBackColor = True
        Me.btnClear3.Appearance.Options.UseFont = True
        Me.btnClear3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClear3.ImageOptions.Image = CType(resources.GetObject("btnClear3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnClear3.Location = New System.Drawing.Point(302, 14)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(32, 32)
        Me.btnClear3.TabIndex = 345
        Me.btnClear3.Tag = "3"
        Me.btnClear3.Text = vbCrLf
        Me.btnClear3.ToolTip = "Clear Photo"
        '
        'picPhoto3
        '
        Me.picPhoto3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto3.Location = New System.Drawing.Point(9, 54)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(352, 411)
        Me.picPhoto3.TabIndex = 1
        Me.picPhoto3.TabStop = False
        '
        'btnOpen3
        '
        Me.btnOpen3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen3.Appearance.Options.UseBackColor = True
        Me.btnOpen3.Appearance.Options.UseFont = True
        Me.btnOpen3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen3.ImageOptions.Image = CType(resources.GetObject("btnOpen3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnOpen3.Location = New System.Drawing.Point(264, 14)
        Me.btnOpen3.Name = "btnOpen3"
        Me.btnOpen3.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen3.TabIndex = 344
        Me.btnOpen3.Tag = "3"
        Me.btnOpen3.Text = vbCrLf
        Me.btnOpen3.ToolTip = "Open Photo"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 49)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1412, 927)
        Me.XtraScrollableControl2.TabIndex = 327
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 995.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 483.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl12, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl13, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1401, 925)
        Me.TableLayoutPanel1.TabIndex = 326
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.txtDateCreated)
        Me.XtraScrollableControl3.Controls.Add(Me.Label14)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(989, 44)
        Me.XtraScrollableControl3.TabIndex = 345
        '
        'txtDateCreated
        '
        Me.txtDateCreated.CharacterOnly = False
        Me.txtDateCreated.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDateCreated.EnterKey = True
        Me.txtDateCreated.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreated.ForeColor = System.Drawing.Color.Black
        Me.txtDateCreated.Location = New System.Drawing.Point(131, 13)
        Me.txtDateCreated.Mandatory = False
        Me.txtDateCreated.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDateCreated.Name = "txtDateCreated"
        Me.txtDateCreated.NumericOnly = False
        Me.txtDateCreated.ReplaceApostrophe = True
        Me.txtDateCreated.ReplaceChar = False
        Me.txtDateCreated.ReplacePeriod = False
        Me.txtDateCreated.SelectAllText = False
        Me.txtDateCreated.Size = New System.Drawing.Size(123, 23)
        Me.txtDateCreated.TabIndex = 387
        Me.txtDateCreated.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(10, 16)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 18)
        Me.Label14.TabIndex = 372
        Me.Label14.Text = "Report Date:"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Controls.Add(Me.XtraScrollableControl10)
        Me.XtraScrollableControl8.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(3, 53)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(989, 869)
        Me.XtraScrollableControl8.TabIndex = 359
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.XtraScrollableControl4)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl10.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(989, 869)
        Me.XtraScrollableControl10.TabIndex = 359
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.tabSpecs)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(989, 869)
        Me.XtraScrollableControl4.TabIndex = 377
        '
        'tabSpecs
        '
        Me.tabSpecs.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSpecs.Appearance.Options.UseFont = True
        Me.tabSpecs.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSpecs.AppearancePage.Header.Options.UseFont = True
        Me.tabSpecs.Location = New System.Drawing.Point(0, 0)
        Me.tabSpecs.Name = "tabSpecs"
        Me.tabSpecs.SelectedTabPage = Me.tabPatterns
        Me.tabSpecs.Size = New System.Drawing.Size(962, 825)
        Me.tabSpecs.TabIndex = 377
        Me.tabSpecs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatterns, Me.tabTrims})
        '
        'tabPatterns
        '
        Me.tabPatterns.Controls.Add(Me.txtFuse)
        Me.tabPatterns.Controls.Add(Me.Label13)
        Me.tabPatterns.Controls.Add(Me.CAD1)
        Me.tabPatterns.Controls.Add(Me.grpPatterns)
        Me.tabPatterns.Controls.Add(Me.GroupControl6)
        Me.tabPatterns.Controls.Add(Me.txtPatternName)
        Me.tabPatterns.Controls.Add(Me.cboStyleNums)
        Me.tabPatterns.Controls.Add(Me.Label10)
        Me.tabPatterns.Controls.Add(Me.Label8)
        Me.tabPatterns.Controls.Add(Me.txtPatternQty)
        Me.tabPatterns.Controls.Add(Me.Label3)
        Me.tabPatterns.Controls.Add(Me.btnAddPattern)
        Me.tabPatterns.Controls.Add(Me.txtPatternComments)
        Me.tabPatterns.Controls.Add(Me.btnDeletePattern)
        Me.tabPatterns.Controls.Add(Me.Label6)
        Me.tabPatterns.Controls.Add(Me.Label2)
        Me.tabPatterns.Controls.Add(Me.txtCut)
        Me.tabPatterns.Controls.Add(Me.Label4)
        Me.tabPatterns.Controls.Add(Me.Label1)
        Me.tabPatterns.Controls.Add(Me.cboMaterialGroup)
        Me.tabPatterns.Controls.Add(Me.cboFabric)
        Me.tabPatterns.Controls.Add(Me.Label7)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.Size = New System.Drawing.Size(960, 795)
        Me.tabPatterns.Text = "Patterns"
        '
        'txtFuse
        '
        Me.txtFuse.CharacterOnly = False
        Me.txtFuse.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFuse.EnterKey = False
        Me.txtFuse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuse.Location = New System.Drawing.Point(448, 564)
        Me.txtFuse.Mandatory = False
        Me.txtFuse.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFuse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFuse.Name = "txtFuse"
        Me.txtFuse.NumericOnly = False
        Me.txtFuse.ReplaceApostrophe = False
        Me.txtFuse.ReplaceChar = True
        Me.txtFuse.ReplacePeriod = False
        Me.txtFuse.SelectAllText = False
        Me.txtFuse.Size = New System.Drawing.Size(171, 23)
        Me.txtFuse.TabIndex = 378
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(312, 567)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 16)
        Me.Label13.TabIndex = 379
        Me.Label13.Text = "Fuse Instructions:"
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Location = New System.Drawing.Point(642, 381)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(4)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(299, 377)
        Me.CAD1.TabIndex = 377
        '
        'grpPatterns
        '
        Me.grpPatterns.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPatterns.Appearance.Options.UseBackColor = True
        Me.grpPatterns.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPatterns.AppearanceCaption.Options.UseFont = True
        Me.grpPatterns.Controls.Add(Me.XtraScrollableControl11)
        Me.grpPatterns.Location = New System.Drawing.Point(8, 6)
        Me.grpPatterns.Name = "grpPatterns"
        Me.grpPatterns.Size = New System.Drawing.Size(935, 348)
        Me.grpPatterns.TabIndex = 359
        Me.grpPatterns.Text = "Patterns"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.lvwPatterns)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl11.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(931, 321)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'lvwPatterns
        '
        Me.lvwPatterns.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNum, Me.colName, Me.colQty, Me.colType, Me.colFabric, Me.colCut, Me.colFuse, Me.colNotes})
        Me.lvwPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwPatterns.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwPatterns.FullRowSelect = True
        Me.lvwPatterns.GridLines = True
        Me.lvwPatterns.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwPatterns.HideSelection = False
        Me.lvwPatterns.Location = New System.Drawing.Point(0, 0)
        Me.lvwPatterns.Name = "lvwPatterns"
        Me.lvwPatterns.Size = New System.Drawing.Size(931, 321)
        Me.lvwPatterns.TabIndex = 356
        Me.lvwPatterns.UseCompatibleStateImageBehavior = False
        Me.lvwPatterns.View = System.Windows.Forms.View.Details
        '
        'colNum
        '
        Me.colNum.Text = "#"
        Me.colNum.Width = 29
        '
        'colName
        '
        Me.colName.Text = "Pattern Name"
        Me.colName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colName.Width = 199
        '
        'colQty
        '
        Me.colQty.Text = "Qty"
        Me.colQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colQty.Width = 46
        '
        'colType
        '
        Me.colType.Text = "Group"
        Me.colType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colType.Width = 112
        '
        'colFabric
        '
        Me.colFabric.Text = "Fabric"
        Me.colFabric.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colFabric.Width = 146
        '
        'colCut
        '
        Me.colCut.Text = "Cut"
        Me.colCut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colCut.Width = 68
        '
        'colFuse
        '
        Me.colFuse.Text = "Fuse"
        Me.colFuse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colFuse.Width = 56
        '
        'colNotes
        '
        Me.colNotes.Text = "Comments"
        Me.colNotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colNotes.Width = 260
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl6.Appearance.Options.UseFont = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl6.Location = New System.Drawing.Point(10, 360)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(281, 380)
        Me.GroupControl6.TabIndex = 356
        Me.GroupControl6.Text = "Patterns"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.tvPatterns)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(277, 353)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'tvPatterns
        '
        Me.tvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPatterns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvPatterns.ImageIndex = 0
        Me.tvPatterns.ImageList = Me.imgPatterns
        Me.tvPatterns.Location = New System.Drawing.Point(0, 0)
        Me.tvPatterns.Name = "tvPatterns"
        Me.tvPatterns.SelectedImageIndex = 0
        Me.tvPatterns.Size = New System.Drawing.Size(277, 353)
        Me.tvPatterns.TabIndex = 328
        '
        'imgPatterns
        '
        Me.imgPatterns.ImageStream = CType(resources.GetObject("imgPatterns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPatterns.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPatterns.Images.SetKeyName(0, "Color1.png")
        Me.imgPatterns.Images.SetKeyName(1, "Color2.png")
        Me.imgPatterns.Images.SetKeyName(2, "Color3.png")
        Me.imgPatterns.Images.SetKeyName(3, "Color4.png")
        Me.imgPatterns.Images.SetKeyName(4, "Color5.png")
        Me.imgPatterns.Images.SetKeyName(5, "Color6.png")
        Me.imgPatterns.Images.SetKeyName(6, "Color7.png")
        Me.imgPatterns.Images.SetKeyName(7, "Color8.png")
        Me.imgPatterns.Images.SetKeyName(8, "Color9.png")
        Me.imgPatterns.Images.SetKeyName(9, "Color10.png")
        Me.imgPatterns.Images.SetKeyName(10, "Color11.png")
        '
        'txtPatternName
        '
        Me.txtPatternName.BackColor = System.Drawing.Color.White
        Me.txtPatternName.CharacterOnly = False
        Me.txtPatternName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatternName.EnterKey = False
        Me.txtPatternName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatternName.Location = New System.Drawing.Point(449, 409)
        Me.txtPatternName.Mandatory = False
        Me.txtPatternName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatternName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPatternName.Name = "txtPatternName"
        Me.txtPatternName.NumericOnly = False
        Me.txtPatternName.ReplaceApostrophe = False
        Me.txtPatternName.ReplaceChar = False
        Me.txtPatternName.ReplacePeriod = False
        Me.txtPatternName.SelectAllText = False
        Me.txtPatternName.Size = New System.Drawing.Size(172, 23)
        Me.txtPatternName.TabIndex = 374
        '
        'cboStyleNums
        '
        Me.cboStyleNums.EditValue = ""
        Me.cboStyleNums.Location = New System.Drawing.Point(448, 378)
        Me.cboStyleNums.Name = "cboStyleNums"
        Me.cboStyleNums.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStyleNums.Properties.Appearance.Options.UseFont = True
        Me.cboStyleNums.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStyleNums.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboStyleNums.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStyleNums.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStyleNums.Size = New System.Drawing.Size(171, 22)
        Me.cboStyleNums.TabIndex = 373
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(312, 412)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 375
        Me.Label10.Text = "Pattern Name:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(312, 505)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 16)
        Me.Label8.TabIndex = 349
        Me.Label8.Text = "Quantity to Cut:"
        '
        'txtPatternQty
        '
        Me.txtPatternQty.CharacterOnly = False
        Me.txtPatternQty.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatternQty.EnterKey = False
        Me.txtPatternQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatternQty.Location = New System.Drawing.Point(561, 502)
        Me.txtPatternQty.Mandatory = False
        Me.txtPatternQty.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatternQty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPatternQty.Name = "txtPatternQty"
        Me.txtPatternQty.NumericOnly = True
        Me.txtPatternQty.ReplaceApostrophe = False
        Me.txtPatternQty.ReplaceChar = True
        Me.txtPatternQty.ReplacePeriod = False
        Me.txtPatternQty.SelectAllText = False
        Me.txtPatternQty.Size = New System.Drawing.Size(58, 23)
        Me.txtPatternQty.TabIndex = 348
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(312, 381)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 16)
        Me.Label3.TabIndex = 372
        Me.Label3.Text = "Style Number:"
        '
        'btnAddPattern
        '
        Me.btnAddPattern.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAddPattern.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPattern.Appearance.Options.UseBackColor = True
        Me.btnAddPattern.Appearance.Options.UseFont = True
        Me.btnAddPattern.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAddPattern.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAddPattern.AppearanceHovered.Options.UseFont = True
        Me.btnAddPattern.AppearanceHovered.Options.UseForeColor = True
        Me.btnAddPattern.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAddPattern.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAddPattern.AppearancePressed.Options.UseFont = True
        Me.btnAddPattern.AppearancePressed.Options.UseForeColor = True
        Me.btnAddPattern.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddPattern.ImageOptions.Image = CType(resources.GetObject("btnAddPattern.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddPattern.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAddPattern.Location = New System.Drawing.Point(404, 688)
        Me.btnAddPattern.Name = "btnAddPattern"
        Me.btnAddPattern.Size = New System.Drawing.Size(74, 74)
        Me.btnAddPattern.TabIndex = 357
        Me.btnAddPattern.Tag = "2"
        Me.btnAddPattern.Text = "Add"
        '
        'txtPatternComments
        '
        Me.txtPatternComments.CharacterOnly = False
        Me.txtPatternComments.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatternComments.EnterKey = False
        Me.txtPatternComments.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatternComments.Location = New System.Drawing.Point(315, 634)
        Me.txtPatternComments.Mandatory = False
        Me.txtPatternComments.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatternComments.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPatternComments.Name = "txtPatternComments"
        Me.txtPatternComments.NumericOnly = False
        Me.txtPatternComments.ReplaceApostrophe = False
        Me.txtPatternComments.ReplaceChar = True
        Me.txtPatternComments.ReplacePeriod = False
        Me.txtPatternComments.SelectAllText = False
        Me.txtPatternComments.Size = New System.Drawing.Size(306, 23)
        Me.txtPatternComments.TabIndex = 370
        '
        'btnDeletePattern
        '
        Me.btnDeletePattern.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDeletePattern.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePattern.Appearance.Options.UseBackColor = True
        Me.btnDeletePattern.Appearance.Options.UseFont = True
        Me.btnDeletePattern.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDeletePattern.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDeletePattern.AppearanceHovered.Options.UseFont = True
        Me.btnDeletePattern.AppearanceHovered.Options.UseForeColor = True
        Me.btnDeletePattern.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDeletePattern.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDeletePattern.AppearancePressed.Options.UseFont = True
        Me.btnDeletePattern.AppearancePressed.Options.UseForeColor = True
        Me.btnDeletePattern.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDeletePattern.ImageOptions.Image = CType(resources.GetObject("btnDeletePattern.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeletePattern.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDeletePattern.Location = New System.Drawing.Point(484, 689)
        Me.btnDeletePattern.Name = "btnDeletePattern"
        Me.btnDeletePattern.Size = New System.Drawing.Size(74, 74)
        Me.btnDeletePattern.TabIndex = 358
        Me.btnDeletePattern.Tag = "1"
        Me.btnDeletePattern.Text = "Delete"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(312, 602)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 371
        Me.Label6.Text = "Comments:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(320, 671)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(300, 2)
        Me.Label2.TabIndex = 359
        '
        'txtCut
        '
        Me.txtCut.CharacterOnly = False
        Me.txtCut.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCut.EnterKey = False
        Me.txtCut.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCut.Location = New System.Drawing.Point(448, 533)
        Me.txtCut.Mandatory = False
        Me.txtCut.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCut.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCut.Name = "txtCut"
        Me.txtCut.NumericOnly = False
        Me.txtCut.ReplaceApostrophe = False
        Me.txtCut.ReplaceChar = True
        Me.txtCut.ReplacePeriod = False
        Me.txtCut.SelectAllText = False
        Me.txtCut.Size = New System.Drawing.Size(171, 23)
        Me.txtCut.TabIndex = 368
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(312, 443)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 16)
        Me.Label4.TabIndex = 364
        Me.Label4.Text = "Material Group:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(312, 536)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 16)
        Me.Label1.TabIndex = 369
        Me.Label1.Text = "Cut Instructions:"
        '
        'cboMaterialGroup
        '
        Me.cboMaterialGroup.EditValue = ""
        Me.cboMaterialGroup.Location = New System.Drawing.Point(448, 440)
        Me.cboMaterialGroup.Name = "cboMaterialGroup"
        Me.cboMaterialGroup.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaterialGroup.Properties.Appearance.Options.UseFont = True
        Me.cboMaterialGroup.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaterialGroup.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboMaterialGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMaterialGroup.Size = New System.Drawing.Size(171, 22)
        Me.cboMaterialGroup.TabIndex = 365
        '
        'cboFabric
        '
        Me.cboFabric.EditValue = ""
        Me.cboFabric.Location = New System.Drawing.Point(448, 472)
        Me.cboFabric.Name = "cboFabric"
        Me.cboFabric.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabric.Properties.Appearance.Options.UseFont = True
        Me.cboFabric.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFabric.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFabric.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFabric.Size = New System.Drawing.Size(171, 22)
        Me.cboFabric.TabIndex = 367
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(312, 475)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 16)
        Me.Label7.TabIndex = 366
        Me.Label7.Text = "Material:"
        '
        'tabTrims
        '
        Me.tabTrims.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabTrims.Appearance.Header.Options.UseFont = True
        Me.tabTrims.Controls.Add(Me.rtfEdit)
        Me.tabTrims.Controls.Add(Me.txtTrimComments)
        Me.tabTrims.Controls.Add(Me.Label12)
        Me.tabTrims.Controls.Add(Me.cboSizeUnits)
        Me.tabTrims.Controls.Add(Me.Label11)
        Me.tabTrims.Controls.Add(Me.GroupControl4)
        Me.tabTrims.Controls.Add(Me.cboUnits)
        Me.tabTrims.Controls.Add(Me.GroupControl3)
        Me.tabTrims.Controls.Add(Me.Label24)
        Me.tabTrims.Controls.Add(Me.Label20)
        Me.tabTrims.Controls.Add(Me.txtTrimSize)
        Me.tabTrims.Controls.Add(Me.txtTrimQty)
        Me.tabTrims.Controls.Add(Me.Label9)
        Me.tabTrims.Controls.Add(Me.btnAddTrim)
        Me.tabTrims.Controls.Add(Me.Label5)
        Me.tabTrims.Controls.Add(Me.btnDeleteTrim)
        Me.tabTrims.Name = "tabTrims"
        Me.tabTrims.Size = New System.Drawing.Size(960, 795)
        Me.tabTrims.Tag = "0"
        Me.tabTrims.Text = "Trims"
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(290, 436)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(117, 65)
        Me.rtfEdit.TabIndex = 373
        Me.rtfEdit.Visible = False
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.BarDockControl1)
        Me.barTools.DockControls.Add(Me.BarDockControl2)
        Me.barTools.DockControls.Add(Me.BarDockControl3)
        Me.barTools.DockControls.Add(Me.BarDockControl4)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEditor, Me.btnDone, Me.btnBack, Me.btnSave, Me.btnPrint, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEditor, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Pattern Spec Sheets"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnBack
        '
        Me.btnBack.Caption = "Back"
        Me.btnBack.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnBack.Id = 6
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Tag = ""
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 8
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPrint.Id = 12
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Tag = ""
        '
        'btnEditor
        '
        Me.btnEditor.Caption = "Report"
        Me.btnEditor.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnEditor.Id = 0
        Me.btnEditor.ImageOptions.Image = CType(resources.GetObject("btnEditor.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditor.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditor.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEditor.Name = "btnEditor"
        Me.btnEditor.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Size = New System.Drawing.Size(1412, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 976)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1412, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 927)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1412, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 927)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'txtTrimComments
        '
        Me.txtTrimComments.CharacterOnly = False
        Me.txtTrimComments.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTrimComments.EnterKey = False
        Me.txtTrimComments.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrimComments.Location = New System.Drawing.Point(654, 510)
        Me.txtTrimComments.Mandatory = False
        Me.txtTrimComments.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTrimComments.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTrimComments.Name = "txtTrimComments"
        Me.txtTrimComments.NumericOnly = False
        Me.txtTrimComments.ReplaceApostrophe = False
        Me.txtTrimComments.ReplaceChar = True
        Me.txtTrimComments.ReplacePeriod = False
        Me.txtTrimComments.SelectAllText = False
        Me.txtTrimComments.Size = New System.Drawing.Size(285, 23)
        Me.txtTrimComments.TabIndex = 372
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(651, 485)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 16)
        Me.Label12.TabIndex = 373
        Me.Label12.Text = "Comments:"
        '
        'cboSizeUnits
        '
        Me.cboSizeUnits.Location = New System.Drawing.Point(806, 449)
        Me.cboSizeUnits.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboSizeUnits.Name = "cboSizeUnits"
        Me.cboSizeUnits.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSizeUnits.Properties.Appearance.Options.UseFont = True
        Me.cboSizeUnits.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSizeUnits.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboSizeUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSizeUnits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSizeUnits.Size = New System.Drawing.Size(72, 22)
        Me.cboSizeUnits.TabIndex = 368
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(886, 451)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.TabIndex = 367
        Me.Label11.Text = "Units"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl6)
        Me.GroupControl4.Location = New System.Drawing.Point(17, 13)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(607, 379)
        Me.GroupControl4.TabIndex = 359
        Me.GroupControl4.Text = "Trims"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.lvwTrims)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(603, 352)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'lvwTrims
        '
        Me.lvwTrims.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvName, Me.lvQty, Me.colSize, Me.colNote})
        Me.lvwTrims.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwTrims.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwTrims.FullRowSelect = True
        Me.lvwTrims.GridLines = True
        Me.lvwTrims.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwTrims.HideSelection = False
        Me.lvwTrims.Location = New System.Drawing.Point(0, 0)
        Me.lvwTrims.Name = "lvwTrims"
        Me.lvwTrims.Size = New System.Drawing.Size(603, 352)
        Me.lvwTrims.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwTrims.TabIndex = 356
        Me.lvwTrims.UseCompatibleStateImageBehavior = False
        Me.lvwTrims.View = System.Windows.Forms.View.Details
        '
        'lvName
        '
        Me.lvName.Text = "Name"
        Me.lvName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvName.Width = 148
        '
        'lvQty
        '
        Me.lvQty.Text = "Qty"
        Me.lvQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colSize
        '
        Me.colSize.Text = "Size/Width"
        Me.colSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colSize.Width = 114
        '
        'colNote
        '
        Me.colNote.Text = "Comments"
        Me.colNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colNote.Width = 275
        '
        'cboUnits
        '
        Me.cboUnits.Location = New System.Drawing.Point(806, 421)
        Me.cboUnits.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnits.Properties.Appearance.Options.UseFont = True
        Me.cboUnits.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnits.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUnits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboUnits.Size = New System.Drawing.Size(72, 22)
        Me.cboUnits.TabIndex = 366
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl3.Location = New System.Drawing.Point(630, 13)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(311, 379)
        Me.GroupControl3.TabIndex = 356
        Me.GroupControl3.Text = "Trims"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.tvTrims)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(307, 352)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'tvTrims
        '
        Me.tvTrims.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvTrims.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvTrims.ImageIndex = 0
        Me.tvTrims.ImageList = Me.imgPatterns
        Me.tvTrims.Location = New System.Drawing.Point(0, 0)
        Me.tvTrims.Name = "tvTrims"
        Me.tvTrims.SelectedImageIndex = 0
        Me.tvTrims.Size = New System.Drawing.Size(307, 352)
        Me.tvTrims.TabIndex = 328
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(886, 423)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 16)
        Me.Label24.TabIndex = 365
        Me.Label24.Text = "Units"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(651, 424)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 16)
        Me.Label20.TabIndex = 349
        Me.Label20.Text = "Quantity:"
        '
        'txtTrimSize
        '
        Me.txtTrimSize.CharacterOnly = False
        Me.txtTrimSize.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTrimSize.EnterKey = False
        Me.txtTrimSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrimSize.Location = New System.Drawing.Point(748, 448)
        Me.txtTrimSize.Mandatory = False
        Me.txtTrimSize.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTrimSize.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTrimSize.Name = "txtTrimSize"
        Me.txtTrimSize.NumericOnly = True
        Me.txtTrimSize.ReplaceApostrophe = False
        Me.txtTrimSize.ReplaceChar = True
        Me.txtTrimSize.ReplacePeriod = False
        Me.txtTrimSize.SelectAllText = False
        Me.txtTrimSize.Size = New System.Drawing.Size(49, 23)
        Me.txtTrimSize.TabIndex = 363
        '
        'txtTrimQty
        '
        Me.txtTrimQty.CharacterOnly = False
        Me.txtTrimQty.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTrimQty.EnterKey = False
        Me.txtTrimQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrimQty.Location = New System.Drawing.Point(749, 420)
        Me.txtTrimQty.Mandatory = False
        Me.txtTrimQty.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTrimQty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTrimQty.Name = "txtTrimQty"
        Me.txtTrimQty.NumericOnly = True
        Me.txtTrimQty.ReplaceApostrophe = False
        Me.txtTrimQty.ReplaceChar = True
        Me.txtTrimQty.ReplacePeriod = False
        Me.txtTrimQty.SelectAllText = False
        Me.txtTrimQty.Size = New System.Drawing.Size(49, 23)
        Me.txtTrimQty.TabIndex = 348
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(651, 451)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 16)
        Me.Label9.TabIndex = 364
        Me.Label9.Text = "Size/Width:"
        '
        'btnAddTrim
        '
        Me.btnAddTrim.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAddTrim.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTrim.Appearance.Options.UseBackColor = True
        Me.btnAddTrim.Appearance.Options.UseFont = True
        Me.btnAddTrim.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAddTrim.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAddTrim.AppearanceHovered.Options.UseFont = True
        Me.btnAddTrim.AppearanceHovered.Options.UseForeColor = True
        Me.btnAddTrim.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAddTrim.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAddTrim.AppearancePressed.Options.UseFont = True
        Me.btnAddTrim.AppearancePressed.Options.UseForeColor = True
        Me.btnAddTrim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAddTrim.ImageOptions.Image = CType(resources.GetObject("btnAddTrim.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddTrim.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAddTrim.Location = New System.Drawing.Point(724, 567)
        Me.btnAddTrim.Name = "btnAddTrim"
        Me.btnAddTrim.Size = New System.Drawing.Size(74, 74)
        Me.btnAddTrim.TabIndex = 357
        Me.btnAddTrim.Tag = "2"
        Me.btnAddTrim.Text = "Add"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(675, 551)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(250, 2)
        Me.Label5.TabIndex = 359
        '
        'btnDeleteTrim
        '
        Me.btnDeleteTrim.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteTrim.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTrim.Appearance.Options.UseBackColor = True
        Me.btnDeleteTrim.Appearance.Options.UseFont = True
        Me.btnDeleteTrim.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDeleteTrim.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDeleteTrim.AppearanceHovered.Options.UseFont = True
        Me.btnDeleteTrim.AppearanceHovered.Options.UseForeColor = True
        Me.btnDeleteTrim.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDeleteTrim.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDeleteTrim.AppearancePressed.Options.UseFont = True
        Me.btnDeleteTrim.AppearancePressed.Options.UseForeColor = True
        Me.btnDeleteTrim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDeleteTrim.ImageOptions.Image = CType(resources.GetObject("btnDeleteTrim.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeleteTrim.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDeleteTrim.Location = New System.Drawing.Point(804, 567)
        Me.btnDeleteTrim.Name = "btnDeleteTrim"
        Me.btnDeleteTrim.Size = New System.Drawing.Size(74, 74)
        Me.btnDeleteTrim.TabIndex = 358
        Me.btnDeleteTrim.Tag = "1"
        Me.btnDeleteTrim.Text = "Delete"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl7)
        Me.GroupControl2.Location = New System.Drawing.Point(9, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(616, 162)
        Me.GroupControl2.TabIndex = 358
        Me.GroupControl2.Text = "Patterns"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.ListView1)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(612, 138)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(612, 138)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 356
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 134
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Qty"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 62
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Controls.Add(Me.tabImage)
        Me.XtraScrollableControl12.Controls.Add(Me.GroupControl1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(998, 53)
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(477, 869)
        Me.XtraScrollableControl12.TabIndex = 360
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 547)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(372, 302)
        Me.GroupControl1.TabIndex = 344
        Me.GroupControl1.Text = "Notes"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.rtfNotes)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(368, 275)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'rtfNotes
        '
        Me.rtfNotes.BackColor = System.Drawing.Color.White
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNotes.Location = New System.Drawing.Point(0, 0)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(368, 275)
        Me.rtfNotes.TabIndex = 367
        Me.rtfNotes.Text = ""
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Controls.Add(Me.chkPatternsPic)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(998, 3)
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(477, 44)
        Me.XtraScrollableControl13.TabIndex = 361
        '
        'chkPatternsPic
        '
        Me.chkPatternsPic.EditValue = True
        Me.chkPatternsPic.Location = New System.Drawing.Point(9, 14)
        Me.chkPatternsPic.Name = "chkPatternsPic"
        Me.chkPatternsPic.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPatternsPic.Properties.Appearance.Options.UseFont = True
        Me.chkPatternsPic.Properties.Caption = "Include patterns image"
        Me.chkPatternsPic.Size = New System.Drawing.Size(224, 20)
        Me.chkPatternsPic.TabIndex = 329
        Me.chkPatternsPic.Tag = "0"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblStyleNum, Me.lblGarmentType})
        Me.BarManager1.MaxItemId = 13
        '
        'StatusBar
        '
        Me.StatusBar.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.BarAppearance.Normal.Options.UseFont = True
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblStyleNum), New DevExpress.XtraBars.LinkPersistInfo(Me.lblGarmentType)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DisableClose = True
        Me.StatusBar.OptionsBar.DisableCustomization = True
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'lblStyleNum
        '
        Me.lblStyleNum.Caption = "Style Number:"
        Me.lblStyleNum.Id = 9
        Me.lblStyleNum.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStyleNum.ItemAppearance.Normal.Options.UseFont = True
        Me.lblStyleNum.Name = "lblStyleNum"
        '
        'lblGarmentType
        '
        Me.lblGarmentType.Caption = "Garment Type:"
        Me.lblGarmentType.Id = 10
        Me.lblGarmentType.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarmentType.ItemAppearance.Normal.Options.UseFont = True
        Me.lblGarmentType.Name = "lblGarmentType"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1412, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 976)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1412, 34)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 976)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1412, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 976)
        '
        'btnNew
        '
        Me.btnNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Appearance.Options.UseBackColor = True
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(208, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 48)
        Me.btnNew.TabIndex = 368
        Me.btnNew.Text = "Back"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.rtfEdit
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'frmPatternSpecSheet
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1412, 1010)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPatternSpecSheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pattern Specification Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tabImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabImage.ResumeLayout(False)
        Me.tabFront.ResumeLayout(False)
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBack.ResumeLayout(False)
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetails.ResumeLayout(False)
        CType(Me.picPhoto3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl10.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.tabSpecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSpecs.ResumeLayout(False)
        Me.tabPatterns.ResumeLayout(False)
        Me.tabPatterns.PerformLayout()
        CType(Me.grpPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPatterns.ResumeLayout(False)
        Me.XtraScrollableControl11.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.cboStyleNums.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMaterialGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFabric.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTrims.ResumeLayout(False)
        Me.tabTrims.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSizeUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl13.ResumeLayout(False)
        CType(Me.chkPatternsPic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
