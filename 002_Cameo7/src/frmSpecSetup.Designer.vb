<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecSetup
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecSetup))
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboShowView = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboShowBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboSizeRange = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.imgStyles = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optSpecSheet0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSpecSheet1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSpecSheet3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSpecSheet2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstTemplates = New DevExpress.XtraEditors.ListBoxControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.cboSizeRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optSpecSheet0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSpecSheet1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSpecSheet3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSpecSheet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.lstTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(3, 258)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(381, 218)
        Me.GroupControl3.TabIndex = 325
        Me.GroupControl3.Text = "Select Styles to Show"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowView)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowBodyType)
        Me.XtraScrollableControl1.Controls.Add(Me.Label11)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowSeason)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowGarment)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(377, 181)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'cboShowView
        '
        Me.cboShowView.EditValue = ""
        Me.cboShowView.Location = New System.Drawing.Point(133, 16)
        Me.cboShowView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowView.Name = "cboShowView"
        Me.cboShowView.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.Appearance.Options.UseFont = True
        Me.cboShowView.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowView.Size = New System.Drawing.Size(218, 28)
        Me.cboShowView.TabIndex = 349
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 22)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "View:"
        '
        'cboShowBodyType
        '
        Me.cboShowBodyType.EditValue = ""
        Me.cboShowBodyType.Location = New System.Drawing.Point(133, 50)
        Me.cboShowBodyType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowBodyType.Name = "cboShowBodyType"
        Me.cboShowBodyType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.Appearance.Options.UseFont = True
        Me.cboShowBodyType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowBodyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowBodyType.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboShowBodyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowBodyType.Size = New System.Drawing.Size(218, 28)
        Me.cboShowBodyType.TabIndex = 347
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(9, 54)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 22)
        Me.Label11.TabIndex = 346
        Me.Label11.Text = "Body Type:"
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(133, 121)
        Me.cboShowSeason.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.Appearance.Options.UseFont = True
        Me.cboShowSeason.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowSeason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowSeason.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowSeason.Size = New System.Drawing.Size(218, 28)
        Me.cboShowSeason.TabIndex = 342
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 122)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 22)
        Me.Label9.TabIndex = 345
        Me.Label9.Text = "Season:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 89)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 22)
        Me.Label8.TabIndex = 344
        Me.Label8.Text = "Garment Type:"
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(133, 85)
        Me.cboShowGarment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.Appearance.Options.UseFont = True
        Me.cboShowGarment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowGarment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowGarment.Properties.DropDownRows = 15
        Me.cboShowGarment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowGarment.Size = New System.Drawing.Size(218, 28)
        Me.cboShowGarment.TabIndex = 343
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 387.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 56.4688!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.5312!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 65)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 229.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 226.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 242.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1164, 719)
        Me.TableLayoutPanel1.TabIndex = 333
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl5.Location = New System.Drawing.Point(3, 484)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(380, 113)
        Me.GroupControl5.TabIndex = 346
        Me.GroupControl5.Text = "Size Range"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.cboSizeRange)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(376, 76)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'cboSizeRange
        '
        Me.cboSizeRange.Enabled = False
        Me.cboSizeRange.Location = New System.Drawing.Point(61, 20)
        Me.cboSizeRange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboSizeRange.Name = "cboSizeRange"
        Me.cboSizeRange.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSizeRange.Properties.Appearance.Options.UseFont = True
        Me.cboSizeRange.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSizeRange.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboSizeRange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSizeRange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSizeRange.Size = New System.Drawing.Size(258, 28)
        Me.cboSizeRange.TabIndex = 296
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.chkExpand)
        Me.GroupControl1.Controls.Add(Me.tvStyles)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(390, 29)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 3)
        Me.GroupControl1.Size = New System.Drawing.Size(432, 689)
        Me.GroupControl1.TabIndex = 330
        Me.GroupControl1.Text = "Styles"
        '
        'chkExpand
        '
        Me.chkExpand.EditValue = True
        Me.chkExpand.Location = New System.Drawing.Point(240, 1)
        Me.chkExpand.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Show Details"
        Me.chkExpand.Size = New System.Drawing.Size(121, 26)
        Me.chkExpand.TabIndex = 330
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'tvStyles
        '
        Me.tvStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvStyles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvStyles.ImageIndex = 0
        Me.tvStyles.ImageList = Me.imgStyles
        Me.tvStyles.Location = New System.Drawing.Point(2, 35)
        Me.tvStyles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.SelectedImageIndex = 0
        Me.tvStyles.Size = New System.Drawing.Size(428, 652)
        Me.tvStyles.TabIndex = 329
        '
        'imgStyles
        '
        Me.imgStyles.ImageStream = CType(resources.GetObject("imgStyles.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStyles.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStyles.Images.SetKeyName(0, "Minus16.png")
        Me.imgStyles.Images.SetKeyName(1, "Plus16.png")
        Me.imgStyles.Images.SetKeyName(2, "Color1.png")
        Me.imgStyles.Images.SetKeyName(3, "Color2.png")
        Me.imgStyles.Images.SetKeyName(4, "Color3.png")
        Me.imgStyles.Images.SetKeyName(5, "Color4.png")
        Me.imgStyles.Images.SetKeyName(6, "Color5.png")
        Me.imgStyles.Images.SetKeyName(7, "Color6.png")
        Me.imgStyles.Images.SetKeyName(8, "Color7.png")
        Me.imgStyles.Images.SetKeyName(9, "Color8.png")
        Me.imgStyles.Images.SetKeyName(10, "Color9.png")
        Me.imgStyles.Images.SetKeyName(11, "Color10.png")
        Me.imgStyles.Images.SetKeyName(12, "Color11.png")
        Me.imgStyles.Images.SetKeyName(13, "Color12.png")
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(3, 29)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(381, 221)
        Me.GroupControl2.TabIndex = 344
        Me.GroupControl2.Text = "Select Specification Type"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optSpecSheet0)
        Me.XtraScrollableControl2.Controls.Add(Me.optSpecSheet1)
        Me.XtraScrollableControl2.Controls.Add(Me.optSpecSheet3)
        Me.XtraScrollableControl2.Controls.Add(Me.optSpecSheet2)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(377, 184)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optSpecSheet0
        '
        Me.optSpecSheet0.Location = New System.Drawing.Point(13, 18)
        Me.optSpecSheet0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSpecSheet0.Name = "optSpecSheet0"
        Me.optSpecSheet0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSpecSheet0.Properties.Appearance.Options.UseFont = True
        Me.optSpecSheet0.Properties.Caption = "Garment Specification Sheet"
        Me.optSpecSheet0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style2
        Me.optSpecSheet0.Properties.RadioGroupIndex = 1
        Me.optSpecSheet0.Size = New System.Drawing.Size(282, 26)
        Me.optSpecSheet0.TabIndex = 294
        Me.optSpecSheet0.TabStop = False
        Me.optSpecSheet0.Tag = "0"
        '
        'optSpecSheet1
        '
        Me.optSpecSheet1.Location = New System.Drawing.Point(13, 53)
        Me.optSpecSheet1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSpecSheet1.Name = "optSpecSheet1"
        Me.optSpecSheet1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSpecSheet1.Properties.Appearance.Options.UseFont = True
        Me.optSpecSheet1.Properties.Caption = "Sewing Specification Sheet"
        Me.optSpecSheet1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style2
        Me.optSpecSheet1.Properties.RadioGroupIndex = 1
        Me.optSpecSheet1.Size = New System.Drawing.Size(264, 26)
        Me.optSpecSheet1.TabIndex = 293
        Me.optSpecSheet1.TabStop = False
        Me.optSpecSheet1.Tag = "1"
        '
        'optSpecSheet3
        '
        Me.optSpecSheet3.Location = New System.Drawing.Point(13, 89)
        Me.optSpecSheet3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSpecSheet3.Name = "optSpecSheet3"
        Me.optSpecSheet3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSpecSheet3.Properties.Appearance.Options.UseFont = True
        Me.optSpecSheet3.Properties.Caption = "Pattern Specification Sheet"
        Me.optSpecSheet3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style2
        Me.optSpecSheet3.Properties.RadioGroupIndex = 1
        Me.optSpecSheet3.Size = New System.Drawing.Size(264, 26)
        Me.optSpecSheet3.TabIndex = 295
        Me.optSpecSheet3.TabStop = False
        Me.optSpecSheet3.Tag = "3"
        '
        'optSpecSheet2
        '
        Me.optSpecSheet2.Location = New System.Drawing.Point(13, 124)
        Me.optSpecSheet2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSpecSheet2.Name = "optSpecSheet2"
        Me.optSpecSheet2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSpecSheet2.Properties.Appearance.Options.UseFont = True
        Me.optSpecSheet2.Properties.Caption = "Costing Sheet"
        Me.optSpecSheet2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style2
        Me.optSpecSheet2.Properties.RadioGroupIndex = 1
        Me.optSpecSheet2.Size = New System.Drawing.Size(264, 26)
        Me.optSpecSheet2.TabIndex = 295
        Me.optSpecSheet2.TabStop = False
        Me.optSpecSheet2.Tag = "2"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(828, 29)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl4, 3)
        Me.GroupControl4.Size = New System.Drawing.Size(333, 689)
        Me.GroupControl4.TabIndex = 345
        Me.GroupControl4.Text = "Select Template"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lstTemplates)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(329, 652)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'lstTemplates
        '
        Me.lstTemplates.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTemplates.Appearance.Options.UseFont = True
        Me.lstTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTemplates.Location = New System.Drawing.Point(0, 0)
        Me.lstTemplates.LookAndFeel.SkinName = "MySkin_Silver"
        Me.lstTemplates.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lstTemplates.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstTemplates.Name = "lstTemplates"
        Me.lstTemplates.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstTemplates.Size = New System.Drawing.Size(329, 652)
        Me.lstTemplates.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstTemplates.TabIndex = 345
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNext, Me.btnBack, Me.btnDelete, Me.btnTemplate, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTemplate, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Spec Sheet Setup"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        'btnTemplate
        '
        Me.btnTemplate.Caption = "Template"
        Me.btnTemplate.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnTemplate.Id = 10
        Me.btnTemplate.ImageOptions.Image = CType(resources.GetObject("btnTemplate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTemplate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnTemplate.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Tag = ""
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
        'btnNext
        '
        Me.btnNext.Caption = "Next"
        Me.btnNext.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNext.Id = 2
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNext.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl1.Size = New System.Drawing.Size(1164, 65)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 784)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl2.Size = New System.Drawing.Size(1164, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 65)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 719)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1164, 65)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 719)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmSpecSetup
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1164, 784)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmSpecSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Specification Sheet Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.cboSizeRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optSpecSheet0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSpecSheet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSpecSheet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSpecSheet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.lstTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tvStyles As TreeView
    Friend WithEvents chkExpand As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboShowBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label11 As Label
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboShowView As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optSpecSheet0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSpecSheet1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSpecSheet2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lstTemplates As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboSizeRange As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents imgStyles As ImageList
    Friend WithEvents optSpecSheet3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
