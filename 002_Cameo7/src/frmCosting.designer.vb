Partial Class frmCosting
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCosting))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tvMaterials = New System.Windows.Forms.TreeView()
        Me.imgMaterials = New System.Windows.Forms.ImageList(Me.components)
        Me.cboUnits = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPrice = New FocusedTextBox.FocusedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtQty = New FocusedTextBox.FocusedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalc = New DevExpress.XtraBars.BarButtonItem()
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
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFabric2 = New FocusedTextBox.FocusedTextBox()
        Me.txtFabric1 = New FocusedTextBox.FocusedTextBox()
        Me.txtFabric0 = New FocusedTextBox.FocusedTextBox()
        Me.lblChest = New System.Windows.Forms.Label()
        Me.txtCutting2 = New FocusedTextBox.FocusedTextBox()
        Me.txtCutting1 = New FocusedTextBox.FocusedTextBox()
        Me.txtCutting0 = New FocusedTextBox.FocusedTextBox()
        Me.lblWaist = New System.Windows.Forms.Label()
        Me.lblNeck = New System.Windows.Forms.Label()
        Me.lblCrotchLength = New System.Windows.Forms.Label()
        Me.txtFitting2 = New FocusedTextBox.FocusedTextBox()
        Me.txtFitting1 = New FocusedTextBox.FocusedTextBox()
        Me.txtFitting0 = New FocusedTextBox.FocusedTextBox()
        Me.txtSewing2 = New FocusedTextBox.FocusedTextBox()
        Me.txtSewing1 = New FocusedTextBox.FocusedTextBox()
        Me.txtSewing0 = New FocusedTextBox.FocusedTextBox()
        Me.txtLayout2 = New FocusedTextBox.FocusedTextBox()
        Me.txtLayout1 = New FocusedTextBox.FocusedTextBox()
        Me.txtLayout0 = New FocusedTextBox.FocusedTextBox()
        Me.lblBWidth = New System.Windows.Forms.Label()
        Me.lblCb = New System.Windows.Forms.Label()
        Me.txtPatterns2 = New FocusedTextBox.FocusedTextBox()
        Me.txtPatterns1 = New FocusedTextBox.FocusedTextBox()
        Me.txtPatterns0 = New FocusedTextBox.FocusedTextBox()
        Me.txtSample2 = New FocusedTextBox.FocusedTextBox()
        Me.txtSample1 = New FocusedTextBox.FocusedTextBox()
        Me.txtSample0 = New FocusedTextBox.FocusedTextBox()
        Me.txtFinish2 = New FocusedTextBox.FocusedTextBox()
        Me.txtFinish1 = New FocusedTextBox.FocusedTextBox()
        Me.txtFinish0 = New FocusedTextBox.FocusedTextBox()
        Me.lblHip = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMarginTotal = New FocusedTextBox.FocusedTextBox()
        Me.txtIDCostsTotal = New FocusedTextBox.FocusedTextBox()
        Me.txtIDLaborTotal = New FocusedTextBox.FocusedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIDCosts = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMfgCost = New FocusedTextBox.FocusedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDLabor = New FocusedTextBox.FocusedTextBox()
        Me.txtMargin = New FocusedTextBox.FocusedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMaterials = New FocusedTextBox.FocusedTextBox()
        Me.txtIDLabor = New FocusedTextBox.FocusedTextBox()
        Me.txtWholesalePrice = New FocusedTextBox.FocusedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.lvwMaterials = New System.Windows.Forms.ListView()
        Me.lvGroup = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvQty = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvUnits = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPrice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSubTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtDateCreated = New FocusedTextBox.FocusedTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.lblStyleNum = New DevExpress.XtraBars.BarStaticItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.lblStyleNumber = New DevExpress.XtraBars.BarStaticItem()
        Me.lblGarmentType = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(3, 49)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(367, 700)
        Me.GroupControl1.TabIndex = 344
        Me.GroupControl1.Text = "Select Materials"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.tvMaterials)
        Me.XtraScrollableControl2.Controls.Add(Me.cboUnits)
        Me.XtraScrollableControl2.Controls.Add(Me.chkExpand)
        Me.XtraScrollableControl2.Controls.Add(Me.txtPrice)
        Me.XtraScrollableControl2.Controls.Add(Me.Label22)
        Me.XtraScrollableControl2.Controls.Add(Me.Label16)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.btnDelete)
        Me.XtraScrollableControl2.Controls.Add(Me.btnAdd)
        Me.XtraScrollableControl2.Controls.Add(Me.Label14)
        Me.XtraScrollableControl2.Controls.Add(Me.Label24)
        Me.XtraScrollableControl2.Controls.Add(Me.txtQty)
        Me.XtraScrollableControl2.Controls.Add(Me.Label20)
        Me.XtraScrollableControl2.Controls.Add(Me.cboType)
        Me.XtraScrollableControl2.Controls.Add(Me.Label3)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(363, 673)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'tvMaterials
        '
        Me.tvMaterials.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvMaterials.ImageIndex = 0
        Me.tvMaterials.ImageList = Me.imgMaterials
        Me.tvMaterials.Location = New System.Drawing.Point(13, 101)
        Me.tvMaterials.Name = "tvMaterials"
        Me.tvMaterials.SelectedImageIndex = 0
        Me.tvMaterials.Size = New System.Drawing.Size(311, 371)
        Me.tvMaterials.TabIndex = 328
        '
        'imgMaterials
        '
        Me.imgMaterials.ImageStream = CType(resources.GetObject("imgMaterials.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMaterials.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMaterials.Images.SetKeyName(0, "Minus16.png")
        Me.imgMaterials.Images.SetKeyName(1, "Plus16.png")
        Me.imgMaterials.Images.SetKeyName(2, "Color1.png")
        Me.imgMaterials.Images.SetKeyName(3, "Color2.png")
        Me.imgMaterials.Images.SetKeyName(4, "Color3.png")
        Me.imgMaterials.Images.SetKeyName(5, "Color4.png")
        Me.imgMaterials.Images.SetKeyName(6, "Color5.png")
        Me.imgMaterials.Images.SetKeyName(7, "Color6.png")
        Me.imgMaterials.Images.SetKeyName(8, "Color7.png")
        Me.imgMaterials.Images.SetKeyName(9, "Color8.png")
        Me.imgMaterials.Images.SetKeyName(10, "Color9.png")
        Me.imgMaterials.Images.SetKeyName(11, "Color10.png")
        Me.imgMaterials.Images.SetKeyName(12, "Color11.png")
        Me.imgMaterials.Images.SetKeyName(13, "Color12.png")
        '
        'cboUnits
        '
        Me.cboUnits.Location = New System.Drawing.Point(178, 491)
        Me.cboUnits.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnits.Properties.Appearance.Options.UseFont = True
        Me.cboUnits.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnits.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUnits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboUnits.Size = New System.Drawing.Size(93, 22)
        Me.cboUnits.TabIndex = 362
        '
        'chkExpand
        '
        Me.chkExpand.EditValue = True
        Me.chkExpand.Location = New System.Drawing.Point(212, 66)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Show Details"
        Me.chkExpand.Size = New System.Drawing.Size(104, 20)
        Me.chkExpand.TabIndex = 292
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'txtPrice
        '
        Me.txtPrice.CharacterOnly = False
        Me.txtPrice.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPrice.EnterKey = False
        Me.txtPrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(94, 519)
        Me.txtPrice.Mandatory = False
        Me.txtPrice.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.NumericOnly = True
        Me.txtPrice.ReplaceApostrophe = False
        Me.txtPrice.ReplaceChar = True
        Me.txtPrice.ReplacePeriod = False
        Me.txtPrice.SelectAllText = False
        Me.txtPrice.Size = New System.Drawing.Size(76, 23)
        Me.txtPrice.TabIndex = 360
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(22, 522)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 16)
        Me.Label22.TabIndex = 361
        Me.Label22.Text = "Price:"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(38, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(275, 2)
        Me.Label16.TabIndex = 359
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(34, 558)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(275, 2)
        Me.Label5.TabIndex = 359
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Appearance.Options.UseBackColor = True
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDelete.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDelete.AppearanceHovered.Options.UseFont = True
        Me.btnDelete.AppearanceHovered.Options.UseForeColor = True
        Me.btnDelete.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDelete.AppearancePressed.Options.UseFont = True
        Me.btnDelete.AppearancePressed.Options.UseForeColor = True
        Me.btnDelete.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(180, 577)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(74, 74)
        Me.btnDelete.TabIndex = 358
        Me.btnDelete.Tag = "1"
        Me.btnDelete.Text = "Delete"
        '
        'btnAdd
        '
        Me.btnAdd.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Appearance.Options.UseBackColor = True
        Me.btnAdd.Appearance.Options.UseFont = True
        Me.btnAdd.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAdd.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAdd.AppearanceHovered.Options.UseFont = True
        Me.btnAdd.AppearanceHovered.Options.UseForeColor = True
        Me.btnAdd.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAdd.AppearancePressed.Options.UseFont = True
        Me.btnAdd.AppearancePressed.Options.UseForeColor = True
        Me.btnAdd.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(92, 577)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(74, 74)
        Me.btnAdd.TabIndex = 357
        Me.btnAdd.Tag = "2"
        Me.btnAdd.Text = "Add"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(10, 68)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 16)
        Me.Label14.TabIndex = 354
        Me.Label14.Text = "Select Material:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(275, 491)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 16)
        Me.Label24.TabIndex = 350
        Me.Label24.Text = "Units"
        '
        'txtQty
        '
        Me.txtQty.CharacterOnly = False
        Me.txtQty.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtQty.EnterKey = False
        Me.txtQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(94, 491)
        Me.txtQty.Mandatory = False
        Me.txtQty.MandatoryColor = System.Drawing.Color.Empty
        Me.txtQty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.NumericOnly = True
        Me.txtQty.ReplaceApostrophe = False
        Me.txtQty.ReplaceChar = True
        Me.txtQty.ReplacePeriod = False
        Me.txtQty.SelectAllText = False
        Me.txtQty.Size = New System.Drawing.Size(76, 23)
        Me.txtQty.TabIndex = 348
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(22, 494)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 16)
        Me.Label20.TabIndex = 349
        Me.Label20.Text = "Quantity:"
        '
        'cboType
        '
        Me.cboType.EditValue = ""
        Me.cboType.Location = New System.Drawing.Point(142, 19)
        Me.cboType.Name = "cboType"
        Me.cboType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.Properties.Appearance.Options.UseFont = True
        Me.cboType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboType.Properties.DropDownRows = 10
        Me.cboType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboType.Size = New System.Drawing.Size(171, 22)
        Me.cboType.TabIndex = 347
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(22, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 346
        Me.Label3.Text = "Material Type:"
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(228, 7)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(81, 65)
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEditor, Me.btnDone, Me.btnBack, Me.btnSave, Me.btnCalc, Me.btnPrint, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCalc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEditor, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Cost Sheet"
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
        'btnCalc
        '
        Me.btnCalc.Caption = "Calculate"
        Me.btnCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnCalc.Id = 10
        Me.btnCalc.ImageOptions.Image = CType(resources.GetObject("btnCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Tag = ""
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1197, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 816)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1197, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 767)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1197, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 767)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(376, 404)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(420, 345)
        Me.GroupControl3.TabIndex = 345
        Me.GroupControl3.Text = "Labor Costs"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.Label15)
        Me.XtraScrollableControl3.Controls.Add(Me.Label8)
        Me.XtraScrollableControl3.Controls.Add(Me.Label7)
        Me.XtraScrollableControl3.Controls.Add(Me.Label2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFabric2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFabric1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFabric0)
        Me.XtraScrollableControl3.Controls.Add(Me.lblChest)
        Me.XtraScrollableControl3.Controls.Add(Me.txtCutting2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtCutting1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtCutting0)
        Me.XtraScrollableControl3.Controls.Add(Me.lblWaist)
        Me.XtraScrollableControl3.Controls.Add(Me.lblNeck)
        Me.XtraScrollableControl3.Controls.Add(Me.lblCrotchLength)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFitting2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFitting1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFitting0)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSewing2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSewing1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSewing0)
        Me.XtraScrollableControl3.Controls.Add(Me.txtLayout2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtLayout1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtLayout0)
        Me.XtraScrollableControl3.Controls.Add(Me.lblBWidth)
        Me.XtraScrollableControl3.Controls.Add(Me.lblCb)
        Me.XtraScrollableControl3.Controls.Add(Me.txtPatterns2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtPatterns1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtPatterns0)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSample2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSample1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSample0)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFinish2)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFinish1)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFinish0)
        Me.XtraScrollableControl3.Controls.Add(Me.lblHip)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(416, 318)
        Me.XtraScrollableControl3.TabIndex = 121
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(19, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 16)
        Me.Label15.TabIndex = 175
        Me.Label15.Text = "Pattern Making"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(321, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 33)
        Me.Label8.TabIndex = 174
        Me.Label8.Text = "Sub Total"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(233, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 34)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "Price/Hour"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(19, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 16)
        Me.Label2.TabIndex = 172
        Me.Label2.Text = "Fabric Preparation"
        '
        'txtFabric2
        '
        Me.txtFabric2.CharacterOnly = False
        Me.txtFabric2.Enabled = False
        Me.txtFabric2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFabric2.EnterKey = True
        Me.txtFabric2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFabric2.ForeColor = System.Drawing.Color.Black
        Me.txtFabric2.Location = New System.Drawing.Point(318, 132)
        Me.txtFabric2.Mandatory = False
        Me.txtFabric2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFabric2.Name = "txtFabric2"
        Me.txtFabric2.NumericOnly = True
        Me.txtFabric2.ReadOnly = True
        Me.txtFabric2.ReplaceApostrophe = False
        Me.txtFabric2.ReplaceChar = False
        Me.txtFabric2.ReplacePeriod = False
        Me.txtFabric2.SelectAllText = False
        Me.txtFabric2.Size = New System.Drawing.Size(65, 23)
        Me.txtFabric2.TabIndex = 171
        Me.txtFabric2.Text = "0"
        Me.txtFabric2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFabric1
        '
        Me.txtFabric1.CharacterOnly = False
        Me.txtFabric1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFabric1.EnterKey = True
        Me.txtFabric1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFabric1.ForeColor = System.Drawing.Color.Black
        Me.txtFabric1.Location = New System.Drawing.Point(227, 132)
        Me.txtFabric1.Mandatory = False
        Me.txtFabric1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFabric1.Name = "txtFabric1"
        Me.txtFabric1.NumericOnly = True
        Me.txtFabric1.ReplaceApostrophe = False
        Me.txtFabric1.ReplaceChar = False
        Me.txtFabric1.ReplacePeriod = False
        Me.txtFabric1.SelectAllText = False
        Me.txtFabric1.Size = New System.Drawing.Size(65, 23)
        Me.txtFabric1.TabIndex = 7
        Me.txtFabric1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFabric0
        '
        Me.txtFabric0.CharacterOnly = False
        Me.txtFabric0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFabric0.EnterKey = True
        Me.txtFabric0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFabric0.ForeColor = System.Drawing.Color.Black
        Me.txtFabric0.Location = New System.Drawing.Point(155, 132)
        Me.txtFabric0.Mandatory = False
        Me.txtFabric0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFabric0.Name = "txtFabric0"
        Me.txtFabric0.NumericOnly = True
        Me.txtFabric0.ReplaceApostrophe = False
        Me.txtFabric0.ReplaceChar = False
        Me.txtFabric0.ReplacePeriod = False
        Me.txtFabric0.SelectAllText = False
        Me.txtFabric0.Size = New System.Drawing.Size(65, 23)
        Me.txtFabric0.TabIndex = 6
        Me.txtFabric0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblChest
        '
        Me.lblChest.BackColor = System.Drawing.Color.Transparent
        Me.lblChest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChest.ForeColor = System.Drawing.Color.Black
        Me.lblChest.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblChest.Location = New System.Drawing.Point(155, 6)
        Me.lblChest.Name = "lblChest"
        Me.lblChest.Size = New System.Drawing.Size(51, 34)
        Me.lblChest.TabIndex = 68
        Me.lblChest.Text = "Num Hours"
        Me.lblChest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCutting2
        '
        Me.txtCutting2.CharacterOnly = False
        Me.txtCutting2.Enabled = False
        Me.txtCutting2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCutting2.EnterKey = True
        Me.txtCutting2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCutting2.ForeColor = System.Drawing.Color.Black
        Me.txtCutting2.Location = New System.Drawing.Point(318, 185)
        Me.txtCutting2.Mandatory = False
        Me.txtCutting2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCutting2.Name = "txtCutting2"
        Me.txtCutting2.NumericOnly = True
        Me.txtCutting2.ReadOnly = True
        Me.txtCutting2.ReplaceApostrophe = False
        Me.txtCutting2.ReplaceChar = False
        Me.txtCutting2.ReplacePeriod = False
        Me.txtCutting2.SelectAllText = False
        Me.txtCutting2.Size = New System.Drawing.Size(65, 23)
        Me.txtCutting2.TabIndex = 5
        Me.txtCutting2.Text = "0"
        Me.txtCutting2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCutting1
        '
        Me.txtCutting1.CharacterOnly = False
        Me.txtCutting1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCutting1.EnterKey = True
        Me.txtCutting1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCutting1.ForeColor = System.Drawing.Color.Black
        Me.txtCutting1.Location = New System.Drawing.Point(227, 185)
        Me.txtCutting1.Mandatory = False
        Me.txtCutting1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCutting1.Name = "txtCutting1"
        Me.txtCutting1.NumericOnly = True
        Me.txtCutting1.ReplaceApostrophe = False
        Me.txtCutting1.ReplaceChar = False
        Me.txtCutting1.ReplacePeriod = False
        Me.txtCutting1.SelectAllText = False
        Me.txtCutting1.Size = New System.Drawing.Size(65, 23)
        Me.txtCutting1.TabIndex = 11
        Me.txtCutting1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCutting0
        '
        Me.txtCutting0.CharacterOnly = False
        Me.txtCutting0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCutting0.EnterKey = True
        Me.txtCutting0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCutting0.ForeColor = System.Drawing.Color.Black
        Me.txtCutting0.Location = New System.Drawing.Point(155, 185)
        Me.txtCutting0.Mandatory = False
        Me.txtCutting0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCutting0.Name = "txtCutting0"
        Me.txtCutting0.NumericOnly = True
        Me.txtCutting0.ReplaceApostrophe = False
        Me.txtCutting0.ReplaceChar = False
        Me.txtCutting0.ReplacePeriod = False
        Me.txtCutting0.SelectAllText = False
        Me.txtCutting0.Size = New System.Drawing.Size(65, 23)
        Me.txtCutting0.TabIndex = 10
        Me.txtCutting0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblWaist
        '
        Me.lblWaist.AutoSize = True
        Me.lblWaist.BackColor = System.Drawing.Color.Transparent
        Me.lblWaist.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaist.ForeColor = System.Drawing.Color.Black
        Me.lblWaist.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWaist.Location = New System.Drawing.Point(19, 190)
        Me.lblWaist.Name = "lblWaist"
        Me.lblWaist.Size = New System.Drawing.Size(106, 16)
        Me.lblWaist.TabIndex = 71
        Me.lblWaist.Text = "Fabric Cutting:"
        '
        'lblNeck
        '
        Me.lblNeck.AutoSize = True
        Me.lblNeck.BackColor = System.Drawing.Color.Transparent
        Me.lblNeck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeck.ForeColor = System.Drawing.Color.Black
        Me.lblNeck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNeck.Location = New System.Drawing.Point(19, 162)
        Me.lblNeck.Name = "lblNeck"
        Me.lblNeck.Size = New System.Drawing.Size(103, 16)
        Me.lblNeck.TabIndex = 70
        Me.lblNeck.Text = "Fabric Layout:"
        '
        'lblCrotchLength
        '
        Me.lblCrotchLength.AutoSize = True
        Me.lblCrotchLength.BackColor = System.Drawing.Color.Transparent
        Me.lblCrotchLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCrotchLength.ForeColor = System.Drawing.Color.Black
        Me.lblCrotchLength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCrotchLength.Location = New System.Drawing.Point(19, 241)
        Me.lblCrotchLength.Name = "lblCrotchLength"
        Me.lblCrotchLength.Size = New System.Drawing.Size(70, 16)
        Me.lblCrotchLength.TabIndex = 77
        Me.lblCrotchLength.Text = "Finishing:"
        '
        'txtFitting2
        '
        Me.txtFitting2.CharacterOnly = False
        Me.txtFitting2.Enabled = False
        Me.txtFitting2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFitting2.EnterKey = True
        Me.txtFitting2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFitting2.ForeColor = System.Drawing.Color.Black
        Me.txtFitting2.Location = New System.Drawing.Point(318, 76)
        Me.txtFitting2.Mandatory = False
        Me.txtFitting2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFitting2.Name = "txtFitting2"
        Me.txtFitting2.NumericOnly = True
        Me.txtFitting2.ReadOnly = True
        Me.txtFitting2.ReplaceApostrophe = False
        Me.txtFitting2.ReplaceChar = False
        Me.txtFitting2.ReplacePeriod = False
        Me.txtFitting2.SelectAllText = False
        Me.txtFitting2.Size = New System.Drawing.Size(65, 23)
        Me.txtFitting2.TabIndex = 2
        Me.txtFitting2.Text = "0"
        Me.txtFitting2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFitting1
        '
        Me.txtFitting1.CharacterOnly = False
        Me.txtFitting1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFitting1.EnterKey = True
        Me.txtFitting1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFitting1.ForeColor = System.Drawing.Color.Black
        Me.txtFitting1.Location = New System.Drawing.Point(227, 76)
        Me.txtFitting1.Mandatory = False
        Me.txtFitting1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFitting1.Name = "txtFitting1"
        Me.txtFitting1.NumericOnly = True
        Me.txtFitting1.ReplaceApostrophe = False
        Me.txtFitting1.ReplaceChar = False
        Me.txtFitting1.ReplacePeriod = False
        Me.txtFitting1.SelectAllText = False
        Me.txtFitting1.Size = New System.Drawing.Size(65, 23)
        Me.txtFitting1.TabIndex = 3
        Me.txtFitting1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFitting0
        '
        Me.txtFitting0.CharacterOnly = False
        Me.txtFitting0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFitting0.EnterKey = True
        Me.txtFitting0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFitting0.ForeColor = System.Drawing.Color.Black
        Me.txtFitting0.Location = New System.Drawing.Point(155, 76)
        Me.txtFitting0.Mandatory = False
        Me.txtFitting0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFitting0.Name = "txtFitting0"
        Me.txtFitting0.NumericOnly = True
        Me.txtFitting0.ReplaceApostrophe = False
        Me.txtFitting0.ReplaceChar = False
        Me.txtFitting0.ReplacePeriod = False
        Me.txtFitting0.SelectAllText = False
        Me.txtFitting0.Size = New System.Drawing.Size(65, 23)
        Me.txtFitting0.TabIndex = 2
        Me.txtFitting0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSewing2
        '
        Me.txtSewing2.CharacterOnly = False
        Me.txtSewing2.Enabled = False
        Me.txtSewing2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSewing2.EnterKey = True
        Me.txtSewing2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSewing2.ForeColor = System.Drawing.Color.Black
        Me.txtSewing2.Location = New System.Drawing.Point(318, 211)
        Me.txtSewing2.Mandatory = False
        Me.txtSewing2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSewing2.Name = "txtSewing2"
        Me.txtSewing2.NumericOnly = True
        Me.txtSewing2.ReadOnly = True
        Me.txtSewing2.ReplaceApostrophe = False
        Me.txtSewing2.ReplaceChar = False
        Me.txtSewing2.ReplacePeriod = False
        Me.txtSewing2.SelectAllText = False
        Me.txtSewing2.Size = New System.Drawing.Size(65, 23)
        Me.txtSewing2.TabIndex = 6
        Me.txtSewing2.Text = "0"
        Me.txtSewing2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSewing1
        '
        Me.txtSewing1.CharacterOnly = False
        Me.txtSewing1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSewing1.EnterKey = True
        Me.txtSewing1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSewing1.ForeColor = System.Drawing.Color.Black
        Me.txtSewing1.Location = New System.Drawing.Point(227, 211)
        Me.txtSewing1.Mandatory = False
        Me.txtSewing1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSewing1.Name = "txtSewing1"
        Me.txtSewing1.NumericOnly = True
        Me.txtSewing1.ReplaceApostrophe = False
        Me.txtSewing1.ReplaceChar = False
        Me.txtSewing1.ReplacePeriod = False
        Me.txtSewing1.SelectAllText = False
        Me.txtSewing1.Size = New System.Drawing.Size(65, 23)
        Me.txtSewing1.TabIndex = 13
        Me.txtSewing1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSewing0
        '
        Me.txtSewing0.CharacterOnly = False
        Me.txtSewing0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSewing0.EnterKey = True
        Me.txtSewing0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSewing0.ForeColor = System.Drawing.Color.Black
        Me.txtSewing0.Location = New System.Drawing.Point(155, 211)
        Me.txtSewing0.Mandatory = False
        Me.txtSewing0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSewing0.Name = "txtSewing0"
        Me.txtSewing0.NumericOnly = True
        Me.txtSewing0.ReplaceApostrophe = False
        Me.txtSewing0.ReplaceChar = False
        Me.txtSewing0.ReplacePeriod = False
        Me.txtSewing0.SelectAllText = False
        Me.txtSewing0.Size = New System.Drawing.Size(65, 23)
        Me.txtSewing0.TabIndex = 12
        Me.txtSewing0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLayout2
        '
        Me.txtLayout2.CharacterOnly = False
        Me.txtLayout2.Enabled = False
        Me.txtLayout2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLayout2.EnterKey = True
        Me.txtLayout2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLayout2.ForeColor = System.Drawing.Color.Black
        Me.txtLayout2.Location = New System.Drawing.Point(318, 159)
        Me.txtLayout2.Mandatory = False
        Me.txtLayout2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLayout2.Name = "txtLayout2"
        Me.txtLayout2.NumericOnly = True
        Me.txtLayout2.ReadOnly = True
        Me.txtLayout2.ReplaceApostrophe = False
        Me.txtLayout2.ReplaceChar = False
        Me.txtLayout2.ReplacePeriod = False
        Me.txtLayout2.SelectAllText = False
        Me.txtLayout2.Size = New System.Drawing.Size(65, 23)
        Me.txtLayout2.TabIndex = 4
        Me.txtLayout2.Text = "0"
        Me.txtLayout2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLayout1
        '
        Me.txtLayout1.CharacterOnly = False
        Me.txtLayout1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLayout1.EnterKey = True
        Me.txtLayout1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLayout1.ForeColor = System.Drawing.Color.Black
        Me.txtLayout1.Location = New System.Drawing.Point(227, 159)
        Me.txtLayout1.Mandatory = False
        Me.txtLayout1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLayout1.Name = "txtLayout1"
        Me.txtLayout1.NumericOnly = True
        Me.txtLayout1.ReplaceApostrophe = False
        Me.txtLayout1.ReplaceChar = False
        Me.txtLayout1.ReplacePeriod = False
        Me.txtLayout1.SelectAllText = False
        Me.txtLayout1.Size = New System.Drawing.Size(65, 23)
        Me.txtLayout1.TabIndex = 9
        Me.txtLayout1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLayout0
        '
        Me.txtLayout0.CharacterOnly = False
        Me.txtLayout0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLayout0.EnterKey = True
        Me.txtLayout0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLayout0.ForeColor = System.Drawing.Color.Black
        Me.txtLayout0.Location = New System.Drawing.Point(155, 159)
        Me.txtLayout0.Mandatory = False
        Me.txtLayout0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLayout0.Name = "txtLayout0"
        Me.txtLayout0.NumericOnly = True
        Me.txtLayout0.ReplaceApostrophe = False
        Me.txtLayout0.ReplaceChar = False
        Me.txtLayout0.ReplacePeriod = False
        Me.txtLayout0.SelectAllText = False
        Me.txtLayout0.Size = New System.Drawing.Size(65, 23)
        Me.txtLayout0.TabIndex = 8
        Me.txtLayout0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBWidth
        '
        Me.lblBWidth.AutoSize = True
        Me.lblBWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblBWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBWidth.ForeColor = System.Drawing.Color.Black
        Me.lblBWidth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBWidth.Location = New System.Drawing.Point(19, 106)
        Me.lblBWidth.Name = "lblBWidth"
        Me.lblBWidth.Size = New System.Drawing.Size(111, 16)
        Me.lblBWidth.TabIndex = 69
        Me.lblBWidth.Text = "Sample Making:"
        '
        'lblCb
        '
        Me.lblCb.AutoSize = True
        Me.lblCb.BackColor = System.Drawing.Color.Transparent
        Me.lblCb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCb.ForeColor = System.Drawing.Color.Black
        Me.lblCb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCb.Location = New System.Drawing.Point(19, 80)
        Me.lblCb.Name = "lblCb"
        Me.lblCb.Size = New System.Drawing.Size(63, 16)
        Me.lblCb.TabIndex = 106
        Me.lblCb.Text = "Fittings:"
        '
        'txtPatterns2
        '
        Me.txtPatterns2.CharacterOnly = False
        Me.txtPatterns2.Enabled = False
        Me.txtPatterns2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatterns2.EnterKey = True
        Me.txtPatterns2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatterns2.ForeColor = System.Drawing.Color.Black
        Me.txtPatterns2.Location = New System.Drawing.Point(318, 49)
        Me.txtPatterns2.Mandatory = False
        Me.txtPatterns2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatterns2.Name = "txtPatterns2"
        Me.txtPatterns2.NumericOnly = True
        Me.txtPatterns2.ReadOnly = True
        Me.txtPatterns2.ReplaceApostrophe = False
        Me.txtPatterns2.ReplaceChar = False
        Me.txtPatterns2.ReplacePeriod = False
        Me.txtPatterns2.SelectAllText = False
        Me.txtPatterns2.Size = New System.Drawing.Size(65, 23)
        Me.txtPatterns2.TabIndex = 1
        Me.txtPatterns2.Text = "0"
        Me.txtPatterns2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPatterns1
        '
        Me.txtPatterns1.CharacterOnly = False
        Me.txtPatterns1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatterns1.EnterKey = True
        Me.txtPatterns1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatterns1.ForeColor = System.Drawing.Color.Black
        Me.txtPatterns1.Location = New System.Drawing.Point(227, 49)
        Me.txtPatterns1.Mandatory = False
        Me.txtPatterns1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatterns1.Name = "txtPatterns1"
        Me.txtPatterns1.NumericOnly = True
        Me.txtPatterns1.ReplaceApostrophe = False
        Me.txtPatterns1.ReplaceChar = False
        Me.txtPatterns1.ReplacePeriod = False
        Me.txtPatterns1.SelectAllText = False
        Me.txtPatterns1.Size = New System.Drawing.Size(65, 23)
        Me.txtPatterns1.TabIndex = 1
        Me.txtPatterns1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPatterns0
        '
        Me.txtPatterns0.CharacterOnly = False
        Me.txtPatterns0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatterns0.EnterKey = True
        Me.txtPatterns0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatterns0.ForeColor = System.Drawing.Color.Black
        Me.txtPatterns0.Location = New System.Drawing.Point(155, 49)
        Me.txtPatterns0.Mandatory = False
        Me.txtPatterns0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatterns0.Name = "txtPatterns0"
        Me.txtPatterns0.NumericOnly = True
        Me.txtPatterns0.ReplaceApostrophe = False
        Me.txtPatterns0.ReplaceChar = False
        Me.txtPatterns0.ReplacePeriod = False
        Me.txtPatterns0.SelectAllText = False
        Me.txtPatterns0.Size = New System.Drawing.Size(65, 23)
        Me.txtPatterns0.TabIndex = 0
        Me.txtPatterns0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSample2
        '
        Me.txtSample2.CharacterOnly = False
        Me.txtSample2.Enabled = False
        Me.txtSample2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSample2.EnterKey = True
        Me.txtSample2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSample2.ForeColor = System.Drawing.Color.Black
        Me.txtSample2.Location = New System.Drawing.Point(318, 105)
        Me.txtSample2.Mandatory = False
        Me.txtSample2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSample2.Name = "txtSample2"
        Me.txtSample2.NumericOnly = True
        Me.txtSample2.ReadOnly = True
        Me.txtSample2.ReplaceApostrophe = False
        Me.txtSample2.ReplaceChar = False
        Me.txtSample2.ReplacePeriod = False
        Me.txtSample2.SelectAllText = False
        Me.txtSample2.Size = New System.Drawing.Size(65, 23)
        Me.txtSample2.TabIndex = 3
        Me.txtSample2.Text = "0"
        Me.txtSample2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSample1
        '
        Me.txtSample1.CharacterOnly = False
        Me.txtSample1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSample1.EnterKey = True
        Me.txtSample1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSample1.ForeColor = System.Drawing.Color.Black
        Me.txtSample1.Location = New System.Drawing.Point(227, 105)
        Me.txtSample1.Mandatory = False
        Me.txtSample1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSample1.Name = "txtSample1"
        Me.txtSample1.NumericOnly = True
        Me.txtSample1.ReplaceApostrophe = False
        Me.txtSample1.ReplaceChar = False
        Me.txtSample1.ReplacePeriod = False
        Me.txtSample1.SelectAllText = False
        Me.txtSample1.Size = New System.Drawing.Size(65, 23)
        Me.txtSample1.TabIndex = 5
        Me.txtSample1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSample0
        '
        Me.txtSample0.CharacterOnly = False
        Me.txtSample0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSample0.EnterKey = True
        Me.txtSample0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSample0.ForeColor = System.Drawing.Color.Black
        Me.txtSample0.Location = New System.Drawing.Point(155, 105)
        Me.txtSample0.Mandatory = False
        Me.txtSample0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSample0.Name = "txtSample0"
        Me.txtSample0.NumericOnly = True
        Me.txtSample0.ReplaceApostrophe = False
        Me.txtSample0.ReplaceChar = False
        Me.txtSample0.ReplacePeriod = False
        Me.txtSample0.SelectAllText = False
        Me.txtSample0.Size = New System.Drawing.Size(65, 23)
        Me.txtSample0.TabIndex = 4
        Me.txtSample0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFinish2
        '
        Me.txtFinish2.AcceptsReturn = True
        Me.txtFinish2.CharacterOnly = False
        Me.txtFinish2.Enabled = False
        Me.txtFinish2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFinish2.EnterKey = True
        Me.txtFinish2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinish2.ForeColor = System.Drawing.Color.Black
        Me.txtFinish2.Location = New System.Drawing.Point(318, 238)
        Me.txtFinish2.Mandatory = False
        Me.txtFinish2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFinish2.Name = "txtFinish2"
        Me.txtFinish2.NumericOnly = True
        Me.txtFinish2.ReadOnly = True
        Me.txtFinish2.ReplaceApostrophe = False
        Me.txtFinish2.ReplaceChar = False
        Me.txtFinish2.ReplacePeriod = False
        Me.txtFinish2.SelectAllText = False
        Me.txtFinish2.Size = New System.Drawing.Size(65, 23)
        Me.txtFinish2.TabIndex = 7
        Me.txtFinish2.Text = "0"
        Me.txtFinish2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFinish1
        '
        Me.txtFinish1.AcceptsReturn = True
        Me.txtFinish1.CharacterOnly = False
        Me.txtFinish1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFinish1.EnterKey = True
        Me.txtFinish1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinish1.ForeColor = System.Drawing.Color.Black
        Me.txtFinish1.Location = New System.Drawing.Point(227, 238)
        Me.txtFinish1.Mandatory = False
        Me.txtFinish1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFinish1.Name = "txtFinish1"
        Me.txtFinish1.NumericOnly = True
        Me.txtFinish1.ReplaceApostrophe = False
        Me.txtFinish1.ReplaceChar = False
        Me.txtFinish1.ReplacePeriod = False
        Me.txtFinish1.SelectAllText = False
        Me.txtFinish1.Size = New System.Drawing.Size(65, 23)
        Me.txtFinish1.TabIndex = 15
        Me.txtFinish1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFinish0
        '
        Me.txtFinish0.AcceptsReturn = True
        Me.txtFinish0.CharacterOnly = False
        Me.txtFinish0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFinish0.EnterKey = True
        Me.txtFinish0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinish0.ForeColor = System.Drawing.Color.Black
        Me.txtFinish0.Location = New System.Drawing.Point(155, 238)
        Me.txtFinish0.Mandatory = False
        Me.txtFinish0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFinish0.Name = "txtFinish0"
        Me.txtFinish0.NumericOnly = True
        Me.txtFinish0.ReplaceApostrophe = False
        Me.txtFinish0.ReplaceChar = False
        Me.txtFinish0.ReplacePeriod = False
        Me.txtFinish0.SelectAllText = False
        Me.txtFinish0.Size = New System.Drawing.Size(65, 23)
        Me.txtFinish0.TabIndex = 14
        Me.txtFinish0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHip
        '
        Me.lblHip.AutoSize = True
        Me.lblHip.BackColor = System.Drawing.Color.Transparent
        Me.lblHip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHip.ForeColor = System.Drawing.Color.Black
        Me.lblHip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHip.Location = New System.Drawing.Point(19, 216)
        Me.lblHip.Name = "lblHip"
        Me.lblHip.Size = New System.Drawing.Size(135, 16)
        Me.lblHip.TabIndex = 72
        Me.lblHip.Text = "Garment Assembly:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 373.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 426.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 685.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl6, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.40916!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.59084!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1170, 752)
        Me.TableLayoutPanel1.TabIndex = 346
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(802, 404)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(349, 344)
        Me.GroupControl2.TabIndex = 346
        Me.GroupControl2.Text = "Cost Summary"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.rtfEdit)
        Me.XtraScrollableControl1.Controls.Add(Me.Label19)
        Me.XtraScrollableControl1.Controls.Add(Me.Label18)
        Me.XtraScrollableControl1.Controls.Add(Me.Label17)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMarginTotal)
        Me.XtraScrollableControl1.Controls.Add(Me.txtIDCostsTotal)
        Me.XtraScrollableControl1.Controls.Add(Me.txtIDLaborTotal)
        Me.XtraScrollableControl1.Controls.Add(Me.Label12)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.txtIDCosts)
        Me.XtraScrollableControl1.Controls.Add(Me.Label4)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMfgCost)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.txtDLabor)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMargin)
        Me.XtraScrollableControl1.Controls.Add(Me.Label10)
        Me.XtraScrollableControl1.Controls.Add(Me.Label11)
        Me.XtraScrollableControl1.Controls.Add(Me.txtMaterials)
        Me.XtraScrollableControl1.Controls.Add(Me.txtIDLabor)
        Me.XtraScrollableControl1.Controls.Add(Me.txtWholesalePrice)
        Me.XtraScrollableControl1.Controls.Add(Me.Label13)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(345, 317)
        Me.XtraScrollableControl1.TabIndex = 121
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(307, 177)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 16)
        Me.Label19.TabIndex = 333
        Me.Label19.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(307, 118)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 16)
        Me.Label18.TabIndex = 332
        Me.Label18.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(307, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 16)
        Me.Label17.TabIndex = 331
        Me.Label17.Text = "%"
        '
        'txtMarginTotal
        '
        Me.txtMarginTotal.CharacterOnly = False
        Me.txtMarginTotal.Enabled = False
        Me.txtMarginTotal.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMarginTotal.EnterKey = True
        Me.txtMarginTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarginTotal.ForeColor = System.Drawing.Color.Black
        Me.txtMarginTotal.Location = New System.Drawing.Point(141, 174)
        Me.txtMarginTotal.Mandatory = False
        Me.txtMarginTotal.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMarginTotal.Name = "txtMarginTotal"
        Me.txtMarginTotal.NumericOnly = True
        Me.txtMarginTotal.ReadOnly = True
        Me.txtMarginTotal.ReplaceApostrophe = False
        Me.txtMarginTotal.ReplaceChar = False
        Me.txtMarginTotal.ReplacePeriod = False
        Me.txtMarginTotal.SelectAllText = False
        Me.txtMarginTotal.Size = New System.Drawing.Size(69, 23)
        Me.txtMarginTotal.TabIndex = 330
        Me.txtMarginTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDCostsTotal
        '
        Me.txtIDCostsTotal.CharacterOnly = False
        Me.txtIDCostsTotal.Enabled = False
        Me.txtIDCostsTotal.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtIDCostsTotal.EnterKey = True
        Me.txtIDCostsTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCostsTotal.ForeColor = System.Drawing.Color.Black
        Me.txtIDCostsTotal.Location = New System.Drawing.Point(141, 115)
        Me.txtIDCostsTotal.Mandatory = False
        Me.txtIDCostsTotal.MandatoryColor = System.Drawing.Color.Empty
        Me.txtIDCostsTotal.Name = "txtIDCostsTotal"
        Me.txtIDCostsTotal.NumericOnly = True
        Me.txtIDCostsTotal.ReadOnly = True
        Me.txtIDCostsTotal.ReplaceApostrophe = False
        Me.txtIDCostsTotal.ReplaceChar = False
        Me.txtIDCostsTotal.ReplacePeriod = False
        Me.txtIDCostsTotal.SelectAllText = False
        Me.txtIDCostsTotal.Size = New System.Drawing.Size(69, 23)
        Me.txtIDCostsTotal.TabIndex = 329
        Me.txtIDCostsTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDLaborTotal
        '
        Me.txtIDLaborTotal.CharacterOnly = False
        Me.txtIDLaborTotal.Enabled = False
        Me.txtIDLaborTotal.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtIDLaborTotal.EnterKey = True
        Me.txtIDLaborTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDLaborTotal.ForeColor = System.Drawing.Color.Black
        Me.txtIDLaborTotal.Location = New System.Drawing.Point(141, 84)
        Me.txtIDLaborTotal.Mandatory = False
        Me.txtIDLaborTotal.MandatoryColor = System.Drawing.Color.Empty
        Me.txtIDLaborTotal.Name = "txtIDLaborTotal"
        Me.txtIDLaborTotal.NumericOnly = True
        Me.txtIDLaborTotal.ReadOnly = True
        Me.txtIDLaborTotal.ReplaceApostrophe = False
        Me.txtIDLaborTotal.ReplaceChar = False
        Me.txtIDLaborTotal.ReplacePeriod = False
        Me.txtIDLaborTotal.SelectAllText = False
        Me.txtIDLaborTotal.Size = New System.Drawing.Size(69, 23)
        Me.txtIDLaborTotal.TabIndex = 328
        Me.txtIDLaborTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(142, 209)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(65, 2)
        Me.Label12.TabIndex = 327
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(11, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 172
        Me.Label1.Text = "Indirect Costs:"
        '
        'txtIDCosts
        '
        Me.txtIDCosts.CharacterOnly = False
        Me.txtIDCosts.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtIDCosts.EnterKey = True
        Me.txtIDCosts.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDCosts.ForeColor = System.Drawing.Color.Black
        Me.txtIDCosts.Location = New System.Drawing.Point(228, 115)
        Me.txtIDCosts.Mandatory = False
        Me.txtIDCosts.MandatoryColor = System.Drawing.Color.Empty
        Me.txtIDCosts.Name = "txtIDCosts"
        Me.txtIDCosts.NumericOnly = True
        Me.txtIDCosts.ReplaceApostrophe = False
        Me.txtIDCosts.ReplaceChar = False
        Me.txtIDCosts.ReplacePeriod = False
        Me.txtIDCosts.SelectAllText = False
        Me.txtIDCosts.Size = New System.Drawing.Size(73, 23)
        Me.txtIDCosts.TabIndex = 18
        Me.txtIDCosts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(11, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 16)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Materials Total:"
        '
        'txtMfgCost
        '
        Me.txtMfgCost.CharacterOnly = False
        Me.txtMfgCost.Enabled = False
        Me.txtMfgCost.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMfgCost.EnterKey = True
        Me.txtMfgCost.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMfgCost.ForeColor = System.Drawing.Color.Black
        Me.txtMfgCost.Location = New System.Drawing.Point(141, 143)
        Me.txtMfgCost.Mandatory = False
        Me.txtMfgCost.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMfgCost.Name = "txtMfgCost"
        Me.txtMfgCost.NumericOnly = True
        Me.txtMfgCost.ReadOnly = True
        Me.txtMfgCost.ReplaceApostrophe = False
        Me.txtMfgCost.ReplaceChar = False
        Me.txtMfgCost.ReplacePeriod = False
        Me.txtMfgCost.SelectAllText = False
        Me.txtMfgCost.Size = New System.Drawing.Size(69, 23)
        Me.txtMfgCost.TabIndex = 5
        Me.txtMfgCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(11, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 16)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "Total Mfg Cost:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(16, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "Wholesale Price:"
        '
        'txtDLabor
        '
        Me.txtDLabor.CharacterOnly = False
        Me.txtDLabor.Enabled = False
        Me.txtDLabor.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDLabor.EnterKey = True
        Me.txtDLabor.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLabor.ForeColor = System.Drawing.Color.Black
        Me.txtDLabor.Location = New System.Drawing.Point(141, 52)
        Me.txtDLabor.Mandatory = False
        Me.txtDLabor.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDLabor.Name = "txtDLabor"
        Me.txtDLabor.NumericOnly = True
        Me.txtDLabor.ReadOnly = True
        Me.txtDLabor.ReplaceApostrophe = False
        Me.txtDLabor.ReplaceChar = False
        Me.txtDLabor.ReplacePeriod = False
        Me.txtDLabor.SelectAllText = False
        Me.txtDLabor.Size = New System.Drawing.Size(69, 23)
        Me.txtDLabor.TabIndex = 2
        Me.txtDLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMargin
        '
        Me.txtMargin.CharacterOnly = False
        Me.txtMargin.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMargin.EnterKey = True
        Me.txtMargin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargin.ForeColor = System.Drawing.Color.Black
        Me.txtMargin.Location = New System.Drawing.Point(228, 174)
        Me.txtMargin.Mandatory = False
        Me.txtMargin.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMargin.Name = "txtMargin"
        Me.txtMargin.NumericOnly = True
        Me.txtMargin.ReplaceApostrophe = False
        Me.txtMargin.ReplaceChar = False
        Me.txtMargin.ReplacePeriod = False
        Me.txtMargin.SelectAllText = False
        Me.txtMargin.Size = New System.Drawing.Size(73, 23)
        Me.txtMargin.TabIndex = 19
        Me.txtMargin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(11, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 16)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Indirect Labor:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(11, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "Direct Labor:"
        '
        'txtMaterials
        '
        Me.txtMaterials.CharacterOnly = False
        Me.txtMaterials.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMaterials.EnterKey = True
        Me.txtMaterials.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaterials.ForeColor = System.Drawing.Color.Black
        Me.txtMaterials.Location = New System.Drawing.Point(141, 19)
        Me.txtMaterials.Mandatory = False
        Me.txtMaterials.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMaterials.Name = "txtMaterials"
        Me.txtMaterials.NumericOnly = True
        Me.txtMaterials.ReplaceApostrophe = False
        Me.txtMaterials.ReplaceChar = False
        Me.txtMaterials.ReplacePeriod = False
        Me.txtMaterials.SelectAllText = False
        Me.txtMaterials.Size = New System.Drawing.Size(69, 23)
        Me.txtMaterials.TabIndex = 16
        Me.txtMaterials.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIDLabor
        '
        Me.txtIDLabor.CharacterOnly = False
        Me.txtIDLabor.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtIDLabor.EnterKey = True
        Me.txtIDLabor.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDLabor.ForeColor = System.Drawing.Color.Black
        Me.txtIDLabor.Location = New System.Drawing.Point(228, 84)
        Me.txtIDLabor.Mandatory = False
        Me.txtIDLabor.MandatoryColor = System.Drawing.Color.Empty
        Me.txtIDLabor.Name = "txtIDLabor"
        Me.txtIDLabor.NumericOnly = True
        Me.txtIDLabor.ReplaceApostrophe = False
        Me.txtIDLabor.ReplaceChar = False
        Me.txtIDLabor.ReplacePeriod = False
        Me.txtIDLabor.SelectAllText = False
        Me.txtIDLabor.Size = New System.Drawing.Size(73, 23)
        Me.txtIDLabor.TabIndex = 17
        Me.txtIDLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWholesalePrice
        '
        Me.txtWholesalePrice.AcceptsReturn = True
        Me.txtWholesalePrice.CharacterOnly = False
        Me.txtWholesalePrice.Enabled = False
        Me.txtWholesalePrice.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWholesalePrice.EnterKey = True
        Me.txtWholesalePrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWholesalePrice.ForeColor = System.Drawing.Color.Black
        Me.txtWholesalePrice.Location = New System.Drawing.Point(141, 222)
        Me.txtWholesalePrice.Mandatory = False
        Me.txtWholesalePrice.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWholesalePrice.Name = "txtWholesalePrice"
        Me.txtWholesalePrice.NumericOnly = True
        Me.txtWholesalePrice.ReadOnly = True
        Me.txtWholesalePrice.ReplaceApostrophe = False
        Me.txtWholesalePrice.ReplaceChar = False
        Me.txtWholesalePrice.ReplacePeriod = False
        Me.txtWholesalePrice.SelectAllText = False
        Me.txtWholesalePrice.Size = New System.Drawing.Size(69, 23)
        Me.txtWholesalePrice.TabIndex = 7
        Me.txtWholesalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(11, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 16)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "Gross Margin:"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupControl4, 2)
        Me.GroupControl4.Controls.Add(Me.lvwMaterials)
        Me.GroupControl4.Location = New System.Drawing.Point(376, 49)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(773, 349)
        Me.GroupControl4.TabIndex = 347
        Me.GroupControl4.Text = "Materials List"
        '
        'lvwMaterials
        '
        Me.lvwMaterials.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvGroup, Me.lvName, Me.lvQty, Me.lvUnits, Me.lvPrice, Me.lvSubTotal})
        Me.lvwMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwMaterials.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwMaterials.FullRowSelect = True
        Me.lvwMaterials.GridLines = True
        Me.lvwMaterials.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwMaterials.HideSelection = False
        Me.lvwMaterials.Location = New System.Drawing.Point(2, 25)
        Me.lvwMaterials.Name = "lvwMaterials"
        Me.lvwMaterials.Size = New System.Drawing.Size(769, 322)
        Me.lvwMaterials.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwMaterials.TabIndex = 356
        Me.lvwMaterials.UseCompatibleStateImageBehavior = False
        Me.lvwMaterials.View = System.Windows.Forms.View.Details
        '
        'lvGroup
        '
        Me.lvGroup.Text = "Group"
        Me.lvGroup.Width = 134
        '
        'lvName
        '
        Me.lvName.Text = "Name"
        Me.lvName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvName.Width = 265
        '
        'lvQty
        '
        Me.lvQty.Text = "Qty"
        Me.lvQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvQty.Width = 80
        '
        'lvUnits
        '
        Me.lvUnits.Text = "Units"
        Me.lvUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvUnits.Width = 94
        '
        'lvPrice
        '
        Me.lvPrice.Text = "Price"
        Me.lvPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvPrice.Width = 88
        '
        'lvSubTotal
        '
        Me.lvSubTotal.Text = "Sub Total"
        Me.lvSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvSubTotal.Width = 86
        '
        'XtraScrollableControl6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.XtraScrollableControl6, 3)
        Me.XtraScrollableControl6.Controls.Add(Me.txtDateCreated)
        Me.XtraScrollableControl6.Controls.Add(Me.Label23)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(1478, 40)
        Me.XtraScrollableControl6.TabIndex = 348
        '
        'txtDateCreated
        '
        Me.txtDateCreated.CharacterOnly = False
        Me.txtDateCreated.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDateCreated.EnterKey = True
        Me.txtDateCreated.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreated.ForeColor = System.Drawing.Color.Black
        Me.txtDateCreated.Location = New System.Drawing.Point(113, 8)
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(13, 11)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 16)
        Me.Label23.TabIndex = 381
        Me.Label23.Text = "Report Date:"
        '
        'btnNew
        '
        Me.btnNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Appearance.Options.UseBackColor = True
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(176, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 48)
        Me.btnNew.TabIndex = 368
        Me.btnNew.Text = "Back"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'lblStyleNum
        '
        Me.lblStyleNum.Caption = "Style Number:"
        Me.lblStyleNum.Id = 9
        Me.lblStyleNum.Name = "lblStyleNum"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("StatusBar", New System.Guid("f7eddda3-ff10-40f3-b914-b9bfff5b2b0e"))})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblStyleNumber, Me.lblGarmentType})
        Me.BarManager1.MaxItemId = 14
        '
        'StatusBar
        '
        Me.StatusBar.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.BarAppearance.Normal.Options.UseFont = True
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblStyleNumber), New DevExpress.XtraBars.LinkPersistInfo(Me.lblGarmentType)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DisableClose = True
        Me.StatusBar.OptionsBar.DisableCustomization = True
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'lblStyleNumber
        '
        Me.lblStyleNumber.Caption = "Style Number:"
        Me.lblStyleNumber.Id = 9
        Me.lblStyleNumber.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStyleNumber.ItemAppearance.Normal.Options.UseFont = True
        Me.lblStyleNumber.Name = "lblStyleNumber"
        '
        'lblGarmentType
        '
        Me.lblGarmentType.Caption = "Garment Type:"
        Me.lblGarmentType.Id = 10
        Me.lblGarmentType.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarmentType.ItemAppearance.Normal.Options.UseFont = True
        Me.lblGarmentType.Name = "lblGarmentType"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1197, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 816)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1197, 34)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 816)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1197, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 816)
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
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 49)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1197, 767)
        Me.XtraScrollableControl4.TabIndex = 355
        '
        'frmCosting
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1197, 850)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl4)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimizeBox = False
        Me.Name = "frmCosting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cost Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.XtraScrollableControl6.PerformLayout()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
