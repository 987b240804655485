<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlterSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlterSetup))
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.tvPatterns = New System.Windows.Forms.TreeView()
        Me.imgPatterns = New System.Windows.Forms.ImageList(Me.components)
        Me.chkShowDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optBatch1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBatch0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDeleteCharts = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboShowView = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Width4 = New DevExpress.XtraEditors.CheckButton()
        Me.Width3 = New DevExpress.XtraEditors.CheckButton()
        Me.cboShowBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Width2 = New DevExpress.XtraEditors.CheckButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Width1 = New DevExpress.XtraEditors.CheckButton()
        Me.Width0 = New DevExpress.XtraEditors.CheckButton()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkShowAllStyles = New DevExpress.XtraEditors.CheckEdit()
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.imgStyles = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboBaseSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstCharts = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optBatch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBatch0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeleteCharts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkShowAllStyles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboBaseSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.lstCharts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl6.Appearance.Options.UseFont = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.CAD1)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl6.Location = New System.Drawing.Point(768, 13)
        Me.GroupControl6.Name = "GroupControl6"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl6, 2)
        Me.GroupControl6.Size = New System.Drawing.Size(534, 531)
        Me.GroupControl6.TabIndex = 331
        Me.GroupControl6.Text = "Patterns"
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 29)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(530, 500)
        Me.CAD1.TabIndex = 293
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.tvPatterns)
        Me.GroupControl5.Controls.Add(Me.chkShowDetails)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(768, 550)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(534, 173)
        Me.GroupControl5.TabIndex = 332
        Me.GroupControl5.Text = "Pattern Details"
        '
        'tvPatterns
        '
        Me.tvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPatterns.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvPatterns.ImageIndex = 0
        Me.tvPatterns.ImageList = Me.imgPatterns
        Me.tvPatterns.Location = New System.Drawing.Point(2, 29)
        Me.tvPatterns.Name = "tvPatterns"
        Me.tvPatterns.SelectedImageIndex = 0
        Me.tvPatterns.Size = New System.Drawing.Size(530, 142)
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
        Me.imgPatterns.Images.SetKeyName(11, "Color12.png")
        Me.imgPatterns.Images.SetKeyName(12, "Color13.png")
        Me.imgPatterns.Images.SetKeyName(13, "Color14.png")
        Me.imgPatterns.Images.SetKeyName(14, "Color15.png")
        Me.imgPatterns.Images.SetKeyName(15, "Color16.png")
        Me.imgPatterns.Images.SetKeyName(16, "Color17.png")
        Me.imgPatterns.Images.SetKeyName(17, "Color18.png")
        Me.imgPatterns.Images.SetKeyName(18, "Color19.png")
        Me.imgPatterns.Images.SetKeyName(19, "Color20.png")
        '
        'chkShowDetails
        '
        Me.chkShowDetails.EditValue = True
        Me.chkShowDetails.Enabled = False
        Me.chkShowDetails.Location = New System.Drawing.Point(313, 4)
        Me.chkShowDetails.Name = "chkShowDetails"
        Me.chkShowDetails.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowDetails.Properties.Appearance.Options.UseFont = True
        Me.chkShowDetails.Properties.Caption = "Show Details"
        Me.chkShowDetails.Size = New System.Drawing.Size(128, 21)
        Me.chkShowDetails.TabIndex = 292
        Me.chkShowDetails.TabStop = False
        Me.chkShowDetails.Tag = "6"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(3, 13)
        Me.GroupControl2.Name = "GroupControl2"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl2, 2)
        Me.GroupControl2.Size = New System.Drawing.Size(344, 531)
        Me.GroupControl2.TabIndex = 328
        Me.GroupControl2.Text = "Select Styles to Show"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.optBatch1)
        Me.XtraScrollableControl2.Controls.Add(Me.optBatch0)
        Me.XtraScrollableControl2.Controls.Add(Me.chkDeleteCharts)
        Me.XtraScrollableControl2.Controls.Add(Me.chkSelectAll)
        Me.XtraScrollableControl2.Controls.Add(Me.Label3)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Controls.Add(Me.cboShowView)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.Width4)
        Me.XtraScrollableControl2.Controls.Add(Me.Width3)
        Me.XtraScrollableControl2.Controls.Add(Me.cboShowBodyType)
        Me.XtraScrollableControl2.Controls.Add(Me.Width2)
        Me.XtraScrollableControl2.Controls.Add(Me.Label11)
        Me.XtraScrollableControl2.Controls.Add(Me.Width1)
        Me.XtraScrollableControl2.Controls.Add(Me.Width0)
        Me.XtraScrollableControl2.Controls.Add(Me.cboShowSeason)
        Me.XtraScrollableControl2.Controls.Add(Me._Label3_3)
        Me.XtraScrollableControl2.Controls.Add(Me.Label9)
        Me.XtraScrollableControl2.Controls.Add(Me.Label2)
        Me.XtraScrollableControl2.Controls.Add(Me.Label8)
        Me.XtraScrollableControl2.Controls.Add(Me.cboShowGarment)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(340, 500)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(25, 346)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(97, 18)
        Me.Label5.TabIndex = 356
        Me.Label5.Text = "Batch Type:"
        '
        'optBatch1
        '
        Me.optBatch1.Location = New System.Drawing.Point(20, 399)
        Me.optBatch1.Name = "optBatch1"
        Me.optBatch1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optBatch1.Properties.Appearance.Options.UseFont = True
        Me.optBatch1.Properties.Caption = "Save each alteration without viewing"
        Me.optBatch1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBatch1.Properties.RadioGroupIndex = 2
        Me.optBatch1.Size = New System.Drawing.Size(294, 21)
        Me.optBatch1.TabIndex = 351
        Me.optBatch1.TabStop = False
        Me.optBatch1.Tag = "1"
        '
        'optBatch0
        '
        Me.optBatch0.Location = New System.Drawing.Point(20, 372)
        Me.optBatch0.Name = "optBatch0"
        Me.optBatch0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optBatch0.Properties.Appearance.Options.UseFont = True
        Me.optBatch0.Properties.Caption = "View each alteration before saving"
        Me.optBatch0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBatch0.Properties.RadioGroupIndex = 2
        Me.optBatch0.Size = New System.Drawing.Size(292, 21)
        Me.optBatch0.TabIndex = 350
        Me.optBatch0.TabStop = False
        Me.optBatch0.Tag = "0"
        '
        'chkDeleteCharts
        '
        Me.chkDeleteCharts.Location = New System.Drawing.Point(20, 286)
        Me.chkDeleteCharts.Name = "chkDeleteCharts"
        Me.chkDeleteCharts.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.chkDeleteCharts.Properties.Appearance.Options.UseFont = True
        Me.chkDeleteCharts.Properties.Caption = "Delete selected charts after altering"
        Me.chkDeleteCharts.Size = New System.Drawing.Size(294, 21)
        Me.chkDeleteCharts.TabIndex = 355
        Me.chkDeleteCharts.Tag = "1"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(20, 256)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.chkSelectAll.Properties.Appearance.Options.UseFont = True
        Me.chkSelectAll.Properties.Caption = "Select all client measurement charts"
        Me.chkSelectAll.Size = New System.Drawing.Size(292, 21)
        Me.chkSelectAll.TabIndex = 354
        Me.chkSelectAll.Tag = "0"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(28, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(225, 2)
        Me.Label3.TabIndex = 352
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(28, 329)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(225, 2)
        Me.Label4.TabIndex = 353
        '
        'cboShowView
        '
        Me.cboShowView.EditValue = ""
        Me.cboShowView.Location = New System.Drawing.Point(137, 15)
        Me.cboShowView.Name = "cboShowView"
        Me.cboShowView.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowView.Properties.Appearance.Options.UseFont = True
        Me.cboShowView.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowView.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowView.Size = New System.Drawing.Size(178, 24)
        Me.cboShowView.TabIndex = 349
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "View:"
        '
        'Width4
        '
        Me.Width4.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Width4.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Width4.Appearance.Options.UseFont = True
        Me.Width4.Appearance.Options.UseForeColor = True
        Me.Width4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Width4.GroupIndex = 5
        Me.Width4.ImageOptions.Image = CType(resources.GetObject("Width4.ImageOptions.Image"), System.Drawing.Image)
        Me.Width4.Location = New System.Drawing.Point(212, 186)
        Me.Width4.Name = "Width4"
        Me.Width4.Size = New System.Drawing.Size(32, 32)
        Me.Width4.TabIndex = 337
        Me.Width4.TabStop = False
        Me.Width4.Tag = "4"
        '
        'Width3
        '
        Me.Width3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Width3.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Width3.Appearance.Options.UseFont = True
        Me.Width3.Appearance.Options.UseForeColor = True
        Me.Width3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Width3.GroupIndex = 5
        Me.Width3.ImageOptions.Image = CType(resources.GetObject("Width3.ImageOptions.Image"), System.Drawing.Image)
        Me.Width3.Location = New System.Drawing.Point(174, 186)
        Me.Width3.Name = "Width3"
        Me.Width3.Size = New System.Drawing.Size(32, 32)
        Me.Width3.TabIndex = 336
        Me.Width3.TabStop = False
        Me.Width3.Tag = "3"
        '
        'cboShowBodyType
        '
        Me.cboShowBodyType.EditValue = ""
        Me.cboShowBodyType.Location = New System.Drawing.Point(137, 44)
        Me.cboShowBodyType.Name = "cboShowBodyType"
        Me.cboShowBodyType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowBodyType.Properties.Appearance.Options.UseFont = True
        Me.cboShowBodyType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowBodyType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowBodyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowBodyType.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboShowBodyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowBodyType.Size = New System.Drawing.Size(178, 24)
        Me.cboShowBodyType.TabIndex = 347
        '
        'Width2
        '
        Me.Width2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Width2.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Width2.Appearance.Options.UseFont = True
        Me.Width2.Appearance.Options.UseForeColor = True
        Me.Width2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Width2.GroupIndex = 5
        Me.Width2.ImageOptions.Image = CType(resources.GetObject("Width2.ImageOptions.Image"), System.Drawing.Image)
        Me.Width2.Location = New System.Drawing.Point(136, 186)
        Me.Width2.Name = "Width2"
        Me.Width2.Size = New System.Drawing.Size(32, 32)
        Me.Width2.TabIndex = 335
        Me.Width2.TabStop = False
        Me.Width2.Tag = "2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(11, 47)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 18)
        Me.Label11.TabIndex = 346
        Me.Label11.Text = "Body Type:"
        '
        'Width1
        '
        Me.Width1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Width1.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Width1.Appearance.Options.UseFont = True
        Me.Width1.Appearance.Options.UseForeColor = True
        Me.Width1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Width1.GroupIndex = 5
        Me.Width1.ImageOptions.Image = CType(resources.GetObject("Width1.ImageOptions.Image"), System.Drawing.Image)
        Me.Width1.Location = New System.Drawing.Point(99, 186)
        Me.Width1.Name = "Width1"
        Me.Width1.Size = New System.Drawing.Size(32, 32)
        Me.Width1.TabIndex = 334
        Me.Width1.TabStop = False
        Me.Width1.Tag = "1"
        '
        'Width0
        '
        Me.Width0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Width0.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.Width0.Appearance.Options.UseFont = True
        Me.Width0.Appearance.Options.UseForeColor = True
        Me.Width0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Width0.GroupIndex = 5
        Me.Width0.ImageOptions.Image = CType(resources.GetObject("Width0.ImageOptions.Image"), System.Drawing.Image)
        Me.Width0.Location = New System.Drawing.Point(61, 186)
        Me.Width0.Name = "Width0"
        Me.Width0.Size = New System.Drawing.Size(32, 32)
        Me.Width0.TabIndex = 333
        Me.Width0.TabStop = False
        Me.Width0.Tag = "0"
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(137, 103)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowSeason.Properties.Appearance.Options.UseFont = True
        Me.cboShowSeason.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowSeason.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowSeason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowSeason.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowSeason.Size = New System.Drawing.Size(178, 24)
        Me.cboShowSeason.TabIndex = 342
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label3_3.Location = New System.Drawing.Point(25, 161)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(91, 18)
        Me._Label3_3.TabIndex = 332
        Me._Label3_3.Text = "Line Width:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 104)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 18)
        Me.Label9.TabIndex = 345
        Me.Label9.Text = "Season:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(25, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(225, 2)
        Me.Label2.TabIndex = 326
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 76)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 18)
        Me.Label8.TabIndex = 344
        Me.Label8.Text = "Garment Type:"
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(137, 73)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowGarment.Properties.Appearance.Options.UseFont = True
        Me.cboShowGarment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboShowGarment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowGarment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowGarment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowGarment.Size = New System.Drawing.Size(178, 24)
        Me.cboShowGarment.TabIndex = 343
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 415.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl5, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl6, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl7, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 51)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1305, 726)
        Me.TableLayoutPanel1.TabIndex = 342
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.chkShowAllStyles)
        Me.GroupControl1.Controls.Add(Me.tvStyles)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(353, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(409, 531)
        Me.GroupControl1.TabIndex = 337
        Me.GroupControl1.Text = "Styles"
        '
        'chkShowAllStyles
        '
        Me.chkShowAllStyles.EditValue = True
        Me.chkShowAllStyles.Location = New System.Drawing.Point(158, 4)
        Me.chkShowAllStyles.Name = "chkShowAllStyles"
        Me.chkShowAllStyles.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAllStyles.Properties.Appearance.Options.UseFont = True
        Me.chkShowAllStyles.Properties.Caption = "Show Details"
        Me.chkShowAllStyles.Size = New System.Drawing.Size(109, 21)
        Me.chkShowAllStyles.TabIndex = 330
        Me.chkShowAllStyles.TabStop = False
        Me.chkShowAllStyles.Tag = "6"
        '
        'tvStyles
        '
        Me.tvStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvStyles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvStyles.ImageIndex = 0
        Me.tvStyles.ImageList = Me.imgStyles
        Me.tvStyles.Location = New System.Drawing.Point(2, 29)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.SelectedImageIndex = 0
        Me.tvStyles.Size = New System.Drawing.Size(405, 500)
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
        Me.imgStyles.Images.SetKeyName(14, "Color13.png")
        Me.imgStyles.Images.SetKeyName(15, "Color14.png")
        Me.imgStyles.Images.SetKeyName(16, "Color15.png")
        Me.imgStyles.Images.SetKeyName(17, "Color16.png")
        Me.imgStyles.Images.SetKeyName(18, "Color17.png")
        Me.imgStyles.Images.SetKeyName(19, "Color18.png")
        Me.imgStyles.Images.SetKeyName(20, "Color19.png")
        Me.imgStyles.Images.SetKeyName(21, "Color20.png")
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 550)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(316, 90)
        Me.GroupControl3.TabIndex = 338
        Me.GroupControl3.Text = "Base Size"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cboBaseSize)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(312, 59)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'cboBaseSize
        '
        Me.cboBaseSize.Location = New System.Drawing.Point(38, 16)
        Me.cboBaseSize.Name = "cboBaseSize"
        Me.cboBaseSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboBaseSize.Properties.Appearance.Options.UseFont = True
        Me.cboBaseSize.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboBaseSize.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboBaseSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBaseSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBaseSize.Size = New System.Drawing.Size(244, 24)
        Me.cboBaseSize.TabIndex = 297
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(353, 550)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(409, 173)
        Me.GroupControl7.TabIndex = 339
        Me.GroupControl7.Text = "Client Charts"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lstCharts)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 29)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(405, 142)
        Me.XtraScrollableControl3.TabIndex = 315
        '
        'lstCharts
        '
        Me.lstCharts.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lstCharts.Appearance.Options.UseFont = True
        Me.lstCharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCharts.HorizontalScrollbar = True
        Me.lstCharts.ImageList = Me.imgStyles
        Me.lstCharts.Location = New System.Drawing.Point(0, 0)
        Me.lstCharts.Name = "lstCharts"
        Me.lstCharts.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstCharts.Size = New System.Drawing.Size(405, 142)
        Me.lstCharts.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstCharts.TabIndex = 314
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNext, Me.btnBack, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Alter Pattern Setup"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnNext.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1305, 51)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 777)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1305, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 51)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 726)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1305, 51)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 726)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmAlterSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1305, 777)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "frmAlterSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alter Pattern Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.optBatch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBatch0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeleteCharts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkShowAllStyles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.cboBaseSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.lstCharts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkShowDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tvPatterns As System.Windows.Forms.TreeView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Width4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Width0 As DevExpress.XtraEditors.CheckButton
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboShowView As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboShowBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkShowAllStyles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tvStyles As System.Windows.Forms.TreeView
    Friend WithEvents optBatch1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBatch0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDeleteCharts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboBaseSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lstCharts As DevExpress.XtraEditors.ImageListBoxControl
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents imgPatterns As System.Windows.Forms.ImageList
    Friend WithEvents imgStyles As System.Windows.Forms.ImageList
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
