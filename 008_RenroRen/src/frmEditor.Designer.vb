Partial Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditor))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.mnuFile = New DevExpress.XtraBars.BarSubItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMerge = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaveAs = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintMarks = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpenFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuEdit = New DevExpress.XtraBars.BarSubItem()
        Me.btnUndo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnErase = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEraseInvalid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectAdjoining = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectCrossing = New DevExpress.XtraBars.BarButtonItem()
        Me.btnColorSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReverseSelect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectionFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObjectFilter = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuCreate = New DevExpress.XtraBars.BarSubItem()
        Me.btnLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCircle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContinuousCurve = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCurve = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRectangle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnText = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSpec = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPoint = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuTools = New DevExpress.XtraBars.BarSubItem()
        Me.btnAlign = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopyRadial = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipH = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIntersect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLocateMid = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLocatePt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMirror = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMovePoint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOffset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotateAngle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotateUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnScale = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBreak = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSegment = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSquareLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStretch = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuZooms = New DevExpress.XtraBars.BarSubItem()
        Me.btnZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomWindow = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomIn = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomOut = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomPrevious = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomSelected = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.btnChange = New DevExpress.XtraBars.BarButtonItem()
        Me.btnObjectInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMatch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnResetObjects = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUngroup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnQuickChange = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuUtilities = New DevExpress.XtraBars.BarSubItem()
        Me.btnConstPt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnResetDocker = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.sbSpacer1 = New DevExpress.XtraBars.BarStaticItem()
        Me.txtCalc = New DevExpress.XtraBars.BarStaticItem()
        Me.btnCalcEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.btnUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.SideToolbar = New DevExpress.XtraBars.Bar()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.sbDrawingName = New DevExpress.XtraBars.BarStaticItem()
        Me.sbSpacer3 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbColorEdit = New DevExpress.XtraBars.BarEditItem()
        Me.ricboColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbcboStyle = New DevExpress.XtraBars.BarEditItem()
        Me.ricboStyle = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbcboWidth = New DevExpress.XtraBars.BarEditItem()
        Me.ricboWidth = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imgStatusList = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnUngroupOverride = New DevExpress.XtraBars.BarButtonItem()
        Me.ricboLineType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.SD1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboLineType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.SideToolbar, Me.Bar4, Me.Bar1, Me.Bar3, Me.Bar6})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("File", New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")), New DevExpress.XtraBars.BarManagerCategory("Edit", New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")), New DevExpress.XtraBars.BarManagerCategory("Create", New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")), New DevExpress.XtraBars.BarManagerCategory("Zooms", New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")), New DevExpress.XtraBars.BarManagerCategory("Utilities", New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")), New DevExpress.XtraBars.BarManagerCategory("Help", New System.Guid("27e395d1-3c1d-4e11-9942-089541ea2be1")), New DevExpress.XtraBars.BarManagerCategory("Status Bar", New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")), New DevExpress.XtraBars.BarManagerCategory("Objects", New System.Guid("6761351e-2f72-42a7-9bd3-df1f46231de5"))})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.imgStatusList
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuFile, Me.mnuEdit, Me.mnuCreate, Me.mnuTools, Me.btnBreak, Me.mnuZooms, Me.mnuUtilities, Me.btnNew, Me.btnOpen, Me.btnMerge, Me.btnSave, Me.btnSaveAs, Me.btnPrint, Me.btnOpenFolder, Me.btnExit, Me.btnUndo, Me.btnSelectAdjoining, Me.btnSelectAll, Me.btnSelectCrossing, Me.btnColorSelect, Me.btnLine, Me.btnArc, Me.btnCircle, Me.btnContinuousCurve, Me.btnCurve, Me.btnRectangle, Me.btnText, Me.btnSpec, Me.btnCopy, Me.btnCopyRadial, Me.btnFlipH, Me.btnFlipV, Me.btnLocateMid, Me.btnLocatePt, Me.btnMirror, Me.btnMovePoint, Me.btnRotate, Me.btnRotateAngle, Me.btnRotateUnits, Me.btnScale, Me.btnSegment, Me.btnSquareLine, Me.btnZoomAll, Me.btnZoomWindow, Me.btnZoomIn, Me.btnZoomOut, Me.btnZoomPrevious, Me.btnZoomSelected, Me.btnConstPt, Me.btnChange, Me.btnGroup, Me.btnUngroup, Me.btnHelp, Me.btnUnits, Me.btnObjectInfo, Me.sbDrawingName, Me.sbSpacer1, Me.sbSpacer3, Me.sbColorEdit, Me.BarStaticItem1, Me.sbcboStyle, Me.BarStaticItem2, Me.sbcboWidth, Me.btnPoint, Me.txtCalc, Me.btnCalcEdit, Me.btnContLine, Me.btnSettings, Me.btnSelectionFilter, Me.btnObjectFilter, Me.btnStretch, Me.btnIntersect, Me.btnOffset, Me.btnAlign, Me.btnReverseSelect, Me.btnUngroupOverride, Me.btnErase, Me.btnPrintMarks, Me.btnResetDocker, Me.btnEraseInvalid, Me.btnHome, Me.btnMatch, Me.btnPan, Me.BarSubItem1, Me.btnResetObjects, Me.btnQuickChange})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 228
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricboColor, Me.ricboStyle, Me.ricboWidth, Me.ricboLineType, Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.RepositoryItemCheckEdit1})
        Me.BarManager1.StatusBar = Me.Bar4
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.BarAppearance.Normal.Options.UseFont = True
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuFile), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuCreate), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTools), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuZooms), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuUtilities), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.txtCalc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCalcEdit), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUnits, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'mnuFile
        '
        Me.mnuFile.Caption = "&File"
        Me.mnuFile.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.mnuFile.Id = 0
        Me.mnuFile.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuFile.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.btnNew, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMerge), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSaveAs), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintMarks), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpenFolder, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHome), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExit)})
        Me.mnuFile.Name = "mnuFile"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnNew.Id = 12
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.ShortcutKeyDisplayString = "Ctrl+N"
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnOpen.Id = 13
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.ShortcutKeyDisplayString = "Ctrl+O"
        '
        'btnMerge
        '
        Me.btnMerge.Caption = "Merge"
        Me.btnMerge.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnMerge.Id = 14
        Me.btnMerge.ImageOptions.Image = CType(resources.GetObject("btnMerge.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMerge.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMerge.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.ShortcutKeyDisplayString = "FM"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnSave.Id = 15
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShortcutKeyDisplayString = "Ctrl+S"
        '
        'btnSaveAs
        '
        Me.btnSaveAs.Caption = "Save As"
        Me.btnSaveAs.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnSaveAs.Id = 16
        Me.btnSaveAs.ImageOptions.Image = CType(resources.GetObject("btnSaveAs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveAs.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSaveAs.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSaveAs.Name = "btnSaveAs"
        Me.btnSaveAs.ShortcutKeyDisplayString = "FA"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print/Plot"
        Me.btnPrint.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnPrint.Id = 158
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShortcutKeyDisplayString = "Ctrl+P"
        '
        'btnPrintMarks
        '
        Me.btnPrintMarks.Caption = "Print Registration Marks - ON"
        Me.btnPrintMarks.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnPrintMarks.Id = 193
        Me.btnPrintMarks.ImageOptions.Image = CType(resources.GetObject("btnPrintMarks.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintMarks.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrintMarks.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrintMarks.Name = "btnPrintMarks"
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.Caption = "Open Folder in Windows Explorer"
        Me.btnOpenFolder.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnOpenFolder.Id = 148
        Me.btnOpenFolder.ImageOptions.Image = CType(resources.GetObject("btnOpenFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenFolder.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpenFolder.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpenFolder.Name = "btnOpenFolder"
        '
        'btnHome
        '
        Me.btnHome.Caption = "Home Screen"
        Me.btnHome.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnHome.Id = 222
        Me.btnHome.ImageOptions.Image = CType(resources.GetObject("btnHome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHome.Name = "btnHome"
        '
        'btnExit
        '
        Me.btnExit.Caption = "Exit Line for Line"
        Me.btnExit.CategoryGuid = New System.Guid("19b617e5-8bdd-414e-beb2-138a4ed19fe3")
        Me.btnExit.Id = 21
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnExit.ItemAppearance.Normal.Options.UseFont = True
        Me.btnExit.Name = "btnExit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Caption = "&Edit"
        Me.mnuEdit.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.mnuEdit.Id = 1
        Me.mnuEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuEdit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnErase), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEraseInvalid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectAdjoining, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectCrossing), New DevExpress.XtraBars.LinkPersistInfo(Me.btnColorSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReverseSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectionFilter, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnObjectFilter)})
        Me.mnuEdit.Name = "mnuEdit"
        '
        'btnUndo
        '
        Me.btnUndo.Caption = "Undo"
        Me.btnUndo.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnUndo.Id = 22
        Me.btnUndo.ImageOptions.Image = CType(resources.GetObject("btnUndo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUndo.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUndo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.ShortcutKeyDisplayString = "Ctrl+Z"
        '
        'btnErase
        '
        Me.btnErase.Caption = "Delete"
        Me.btnErase.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnErase.Id = 191
        Me.btnErase.ImageOptions.Image = CType(resources.GetObject("btnErase.ImageOptions.Image"), System.Drawing.Image)
        Me.btnErase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnErase.ItemAppearance.Normal.Options.UseFont = True
        Me.btnErase.Name = "btnErase"
        Me.btnErase.ShortcutKeyDisplayString = "ER"
        '
        'btnEraseInvalid
        '
        Me.btnEraseInvalid.Caption = "Delete Invalid Objects"
        Me.btnEraseInvalid.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnEraseInvalid.Id = 197
        Me.btnEraseInvalid.ImageOptions.Image = CType(resources.GetObject("btnEraseInvalid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEraseInvalid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnEraseInvalid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEraseInvalid.Name = "btnEraseInvalid"
        Me.btnEraseInvalid.ShortcutKeyDisplayString = "DI"
        '
        'btnSelectAdjoining
        '
        Me.btnSelectAdjoining.Caption = "Select Adjoining"
        Me.btnSelectAdjoining.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectAdjoining.Id = 164
        Me.btnSelectAdjoining.ImageOptions.Image = CType(resources.GetObject("btnSelectAdjoining.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectAdjoining.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectAdjoining.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectAdjoining.Name = "btnSelectAdjoining"
        Me.btnSelectAdjoining.ShortcutKeyDisplayString = "SJ"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Caption = "Select All"
        Me.btnSelectAll.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectAll.Id = 23
        Me.btnSelectAll.ImageOptions.Image = CType(resources.GetObject("btnSelectAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.ShortcutKeyDisplayString = "SA"
        '
        'btnSelectCrossing
        '
        Me.btnSelectCrossing.Caption = "Select Crossing"
        Me.btnSelectCrossing.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectCrossing.Id = 24
        Me.btnSelectCrossing.ImageOptions.Image = CType(resources.GetObject("btnSelectCrossing.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectCrossing.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectCrossing.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectCrossing.Name = "btnSelectCrossing"
        Me.btnSelectCrossing.ShortcutKeyDisplayString = "SC"
        '
        'btnColorSelect
        '
        Me.btnColorSelect.Caption = "Color Select"
        Me.btnColorSelect.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnColorSelect.Id = 25
        Me.btnColorSelect.ImageOptions.Image = CType(resources.GetObject("btnColorSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnColorSelect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnColorSelect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnColorSelect.Name = "btnColorSelect"
        Me.btnColorSelect.ShortcutKeyDisplayString = "CS"
        '
        'btnReverseSelect
        '
        Me.btnReverseSelect.Caption = "Reverse Selection"
        Me.btnReverseSelect.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnReverseSelect.Id = 175
        Me.btnReverseSelect.ImageOptions.Image = CType(resources.GetObject("btnReverseSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverseSelect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnReverseSelect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReverseSelect.Name = "btnReverseSelect"
        Me.btnReverseSelect.ShortcutKeyDisplayString = "RS"
        '
        'btnSelectionFilter
        '
        Me.btnSelectionFilter.Caption = "Selection Filter"
        Me.btnSelectionFilter.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnSelectionFilter.Id = 161
        Me.btnSelectionFilter.ImageOptions.Image = CType(resources.GetObject("btnSelectionFilter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelectionFilter.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSelectionFilter.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelectionFilter.Name = "btnSelectionFilter"
        Me.btnSelectionFilter.ShortcutKeyDisplayString = "SF"
        '
        'btnObjectFilter
        '
        Me.btnObjectFilter.Caption = "Object Selection Filter"
        Me.btnObjectFilter.CategoryGuid = New System.Guid("1f585453-689c-423a-b5c0-248748cb9fb1")
        Me.btnObjectFilter.Id = 162
        Me.btnObjectFilter.ImageOptions.Image = CType(resources.GetObject("btnObjectFilter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObjectFilter.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnObjectFilter.ItemAppearance.Normal.Options.UseFont = True
        Me.btnObjectFilter.Name = "btnObjectFilter"
        Me.btnObjectFilter.ShortcutKeyDisplayString = "BF"
        '
        'mnuCreate
        '
        Me.mnuCreate.Caption = "&Create"
        Me.mnuCreate.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.mnuCreate.Id = 2
        Me.mnuCreate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuCreate.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuCreate.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCircle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnContLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnContinuousCurve), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCurve), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRectangle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnText, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSpec), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPoint)})
        Me.mnuCreate.Name = "mnuCreate"
        '
        'btnLine
        '
        Me.btnLine.Caption = "Line"
        Me.btnLine.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnLine.Id = 30
        Me.btnLine.ImageOptions.Image = CType(resources.GetObject("btnLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLine.Name = "btnLine"
        Me.btnLine.ShortcutKeyDisplayString = "LI"
        '
        'btnArc
        '
        Me.btnArc.Caption = "Arc"
        Me.btnArc.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnArc.Id = 34
        Me.btnArc.ImageOptions.Image = CType(resources.GetObject("btnArc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnArc.ItemAppearance.Normal.Options.UseFont = True
        Me.btnArc.Name = "btnArc"
        Me.btnArc.ShortcutKeyDisplayString = "AR"
        '
        'btnCircle
        '
        Me.btnCircle.Caption = "Circle"
        Me.btnCircle.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnCircle.Id = 35
        Me.btnCircle.ImageOptions.Image = CType(resources.GetObject("btnCircle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCircle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCircle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCircle.Name = "btnCircle"
        Me.btnCircle.ShortcutKeyDisplayString = "CI"
        '
        'btnContLine
        '
        Me.btnContLine.Caption = "Continuous Line"
        Me.btnContLine.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnContLine.Id = 154
        Me.btnContLine.ImageOptions.Image = CType(resources.GetObject("btnContLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnContLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnContLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnContLine.Name = "btnContLine"
        Me.btnContLine.ShortcutKeyDisplayString = "CL"
        '
        'btnContinuousCurve
        '
        Me.btnContinuousCurve.Caption = "Continuous Curve"
        Me.btnContinuousCurve.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnContinuousCurve.Id = 37
        Me.btnContinuousCurve.ImageOptions.Image = CType(resources.GetObject("btnContinuousCurve.ImageOptions.Image"), System.Drawing.Image)
        Me.btnContinuousCurve.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnContinuousCurve.ItemAppearance.Normal.Options.UseFont = True
        Me.btnContinuousCurve.Name = "btnContinuousCurve"
        Me.btnContinuousCurve.ShortcutKeyDisplayString = "CC"
        '
        'btnCurve
        '
        Me.btnCurve.Caption = "Curve"
        Me.btnCurve.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnCurve.Id = 38
        Me.btnCurve.ImageOptions.Image = CType(resources.GetObject("btnCurve.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCurve.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCurve.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCurve.Name = "btnCurve"
        Me.btnCurve.ShortcutKeyDisplayString = "CV"
        '
        'btnRectangle
        '
        Me.btnRectangle.Caption = "Rectangle"
        Me.btnRectangle.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnRectangle.Id = 39
        Me.btnRectangle.ImageOptions.Image = CType(resources.GetObject("btnRectangle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRectangle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRectangle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRectangle.Name = "btnRectangle"
        Me.btnRectangle.ShortcutKeyDisplayString = "RE"
        '
        'btnText
        '
        Me.btnText.Caption = "Text"
        Me.btnText.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnText.Id = 40
        Me.btnText.ImageOptions.Image = CType(resources.GetObject("btnText.ImageOptions.Image"), System.Drawing.Image)
        Me.btnText.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnText.ItemAppearance.Normal.Options.UseFont = True
        Me.btnText.Name = "btnText"
        Me.btnText.ShortcutKeyDisplayString = "TE"
        '
        'btnSpec
        '
        Me.btnSpec.Caption = "Specification"
        Me.btnSpec.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnSpec.Id = 41
        Me.btnSpec.ImageOptions.Image = CType(resources.GetObject("btnSpec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSpec.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSpec.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSpec.Name = "btnSpec"
        Me.btnSpec.ShortcutKeyDisplayString = "SK"
        '
        'btnPoint
        '
        Me.btnPoint.Caption = "Point"
        Me.btnPoint.CategoryGuid = New System.Guid("dc45e00a-bd6b-436d-9763-7e016e48c67e")
        Me.btnPoint.Id = 140
        Me.btnPoint.ImageOptions.Image = CType(resources.GetObject("btnPoint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPoint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPoint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPoint.Name = "btnPoint"
        Me.btnPoint.ShortcutKeyDisplayString = "PO"
        '
        'mnuTools
        '
        Me.mnuTools.Caption = "&Tools"
        Me.mnuTools.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.mnuTools.Id = 3
        Me.mnuTools.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuTools.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlign, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopyRadial), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIntersect, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocateMid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocatePt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMirror, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMovePoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOffset), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateUnits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBreak), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSegment), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSquareLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStretch)})
        Me.mnuTools.Name = "mnuTools"
        '
        'btnAlign
        '
        Me.btnAlign.Caption = "Align"
        Me.btnAlign.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnAlign.Id = 42
        Me.btnAlign.ImageOptions.Image = CType(resources.GetObject("btnAlign.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlign.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAlign.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlign.Name = "btnAlign"
        Me.btnAlign.ShortcutKeyDisplayString = "AL"
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Copy Objects"
        Me.btnCopy.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnCopy.Id = 43
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCopy.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.ShortcutKeyDisplayString = "CO"
        '
        'btnCopyRadial
        '
        Me.btnCopyRadial.Caption = "Copy Radial"
        Me.btnCopyRadial.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnCopyRadial.Id = 44
        Me.btnCopyRadial.ImageOptions.Image = CType(resources.GetObject("btnCopyRadial.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopyRadial.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCopyRadial.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCopyRadial.Name = "btnCopyRadial"
        Me.btnCopyRadial.ShortcutKeyDisplayString = "RC"
        '
        'btnFlipH
        '
        Me.btnFlipH.Caption = "Flip Horizontal"
        Me.btnFlipH.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnFlipH.Id = 45
        Me.btnFlipH.ImageOptions.Image = CType(resources.GetObject("btnFlipH.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipH.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFlipH.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipH.Name = "btnFlipH"
        Me.btnFlipH.ShortcutKeyDisplayString = "FH"
        '
        'btnFlipV
        '
        Me.btnFlipV.Caption = "Flip Vertical"
        Me.btnFlipV.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnFlipV.Id = 46
        Me.btnFlipV.ImageOptions.Image = CType(resources.GetObject("btnFlipV.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipV.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFlipV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipV.Name = "btnFlipV"
        Me.btnFlipV.ShortcutKeyDisplayString = "FV"
        '
        'btnIntersect
        '
        Me.btnIntersect.Caption = "Intersect"
        Me.btnIntersect.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnIntersect.Id = 47
        Me.btnIntersect.ImageOptions.Image = CType(resources.GetObject("btnIntersect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIntersect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnIntersect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIntersect.Name = "btnIntersect"
        Me.btnIntersect.ShortcutKeyDisplayString = "IN"
        '
        'btnLocateMid
        '
        Me.btnLocateMid.Caption = "Locate Mid Point"
        Me.btnLocateMid.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnLocateMid.Id = 48
        Me.btnLocateMid.ImageOptions.Image = CType(resources.GetObject("btnLocateMid.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLocateMid.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLocateMid.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLocateMid.Name = "btnLocateMid"
        Me.btnLocateMid.ShortcutKeyDisplayString = "LM"
        '
        'btnLocatePt
        '
        Me.btnLocatePt.Caption = "Locate Points"
        Me.btnLocatePt.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnLocatePt.Id = 49
        Me.btnLocatePt.ImageOptions.Image = CType(resources.GetObject("btnLocatePt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLocatePt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnLocatePt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLocatePt.Name = "btnLocatePt"
        Me.btnLocatePt.ShortcutKeyDisplayString = "LP"
        '
        'btnMirror
        '
        Me.btnMirror.Caption = "Mirror"
        Me.btnMirror.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnMirror.Id = 50
        Me.btnMirror.ImageOptions.Image = CType(resources.GetObject("btnMirror.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMirror.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMirror.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMirror.Name = "btnMirror"
        Me.btnMirror.ShortcutKeyDisplayString = "MI"
        '
        'btnMovePoint
        '
        Me.btnMovePoint.Caption = "Move Point"
        Me.btnMovePoint.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnMovePoint.Id = 51
        Me.btnMovePoint.ImageOptions.Image = CType(resources.GetObject("btnMovePoint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMovePoint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMovePoint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMovePoint.Name = "btnMovePoint"
        Me.btnMovePoint.ShortcutKeyDisplayString = "MP"
        '
        'btnOffset
        '
        Me.btnOffset.Caption = "Offset"
        Me.btnOffset.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnOffset.Id = 52
        Me.btnOffset.ImageOptions.Image = CType(resources.GetObject("btnOffset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOffset.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOffset.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOffset.Name = "btnOffset"
        Me.btnOffset.ShortcutKeyDisplayString = "OF"
        '
        'btnRotate
        '
        Me.btnRotate.Caption = "Rotate"
        Me.btnRotate.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotate.Id = 53
        Me.btnRotate.ImageOptions.Image = CType(resources.GetObject("btnRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotate.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotate.Name = "btnRotate"
        Me.btnRotate.ShortcutKeyDisplayString = "RO"
        '
        'btnRotateAngle
        '
        Me.btnRotateAngle.Caption = "Rotate by Angle"
        Me.btnRotateAngle.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotateAngle.Id = 54
        Me.btnRotateAngle.ImageOptions.Image = CType(resources.GetObject("btnRotateAngle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotateAngle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotateAngle.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotateAngle.Name = "btnRotateAngle"
        Me.btnRotateAngle.ShortcutKeyDisplayString = "RA"
        '
        'btnRotateUnits
        '
        Me.btnRotateUnits.Caption = "Rotate by Units"
        Me.btnRotateUnits.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnRotateUnits.Id = 55
        Me.btnRotateUnits.ImageOptions.Image = CType(resources.GetObject("btnRotateUnits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotateUnits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRotateUnits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotateUnits.Name = "btnRotateUnits"
        Me.btnRotateUnits.ShortcutKeyDisplayString = "RU"
        '
        'btnScale
        '
        Me.btnScale.Caption = "Scale"
        Me.btnScale.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnScale.Id = 56
        Me.btnScale.ImageOptions.Image = CType(resources.GetObject("btnScale.ImageOptions.Image"), System.Drawing.Image)
        Me.btnScale.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnScale.ItemAppearance.Normal.Options.UseFont = True
        Me.btnScale.Name = "btnScale"
        Me.btnScale.ShortcutKeyDisplayString = "SZ"
        '
        'btnBreak
        '
        Me.btnBreak.Caption = "Scissors"
        Me.btnBreak.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnBreak.Id = 57
        Me.btnBreak.ImageOptions.Image = CType(resources.GetObject("btnBreak.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBreak.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBreak.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBreak.Name = "btnBreak"
        Me.btnBreak.ShortcutKeyDisplayString = "BR"
        '
        'btnSegment
        '
        Me.btnSegment.Caption = "Segment"
        Me.btnSegment.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnSegment.Id = 58
        Me.btnSegment.ImageOptions.Image = CType(resources.GetObject("btnSegment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSegment.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSegment.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSegment.Name = "btnSegment"
        Me.btnSegment.ShortcutKeyDisplayString = "SG"
        '
        'btnSquareLine
        '
        Me.btnSquareLine.Caption = "Square Line"
        Me.btnSquareLine.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnSquareLine.Id = 59
        Me.btnSquareLine.ImageOptions.Image = CType(resources.GetObject("btnSquareLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSquareLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSquareLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSquareLine.Name = "btnSquareLine"
        Me.btnSquareLine.ShortcutKeyDisplayString = "SQ"
        '
        'btnStretch
        '
        Me.btnStretch.Caption = "Stretch"
        Me.btnStretch.CategoryGuid = New System.Guid("46e5aed7-6e3d-446d-b181-7e1f916b1a32")
        Me.btnStretch.Id = 165
        Me.btnStretch.ImageOptions.Image = CType(resources.GetObject("btnStretch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStretch.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnStretch.ItemAppearance.Normal.Options.UseFont = True
        Me.btnStretch.Name = "btnStretch"
        Me.btnStretch.ShortcutKeyDisplayString = "ST"
        '
        'mnuZooms
        '
        Me.mnuZooms.Caption = "&Zooms"
        Me.mnuZooms.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.mnuZooms.Id = 6
        Me.mnuZooms.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuZooms.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuZooms.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPan)})
        Me.mnuZooms.Name = "mnuZooms"
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Caption = "Zoom All"
        Me.btnZoomAll.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomAll.Id = 76
        Me.btnZoomAll.ImageOptions.Image = CType(resources.GetObject("btnZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.ShortcutKeyDisplayString = "ZA"
        '
        'btnZoomWindow
        '
        Me.btnZoomWindow.Caption = "Zoom Window"
        Me.btnZoomWindow.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomWindow.Id = 77
        Me.btnZoomWindow.ImageOptions.Image = CType(resources.GetObject("btnZoomWindow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomWindow.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomWindow.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomWindow.Name = "btnZoomWindow"
        Me.btnZoomWindow.ShortcutKeyDisplayString = "ZW"
        '
        'btnZoomIn
        '
        Me.btnZoomIn.Caption = "Zoom In"
        Me.btnZoomIn.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomIn.Id = 78
        Me.btnZoomIn.ImageOptions.Image = CType(resources.GetObject("btnZoomIn.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomIn.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomIn.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.ShortcutKeyDisplayString = "ZI"
        '
        'btnZoomOut
        '
        Me.btnZoomOut.Caption = "Zoom Out"
        Me.btnZoomOut.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomOut.Id = 79
        Me.btnZoomOut.ImageOptions.Image = CType(resources.GetObject("btnZoomOut.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomOut.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomOut.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.ShortcutKeyDisplayString = "ZO"
        '
        'btnZoomPrevious
        '
        Me.btnZoomPrevious.Caption = "Zoom Previous"
        Me.btnZoomPrevious.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomPrevious.Id = 80
        Me.btnZoomPrevious.ImageOptions.Image = CType(resources.GetObject("btnZoomPrevious.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomPrevious.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomPrevious.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomPrevious.Name = "btnZoomPrevious"
        Me.btnZoomPrevious.ShortcutKeyDisplayString = "ZP"
        '
        'btnZoomSelected
        '
        Me.btnZoomSelected.Caption = "Zoom Selected"
        Me.btnZoomSelected.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnZoomSelected.Id = 81
        Me.btnZoomSelected.ImageOptions.Image = CType(resources.GetObject("btnZoomSelected.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomSelected.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnZoomSelected.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomSelected.Name = "btnZoomSelected"
        Me.btnZoomSelected.ShortcutKeyDisplayString = "ZS"
        '
        'btnPan
        '
        Me.btnPan.Caption = "Pan Once"
        Me.btnPan.CategoryGuid = New System.Guid("03d088d7-16b6-4a27-8d0a-8af247230c78")
        Me.btnPan.Id = 224
        Me.btnPan.ImageOptions.Image = CType(resources.GetObject("btnPan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPan.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPan.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPan.Name = "btnPan"
        Me.btnPan.ShortcutKeyDisplayString = "PA"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Objects"
        Me.BarSubItem1.CategoryGuid = New System.Guid("6761351e-2f72-42a7-9bd3-df1f46231de5")
        Me.BarSubItem1.Id = 225
        Me.BarSubItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarSubItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSettings), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChange), New DevExpress.XtraBars.LinkPersistInfo(Me.btnObjectInfo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMatch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnQuickChange), New DevExpress.XtraBars.LinkPersistInfo(Me.btnResetObjects), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGroup, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUngroup)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnSettings
        '
        Me.btnSettings.Caption = "Object Settings"
        Me.btnSettings.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnSettings.Id = 155
        Me.btnSettings.ImageOptions.Image = CType(resources.GetObject("btnSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSettings.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSettings.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.ShortcutKeyDisplayString = "OP"
        '
        'btnChange
        '
        Me.btnChange.Caption = "Change Object Settings"
        Me.btnChange.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnChange.Id = 83
        Me.btnChange.ImageOptions.Image = CType(resources.GetObject("btnChange.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChange.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnChange.ItemAppearance.Normal.Options.UseFont = True
        Me.btnChange.Name = "btnChange"
        Me.btnChange.ShortcutKeyDisplayString = "CH"
        '
        'btnObjectInfo
        '
        Me.btnObjectInfo.Caption = "Object Information"
        Me.btnObjectInfo.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnObjectInfo.Id = 112
        Me.btnObjectInfo.ImageOptions.Image = CType(resources.GetObject("btnObjectInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObjectInfo.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnObjectInfo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnObjectInfo.Name = "btnObjectInfo"
        Me.btnObjectInfo.ShortcutKeyDisplayString = "OI"
        '
        'btnMatch
        '
        Me.btnMatch.Caption = "Match Object"
        Me.btnMatch.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnMatch.Id = 223
        Me.btnMatch.ImageOptions.Image = CType(resources.GetObject("btnMatch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMatch.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnMatch.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMatch.Name = "btnMatch"
        Me.btnMatch.ShortcutKeyDisplayString = "MO"
        '
        'btnResetObjects
        '
        Me.btnResetObjects.Caption = "Reset Object Defaults"
        Me.btnResetObjects.CategoryGuid = New System.Guid("6761351e-2f72-42a7-9bd3-df1f46231de5")
        Me.btnResetObjects.Id = 226
        Me.btnResetObjects.ImageOptions.Image = CType(resources.GetObject("btnResetObjects.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResetObjects.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnResetObjects.ItemAppearance.Normal.Options.UseFont = True
        Me.btnResetObjects.Name = "btnResetObjects"
        Me.btnResetObjects.ShortcutKeyDisplayString = "RF"
        '
        'btnGroup
        '
        Me.btnGroup.Caption = "Group Objects"
        Me.btnGroup.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnGroup.Id = 91
        Me.btnGroup.ImageOptions.Image = CType(resources.GetObject("btnGroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnGroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.ShortcutKeyDisplayString = "Ctrl+G"
        '
        'btnUngroup
        '
        Me.btnUngroup.Caption = "Ungroup Objects"
        Me.btnUngroup.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnUngroup.Id = 92
        Me.btnUngroup.ImageOptions.Image = CType(resources.GetObject("btnUngroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUngroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUngroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUngroup.Name = "btnUngroup"
        Me.btnUngroup.ShortcutKeyDisplayString = "Ctrl+U"
        '
        'btnQuickChange
        '
        Me.btnQuickChange.Caption = "Quick Change"
        Me.btnQuickChange.CategoryGuid = New System.Guid("6761351e-2f72-42a7-9bd3-df1f46231de5")
        Me.btnQuickChange.Id = 227
        Me.btnQuickChange.ImageOptions.Image = CType(resources.GetObject("btnQuickChange.ImageOptions.Image"), System.Drawing.Image)
        Me.btnQuickChange.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnQuickChange.ItemAppearance.Normal.Options.UseFont = True
        Me.btnQuickChange.Name = "btnQuickChange"
        Me.btnQuickChange.ShortcutKeyDisplayString = "QC"
        '
        'mnuUtilities
        '
        Me.mnuUtilities.Caption = "&Utilities"
        Me.mnuUtilities.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.mnuUtilities.Id = 7
        Me.mnuUtilities.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.mnuUtilities.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuUtilities.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnConstPt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnResetDocker)})
        Me.mnuUtilities.Name = "mnuUtilities"
        '
        'btnConstPt
        '
        Me.btnConstPt.Caption = "Construction Points"
        Me.btnConstPt.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnConstPt.Id = 82
        Me.btnConstPt.ImageOptions.Image = CType(resources.GetObject("btnConstPt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConstPt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnConstPt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConstPt.Name = "btnConstPt"
        Me.btnConstPt.ShortcutKeyDisplayString = "CP"
        '
        'btnResetDocker
        '
        Me.btnResetDocker.Caption = "Reset Docker Location"
        Me.btnResetDocker.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnResetDocker.Id = 196
        Me.btnResetDocker.ImageOptions.Image = CType(resources.GetObject("btnResetDocker.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResetDocker.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnResetDocker.ItemAppearance.Normal.Options.UseFont = True
        Me.btnResetDocker.Name = "btnResetDocker"
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("27e395d1-3c1d-4e11-9942-089541ea2be1")
        Me.btnHelp.Id = 96
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        '
        'sbSpacer1
        '
        Me.sbSpacer1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbSpacer1.Caption = "  "
        Me.sbSpacer1.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbSpacer1.Id = 120
        Me.sbSpacer1.ItemAppearance.Normal.BackColor = System.Drawing.Color.Transparent
        Me.sbSpacer1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.sbSpacer1.Name = "sbSpacer1"
        '
        'txtCalc
        '
        Me.txtCalc.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCalc.Caption = "Calculator:"
        Me.txtCalc.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.txtCalc.Id = 141
        Me.txtCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.txtCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.txtCalc.Name = "txtCalc"
        '
        'btnCalcEdit
        '
        Me.btnCalcEdit.Caption = "Calculator"
        Me.btnCalcEdit.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnCalcEdit.Edit = Me.RepositoryItemCalcEdit2
        Me.btnCalcEdit.Id = 143
        Me.btnCalcEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCalcEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalcEdit.Name = "btnCalcEdit"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'btnUnits
        '
        Me.btnUnits.Caption = "Units: IN"
        Me.btnUnits.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnUnits.Id = 108
        Me.btnUnits.ImageOptions.Image = CType(resources.GetObject("btnUnits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUnits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUnits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUnits.Name = "btnUnits"
        '
        'SideToolbar
        '
        Me.SideToolbar.BarName = "Bar3"
        Me.SideToolbar.DockCol = 0
        Me.SideToolbar.DockRow = 0
        Me.SideToolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.SideToolbar.FloatLocation = New System.Drawing.Point(1126, 247)
        Me.SideToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectAll), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectCrossing), New DevExpress.XtraBars.LinkPersistInfo(Me.btnColorSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConstPt, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnChange), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMatch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnQuickChange), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGroup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUngroup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPan)})
        Me.SideToolbar.Text = "SideToolbar"
        '
        'Bar4
        '
        Me.Bar4.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar4.BarAppearance.Normal.Options.UseFont = True
        Me.Bar4.BarName = "Custom 5"
        Me.Bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer1), New DevExpress.XtraBars.LinkPersistInfo(Me.sbDrawingName), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer3), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbColorEdit, "", False, True, True, 119), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbcboStyle, "", False, True, True, 163), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.sbcboWidth, "", False, True, True, 54), New DevExpress.XtraBars.LinkPersistInfo(Me.sbSpacer1)})
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Status Bar"
        '
        'sbDrawingName
        '
        Me.sbDrawingName.Caption = "Drawing Name:  Drawing 1"
        Me.sbDrawingName.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbDrawingName.Id = 113
        Me.sbDrawingName.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbDrawingName.ItemAppearance.Normal.Options.UseFont = True
        Me.sbDrawingName.Name = "sbDrawingName"
        '
        'sbSpacer3
        '
        Me.sbSpacer3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbSpacer3.Caption = "Color:"
        Me.sbSpacer3.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbSpacer3.Id = 130
        Me.sbSpacer3.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbSpacer3.ItemAppearance.Normal.Options.UseFont = True
        Me.sbSpacer3.Name = "sbSpacer3"
        '
        'sbColorEdit
        '
        Me.sbColorEdit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbColorEdit.Caption = "Color Edit"
        Me.sbColorEdit.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbColorEdit.Edit = Me.ricboColor
        Me.sbColorEdit.EditWidth = 146
        Me.sbColorEdit.Id = 134
        Me.sbColorEdit.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbColorEdit.ItemAppearance.Normal.Options.UseFont = True
        Me.sbColorEdit.Name = "sbColorEdit"
        '
        'ricboColor
        '
        Me.ricboColor.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboColor.Appearance.Options.UseFont = True
        Me.ricboColor.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboColor.AppearanceDropDown.Options.UseFont = True
        Me.ricboColor.AutoHeight = False
        Me.ricboColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboColor.Name = "ricboColor"
        Me.ricboColor.ShowSystemColors = False
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Caption = "Style:"
        Me.BarStaticItem1.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.BarStaticItem1.Id = 135
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'sbcboStyle
        '
        Me.sbcboStyle.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbcboStyle.Caption = "Object Style"
        Me.sbcboStyle.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbcboStyle.Edit = Me.ricboStyle
        Me.sbcboStyle.Id = 136
        Me.sbcboStyle.ItemAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.sbcboStyle.ItemAppearance.Hovered.Options.UseFont = True
        Me.sbcboStyle.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbcboStyle.ItemAppearance.Normal.Options.UseFont = True
        Me.sbcboStyle.ItemAppearance.Pressed.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.sbcboStyle.ItemAppearance.Pressed.Options.UseFont = True
        Me.sbcboStyle.Name = "sbcboStyle"
        '
        'ricboStyle
        '
        Me.ricboStyle.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboStyle.Appearance.Options.UseFont = True
        Me.ricboStyle.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboStyle.AppearanceDropDown.Options.UseFont = True
        Me.ricboStyle.AutoHeight = False
        Me.ricboStyle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboStyle.Name = "ricboStyle"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Caption = "Width:"
        Me.BarStaticItem2.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.BarStaticItem2.Id = 137
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'sbcboWidth
        '
        Me.sbcboWidth.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sbcboWidth.Caption = "Object Width"
        Me.sbcboWidth.CategoryGuid = New System.Guid("1bbff0d3-d088-4e6c-bdc2-a0d0b2ba74a2")
        Me.sbcboWidth.Edit = Me.ricboWidth
        Me.sbcboWidth.Id = 138
        Me.sbcboWidth.ImageOptions.ImageIndex = 0
        Me.sbcboWidth.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.sbcboWidth.ItemAppearance.Normal.Options.UseFont = True
        Me.sbcboWidth.Name = "sbcboWidth"
        '
        'ricboWidth
        '
        Me.ricboWidth.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboWidth.Appearance.Options.UseFont = True
        Me.ricboWidth.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboWidth.AppearanceDropDown.Options.UseFont = True
        Me.ricboWidth.AutoHeight = False
        Me.ricboWidth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboWidth.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricboWidth.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 3, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 4, 4)})
        Me.ricboWidth.Name = "ricboWidth"
        Me.ricboWidth.SmallImages = Me.imgStatusList
        '
        'imgStatusList
        '
        Me.imgStatusList.ImageStream = CType(resources.GetObject("imgStatusList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatusList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStatusList.Images.SetKeyName(0, "LineWidth0.gif")
        Me.imgStatusList.Images.SetKeyName(1, "LineWidth1.gif")
        Me.imgStatusList.Images.SetKeyName(2, "LineWidth2.gif")
        Me.imgStatusList.Images.SetKeyName(3, "LineWidth3.gif")
        Me.imgStatusList.Images.SetKeyName(4, "LineWidth4.gif")
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 2
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(566, 228)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlign), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBreak), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIntersect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocateMid), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLocatePt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMirror), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMovePoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOffset), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotate), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateAngle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotateUnits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStretch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSegment), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSquareLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp, True)})
        Me.Bar1.Offset = 622
        Me.Bar1.Text = "Tools"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Create"
        Me.Bar3.DockCol = 1
        Me.Bar3.DockRow = 1
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.FloatLocation = New System.Drawing.Point(405, 252)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCircle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCurve), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRectangle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPoint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnText)})
        Me.Bar3.Offset = 292
        Me.Bar3.Text = "Create"
        '
        'Bar6
        '
        Me.Bar6.BarName = "FileToolbar"
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 1
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNew), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMerge), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnErase)})
        Me.Bar6.Text = "FileToolbar"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.AppearancesBar.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesBar.BarAppearance.Normal.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.Dock.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesBar.Dock.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.ItemsFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesBar.MainMenuAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.MainMenuAppearance.Normal.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.SubMenu.AppearanceMenu.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.SubMenu.AppearanceMenu.Normal.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.SubMenu.HeaderItemAppearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.SubMenu.HeaderItemAppearance.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.SubMenu.MenuBar.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.SubMenu.MenuBar.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.SubMenu.MenuCaption.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.SubMenu.MenuCaption.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.SubMenu.SideStrip.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesBar.SubMenu.SideStrip.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesRibbon.Item.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarAndDockingController1.AppearancesRibbon.Item.Options.UseFont = True
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(2485, 123)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1336)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(2485, 41)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 123)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(70, 1213)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2485, 123)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1213)
        '
        'btnUngroupOverride
        '
        Me.btnUngroupOverride.Caption = "Ungroup Objects Override"
        Me.btnUngroupOverride.CategoryGuid = New System.Guid("835d498d-8467-453b-bc9f-403d1189d68c")
        Me.btnUngroupOverride.Id = 177
        Me.btnUngroupOverride.ImageOptions.Image = CType(resources.GetObject("btnUngroupOverride.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUngroupOverride.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnUngroupOverride.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUngroupOverride.Name = "btnUngroupOverride"
        '
        'ricboLineType
        '
        Me.ricboLineType.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboLineType.Appearance.Options.UseFont = True
        Me.ricboLineType.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ricboLineType.AppearanceDropDown.Options.UseFont = True
        Me.ricboLineType.AutoHeight = False
        Me.ricboLineType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboLineType.Name = "ricboLineType"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.lblCmd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(70, 123)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2415, 44)
        Me.PanelControl1.TabIndex = 14
        '
        'lblCmd
        '
        Me.lblCmd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCmd.AutoSize = True
        Me.lblCmd.BackColor = System.Drawing.Color.Transparent
        Me.lblCmd.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmd.Location = New System.Drawing.Point(13, 12)
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(225, 26)
        Me.lblCmd.TabIndex = 3
        Me.lblCmd.Text = "Dart Transfer (DT):"
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(70, 167)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(5)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(2415, 1169)
        Me.CAD1.TabIndex = 19
        '
        'frmEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2485, 1377)
        Me.Controls.Add(Me.CAD1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frmEditor.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboLineType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
