<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCDesigner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCDesigner))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.navFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.navPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.galleryStyle = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient1 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.navPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.galleryOptions2 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient3 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.galleryOptions1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient2 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.galleryOptions3 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient4 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.pnlCAD3 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.pnlCAD2 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.scrollHeader = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.mnuGarments = New DevExpress.XtraBars.BarSubItem()
        Me.btnBlouses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDresses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJackets = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJumpsuits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkirts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSwimwear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToddlers = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInfants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAccessories = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.chkSort = New DevExpress.XtraBars.BarCheckItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDraft = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.sbSpacer = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navFrame.SuspendLayout()
        Me.navPage1.SuspendLayout()
        CType(Me.galleryStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galleryStyle.SuspendLayout()
        Me.navPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.galleryOptions2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galleryOptions2.SuspendLayout()
        CType(Me.galleryOptions1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galleryOptions1.SuspendLayout()
        CType(Me.galleryOptions3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.galleryOptions3.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.pnlCAD3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCAD3.SuspendLayout()
        CType(Me.pnlCAD2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCAD2.SuspendLayout()
        Me.scrollHeader.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.41207!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.58793!))
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.scrollHeader, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1619, 869)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.navFrame)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(15, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(820, 843)
        Me.XtraScrollableControl1.TabIndex = 183
        '
        'navFrame
        '
        Me.navFrame.AllowTransitionAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.navFrame.Controls.Add(Me.navPage1)
        Me.navFrame.Controls.Add(Me.navPage2)
        Me.navFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navFrame.Location = New System.Drawing.Point(0, 0)
        Me.navFrame.Name = "navFrame"
        Me.navFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.navPage1, Me.navPage2})
        Me.navFrame.SelectedPage = Me.navPage2
        Me.navFrame.Size = New System.Drawing.Size(820, 843)
        Me.navFrame.TabIndex = 187
        Me.navFrame.Text = "NavigationFrame1"
        '
        'navPage1
        '
        Me.navPage1.Controls.Add(Me.galleryStyle)
        Me.navPage1.Name = "navPage1"
        Me.navPage1.Size = New System.Drawing.Size(820, 843)
        '
        'galleryStyle
        '
        Me.galleryStyle.Controls.Add(Me.GalleryControlClient1)
        Me.galleryStyle.DesignGalleryGroupIndex = 0
        Me.galleryStyle.DesignGalleryItemIndex = 0
        Me.galleryStyle.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.galleryStyle.Gallery.Appearance.FilterPanelCaption.ForeColor = System.Drawing.Color.White
        Me.galleryStyle.Gallery.Appearance.FilterPanelCaption.Options.UseForeColor = True
        Me.galleryStyle.Gallery.Appearance.GroupCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryStyle.Gallery.Appearance.GroupCaption.Options.UseFont = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Disabled.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseFont = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseForeColor = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Normal.ForeColor = System.Drawing.Color.Black
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseForeColor = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Pressed.ForeColor = System.Drawing.Color.White
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.galleryStyle.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseForeColor = True
        Me.galleryStyle.Location = New System.Drawing.Point(0, 0)
        Me.galleryStyle.Margin = New System.Windows.Forms.Padding(2)
        Me.galleryStyle.Name = "galleryStyle"
        Me.galleryStyle.Size = New System.Drawing.Size(820, 843)
        Me.galleryStyle.TabIndex = 183
        Me.galleryStyle.Text = "GalleryControl1"
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = Me.galleryStyle
        Me.GalleryControlClient1.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient1.Margin = New System.Windows.Forms.Padding(2)
        Me.GalleryControlClient1.Size = New System.Drawing.Size(799, 839)
        '
        'navPage2
        '
        Me.navPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.navPage2.Name = "navPage2"
        Me.navPage2.Size = New System.Drawing.Size(820, 843)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.galleryOptions2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.galleryOptions1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.galleryOptions3, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(820, 843)
        Me.TableLayoutPanel2.TabIndex = 186
        '
        'galleryOptions2
        '
        Me.galleryOptions2.Controls.Add(Me.GalleryControlClient3)
        Me.galleryOptions2.DesignGalleryGroupIndex = 0
        Me.galleryOptions2.DesignGalleryItemIndex = 0
        Me.galleryOptions2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.galleryOptions2.Gallery.Appearance.FilterPanelCaption.ForeColor = System.Drawing.Color.White
        Me.galleryOptions2.Gallery.Appearance.FilterPanelCaption.Options.UseForeColor = True
        Me.galleryOptions2.Gallery.Appearance.GroupCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions2.Gallery.Appearance.GroupCaption.Options.UseFont = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Disabled.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseFont = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseForeColor = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Normal.ForeColor = System.Drawing.Color.Black
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseForeColor = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Pressed.ForeColor = System.Drawing.Color.White
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.galleryOptions2.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseForeColor = True
        Me.galleryOptions2.Location = New System.Drawing.Point(2, 283)
        Me.galleryOptions2.Margin = New System.Windows.Forms.Padding(2)
        Me.galleryOptions2.Name = "galleryOptions2"
        Me.galleryOptions2.Size = New System.Drawing.Size(816, 277)
        Me.galleryOptions2.TabIndex = 185
        Me.galleryOptions2.Text = "GalleryControl1"
        '
        'GalleryControlClient3
        '
        Me.GalleryControlClient3.GalleryControl = Me.galleryOptions2
        Me.GalleryControlClient3.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient3.Margin = New System.Windows.Forms.Padding(2)
        Me.GalleryControlClient3.Size = New System.Drawing.Size(795, 273)
        '
        'galleryOptions1
        '
        Me.galleryOptions1.Controls.Add(Me.GalleryControlClient2)
        Me.galleryOptions1.DesignGalleryGroupIndex = 0
        Me.galleryOptions1.DesignGalleryItemIndex = 0
        Me.galleryOptions1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.galleryOptions1.Gallery.Appearance.FilterPanelCaption.ForeColor = System.Drawing.Color.White
        Me.galleryOptions1.Gallery.Appearance.FilterPanelCaption.Options.UseForeColor = True
        Me.galleryOptions1.Gallery.Appearance.GroupCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions1.Gallery.Appearance.GroupCaption.Options.UseFont = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Disabled.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseFont = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseForeColor = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Normal.ForeColor = System.Drawing.Color.Black
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseForeColor = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Pressed.ForeColor = System.Drawing.Color.White
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.galleryOptions1.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseForeColor = True
        Me.galleryOptions1.Location = New System.Drawing.Point(2, 2)
        Me.galleryOptions1.Margin = New System.Windows.Forms.Padding(2)
        Me.galleryOptions1.Name = "galleryOptions1"
        Me.galleryOptions1.Size = New System.Drawing.Size(816, 277)
        Me.galleryOptions1.TabIndex = 184
        Me.galleryOptions1.Text = "GalleryControl1"
        '
        'GalleryControlClient2
        '
        Me.GalleryControlClient2.GalleryControl = Me.galleryOptions1
        Me.GalleryControlClient2.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient2.Margin = New System.Windows.Forms.Padding(2)
        Me.GalleryControlClient2.Size = New System.Drawing.Size(795, 273)
        '
        'galleryOptions3
        '
        Me.galleryOptions3.Controls.Add(Me.GalleryControlClient4)
        Me.galleryOptions3.DesignGalleryGroupIndex = 0
        Me.galleryOptions3.DesignGalleryItemIndex = 0
        Me.galleryOptions3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.galleryOptions3.Gallery.Appearance.FilterPanelCaption.ForeColor = System.Drawing.Color.White
        Me.galleryOptions3.Gallery.Appearance.FilterPanelCaption.Options.UseForeColor = True
        Me.galleryOptions3.Gallery.Appearance.GroupCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions3.Gallery.Appearance.GroupCaption.Options.UseFont = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Disabled.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Disabled.Options.UseFont = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseForeColor = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Normal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Normal.ForeColor = System.Drawing.Color.Black
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseForeColor = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Pressed.ForeColor = System.Drawing.Color.White
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.galleryOptions3.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseForeColor = True
        Me.galleryOptions3.Location = New System.Drawing.Point(2, 564)
        Me.galleryOptions3.Margin = New System.Windows.Forms.Padding(2)
        Me.galleryOptions3.Name = "galleryOptions3"
        Me.galleryOptions3.Size = New System.Drawing.Size(816, 277)
        Me.galleryOptions3.TabIndex = 186
        Me.galleryOptions3.Text = "galleryOptions3"
        '
        'GalleryControlClient4
        '
        Me.GalleryControlClient4.GalleryControl = Me.galleryOptions3
        Me.GalleryControlClient4.Location = New System.Drawing.Point(2, 2)
        Me.GalleryControlClient4.Margin = New System.Windows.Forms.Padding(2)
        Me.GalleryControlClient4.Size = New System.Drawing.Size(795, 273)
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.XtraScrollableControl4)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(841, 23)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(775, 843)
        Me.XtraScrollableControl2.TabIndex = 184
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.pnlCAD3)
        Me.XtraScrollableControl4.Controls.Add(Me.pnlCAD2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(775, 843)
        Me.XtraScrollableControl4.TabIndex = 125
        '
        'pnlCAD3
        '
        Me.pnlCAD3.AutoSize = True
        Me.pnlCAD3.Controls.Add(Me.CAD3)
        Me.pnlCAD3.Location = New System.Drawing.Point(387, 22)
        Me.pnlCAD3.Name = "pnlCAD3"
        Me.pnlCAD3.Size = New System.Drawing.Size(368, 415)
        Me.pnlCAD3.TabIndex = 122
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(364, 411)
        Me.CAD3.TabIndex = 0
        '
        'pnlCAD2
        '
        Me.pnlCAD2.AutoSize = True
        Me.pnlCAD2.Controls.Add(Me.CAD2)
        Me.pnlCAD2.Location = New System.Drawing.Point(13, 20)
        Me.pnlCAD2.Name = "pnlCAD2"
        Me.pnlCAD2.Size = New System.Drawing.Size(368, 415)
        Me.pnlCAD2.TabIndex = 123
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(364, 411)
        Me.CAD2.TabIndex = 0
        '
        'scrollHeader
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.scrollHeader, 3)
        Me.scrollHeader.Controls.Add(Me.lblSepHorz)
        Me.scrollHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollHeader.Location = New System.Drawing.Point(2, 2)
        Me.scrollHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.scrollHeader.Name = "scrollHeader"
        Me.scrollHeader.Size = New System.Drawing.Size(1615, 16)
        Me.scrollHeader.TabIndex = 185
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Margin = New System.Windows.Forms.Padding(2)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1615, 2)
        Me.lblSepHorz.TabIndex = 183
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(8, 845)
        Me.XtraScrollableControl3.TabIndex = 186
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Apply_16x16.png")
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbHome, Me.tbHelp, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnSwimwear, Me.btnSkirts, Me.btnAccessories, Me.btnBlouses, Me.btnBack, Me.btnPrint, Me.btnSave, Me.chkSort, Me.sbSpacer, Me.btnNext, Me.btnReset, Me.btnToddlers, Me.btnInfants, Me.btnDraft})
        Me.barTools.MaxItemId = 42
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReset, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.chkSort, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDraft)})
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
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnInfants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Tops"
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
        'btnSwimwear
        '
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 23
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        '
        'btnToddlers
        '
        Me.btnToddlers.Caption = "Toddlers"
        Me.btnToddlers.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnToddlers.Id = 39
        Me.btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToddlers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnToddlers.Tag = "15"
        '
        'btnInfants
        '
        Me.btnInfants.Caption = "Infants"
        Me.btnInfants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnInfants.Id = 40
        Me.btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInfants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfants.Name = "btnInfants"
        Me.btnInfants.Tag = "13"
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
        'btnReset
        '
        Me.btnReset.Caption = "Reset"
        Me.btnReset.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnReset.Id = 38
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReset.Name = "btnReset"
        '
        'btnBack
        '
        Me.btnBack.Caption = "Previous Option "
        Me.btnBack.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnBack.Enabled = False
        Me.btnBack.Id = 31
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        '
        'btnNext
        '
        Me.btnNext.Caption = "Next Option"
        Me.btnNext.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Bottom
        Me.btnNext.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNext.Id = 37
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNext.Name = "btnNext"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 34
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = "tbSave"
        '
        'chkSort
        '
        Me.chkSort.Caption = "Sort"
        Me.chkSort.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.chkSort.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkSort.Id = 35
        Me.chkSort.ImageOptions.Image = CType(resources.GetObject("chkSort.ImageOptions.Image"), System.Drawing.Image)
        Me.chkSort.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSort.ItemAppearance.Normal.Options.UseFont = True
        Me.chkSort.Name = "chkSort"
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
        'btnDraft
        '
        Me.btnDraft.Caption = "Draft"
        Me.btnDraft.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDraft.Id = 41
        Me.btnDraft.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDraft.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDraft.Name = "btnDraft"
        Me.btnDraft.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(2)
        Me.barDockControlTop.Size = New System.Drawing.Size(1619, 48)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 917)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(2)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1619, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 48)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(2)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 869)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1619, 48)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(2)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 869)
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.Tag = "tbPrint"
        Me.btnPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPrint.Id = 33
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'sbSpacer
        '
        Me.sbSpacer.Caption = "     "
        Me.sbSpacer.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.sbSpacer.Id = 36
        Me.sbSpacer.Name = "sbSpacer"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmCDesigner
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1619, 917)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmCDesigner"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Children's Technical Drawings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navFrame.ResumeLayout(False)
        Me.navPage1.ResumeLayout(False)
        CType(Me.galleryStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galleryStyle.ResumeLayout(False)
        Me.navPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.galleryOptions2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galleryOptions2.ResumeLayout(False)
        CType(Me.galleryOptions1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galleryOptions1.ResumeLayout(False)
        CType(Me.galleryOptions3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.galleryOptions3.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.PerformLayout()
        CType(Me.pnlCAD3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCAD3.ResumeLayout(False)
        CType(Me.pnlCAD2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCAD2.ResumeLayout(False)
        Me.scrollHeader.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents galleryStyle As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents scrollHeader As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents galleryOptions2 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient3 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents galleryOptions1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient2 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents galleryOptions3 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient4 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents navPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents navPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents mnuGarments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnBlouses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDresses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJackets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJumpsuits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSwimwear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkirts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAccessories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkSort As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents sbSpacer As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnToddlers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents pnlCAD3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents pnlCAD2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents btnDraft As DevExpress.XtraBars.BarButtonItem
End Class
