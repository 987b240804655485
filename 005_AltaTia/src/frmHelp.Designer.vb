<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHelp
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabCenter = New DevExpress.XtraTab.XtraTabPage()
        Me.webCenter = New System.Windows.Forms.WebBrowser()
        Me.tabHelp = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvContents = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbContents = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.webContents = New System.Windows.Forms.WebBrowser()
        Me.tabHelpIndex = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.webIndex = New System.Windows.Forms.WebBrowser()
        Me.tvIndex = New System.Windows.Forms.TreeView()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.webSettings = New System.Windows.Forms.WebBrowser()
        Me.tvSettings = New System.Windows.Forms.TreeView()
        Me.tabTutorials = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvLearning = New System.Windows.Forms.TreeView()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbLearning = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.webLearning = New System.Windows.Forms.WebBrowser()
        Me.tabClasses = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvClasses = New System.Windows.Forms.TreeView()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.webClasses = New System.Windows.Forms.WebBrowser()
        Me.tabArticles = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.webArticles = New System.Windows.Forms.WebBrowser()
        Me.tvArticles = New System.Windows.Forms.TreeView()
        Me.tabVideos = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvVideos = New System.Windows.Forms.TreeView()
        Me.WPM1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbVideos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabRTF = New DevExpress.XtraTab.XtraTabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.tbGuides = New DevExpress.XtraBars.BarSubItem()
        Me.tbHelpGuide = New DevExpress.XtraBars.BarButtonItem()
        Me.tbMeasureGuide = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSettingsGuide = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSupport = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEUlA = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.chkBrowser = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.chkWMP = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.tbDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintHandbook = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabCenter.SuspendLayout()
        Me.tabHelp.SuspendLayout()
        CType(Me.XtraScrollableControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.XtraScrollableControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.cmbContents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHelpIndex.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.tabTutorials.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.XtraScrollableControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cmbLearning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabClasses.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.tabArticles.SuspendLayout()
        CType(Me.XtraScrollableControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.tabVideos.SuspendLayout()
        CType(Me.XtraScrollableControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.WPM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraScrollableControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.cmbVideos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRTF.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.XtraScrollableControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabAll
        '
        Me.tabAll.Appearance.BackColor = System.Drawing.Color.White
        Me.tabAll.Appearance.Options.UseBackColor = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.HeaderActive.Options.UseFont = True
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Location = New System.Drawing.Point(5, 35)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(5)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabCenter
        Me.tabAll.Size = New System.Drawing.Size(1316, 689)
        Me.tabAll.TabIndex = 23
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabCenter, Me.tabHelp, Me.tabHelpIndex, Me.tabSettings, Me.tabTutorials, Me.tabClasses, Me.tabArticles, Me.tabVideos, Me.tabRTF})
        SlideFadeTransition2.AllowTransition = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabCenter
        '
        Me.tabCenter.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCenter.Appearance.Header.Options.UseFont = True
        Me.tabCenter.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabCenter.Appearance.HeaderActive.Options.UseFont = True
        Me.tabCenter.Controls.Add(Me.webCenter)
        Me.tabCenter.ImageOptions.Image = CType(resources.GetObject("tabCenter.ImageOptions.Image"), System.Drawing.Image)
        Me.tabCenter.Name = "tabCenter"
        Me.tabCenter.Size = New System.Drawing.Size(1310, 642)
        Me.tabCenter.Text = "Help Center"
        '
        'webCenter
        '
        Me.webCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webCenter.IsWebBrowserContextMenuEnabled = False
        Me.webCenter.Location = New System.Drawing.Point(0, 0)
        Me.webCenter.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webCenter.Name = "webCenter"
        Me.webCenter.ScriptErrorsSuppressed = True
        Me.webCenter.Size = New System.Drawing.Size(1310, 642)
        Me.webCenter.TabIndex = 331
        '
        'tabHelp
        '
        Me.tabHelp.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabHelp.Appearance.Header.Options.UseFont = True
        Me.tabHelp.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabHelp.Appearance.HeaderActive.Options.UseFont = True
        Me.tabHelp.Controls.Add(Me.XtraScrollableControl1)
        Me.tabHelp.ImageOptions.Image = CType(resources.GetObject("tabHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHelp.Name = "tabHelp"
        Me.tabHelp.Size = New System.Drawing.Size(1310, 642)
        Me.tabHelp.Text = "Contents"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.TableLayoutPanel2)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1310, 642)
        Me.XtraScrollableControl1.TabIndex = 331
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 331.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tvContents, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.XtraScrollableControl7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.webContents, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel2.TabIndex = 335
        '
        'tvContents
        '
        Me.tvContents.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvContents.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvContents.ImageIndex = 0
        Me.tvContents.ImageList = Me.ImageList1
        Me.tvContents.Location = New System.Drawing.Point(15, 90)
        Me.tvContents.Margin = New System.Windows.Forms.Padding(15)
        Me.tvContents.Name = "tvContents"
        Me.tvContents.SelectedImageIndex = 0
        Me.tvContents.Size = New System.Drawing.Size(301, 537)
        Me.tvContents.TabIndex = 330
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Color1.png")
        Me.ImageList1.Images.SetKeyName(1, "Color2.png")
        Me.ImageList1.Images.SetKeyName(2, "Color3.png")
        Me.ImageList1.Images.SetKeyName(3, "Color4.png")
        Me.ImageList1.Images.SetKeyName(4, "Color5.png")
        Me.ImageList1.Images.SetKeyName(5, "Color6.png")
        Me.ImageList1.Images.SetKeyName(6, "Video_16x16.png")
        Me.ImageList1.Images.SetKeyName(7, "Video_16x16.png")
        Me.ImageList1.Images.SetKeyName(8, "Wizard_16x16.png")
        Me.ImageList1.Images.SetKeyName(9, "ChartsShowLegend_16x16.png")
        Me.ImageList1.Images.SetKeyName(10, "Design_16x16.png")
        Me.ImageList1.Images.SetKeyName(11, "PreviewChart_16x16.png")
        Me.ImageList1.Images.SetKeyName(12, "ShowProduct_16x16.png")
        Me.ImageList1.Images.SetKeyName(13, "Wiki16.png")
        Me.ImageList1.Images.SetKeyName(14, "Color15.png")
        Me.ImageList1.Images.SetKeyName(15, "Color14.png")
        Me.ImageList1.Images.SetKeyName(16, "Color20.png")
        Me.ImageList1.Images.SetKeyName(17, "Color7.png")
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.cmbContents)
        Me.XtraScrollableControl7.Controls.Add(Me.Label2)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(325, 69)
        Me.XtraScrollableControl7.TabIndex = 332
        '
        'cmbContents
        '
        Me.cmbContents.EditValue = ""
        Me.cmbContents.Location = New System.Drawing.Point(12, 37)
        Me.cmbContents.Name = "cmbContents"
        Me.cmbContents.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbContents.Properties.Appearance.Options.UseFont = True
        Me.cmbContents.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbContents.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbContents.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbContents.Properties.DropDownRows = 12
        Me.cmbContents.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbContents.Size = New System.Drawing.Size(288, 22)
        Me.cmbContents.TabIndex = 344
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 16)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Select Category"
        '
        'webContents
        '
        Me.webContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webContents.IsWebBrowserContextMenuEnabled = False
        Me.webContents.Location = New System.Drawing.Point(334, 3)
        Me.webContents.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webContents.Name = "webContents"
        Me.TableLayoutPanel2.SetRowSpan(Me.webContents, 2)
        Me.webContents.ScriptErrorsSuppressed = True
        Me.webContents.Size = New System.Drawing.Size(973, 636)
        Me.webContents.TabIndex = 331
        '
        'tabHelpIndex
        '
        Me.tabHelpIndex.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabHelpIndex.Appearance.Header.Options.UseFont = True
        Me.tabHelpIndex.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabHelpIndex.Appearance.HeaderActive.Options.UseFont = True
        Me.tabHelpIndex.Controls.Add(Me.TableLayoutPanel4)
        Me.tabHelpIndex.ImageOptions.Image = CType(resources.GetObject("tabHelpIndex.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHelpIndex.Name = "tabHelpIndex"
        Me.tabHelpIndex.Size = New System.Drawing.Size(1310, 642)
        Me.tabHelpIndex.Text = "Index"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 315.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.webIndex, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tvIndex, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel4.TabIndex = 332
        '
        'webIndex
        '
        Me.webIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webIndex.IsWebBrowserContextMenuEnabled = False
        Me.webIndex.Location = New System.Drawing.Point(318, 3)
        Me.webIndex.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webIndex.Name = "webIndex"
        Me.webIndex.ScriptErrorsSuppressed = True
        Me.webIndex.Size = New System.Drawing.Size(989, 636)
        Me.webIndex.TabIndex = 331
        '
        'tvIndex
        '
        Me.tvIndex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvIndex.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvIndex.ImageIndex = 0
        Me.tvIndex.ImageList = Me.ImageList1
        Me.tvIndex.Location = New System.Drawing.Point(15, 15)
        Me.tvIndex.Margin = New System.Windows.Forms.Padding(15)
        Me.tvIndex.Name = "tvIndex"
        Me.tvIndex.SelectedImageIndex = 0
        Me.tvIndex.Size = New System.Drawing.Size(285, 612)
        Me.tvIndex.TabIndex = 330
        '
        'tabSettings
        '
        Me.tabSettings.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabSettings.Appearance.Header.Options.UseFont = True
        Me.tabSettings.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabSettings.Appearance.HeaderActive.Options.UseFont = True
        Me.tabSettings.Controls.Add(Me.TableLayoutPanel8)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(1310, 642)
        Me.tabSettings.Text = "Style Settings"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 290.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.webSettings, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.tvSettings, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel8.TabIndex = 331
        '
        'webSettings
        '
        Me.webSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSettings.IsWebBrowserContextMenuEnabled = False
        Me.webSettings.Location = New System.Drawing.Point(293, 3)
        Me.webSettings.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webSettings.Name = "webSettings"
        Me.webSettings.ScriptErrorsSuppressed = True
        Me.webSettings.Size = New System.Drawing.Size(1014, 636)
        Me.webSettings.TabIndex = 330
        '
        'tvSettings
        '
        Me.tvSettings.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvSettings.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvSettings.ImageIndex = 0
        Me.tvSettings.ImageList = Me.ImageList1
        Me.tvSettings.Location = New System.Drawing.Point(15, 15)
        Me.tvSettings.Margin = New System.Windows.Forms.Padding(15)
        Me.tvSettings.Name = "tvSettings"
        Me.tvSettings.SelectedImageIndex = 0
        Me.tvSettings.Size = New System.Drawing.Size(260, 612)
        Me.tvSettings.TabIndex = 329
        '
        'tabTutorials
        '
        Me.tabTutorials.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabTutorials.Appearance.Header.Options.UseFont = True
        Me.tabTutorials.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabTutorials.Appearance.HeaderActive.Options.UseFont = True
        Me.tabTutorials.Controls.Add(Me.TableLayoutPanel3)
        Me.tabTutorials.ImageOptions.Image = CType(resources.GetObject("tabTutorials.ImageOptions.Image"), System.Drawing.Image)
        Me.tabTutorials.Name = "tabTutorials"
        Me.tabTutorials.Size = New System.Drawing.Size(1310, 642)
        Me.tabTutorials.Text = "Learning Cameo"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 318.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.tvLearning, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.XtraScrollableControl3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.webLearning, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel3.TabIndex = 334
        '
        'tvLearning
        '
        Me.tvLearning.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvLearning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvLearning.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvLearning.ImageIndex = 0
        Me.tvLearning.ImageList = Me.ImageList1
        Me.tvLearning.Location = New System.Drawing.Point(15, 90)
        Me.tvLearning.Margin = New System.Windows.Forms.Padding(15)
        Me.tvLearning.Name = "tvLearning"
        Me.tvLearning.SelectedImageIndex = 0
        Me.tvLearning.Size = New System.Drawing.Size(288, 537)
        Me.tvLearning.TabIndex = 330
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.cmbLearning)
        Me.XtraScrollableControl3.Controls.Add(Me.Label13)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(312, 69)
        Me.XtraScrollableControl3.TabIndex = 332
        '
        'cmbLearning
        '
        Me.cmbLearning.EditValue = ""
        Me.cmbLearning.Location = New System.Drawing.Point(12, 37)
        Me.cmbLearning.Name = "cmbLearning"
        Me.cmbLearning.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLearning.Properties.Appearance.Options.UseFont = True
        Me.cmbLearning.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLearning.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbLearning.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLearning.Properties.DropDownRows = 12
        Me.cmbLearning.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLearning.Size = New System.Drawing.Size(262, 22)
        Me.cmbLearning.TabIndex = 344
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 9)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 16)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Select Category"
        '
        'webLearning
        '
        Me.webLearning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webLearning.IsWebBrowserContextMenuEnabled = False
        Me.webLearning.Location = New System.Drawing.Point(321, 3)
        Me.webLearning.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webLearning.Name = "webLearning"
        Me.TableLayoutPanel3.SetRowSpan(Me.webLearning, 2)
        Me.webLearning.ScriptErrorsSuppressed = True
        Me.webLearning.Size = New System.Drawing.Size(986, 636)
        Me.webLearning.TabIndex = 331
        '
        'tabClasses
        '
        Me.tabClasses.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabClasses.Appearance.Header.Options.UseFont = True
        Me.tabClasses.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabClasses.Appearance.HeaderActive.Options.UseFont = True
        Me.tabClasses.Controls.Add(Me.TableLayoutPanel7)
        Me.tabClasses.ImageOptions.Image = CType(resources.GetObject("tabClasses.ImageOptions.Image"), System.Drawing.Image)
        Me.tabClasses.Name = "tabClasses"
        Me.tabClasses.Size = New System.Drawing.Size(1310, 642)
        Me.tabClasses.Text = "Pattern Classes"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 318.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.tvClasses, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.XtraScrollableControl6, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.webClasses, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel7.TabIndex = 335
        '
        'tvClasses
        '
        Me.tvClasses.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvClasses.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvClasses.ImageIndex = 0
        Me.tvClasses.ImageList = Me.ImageList1
        Me.tvClasses.Location = New System.Drawing.Point(15, 31)
        Me.tvClasses.Margin = New System.Windows.Forms.Padding(15)
        Me.tvClasses.Name = "tvClasses"
        Me.tvClasses.SelectedImageIndex = 0
        Me.tvClasses.Size = New System.Drawing.Size(288, 596)
        Me.tvClasses.TabIndex = 330
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(312, 10)
        Me.XtraScrollableControl6.TabIndex = 332
        '
        'webClasses
        '
        Me.webClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webClasses.IsWebBrowserContextMenuEnabled = False
        Me.webClasses.Location = New System.Drawing.Point(321, 3)
        Me.webClasses.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webClasses.Name = "webClasses"
        Me.TableLayoutPanel7.SetRowSpan(Me.webClasses, 2)
        Me.webClasses.ScriptErrorsSuppressed = True
        Me.webClasses.Size = New System.Drawing.Size(986, 636)
        Me.webClasses.TabIndex = 331
        '
        'tabArticles
        '
        Me.tabArticles.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabArticles.Appearance.Header.Options.UseFont = True
        Me.tabArticles.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabArticles.Appearance.HeaderActive.Options.UseFont = True
        Me.tabArticles.Controls.Add(Me.XtraScrollableControl2)
        Me.tabArticles.ImageOptions.Image = CType(resources.GetObject("tabArticles.ImageOptions.Image"), System.Drawing.Image)
        Me.tabArticles.Name = "tabArticles"
        Me.tabArticles.Size = New System.Drawing.Size(1310, 642)
        Me.tabArticles.Text = "Articles"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.TableLayoutPanel5)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1310, 642)
        Me.XtraScrollableControl2.TabIndex = 331
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.webArticles, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.tvArticles, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel5.TabIndex = 333
        '
        'webArticles
        '
        Me.webArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webArticles.IsWebBrowserContextMenuEnabled = False
        Me.webArticles.Location = New System.Drawing.Point(303, 3)
        Me.webArticles.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webArticles.Name = "webArticles"
        Me.webArticles.ScriptErrorsSuppressed = True
        Me.webArticles.Size = New System.Drawing.Size(1004, 636)
        Me.webArticles.TabIndex = 331
        '
        'tvArticles
        '
        Me.tvArticles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvArticles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvArticles.ImageIndex = 0
        Me.tvArticles.ImageList = Me.ImageList1
        Me.tvArticles.Location = New System.Drawing.Point(15, 15)
        Me.tvArticles.Margin = New System.Windows.Forms.Padding(15)
        Me.tvArticles.Name = "tvArticles"
        Me.tvArticles.SelectedImageIndex = 0
        Me.tvArticles.Size = New System.Drawing.Size(270, 612)
        Me.tvArticles.TabIndex = 330
        '
        'tabVideos
        '
        Me.tabVideos.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabVideos.Appearance.Header.Options.UseFont = True
        Me.tabVideos.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabVideos.Appearance.HeaderActive.Options.UseFont = True
        Me.tabVideos.Controls.Add(Me.XtraScrollableControl4)
        Me.tabVideos.ImageOptions.Image = CType(resources.GetObject("tabVideos.ImageOptions.Image"), System.Drawing.Image)
        Me.tabVideos.Name = "tabVideos"
        Me.tabVideos.Size = New System.Drawing.Size(1310, 642)
        Me.tabVideos.Text = "Videos"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.TableLayoutPanel6)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1310, 642)
        Me.XtraScrollableControl4.TabIndex = 331
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 335.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.tvVideos, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.WPM1, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.XtraScrollableControl8, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1310, 642)
        Me.TableLayoutPanel6.TabIndex = 330
        '
        'tvVideos
        '
        Me.tvVideos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvVideos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvVideos.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvVideos.ImageIndex = 0
        Me.tvVideos.ImageList = Me.ImageList1
        Me.tvVideos.Location = New System.Drawing.Point(15, 94)
        Me.tvVideos.Margin = New System.Windows.Forms.Padding(15)
        Me.tvVideos.Name = "tvVideos"
        Me.tvVideos.SelectedImageIndex = 0
        Me.tvVideos.Size = New System.Drawing.Size(305, 533)
        Me.tvVideos.TabIndex = 329
        '
        'WPM1
        '
        Me.WPM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WPM1.Enabled = True
        Me.WPM1.Location = New System.Drawing.Point(338, 3)
        Me.WPM1.Name = "WPM1"
        Me.WPM1.OcxState = CType(resources.GetObject("WPM1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.TableLayoutPanel6.SetRowSpan(Me.WPM1, 2)
        Me.WPM1.Size = New System.Drawing.Size(969, 636)
        Me.WPM1.TabIndex = 3
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Controls.Add(Me.cmbVideos)
        Me.XtraScrollableControl8.Controls.Add(Me.Label3)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(329, 73)
        Me.XtraScrollableControl8.TabIndex = 330
        '
        'cmbVideos
        '
        Me.cmbVideos.EditValue = ""
        Me.cmbVideos.Location = New System.Drawing.Point(12, 39)
        Me.cmbVideos.Name = "cmbVideos"
        Me.cmbVideos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideos.Properties.Appearance.Options.UseFont = True
        Me.cmbVideos.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideos.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbVideos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVideos.Properties.DropDownRows = 12
        Me.cmbVideos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbVideos.Size = New System.Drawing.Size(305, 22)
        Me.cmbVideos.TabIndex = 346
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 345
        Me.Label3.Text = "Select Category"
        '
        'tabRTF
        '
        Me.tabRTF.Appearance.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRTF.Appearance.Header.Options.UseFont = True
        Me.tabRTF.Controls.Add(Me.rtfEdit)
        Me.tabRTF.Name = "tabRTF"
        Me.tabRTF.PageVisible = False
        Me.tabRTF.Size = New System.Drawing.Size(1310, 642)
        Me.tabRTF.Text = "RTF"
        '
        'rtfEdit
        '
        Me.rtfEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfEdit.Location = New System.Drawing.Point(0, 0)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(1310, 642)
        Me.rtfEdit.TabIndex = 373
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbHelpGuide, Me.tbMeasureGuide, Me.tbSettingsGuide, Me.tbGuides, Me.tbDone, Me.tbSupport, Me.tbPrint, Me.lblScreen, Me.btnEUlA, Me.chkBrowser, Me.chkWMP})
        Me.barTools.MaxItemId = 27
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemSearchControl1, Me.RepositoryItemTextEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbGuides, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSupport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEUlA, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.chkBrowser, "", True, True, True, 24, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.chkWMP, "", False, True, True, 25, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Help"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'tbGuides
        '
        Me.tbGuides.Caption = "Help Guides"
        Me.tbGuides.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbGuides.Id = 5
        Me.tbGuides.ImageOptions.Image = CType(resources.GetObject("tbGuides.ImageOptions.Image"), System.Drawing.Image)
        Me.tbGuides.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGuides.ItemAppearance.Normal.Options.UseFont = True
        Me.tbGuides.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelpGuide, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbMeasureGuide, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSettingsGuide, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbGuides.Name = "tbGuides"
        '
        'tbHelpGuide
        '
        Me.tbHelpGuide.Caption = "Program Help Guide"
        Me.tbHelpGuide.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbHelpGuide.Id = 0
        Me.tbHelpGuide.ImageOptions.Image = CType(resources.GetObject("tbHelpGuide.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelpGuide.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelpGuide.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelpGuide.Name = "tbHelpGuide"
        Me.tbHelpGuide.Tag = ""
        '
        'tbMeasureGuide
        '
        Me.tbMeasureGuide.Caption = "Measuring/Fit Guide"
        Me.tbMeasureGuide.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbMeasureGuide.Id = 1
        Me.tbMeasureGuide.ImageOptions.Image = CType(resources.GetObject("tbMeasureGuide.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMeasureGuide.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbMeasureGuide.ItemAppearance.Normal.Options.UseFont = True
        Me.tbMeasureGuide.Name = "tbMeasureGuide"
        Me.tbMeasureGuide.Tag = ""
        '
        'tbSettingsGuide
        '
        Me.tbSettingsGuide.Caption = "Settings Guide"
        Me.tbSettingsGuide.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbSettingsGuide.Id = 2
        Me.tbSettingsGuide.ImageOptions.Image = CType(resources.GetObject("tbSettingsGuide.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSettingsGuide.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSettingsGuide.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSettingsGuide.Name = "tbSettingsGuide"
        Me.tbSettingsGuide.Tag = ""
        '
        'tbSupport
        '
        Me.tbSupport.Caption = "Support Ticket"
        Me.tbSupport.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSupport.Id = 8
        Me.tbSupport.ImageOptions.Image = CType(resources.GetObject("tbSupport.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSupport.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSupport.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSupport.Name = "tbSupport"
        Me.tbSupport.Tag = ""
        '
        'btnEUlA
        '
        Me.btnEUlA.Caption = "EULA"
        Me.btnEUlA.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnEUlA.Id = 21
        Me.btnEUlA.ImageOptions.Image = CType(resources.GetObject("btnEUlA.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEUlA.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEUlA.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEUlA.Name = "btnEUlA"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Enabled = False
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = ""
        '
        'chkBrowser
        '
        Me.chkBrowser.Caption = "Browser"
        Me.chkBrowser.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkBrowser.Edit = Me.RepositoryItemCheckEdit1
        Me.chkBrowser.Enabled = False
        Me.chkBrowser.Id = 25
        Me.chkBrowser.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBrowser.ItemAppearance.Normal.Options.UseFont = True
        Me.chkBrowser.ItemAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkBrowser.ItemAppearance.Pressed.Options.UseFont = True
        Me.chkBrowser.Name = "chkBrowser"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.RepositoryItemCheckEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'chkWMP
        '
        Me.chkWMP.Caption = "WMP"
        Me.chkWMP.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkWMP.Edit = Me.RepositoryItemCheckEdit2
        Me.chkWMP.Enabled = False
        Me.chkWMP.Id = 26
        Me.chkWMP.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkWMP.ItemAppearance.Normal.Options.UseFont = True
        Me.chkWMP.ItemAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.chkWMP.ItemAppearance.Pressed.Options.UseFont = True
        Me.chkWMP.Name = "chkWMP"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.RepositoryItemCheckEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'tbDone
        '
        Me.tbDone.Caption = "Done"
        Me.tbDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDone.Id = 6
        Me.tbDone.ImageOptions.Image = CType(resources.GetObject("tbDone.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDone.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDone.Name = "tbDone"
        Me.tbDone.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1326, 47)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 776)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1326, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 47)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 729)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1326, 47)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 729)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemSearchControl1
        '
        Me.RepositoryItemSearchControl1.AutoHeight = False
        Me.RepositoryItemSearchControl1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl1.Name = "RepositoryItemSearchControl1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl5, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1326, 729)
        Me.TableLayoutPanel1.TabIndex = 28
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.lblSepHorz)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1320, 24)
        Me.XtraScrollableControl5.TabIndex = 24
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1320, 2)
        Me.lblSepHorz.TabIndex = 24
        '
        'btnPrintHandbook
        '
        Me.btnPrintHandbook.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintHandbook.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintHandbook.Appearance.Options.UseBackColor = True
        Me.btnPrintHandbook.Appearance.Options.UseFont = True
        Me.btnPrintHandbook.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnPrintHandbook.Enabled = False
        Me.btnPrintHandbook.ImageOptions.Image = CType(resources.GetObject("btnPrintHandbook.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintHandbook.Location = New System.Drawing.Point(190, 1)
        Me.btnPrintHandbook.Name = "btnPrintHandbook"
        Me.btnPrintHandbook.Size = New System.Drawing.Size(114, 48)
        Me.btnPrintHandbook.TabIndex = 0
        Me.btnPrintHandbook.Text = "Help Guide"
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
        'frmHelp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1326, 776)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cameo v7 Help"
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabCenter.ResumeLayout(False)
        Me.tabHelp.ResumeLayout(False)
        CType(Me.XtraScrollableControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.XtraScrollableControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.XtraScrollableControl7.PerformLayout()
        CType(Me.cmbContents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHelpIndex.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.tabTutorials.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.XtraScrollableControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cmbLearning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabClasses.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.tabArticles.ResumeLayout(False)
        CType(Me.XtraScrollableControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.tabVideos.ResumeLayout(False)
        CType(Me.XtraScrollableControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.WPM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraScrollableControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.cmbVideos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRTF.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.XtraScrollableControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabHelp As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPrintHandbook As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents tabHelpIndex As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvIndex As System.Windows.Forms.TreeView
    Friend WithEvents webIndex As System.Windows.Forms.WebBrowser
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tbDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSupport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbGuides As DevExpress.XtraBars.BarSubItem
    Friend WithEvents tbHelpGuide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbMeasureGuide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSettingsGuide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabArticles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabVideos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents WPM1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents RepositoryItemSearchControl1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvVideos As System.Windows.Forms.TreeView
    Friend WithEvents tabCenter As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents webCenter As System.Windows.Forms.WebBrowser
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents tabRTF As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents webArticles As System.Windows.Forms.WebBrowser
    Friend WithEvents tvArticles As System.Windows.Forms.TreeView
    Friend WithEvents btnEUlA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tabTutorials As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents webLearning As System.Windows.Forms.WebBrowser
    Friend WithEvents tvLearning As System.Windows.Forms.TreeView
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbLearning As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tabClasses As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvClasses As System.Windows.Forms.TreeView
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents webClasses As System.Windows.Forms.WebBrowser
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents chkBrowser As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkWMP As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvContents As System.Windows.Forms.TreeView
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbContents As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents webContents As System.Windows.Forms.WebBrowser
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbVideos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents webSettings As System.Windows.Forms.WebBrowser
    Friend WithEvents tvSettings As System.Windows.Forms.TreeView
End Class
