Partial Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaterials))
        Me.cboType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboDirection = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.tvMaterials = New System.Windows.Forms.TreeView()
        Me.imgMaterials = New System.Windows.Forms.ImageList(Me.components)
        Me.chkMaterialActive = New DevExpress.XtraEditors.CheckEdit()
        Me.fraVertical = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.picColor9 = New System.Windows.Forms.PictureBox()
        Me.btnClearColors = New DevExpress.XtraEditors.SimpleButton()
        Me.btnColors = New DevExpress.XtraEditors.SimpleButton()
        Me.picColor4 = New System.Windows.Forms.PictureBox()
        Me.picColor7 = New System.Windows.Forms.PictureBox()
        Me.picColor2 = New System.Windows.Forms.PictureBox()
        Me.picColor8 = New System.Windows.Forms.PictureBox()
        Me.picColor3 = New System.Windows.Forms.PictureBox()
        Me.picColor6 = New System.Windows.Forms.PictureBox()
        Me.picColor5 = New System.Windows.Forms.PictureBox()
        Me.picColor1 = New System.Windows.Forms.PictureBox()
        Me.picColor0 = New System.Windows.Forms.PictureBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtDateCreated = New FocusedTextBox.FocusedTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnVendors = New DevExpress.XtraEditors.SimpleButton()
        Me.cboSpreadType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboUnits = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDescription = New FocusedTextBox.FocusedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboVendors = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPrice = New FocusedTextBox.FocusedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtQtyLeft = New FocusedTextBox.FocusedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtQtyBought = New FocusedTextBox.FocusedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSize = New FocusedTextBox.FocusedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBSelvage = New FocusedTextBox.FocusedTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTSelvage = New FocusedTextBox.FocusedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtWeight = New FocusedTextBox.FocusedTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtWidth = New FocusedTextBox.FocusedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtFibers = New FocusedTextBox.FocusedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtColors = New FocusedTextBox.FocusedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboConstruction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtName = New FocusedTextBox.FocusedTextBox()
        Me.txtCode = New FocusedTextBox.FocusedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSketch = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.btnClearPic = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpenPic = New DevExpress.XtraEditors.SimpleButton()
        Me.tabTechDrawing = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.CADStripes = New CADEngine.NET.CADControl()
        Me.btnClearStripe = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpenStripe = New DevExpress.XtraEditors.SimpleButton()
        Me.lblChart = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboShowType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cboShowView = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboShowGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMaterialActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVertical.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.picColor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cboSpreadType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVendors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConstruction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabSketch.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTechDrawing.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboShowType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl9.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboType
        '
        Me.cboType.EditValue = ""
        Me.cboType.Location = New System.Drawing.Point(120, 13)
        Me.cboType.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboType.Name = "cboType"
        Me.cboType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.Properties.Appearance.Options.UseFont = True
        Me.cboType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboType.Size = New System.Drawing.Size(101, 22)
        Me.cboType.TabIndex = 343
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 13)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 342
        Me.Label3.Text = "Type*:"
        '
        'cboGroup
        '
        Me.cboGroup.EditValue = ""
        Me.cboGroup.Location = New System.Drawing.Point(120, 93)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.Properties.Appearance.Options.UseFont = True
        Me.cboGroup.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboGroup.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGroup.Size = New System.Drawing.Size(260, 22)
        Me.cboGroup.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(11, 93)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 16)
        Me.Label11.TabIndex = 340
        Me.Label11.Text = "Group*:"
        '
        'cboDirection
        '
        Me.cboDirection.EditValue = ""
        Me.cboDirection.Location = New System.Drawing.Point(120, 145)
        Me.cboDirection.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboDirection.Name = "cboDirection"
        Me.cboDirection.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDirection.Properties.Appearance.Options.UseFont = True
        Me.cboDirection.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboDirection.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDirection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDirection.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDirection.Size = New System.Drawing.Size(260, 22)
        Me.cboDirection.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(10, 143)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 339
        Me.Label9.Text = "Direction:"
        '
        'chkExpand
        '
        Me.chkExpand.EditValue = True
        Me.chkExpand.Location = New System.Drawing.Point(155, 2)
        Me.chkExpand.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Show Details"
        Me.chkExpand.Size = New System.Drawing.Size(108, 20)
        Me.chkExpand.TabIndex = 292
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'tvMaterials
        '
        Me.tvMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvMaterials.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvMaterials.ImageIndex = 0
        Me.tvMaterials.ImageList = Me.imgMaterials
        Me.tvMaterials.Location = New System.Drawing.Point(0, 0)
        Me.tvMaterials.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tvMaterials.Name = "tvMaterials"
        Me.tvMaterials.SelectedImageIndex = 0
        Me.tvMaterials.Size = New System.Drawing.Size(273, 559)
        Me.tvMaterials.TabIndex = 328
        '
        'imgMaterials
        '
        Me.imgMaterials.ImageStream = CType(resources.GetObject("imgMaterials.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMaterials.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMaterials.Images.SetKeyName(0, "Minus16.png")
        Me.imgMaterials.Images.SetKeyName(1, "Plus16.png")
        Me.imgMaterials.Images.SetKeyName(2, "Color4.png")
        Me.imgMaterials.Images.SetKeyName(3, "Color17.png")
        Me.imgMaterials.Images.SetKeyName(4, "Color12.png")
        Me.imgMaterials.Images.SetKeyName(5, "Color9.png")
        Me.imgMaterials.Images.SetKeyName(6, "Color13.png")
        Me.imgMaterials.Images.SetKeyName(7, "Color1.png")
        '
        'chkMaterialActive
        '
        Me.chkMaterialActive.EditValue = True
        Me.chkMaterialActive.Location = New System.Drawing.Point(236, 14)
        Me.chkMaterialActive.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkMaterialActive.Name = "chkMaterialActive"
        Me.chkMaterialActive.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaterialActive.Properties.Appearance.Options.UseFont = True
        Me.chkMaterialActive.Properties.Caption = "Material is Active"
        Me.chkMaterialActive.Size = New System.Drawing.Size(143, 20)
        Me.chkMaterialActive.TabIndex = 102
        '
        'fraVertical
        '
        Me.fraVertical.Appearance.BackColor = System.Drawing.Color.White
        Me.fraVertical.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fraVertical.Appearance.Options.UseBackColor = True
        Me.fraVertical.Appearance.Options.UseFont = True
        Me.fraVertical.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraVertical.AppearanceCaption.Options.UseFont = True
        Me.fraVertical.Controls.Add(Me.XtraScrollableControl12)
        Me.fraVertical.Location = New System.Drawing.Point(700, 499)
        Me.fraVertical.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.fraVertical.Name = "fraVertical"
        Me.fraVertical.Size = New System.Drawing.Size(384, 167)
        Me.fraVertical.TabIndex = 340
        Me.fraVertical.Text = "Colors"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.picColor9)
        Me.XtraScrollableControl12.Controls.Add(Me.btnClearColors)
        Me.XtraScrollableControl12.Controls.Add(Me.btnColors)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor4)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor7)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor2)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor8)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor3)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor6)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor5)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor1)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor0)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl12.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(380, 140)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'picColor9
        '
        Me.picColor9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor9.Location = New System.Drawing.Point(278, 90)
        Me.picColor9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor9.Name = "picColor9"
        Me.picColor9.Size = New System.Drawing.Size(59, 31)
        Me.picColor9.TabIndex = 294
        Me.picColor9.TabStop = False
        '
        'btnClearColors
        '
        Me.btnClearColors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearColors.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearColors.Appearance.Options.UseBackColor = True
        Me.btnClearColors.Appearance.Options.UseFont = True
        Me.btnClearColors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearColors.ImageOptions.Image = CType(resources.GetObject("btnClearColors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearColors.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearColors.Location = New System.Drawing.Point(304, 6)
        Me.btnClearColors.Name = "btnClearColors"
        Me.btnClearColors.Size = New System.Drawing.Size(32, 32)
        Me.btnClearColors.TabIndex = 342
        Me.btnClearColors.Tag = "2"
        Me.btnClearColors.Text = vbCrLf
        Me.btnClearColors.ToolTip = "Clear Photo"
        '
        'btnColors
        '
        Me.btnColors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnColors.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColors.Appearance.Options.UseBackColor = True
        Me.btnColors.Appearance.Options.UseFont = True
        Me.btnColors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnColors.ImageOptions.Image = CType(resources.GetObject("btnColors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnColors.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnColors.Location = New System.Drawing.Point(257, 6)
        Me.btnColors.Name = "btnColors"
        Me.btnColors.Size = New System.Drawing.Size(32, 32)
        Me.btnColors.TabIndex = 341
        Me.btnColors.Tag = "2"
        Me.btnColors.Text = vbCrLf
        Me.btnColors.ToolTip = "Select Colors"
        '
        'picColor4
        '
        Me.picColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor4.Location = New System.Drawing.Point(278, 55)
        Me.picColor4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor4.Name = "picColor4"
        Me.picColor4.Size = New System.Drawing.Size(59, 31)
        Me.picColor4.TabIndex = 294
        Me.picColor4.TabStop = False
        '
        'picColor7
        '
        Me.picColor7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor7.Location = New System.Drawing.Point(152, 90)
        Me.picColor7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor7.Name = "picColor7"
        Me.picColor7.Size = New System.Drawing.Size(59, 31)
        Me.picColor7.TabIndex = 294
        Me.picColor7.TabStop = False
        '
        'picColor2
        '
        Me.picColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor2.Location = New System.Drawing.Point(152, 55)
        Me.picColor2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor2.Name = "picColor2"
        Me.picColor2.Size = New System.Drawing.Size(59, 31)
        Me.picColor2.TabIndex = 294
        Me.picColor2.TabStop = False
        '
        'picColor8
        '
        Me.picColor8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor8.Location = New System.Drawing.Point(215, 90)
        Me.picColor8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor8.Name = "picColor8"
        Me.picColor8.Size = New System.Drawing.Size(59, 31)
        Me.picColor8.TabIndex = 293
        Me.picColor8.TabStop = False
        '
        'picColor3
        '
        Me.picColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor3.Location = New System.Drawing.Point(215, 55)
        Me.picColor3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor3.Name = "picColor3"
        Me.picColor3.Size = New System.Drawing.Size(59, 31)
        Me.picColor3.TabIndex = 293
        Me.picColor3.TabStop = False
        '
        'picColor6
        '
        Me.picColor6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor6.Location = New System.Drawing.Point(89, 90)
        Me.picColor6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor6.Name = "picColor6"
        Me.picColor6.Size = New System.Drawing.Size(59, 31)
        Me.picColor6.TabIndex = 293
        Me.picColor6.TabStop = False
        '
        'picColor5
        '
        Me.picColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor5.Location = New System.Drawing.Point(25, 90)
        Me.picColor5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor5.Name = "picColor5"
        Me.picColor5.Size = New System.Drawing.Size(59, 31)
        Me.picColor5.TabIndex = 292
        Me.picColor5.TabStop = False
        '
        'picColor1
        '
        Me.picColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor1.Location = New System.Drawing.Point(89, 55)
        Me.picColor1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor1.Name = "picColor1"
        Me.picColor1.Size = New System.Drawing.Size(59, 31)
        Me.picColor1.TabIndex = 293
        Me.picColor1.TabStop = False
        '
        'picColor0
        '
        Me.picColor0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor0.Location = New System.Drawing.Point(25, 55)
        Me.picColor0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picColor0.Name = "picColor0"
        Me.picColor0.Size = New System.Drawing.Size(59, 31)
        Me.picColor0.TabIndex = 292
        Me.picColor0.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(289, 23)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl2, 3)
        Me.GroupControl2.Size = New System.Drawing.Size(403, 725)
        Me.GroupControl2.TabIndex = 338
        Me.GroupControl2.Text = "Material Details"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.txtDateCreated)
        Me.XtraScrollableControl3.Controls.Add(Me.Label26)
        Me.XtraScrollableControl3.Controls.Add(Me.Label1)
        Me.XtraScrollableControl3.Controls.Add(Me.btnVendors)
        Me.XtraScrollableControl3.Controls.Add(Me.chkMaterialActive)
        Me.XtraScrollableControl3.Controls.Add(Me.cboSpreadType)
        Me.XtraScrollableControl3.Controls.Add(Me.cboUnits)
        Me.XtraScrollableControl3.Controls.Add(Me.Label24)
        Me.XtraScrollableControl3.Controls.Add(Me.cboType)
        Me.XtraScrollableControl3.Controls.Add(Me.Label7)
        Me.XtraScrollableControl3.Controls.Add(Me.txtDescription)
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.cboVendors)
        Me.XtraScrollableControl3.Controls.Add(Me.Label3)
        Me.XtraScrollableControl3.Controls.Add(Me.Label23)
        Me.XtraScrollableControl3.Controls.Add(Me.txtPrice)
        Me.XtraScrollableControl3.Controls.Add(Me.cboDirection)
        Me.XtraScrollableControl3.Controls.Add(Me.Label9)
        Me.XtraScrollableControl3.Controls.Add(Me.cboGroup)
        Me.XtraScrollableControl3.Controls.Add(Me.Label22)
        Me.XtraScrollableControl3.Controls.Add(Me.Label11)
        Me.XtraScrollableControl3.Controls.Add(Me.txtQtyLeft)
        Me.XtraScrollableControl3.Controls.Add(Me.Label21)
        Me.XtraScrollableControl3.Controls.Add(Me.txtQtyBought)
        Me.XtraScrollableControl3.Controls.Add(Me.Label20)
        Me.XtraScrollableControl3.Controls.Add(Me.txtSize)
        Me.XtraScrollableControl3.Controls.Add(Me.Label19)
        Me.XtraScrollableControl3.Controls.Add(Me.txtBSelvage)
        Me.XtraScrollableControl3.Controls.Add(Me.Label18)
        Me.XtraScrollableControl3.Controls.Add(Me.txtTSelvage)
        Me.XtraScrollableControl3.Controls.Add(Me.Label17)
        Me.XtraScrollableControl3.Controls.Add(Me.txtWeight)
        Me.XtraScrollableControl3.Controls.Add(Me.Label16)
        Me.XtraScrollableControl3.Controls.Add(Me.txtWidth)
        Me.XtraScrollableControl3.Controls.Add(Me.Label15)
        Me.XtraScrollableControl3.Controls.Add(Me.txtFibers)
        Me.XtraScrollableControl3.Controls.Add(Me.Label12)
        Me.XtraScrollableControl3.Controls.Add(Me.txtColors)
        Me.XtraScrollableControl3.Controls.Add(Me.Label10)
        Me.XtraScrollableControl3.Controls.Add(Me.cboConstruction)
        Me.XtraScrollableControl3.Controls.Add(Me.txtName)
        Me.XtraScrollableControl3.Controls.Add(Me.txtCode)
        Me.XtraScrollableControl3.Controls.Add(Me.Label13)
        Me.XtraScrollableControl3.Controls.Add(Me.Label2)
        Me.XtraScrollableControl3.Controls.Add(Me.Label4)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(399, 698)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'txtDateCreated
        '
        Me.txtDateCreated.CharacterOnly = False
        Me.txtDateCreated.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDateCreated.EnterKey = True
        Me.txtDateCreated.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreated.ForeColor = System.Drawing.Color.Black
        Me.txtDateCreated.Location = New System.Drawing.Point(212, 595)
        Me.txtDateCreated.Mandatory = False
        Me.txtDateCreated.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDateCreated.Name = "txtDateCreated"
        Me.txtDateCreated.NumericOnly = False
        Me.txtDateCreated.ReplaceApostrophe = True
        Me.txtDateCreated.ReplaceChar = False
        Me.txtDateCreated.Size = New System.Drawing.Size(123, 23)
        Me.txtDateCreated.TabIndex = 386
        Me.txtDateCreated.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(11, 598)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(118, 16)
        Me.Label26.TabIndex = 350
        Me.Label26.Text = "Date Purchased:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 486)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(350, 2)
        Me.Label1.TabIndex = 347
        '
        'btnVendors
        '
        Me.btnVendors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnVendors.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVendors.Appearance.Options.UseBackColor = True
        Me.btnVendors.Appearance.Options.UseFont = True
        Me.btnVendors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnVendors.ImageOptions.Image = CType(resources.GetObject("btnVendors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVendors.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVendors.Location = New System.Drawing.Point(336, 506)
        Me.btnVendors.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnVendors.Name = "btnVendors"
        Me.btnVendors.Size = New System.Drawing.Size(32, 32)
        Me.btnVendors.TabIndex = 346
        Me.btnVendors.ToolTip = "Show Vendors Screen"
        '
        'cboSpreadType
        '
        Me.cboSpreadType.Location = New System.Drawing.Point(120, 171)
        Me.cboSpreadType.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboSpreadType.Name = "cboSpreadType"
        Me.cboSpreadType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpreadType.Properties.Appearance.Options.UseFont = True
        Me.cboSpreadType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboSpreadType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboSpreadType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSpreadType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSpreadType.Size = New System.Drawing.Size(260, 22)
        Me.cboSpreadType.TabIndex = 5
        '
        'cboUnits
        '
        Me.cboUnits.Location = New System.Drawing.Point(276, 539)
        Me.cboUnits.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnits.Properties.Appearance.Options.UseFont = True
        Me.cboUnits.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboUnits.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUnits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboUnits.Size = New System.Drawing.Size(59, 22)
        Me.cboUnits.TabIndex = 337
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(221, 542)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 16)
        Me.Label24.TabIndex = 336
        Me.Label24.Text = "Units:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 169)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 16)
        Me.Label7.TabIndex = 345
        Me.Label7.Text = "Spread Type*:"
        '
        'txtDescription
        '
        Me.txtDescription.CharacterOnly = False
        Me.txtDescription.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDescription.EnterKey = False
        Me.txtDescription.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(119, 293)
        Me.txtDescription.Mandatory = False
        Me.txtDescription.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.NumericOnly = False
        Me.txtDescription.ReplaceApostrophe = True
        Me.txtDescription.ReplaceChar = False
        Me.txtDescription.Size = New System.Drawing.Size(260, 55)
        Me.txtDescription.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(10, 307)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 16)
        Me.Label6.TabIndex = 307
        Me.Label6.Text = "Description:"
        '
        'cboVendors
        '
        Me.cboVendors.Location = New System.Drawing.Point(105, 511)
        Me.cboVendors.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboVendors.Name = "cboVendors"
        Me.cboVendors.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVendors.Properties.Appearance.Options.UseFont = True
        Me.cboVendors.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboVendors.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboVendors.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboVendors.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboVendors.Size = New System.Drawing.Size(230, 22)
        Me.cboVendors.TabIndex = 335
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(11, 512)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 16)
        Me.Label23.TabIndex = 334
        Me.Label23.Text = "Vendor:"
        '
        'txtPrice
        '
        Me.txtPrice.CharacterOnly = False
        Me.txtPrice.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPrice.EnterKey = False
        Me.txtPrice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.Location = New System.Drawing.Point(277, 566)
        Me.txtPrice.Mandatory = False
        Me.txtPrice.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.NumericOnly = True
        Me.txtPrice.ReplaceApostrophe = False
        Me.txtPrice.ReplaceChar = True
        Me.txtPrice.Size = New System.Drawing.Size(56, 23)
        Me.txtPrice.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(221, 569)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 16)
        Me.Label22.TabIndex = 333
        Me.Label22.Text = "Price:"
        '
        'txtQtyLeft
        '
        Me.txtQtyLeft.CharacterOnly = False
        Me.txtQtyLeft.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtQtyLeft.EnterKey = False
        Me.txtQtyLeft.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtyLeft.Location = New System.Drawing.Point(105, 565)
        Me.txtQtyLeft.Mandatory = False
        Me.txtQtyLeft.MandatoryColor = System.Drawing.Color.Empty
        Me.txtQtyLeft.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtQtyLeft.Name = "txtQtyLeft"
        Me.txtQtyLeft.NumericOnly = True
        Me.txtQtyLeft.ReplaceApostrophe = False
        Me.txtQtyLeft.ReplaceChar = True
        Me.txtQtyLeft.Size = New System.Drawing.Size(56, 23)
        Me.txtQtyLeft.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(11, 568)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 16)
        Me.Label21.TabIndex = 331
        Me.Label21.Text = "Qty Left:"
        '
        'txtQtyBought
        '
        Me.txtQtyBought.CharacterOnly = False
        Me.txtQtyBought.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtQtyBought.EnterKey = False
        Me.txtQtyBought.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtyBought.Location = New System.Drawing.Point(105, 538)
        Me.txtQtyBought.Mandatory = False
        Me.txtQtyBought.MandatoryColor = System.Drawing.Color.Empty
        Me.txtQtyBought.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtQtyBought.Name = "txtQtyBought"
        Me.txtQtyBought.NumericOnly = True
        Me.txtQtyBought.ReplaceApostrophe = False
        Me.txtQtyBought.ReplaceChar = True
        Me.txtQtyBought.Size = New System.Drawing.Size(56, 23)
        Me.txtQtyBought.TabIndex = 328
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(11, 541)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 16)
        Me.Label20.TabIndex = 329
        Me.Label20.Text = "Qty Bought:"
        '
        'txtSize
        '
        Me.txtSize.CharacterOnly = False
        Me.txtSize.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize.EnterKey = False
        Me.txtSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize.Location = New System.Drawing.Point(120, 259)
        Me.txtSize.Mandatory = False
        Me.txtSize.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.NumericOnly = False
        Me.txtSize.ReplaceApostrophe = False
        Me.txtSize.ReplaceChar = True
        Me.txtSize.Size = New System.Drawing.Size(56, 23)
        Me.txtSize.TabIndex = 10
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(11, 262)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 16)
        Me.Label19.TabIndex = 327
        Me.Label19.Text = "Size:"
        '
        'txtBSelvage
        '
        Me.txtBSelvage.CharacterOnly = False
        Me.txtBSelvage.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBSelvage.EnterKey = False
        Me.txtBSelvage.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSelvage.Location = New System.Drawing.Point(323, 235)
        Me.txtBSelvage.Mandatory = False
        Me.txtBSelvage.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBSelvage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtBSelvage.Name = "txtBSelvage"
        Me.txtBSelvage.NumericOnly = True
        Me.txtBSelvage.ReplaceApostrophe = False
        Me.txtBSelvage.ReplaceChar = True
        Me.txtBSelvage.Size = New System.Drawing.Size(56, 23)
        Me.txtBSelvage.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(199, 238)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 16)
        Me.Label18.TabIndex = 325
        Me.Label18.Text = "Bottom Selvage:"
        '
        'txtTSelvage
        '
        Me.txtTSelvage.CharacterOnly = False
        Me.txtTSelvage.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTSelvage.EnterKey = False
        Me.txtTSelvage.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSelvage.Location = New System.Drawing.Point(120, 232)
        Me.txtTSelvage.Mandatory = False
        Me.txtTSelvage.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTSelvage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTSelvage.Name = "txtTSelvage"
        Me.txtTSelvage.NumericOnly = True
        Me.txtTSelvage.ReplaceApostrophe = False
        Me.txtTSelvage.ReplaceChar = True
        Me.txtTSelvage.Size = New System.Drawing.Size(56, 23)
        Me.txtTSelvage.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(11, 235)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 16)
        Me.Label17.TabIndex = 323
        Me.Label17.Text = "Top Selvage:"
        '
        'txtWeight
        '
        Me.txtWeight.CharacterOnly = False
        Me.txtWeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWeight.EnterKey = False
        Me.txtWeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeight.Location = New System.Drawing.Point(323, 203)
        Me.txtWeight.Mandatory = False
        Me.txtWeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWeight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.NumericOnly = True
        Me.txtWeight.ReplaceApostrophe = False
        Me.txtWeight.ReplaceChar = True
        Me.txtWeight.Size = New System.Drawing.Size(56, 23)
        Me.txtWeight.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(199, 206)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 16)
        Me.Label16.TabIndex = 321
        Me.Label16.Text = "Weight:"
        '
        'txtWidth
        '
        Me.txtWidth.CharacterOnly = False
        Me.txtWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth.EnterKey = False
        Me.txtWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWidth.Location = New System.Drawing.Point(120, 204)
        Me.txtWidth.Mandatory = False
        Me.txtWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.NumericOnly = True
        Me.txtWidth.ReplaceApostrophe = False
        Me.txtWidth.ReplaceChar = True
        Me.txtWidth.Size = New System.Drawing.Size(56, 23)
        Me.txtWidth.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(11, 204)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 16)
        Me.Label15.TabIndex = 319
        Me.Label15.Text = "Width*:"
        '
        'txtFibers
        '
        Me.txtFibers.CharacterOnly = False
        Me.txtFibers.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFibers.EnterKey = False
        Me.txtFibers.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFibers.Location = New System.Drawing.Point(119, 354)
        Me.txtFibers.Mandatory = False
        Me.txtFibers.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFibers.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFibers.Multiline = True
        Me.txtFibers.Name = "txtFibers"
        Me.txtFibers.NumericOnly = False
        Me.txtFibers.ReplaceApostrophe = True
        Me.txtFibers.ReplaceChar = False
        Me.txtFibers.Size = New System.Drawing.Size(260, 55)
        Me.txtFibers.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(10, 368)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.TabIndex = 317
        Me.Label12.Text = "Fiber Content:"
        '
        'txtColors
        '
        Me.txtColors.CharacterOnly = False
        Me.txtColors.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtColors.EnterKey = False
        Me.txtColors.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColors.Location = New System.Drawing.Point(119, 415)
        Me.txtColors.Mandatory = False
        Me.txtColors.MandatoryColor = System.Drawing.Color.Empty
        Me.txtColors.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtColors.Multiline = True
        Me.txtColors.Name = "txtColors"
        Me.txtColors.NumericOnly = False
        Me.txtColors.ReplaceApostrophe = True
        Me.txtColors.ReplaceChar = False
        Me.txtColors.Size = New System.Drawing.Size(260, 55)
        Me.txtColors.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 429)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 16)
        Me.Label10.TabIndex = 315
        Me.Label10.Text = "Colors:"
        '
        'cboConstruction
        '
        Me.cboConstruction.EditValue = ""
        Me.cboConstruction.Location = New System.Drawing.Point(120, 119)
        Me.cboConstruction.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboConstruction.Name = "cboConstruction"
        Me.cboConstruction.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboConstruction.Properties.Appearance.Options.UseFont = True
        Me.cboConstruction.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboConstruction.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboConstruction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboConstruction.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboConstruction.Size = New System.Drawing.Size(260, 22)
        Me.cboConstruction.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.CharacterOnly = False
        Me.txtName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtName.EnterKey = False
        Me.txtName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(119, 39)
        Me.txtName.Mandatory = False
        Me.txtName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtName.Name = "txtName"
        Me.txtName.NumericOnly = False
        Me.txtName.ReplaceApostrophe = True
        Me.txtName.ReplaceChar = True
        Me.txtName.Size = New System.Drawing.Size(260, 23)
        Me.txtName.TabIndex = 0
        '
        'txtCode
        '
        Me.txtCode.CharacterOnly = False
        Me.txtCode.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCode.EnterKey = False
        Me.txtCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(120, 65)
        Me.txtCode.Mandatory = False
        Me.txtCode.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.NumericOnly = False
        Me.txtCode.ReplaceApostrophe = True
        Me.txtCode.ReplaceChar = True
        Me.txtCode.Size = New System.Drawing.Size(260, 23)
        Me.txtCode.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(10, 39)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 16)
        Me.Label13.TabIndex = 309
        Me.Label13.Text = "Name*:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 65)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 305
        Me.Label2.Text = "Code*:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 119)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 16)
        Me.Label4.TabIndex = 304
        Me.Label4.Text = "Construction:"
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(8, 10)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabSketch
        Me.tabAll.Size = New System.Drawing.Size(376, 430)
        Me.tabAll.TabIndex = 149
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSketch, Me.tabTechDrawing})
        '
        'tabSketch
        '
        Me.tabSketch.Controls.Add(Me.XtraScrollableControl2)
        Me.tabSketch.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tabSketch.Name = "tabSketch"
        Me.tabSketch.Size = New System.Drawing.Size(370, 397)
        Me.tabSketch.Text = "Image"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.picPhoto1)
        Me.XtraScrollableControl2.Controls.Add(Me.btnClearPic)
        Me.XtraScrollableControl2.Controls.Add(Me.btnOpenPic)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(370, 397)
        Me.XtraScrollableControl2.TabIndex = 330
        '
        'picPhoto1
        '
        Me.picPhoto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto1.Location = New System.Drawing.Point(20, 57)
        Me.picPhoto1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(328, 328)
        Me.picPhoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto1.TabIndex = 1
        Me.picPhoto1.TabStop = False
        '
        'btnClearPic
        '
        Me.btnClearPic.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearPic.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPic.Appearance.Options.UseBackColor = True
        Me.btnClearPic.Appearance.Options.UseFont = True
        Me.btnClearPic.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearPic.ImageOptions.Image = CType(resources.GetObject("btnClearPic.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearPic.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearPic.Location = New System.Drawing.Point(306, 15)
        Me.btnClearPic.Name = "btnClearPic"
        Me.btnClearPic.Size = New System.Drawing.Size(32, 32)
        Me.btnClearPic.TabIndex = 166
        Me.btnClearPic.Tag = "2"
        Me.btnClearPic.Text = vbCrLf
        Me.btnClearPic.ToolTip = "Clear Photo"
        '
        'btnOpenPic
        '
        Me.btnOpenPic.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenPic.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenPic.Appearance.Options.UseBackColor = True
        Me.btnOpenPic.Appearance.Options.UseFont = True
        Me.btnOpenPic.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenPic.ImageOptions.Image = CType(resources.GetObject("btnOpenPic.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenPic.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpenPic.Location = New System.Drawing.Point(262, 15)
        Me.btnOpenPic.Name = "btnOpenPic"
        Me.btnOpenPic.Size = New System.Drawing.Size(32, 32)
        Me.btnOpenPic.TabIndex = 165
        Me.btnOpenPic.Tag = "2"
        Me.btnOpenPic.Text = vbCrLf
        Me.btnOpenPic.ToolTip = "Open Photo"
        '
        'tabTechDrawing
        '
        Me.tabTechDrawing.Controls.Add(Me.XtraScrollableControl4)
        Me.tabTechDrawing.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.tabTechDrawing.Name = "tabTechDrawing"
        Me.tabTechDrawing.Size = New System.Drawing.Size(374, 400)
        Me.tabTechDrawing.Text = "Stripe/Plaid"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.CADStripes)
        Me.XtraScrollableControl4.Controls.Add(Me.btnClearStripe)
        Me.XtraScrollableControl4.Controls.Add(Me.btnOpenStripe)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(374, 400)
        Me.XtraScrollableControl4.TabIndex = 331
        '
        'CADStripes
        '
        Me.CADStripes.BackColor = System.Drawing.Color.White
        Me.CADStripes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADStripes.Location = New System.Drawing.Point(20, 57)
        Me.CADStripes.Name = "CADStripes"
        Me.CADStripes.Size = New System.Drawing.Size(328, 328)
        Me.CADStripes.TabIndex = 86
        '
        'btnClearStripe
        '
        Me.btnClearStripe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearStripe.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearStripe.Appearance.Options.UseBackColor = True
        Me.btnClearStripe.Appearance.Options.UseFont = True
        Me.btnClearStripe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearStripe.ImageOptions.Image = CType(resources.GetObject("btnClearStripe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearStripe.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearStripe.Location = New System.Drawing.Point(309, 15)
        Me.btnClearStripe.Name = "btnClearStripe"
        Me.btnClearStripe.Size = New System.Drawing.Size(32, 32)
        Me.btnClearStripe.TabIndex = 168
        Me.btnClearStripe.Tag = "2"
        Me.btnClearStripe.Text = vbCrLf
        Me.btnClearStripe.ToolTip = "Clear Stripe/Plaid"
        '
        'btnOpenStripe
        '
        Me.btnOpenStripe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenStripe.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenStripe.Appearance.Options.UseBackColor = True
        Me.btnOpenStripe.Appearance.Options.UseFont = True
        Me.btnOpenStripe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenStripe.ImageOptions.Image = CType(resources.GetObject("btnOpenStripe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenStripe.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpenStripe.Location = New System.Drawing.Point(262, 15)
        Me.btnOpenStripe.Name = "btnOpenStripe"
        Me.btnOpenStripe.Size = New System.Drawing.Size(32, 32)
        Me.btnOpenStripe.TabIndex = 167
        Me.btnOpenStripe.Tag = "2"
        Me.btnOpenStripe.Text = vbCrLf
        Me.btnOpenStripe.ToolTip = "Open Stripes/Plaids"
        '
        'lblChart
        '
        Me.lblChart.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChart.Appearance.Options.UseFont = True
        Me.lblChart.Location = New System.Drawing.Point(11, 7)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(74, 13)
        Me.lblChart.TabIndex = 2
        Me.lblChart.Text = "Chart Name:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 285.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 411.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 685.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.fraVertical, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl6, 2, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(13, 6)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.14894!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 46.16498!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.73227!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1109, 751)
        Me.TableLayoutPanel1.TabIndex = 55
        '
        'XtraScrollableControl8
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.XtraScrollableControl8, 3)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(1375, 14)
        Me.XtraScrollableControl8.TabIndex = 353
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(4, 23)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(277, 133)
        Me.GroupControl3.TabIndex = 342
        Me.GroupControl3.Text = "Select Materials to Show"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowType)
        Me.XtraScrollableControl1.Controls.Add(Me.Label25)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowView)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowGroup)
        Me.XtraScrollableControl1.Controls.Add(Me.Label14)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(273, 106)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'cboShowType
        '
        Me.cboShowType.EditValue = ""
        Me.cboShowType.Location = New System.Drawing.Point(65, 41)
        Me.cboShowType.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboShowType.Name = "cboShowType"
        Me.cboShowType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowType.Properties.Appearance.Options.UseFont = True
        Me.cboShowType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowType.Size = New System.Drawing.Size(188, 22)
        Me.cboShowType.TabIndex = 351
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(10, 42)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 16)
        Me.Label25.TabIndex = 350
        Me.Label25.Text = "Type:"
        '
        'cboShowView
        '
        Me.cboShowView.EditValue = ""
        Me.cboShowView.Location = New System.Drawing.Point(65, 15)
        Me.cboShowView.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboShowView.Name = "cboShowView"
        Me.cboShowView.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.Appearance.Options.UseFont = True
        Me.cboShowView.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowView.Size = New System.Drawing.Size(188, 22)
        Me.cboShowView.TabIndex = 349
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 16)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 16)
        Me.Label8.TabIndex = 348
        Me.Label8.Text = "View:"
        '
        'cboShowGroup
        '
        Me.cboShowGroup.EditValue = ""
        Me.cboShowGroup.Location = New System.Drawing.Point(65, 67)
        Me.cboShowGroup.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cboShowGroup.Name = "cboShowGroup"
        Me.cboShowGroup.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGroup.Properties.Appearance.Options.UseFont = True
        Me.cboShowGroup.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGroup.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowGroup.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboShowGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowGroup.Size = New System.Drawing.Size(188, 22)
        Me.cboShowGroup.TabIndex = 347
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(10, 68)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 16)
        Me.Label14.TabIndex = 346
        Me.Label14.Text = "Group:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl1.Appearance.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl1.Controls.Add(Me.chkExpand)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(4, 162)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(277, 586)
        Me.GroupControl1.TabIndex = 341
        Me.GroupControl1.Text = "Materials"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.tvMaterials)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(273, 559)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.rtfEdit)
        Me.XtraScrollableControl6.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(700, 23)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.TableLayoutPanel1.SetRowSpan(Me.XtraScrollableControl6, 2)
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(677, 470)
        Me.XtraScrollableControl6.TabIndex = 343
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(433, 44)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(66, 65)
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEditor, Me.btnDone, Me.btnHome, Me.btnOpen, Me.btnSave, Me.btnDelete, Me.btnNew, Me.btnPrint, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHome, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEditor, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Materials"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnHome
        '
        Me.btnHome.Caption = "Home"
        Me.btnHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHome.Id = 6
        Me.btnHome.ImageOptions.Image = CType(resources.GetObject("btnHome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Tag = ""
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNew.Id = 10
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Tag = ""
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnOpen.Id = 7
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tag = ""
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
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDelete.Id = 9
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Tag = ""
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1149, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 835)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1149, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 786)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1149, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 786)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'btnBack
        '
        Me.btnBack.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Appearance.Options.UseBackColor = True
        Me.btnBack.Appearance.Options.UseFont = True
        Me.btnBack.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBack.Location = New System.Drawing.Point(193, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(56, 48)
        Me.btnBack.TabIndex = 368
        Me.btnBack.Text = "New"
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
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Apply_16x16.png")
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(0, 49)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(1149, 786)
        Me.XtraScrollableControl9.TabIndex = 60
        '
        'frmMaterials
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1149, 835)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl9)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimizeBox = False
        Me.Name = "frmMaterials"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create/Edit Materials"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaterialActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVertical.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        CType(Me.picColor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cboSpreadType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVendors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConstruction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabSketch.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTechDrawing.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cboShowType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
