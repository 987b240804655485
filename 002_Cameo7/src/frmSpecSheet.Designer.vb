<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecSheet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecSheet))
        Me.tabImage = New DevExpress.XtraTab.XtraTabControl()
        Me.tabFront = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear1 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.btnOpen1 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabBack = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen2 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.tabDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.btnClear3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen3 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto3 = New System.Windows.Forms.PictureBox()
        Me.tblSpecs = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtNotes = New FocusedTextBox.FocusedTextBox()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtDateCreated = New FocusedTextBox.FocusedTextBox()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkPatternsPic = New DevExpress.XtraEditors.CheckEdit()
        Me.barStatus = New DevExpress.XtraBars.BarManager(Me.components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.lblStyleNum = New DevExpress.XtraBars.BarStaticItem()
        Me.lblGarmentType = New DevExpress.XtraBars.BarStaticItem()
        Me.lblSizeRange = New DevExpress.XtraBars.BarStaticItem()
        Me.lblBaseSize = New DevExpress.XtraBars.BarStaticItem()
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
        CType(Me.tblSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.chkPatternsPic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tabImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabImage.Location = New System.Drawing.Point(1020, 57)
        Me.tabImage.Name = "tabImage"
        Me.tabImage.SelectedTabPage = Me.tabFront
        Me.tabImage.Size = New System.Drawing.Size(424, 529)
        Me.tabImage.TabIndex = 325
        Me.tabImage.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFront, Me.tabBack, Me.tabDetails})
        '
        'tabFront
        '
        Me.tabFront.Controls.Add(Me.btnClear1)
        Me.tabFront.Controls.Add(Me.picPhoto1)
        Me.tabFront.Controls.Add(Me.btnOpen1)
        Me.tabFront.Name = "tabFront"
        Me.tabFront.Size = New System.Drawing.Size(422, 490)
        Me.tabFront.Text = "Front View"
        '
        'btnClear1
        '
        Me.btnClear1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.Appearance.Options.UseBackColor = True
        Me.btnClear1.Appearance.Options.UseFont = True
        Me.btnClear1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnClear1.ImageOptions.Image = CType(resources.GetObject("btnClear1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear1.Location = New System.Drawing.Point(330, 17)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(32, 32)
        Me.btnClear1.TabIndex = 354
        Me.btnClear1.Tag = "1"
        Me.btnClear1.Text = ControlChars.NewLine
        Me.btnClear1.ToolTip = "Clear Photo"
        '
        'picPhoto1
        '
        Me.picPhoto1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto1.Location = New System.Drawing.Point(16, 70)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(346, 389)
        Me.picPhoto1.TabIndex = 1
        Me.picPhoto1.TabStop = False
        '
        'btnOpen1
        '
        Me.btnOpen1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen1.Appearance.Options.UseBackColor = True
        Me.btnOpen1.Appearance.Options.UseFont = True
        Me.btnOpen1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnOpen1.ImageOptions.Image = CType(resources.GetObject("btnOpen1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen1.Location = New System.Drawing.Point(282, 17)
        Me.btnOpen1.Name = "btnOpen1"
        Me.btnOpen1.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen1.TabIndex = 353
        Me.btnOpen1.Tag = "1"
        Me.btnOpen1.Text = ControlChars.NewLine
        Me.btnOpen1.ToolTip = "Open Photo"
        '
        'tabBack
        '
        Me.tabBack.Controls.Add(Me.btnClear2)
        Me.tabBack.Controls.Add(Me.btnOpen2)
        Me.tabBack.Controls.Add(Me.picPhoto2)
        Me.tabBack.Name = "tabBack"
        Me.tabBack.Size = New System.Drawing.Size(422, 490)
        Me.tabBack.Tag = "0"
        Me.tabBack.Text = "BackView"
        '
        'btnClear2
        '
        Me.btnClear2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.Appearance.Options.UseBackColor = True
        Me.btnClear2.Appearance.Options.UseFont = True
        Me.btnClear2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnClear2.ImageOptions.Image = CType(resources.GetObject("btnClear2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear2.Location = New System.Drawing.Point(330, 17)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(32, 32)
        Me.btnClear2.TabIndex = 345
        Me.btnClear2.Tag = "2"
        Me.btnClear2.Text = ControlChars.NewLine
        Me.btnClear2.ToolTip = "Clear Photo"
        '
        'btnOpen2
        '
        Me.btnOpen2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen2.Appearance.Options.UseBackColor = True
        Me.btnOpen2.Appearance.Options.UseFont = True
        Me.btnOpen2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnOpen2.ImageOptions.Image = CType(resources.GetObject("btnOpen2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen2.Location = New System.Drawing.Point(282, 17)
        Me.btnOpen2.Name = "btnOpen2"
        Me.btnOpen2.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen2.TabIndex = 344
        Me.btnOpen2.Tag = "2"
        Me.btnOpen2.Text = ControlChars.NewLine
        Me.btnOpen2.ToolTip = "Open Photo"
        '
        'picPhoto2
        '
        Me.picPhoto2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto2.Location = New System.Drawing.Point(16, 70)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(346, 395)
        Me.picPhoto2.TabIndex = 1
        Me.picPhoto2.TabStop = False
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.btnClear3)
        Me.tabDetails.Controls.Add(Me.btnOpen3)
        Me.tabDetails.Controls.Add(Me.picPhoto3)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(422, 490)
        Me.tabDetails.Text = "Details"
        '
        'btnClear3
        '
        Me.btnClear3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear3.Appearance.Options.UseBackColor = True
        Me.btnClear3.Appearance.Options.UseFont = True
        Me.btnClear3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnClear3.ImageOptions.Image = CType(resources.GetObject("btnClear3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear3.Location = New System.Drawing.Point(330, 17)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(32, 32)
        Me.btnClear3.TabIndex = 345
        Me.btnClear3.Tag = "3"
        Me.btnClear3.Text = ControlChars.NewLine
        Me.btnClear3.ToolTip = "Clear Photo"
        '
        'btnOpen3
        '
        Me.btnOpen3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen3.Appearance.Options.UseBackColor = True
        Me.btnOpen3.Appearance.Options.UseFont = True
        Me.btnOpen3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnOpen3.ImageOptions.Image = CType(resources.GetObject("btnOpen3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpen3.Location = New System.Drawing.Point(282, 17)
        Me.btnOpen3.Name = "btnOpen3"
        Me.btnOpen3.Size = New System.Drawing.Size(32, 32)
        Me.btnOpen3.TabIndex = 344
        Me.btnOpen3.Tag = "3"
        Me.btnOpen3.Text = ControlChars.NewLine
        Me.btnOpen3.ToolTip = "Open Photo"
        '
        'picPhoto3
        '
        Me.picPhoto3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto3.Location = New System.Drawing.Point(16, 70)
        Me.picPhoto3.Name = "picPhoto3"
        Me.picPhoto3.Size = New System.Drawing.Size(346, 395)
        Me.picPhoto3.TabIndex = 1
        Me.picPhoto3.TabStop = False
        '
        'tblSpecs
        '
        Me.tblSpecs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSpecs.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblSpecs.Location = New System.Drawing.Point(3, 57)
        Me.tblSpecs.MainView = Me.GridView1
        Me.tblSpecs.Name = "tblSpecs"
        Me.TableLayoutPanel1.SetRowSpan(Me.tblSpecs, 2)
        Me.tblSpecs.Size = New System.Drawing.Size(1011, 706)
        Me.tblSpecs.TabIndex = 0
        Me.tblSpecs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.tblSpecs
        Me.GridView1.Name = "GridView1"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 61)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1632, 763)
        Me.XtraScrollableControl2.TabIndex = 327
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 430.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tblSpecs, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabImage, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl4, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 177.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1447, 766)
        Me.TableLayoutPanel1.TabIndex = 326
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(1020, 592)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(424, 171)
        Me.GroupControl1.TabIndex = 344
        Me.GroupControl1.Text = "Notes"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.txtNotes)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(420, 135)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'txtNotes
        '
        Me.txtNotes.CharacterOnly = False
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNotes.EnterKey = False
        Me.txtNotes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(0, 0)
        Me.txtNotes.Mandatory = False
        Me.txtNotes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.NumericOnly = False
        Me.txtNotes.ReplaceApostrophe = False
        Me.txtNotes.ReplaceChar = False
        Me.txtNotes.Size = New System.Drawing.Size(420, 135)
        Me.txtNotes.TabIndex = 303
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.txtDateCreated)
        Me.XtraScrollableControl3.Controls.Add(Me.rtfEdit)
        Me.XtraScrollableControl3.Controls.Add(Me.Label14)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(1011, 48)
        Me.XtraScrollableControl3.TabIndex = 345
        '
        'txtDateCreated
        '
        Me.txtDateCreated.CharacterOnly = False
        Me.txtDateCreated.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDateCreated.EnterKey = True
        Me.txtDateCreated.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreated.ForeColor = System.Drawing.Color.Black
        Me.txtDateCreated.Location = New System.Drawing.Point(157, 15)
        Me.txtDateCreated.Mandatory = False
        Me.txtDateCreated.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDateCreated.Name = "txtDateCreated"
        Me.txtDateCreated.NumericOnly = False
        Me.txtDateCreated.ReplaceApostrophe = True
        Me.txtDateCreated.ReplaceChar = False
        Me.txtDateCreated.Size = New System.Drawing.Size(123, 27)
        Me.txtDateCreated.TabIndex = 387
        Me.txtDateCreated.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(648, 6)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(61, 28)
        Me.rtfEdit.TabIndex = 383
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEditor, Me.btnDone, Me.btnBack, Me.btnSave, Me.btnDelete, Me.btnAdd, Me.btnPrint, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAdd, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnEditor, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Spec Sheets"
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
        'btnAdd
        '
        Me.btnAdd.Caption = "Add"
        Me.btnAdd.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnAdd.Id = 10
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAdd.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Tag = ""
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1632, 61)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 824)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1632, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 61)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 763)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1632, 61)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 763)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 17)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 25)
        Me.Label14.TabIndex = 381
        Me.Label14.Text = "Report Date:"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.chkPatternsPic)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(1020, 3)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(424, 48)
        Me.XtraScrollableControl4.TabIndex = 346
        '
        'chkPatternsPic
        '
        Me.chkPatternsPic.EditValue = True
        Me.chkPatternsPic.Location = New System.Drawing.Point(5, 16)
        Me.chkPatternsPic.Name = "chkPatternsPic"
        Me.chkPatternsPic.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPatternsPic.Properties.Appearance.Options.UseFont = True
        Me.chkPatternsPic.Properties.Caption = "Include patterns image"
        Me.chkPatternsPic.Size = New System.Drawing.Size(259, 22)
        Me.chkPatternsPic.TabIndex = 377
        Me.chkPatternsPic.Tag = "0"
        '
        'barStatus
        '
        Me.barStatus.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.barStatus.Controller = Me.BarAndDockingController1
        Me.barStatus.DockControls.Add(Me.barDockControlTop)
        Me.barStatus.DockControls.Add(Me.barDockControlBottom)
        Me.barStatus.DockControls.Add(Me.barDockControlLeft)
        Me.barStatus.DockControls.Add(Me.barDockControlRight)
        Me.barStatus.Form = Me
        Me.barStatus.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblStyleNum, Me.lblGarmentType, Me.lblSizeRange, Me.lblBaseSize})
        Me.barStatus.MaxItemId = 13
        '
        'StatusBar
        '
        Me.StatusBar.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar.BarAppearance.Normal.Options.UseFont = True
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblStyleNum), New DevExpress.XtraBars.LinkPersistInfo(Me.lblGarmentType), New DevExpress.XtraBars.LinkPersistInfo(Me.lblSizeRange), New DevExpress.XtraBars.LinkPersistInfo(Me.lblBaseSize)})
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
        Me.lblGarmentType.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblGarmentType.ItemAppearance.Normal.Options.UseFont = True
        Me.lblGarmentType.Name = "lblGarmentType"
        '
        'lblSizeRange
        '
        Me.lblSizeRange.Caption = "Size Range:"
        Me.lblSizeRange.Id = 11
        Me.lblSizeRange.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblSizeRange.ItemAppearance.Normal.Options.UseFont = True
        Me.lblSizeRange.Name = "lblSizeRange"
        '
        'lblBaseSize
        '
        Me.lblBaseSize.Caption = "Base Size:"
        Me.lblBaseSize.Id = 12
        Me.lblBaseSize.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.lblBaseSize.ItemAppearance.Normal.Options.UseFont = True
        Me.lblBaseSize.Name = "lblBaseSize"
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
        Me.barDockControlTop.Manager = Me.barStatus
        Me.barDockControlTop.Size = New System.Drawing.Size(1632, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 824)
        Me.barDockControlBottom.Manager = Me.barStatus
        Me.barDockControlBottom.Size = New System.Drawing.Size(1632, 45)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.barStatus
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 824)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1632, 0)
        Me.barDockControlRight.Manager = Me.barStatus
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 824)
        '
        'btnNew
        '
        Me.btnNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Appearance.Options.UseBackColor = True
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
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
        'frmSpecSheet
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1632, 869)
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
        Me.Name = "frmSpecSheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Specification Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tabImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabImage.ResumeLayout(False)
        Me.tabFront.ResumeLayout(False)
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBack.ResumeLayout(False)
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetails.ResumeLayout(False)
        CType(Me.picPhoto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSpecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.chkPatternsPic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabImage As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabBack As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents picPhoto1 As PictureBox
    Friend WithEvents tabFront As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents picPhoto2 As PictureBox
    Friend WithEvents picPhoto3 As PictureBox
    Friend WithEvents tblSpecs As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents barStatus As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents lblStyleNum As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblGarmentType As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblSizeRange As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblBaseSize As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tabDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtNotes As FocusedTextBox.FocusedTextBox
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label14 As Label
    Friend WithEvents chkPatternsPic As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents txtDateCreated As FocusedTextBox.FocusedTextBox
    Friend WithEvents CD1 As OpenFileDialog
End Class
