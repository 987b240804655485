<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit))
        Me.lblCmdLine = New System.Windows.Forms.Label()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnLine = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnText = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConstPts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTM = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipH = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIntersect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMovePt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRotate = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMirror = New DevExpress.XtraBars.BarButtonItem()
        Me.btnScale = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNotches = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSymbols = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUndo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnUngroup = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomWindow = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomIn = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomOut = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLabels = New DevExpress.XtraBars.BarButtonItem()
        Me.btnStyleText = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNest = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDXF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.sbStyleNum = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbPattern = New DevExpress.XtraBars.BarStaticItem()
        Me.btnOI = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnEscape = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.btnPan = New DevExpress.XtraBars.BarCheckItem()
        Me.btnSpace = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnter = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.riTextHeight = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkShowBase = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstSizes = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.imgSizes = New System.Windows.Forms.ImageList(Me.components)
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.tvPatterns = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkShowDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riTextHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkShowBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.lstSizes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCmdLine
        '
        Me.lblCmdLine.AutoSize = True
        Me.lblCmdLine.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmdLine.Location = New System.Drawing.Point(3, 7)
        Me.lblCmdLine.Name = "lblCmdLine"
        Me.lblCmdLine.Size = New System.Drawing.Size(99, 20)
        Me.lblCmdLine.TabIndex = 3
        Me.lblCmdLine.Text = "               "
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.AppearancesBar.ItemsFont = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.BarAndDockingController1.AppearancesBar.MainMenuAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesBar.MainMenuAppearance.Normal.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesBar.StatusBarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.BarAndDockingController1.AppearancesBar.StatusBarAppearance.Normal.Options.UseFont = True
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3, Me.Bar2})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")), New DevExpress.XtraBars.BarManagerCategory("StatusBar", New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f"))})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnArc, Me.btnText, Me.btnCopy, Me.btnIntersect, Me.btnZoomAll, Me.btnZoomWindow, Me.btnConstPts, Me.btnMovePt, Me.btnSave, Me.btnHelp, Me.btnDone, Me.btnUndo, Me.sbStyleNum, Me.btnLine, Me.btnRotate, Me.btnNotches, Me.btnSymbols, Me.btnReset, Me.btnOI, Me.btnNest, Me.sbPattern, Me.BarStaticItem2, Me.btnLabels, Me.btnBack, Me.BarSubItem1, Me.BarSubItem2, Me.btnZoomIn, Me.btnZoomOut, Me.btnMirror, Me.btnFlipH, Me.btnFlipV, Me.btnScale, Me.btnDelete, Me.BarSubItem3, Me.btnDXF, Me.btnStyleText, Me.btnGroup, Me.btnUngroup, Me.btnTM, Me.btnEscape, Me.btnSelect, Me.btnPan, Me.btnSpace, Me.btnEnter})
        Me.BarManager1.MaxItemId = 59
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riTextHeight})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarAppearance.Disabled.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.BarAppearance.Disabled.Options.UseFont = True
        Me.Bar1.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.BarAppearance.Normal.Options.UseFont = True
        Me.Bar1.BarName = "Tools"
        Me.Bar1.CanDockStyle = CType((DevExpress.XtraBars.BarCanDockStyle.Floating Or DevExpress.XtraBars.BarCanDockStyle.Top), DevExpress.XtraBars.BarCanDockStyle)
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(1215, 262)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnLabels, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnStyleText, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReset, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNest, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.RotateWhenVertical = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnBack
        '
        Me.btnBack.Caption = "Back"
        Me.btnBack.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnBack.Id = 34
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Tools"
        Me.BarSubItem1.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.BarSubItem1.Id = 35
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarSubItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnLine, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnArc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnText, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnConstPts, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTM), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCopy, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnIntersect, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMovePt, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRotate, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMirror, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUndo, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGroup, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnUngroup)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnLine
        '
        Me.btnLine.Caption = "Line"
        Me.btnLine.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnLine.Enabled = False
        Me.btnLine.Hint = "Line"
        Me.btnLine.Id = 24
        Me.btnLine.ImageOptions.Image = CType(resources.GetObject("btnLine.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLine.Name = "btnLine"
        Me.btnLine.ShortcutKeyDisplayString = "LI"
        Me.btnLine.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnArc
        '
        Me.btnArc.Caption = "Arc"
        Me.btnArc.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnArc.Enabled = False
        Me.btnArc.Hint = "Arc"
        Me.btnArc.Id = 0
        Me.btnArc.ImageOptions.Image = CType(resources.GetObject("btnArc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArc.ItemAppearance.Normal.Options.UseFont = True
        Me.btnArc.Name = "btnArc"
        Me.btnArc.ShortcutKeyDisplayString = "AR"
        Me.btnArc.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnText
        '
        Me.btnText.Caption = "Text"
        Me.btnText.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnText.Enabled = False
        Me.btnText.Hint = "Text"
        Me.btnText.Id = 1
        Me.btnText.ImageOptions.Image = CType(resources.GetObject("btnText.ImageOptions.Image"), System.Drawing.Image)
        Me.btnText.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnText.ItemAppearance.Normal.Options.UseFont = True
        Me.btnText.Name = "btnText"
        Me.btnText.ShortcutKeyDisplayString = "TE"
        Me.btnText.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnConstPts
        '
        Me.btnConstPts.Caption = "Const Pts"
        Me.btnConstPts.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnConstPts.Hint = "Construction Points"
        Me.btnConstPts.Id = 6
        Me.btnConstPts.ImageOptions.Image = CType(resources.GetObject("btnConstPts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConstPts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConstPts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConstPts.Name = "btnConstPts"
        Me.btnConstPts.ShortcutKeyDisplayString = "CP"
        Me.btnConstPts.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnTM
        '
        Me.btnTM.Caption = "Tape Measure"
        Me.btnTM.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnTM.Hint = "Tape Measure"
        Me.btnTM.Id = 52
        Me.btnTM.ImageOptions.Image = CType(resources.GetObject("btnTM.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTM.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTM.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTM.Name = "btnTM"
        Me.btnTM.ShortcutKeyDisplayString = "TM"
        Me.btnTM.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Copy"
        Me.btnCopy.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnCopy.Enabled = False
        Me.btnCopy.Hint = "Copy"
        Me.btnCopy.Id = 2
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.ShortcutKeyDisplayString = "CO"
        Me.btnCopy.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnFlipH
        '
        Me.btnFlipH.Caption = "Flip Horizontal"
        Me.btnFlipH.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnFlipH.Enabled = False
        Me.btnFlipH.Hint = "Flip Horizontal"
        Me.btnFlipH.Id = 40
        Me.btnFlipH.ImageOptions.Image = CType(resources.GetObject("btnFlipH.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipH.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlipH.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipH.Name = "btnFlipH"
        Me.btnFlipH.ShortcutKeyDisplayString = "FH"
        Me.btnFlipH.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnFlipV
        '
        Me.btnFlipV.Caption = "Flip Vertical"
        Me.btnFlipV.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnFlipV.Enabled = False
        Me.btnFlipV.Hint = "Flip Vertical"
        Me.btnFlipV.Id = 41
        Me.btnFlipV.ImageOptions.Image = CType(resources.GetObject("btnFlipV.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipV.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlipV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipV.Name = "btnFlipV"
        Me.btnFlipV.ShortcutKeyDisplayString = "FV"
        Me.btnFlipV.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnIntersect
        '
        Me.btnIntersect.Caption = "Intersect"
        Me.btnIntersect.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnIntersect.Enabled = False
        Me.btnIntersect.Hint = "Intersect"
        Me.btnIntersect.Id = 3
        Me.btnIntersect.ImageOptions.Image = CType(resources.GetObject("btnIntersect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIntersect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntersect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIntersect.Name = "btnIntersect"
        Me.btnIntersect.ShortcutKeyDisplayString = "IN"
        Me.btnIntersect.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnMovePt
        '
        Me.btnMovePt.Caption = "Move Pt"
        Me.btnMovePt.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnMovePt.Enabled = False
        Me.btnMovePt.Hint = "Move Point"
        Me.btnMovePt.Id = 7
        Me.btnMovePt.ImageOptions.Image = CType(resources.GetObject("btnMovePt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMovePt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMovePt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMovePt.Name = "btnMovePt"
        Me.btnMovePt.ShortcutKeyDisplayString = "MP"
        Me.btnMovePt.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnRotate
        '
        Me.btnRotate.Caption = "Rotate"
        Me.btnRotate.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnRotate.Enabled = False
        Me.btnRotate.Hint = "Rotate"
        Me.btnRotate.Id = 25
        Me.btnRotate.ImageOptions.Image = CType(resources.GetObject("btnRotate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRotate.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRotate.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRotate.Name = "btnRotate"
        Me.btnRotate.ShortcutKeyDisplayString = "RO"
        Me.btnRotate.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnMirror
        '
        Me.btnMirror.Caption = "Mirror"
        Me.btnMirror.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnMirror.Enabled = False
        Me.btnMirror.Hint = "Mirro"
        Me.btnMirror.Id = 39
        Me.btnMirror.ImageOptions.Image = CType(resources.GetObject("btnMirror.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMirror.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMirror.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMirror.Name = "btnMirror"
        Me.btnMirror.ShortcutKeyDisplayString = "MI"
        Me.btnMirror.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnScale
        '
        Me.btnScale.Caption = "Scale"
        Me.btnScale.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnScale.Enabled = False
        Me.btnScale.Hint = "Scale"
        Me.btnScale.Id = 42
        Me.btnScale.ImageOptions.Image = CType(resources.GetObject("btnScale.ImageOptions.Image"), System.Drawing.Image)
        Me.btnScale.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScale.ItemAppearance.Normal.Options.UseFont = True
        Me.btnScale.Name = "btnScale"
        Me.btnScale.ShortcutKeyDisplayString = "SZ"
        Me.btnScale.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnNotches
        '
        Me.btnNotches.Caption = "Notches"
        Me.btnNotches.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnNotches.Enabled = False
        Me.btnNotches.Hint = "Notches"
        Me.btnNotches.Id = 26
        Me.btnNotches.ImageOptions.Image = CType(resources.GetObject("btnNotches.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNotches.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotches.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNotches.Name = "btnNotches"
        Me.btnNotches.ShortcutKeyDisplayString = "NT"
        Me.btnNotches.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnSymbols
        '
        Me.btnSymbols.Caption = "Symbols"
        Me.btnSymbols.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnSymbols.Enabled = False
        Me.btnSymbols.Hint = "Place Symbol"
        Me.btnSymbols.Id = 27
        Me.btnSymbols.ImageOptions.Image = CType(resources.GetObject("btnSymbols.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSymbols.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbols.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSymbols.Name = "btnSymbols"
        Me.btnSymbols.ShortcutKeyDisplayString = "PS"
        Me.btnSymbols.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnUndo
        '
        Me.btnUndo.Caption = "Undo"
        Me.btnUndo.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnUndo.Hint = "Undo"
        Me.btnUndo.Id = 11
        Me.btnUndo.ImageOptions.Image = CType(resources.GetObject("btnUndo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUndo.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUndo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.ShortcutKeyDisplayString = "Ctrl Z"
        Me.btnUndo.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnDelete.Hint = "Delete"
        Me.btnDelete.Id = 43
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnGroup
        '
        Me.btnGroup.Caption = "Group Style Text"
        Me.btnGroup.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnGroup.Id = 50
        Me.btnGroup.ImageOptions.Image = CType(resources.GetObject("btnGroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnUngroup
        '
        Me.btnUngroup.Caption = "Ungroup Style Text"
        Me.btnUngroup.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnUngroup.Id = 51
        Me.btnUngroup.ImageOptions.Image = CType(resources.GetObject("btnUngroup.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUngroup.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUngroup.ItemAppearance.Normal.Options.UseFont = True
        Me.btnUngroup.Name = "btnUngroup"
        Me.btnUngroup.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Zooms"
        Me.BarSubItem2.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.BarSubItem2.Id = 36
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.BarSubItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnZoomWindow, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut)})
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Caption = "Zoom All"
        Me.btnZoomAll.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnZoomAll.Hint = "Zoom All"
        Me.btnZoomAll.Id = 4
        Me.btnZoomAll.ImageOptions.Image = CType(resources.GetObject("btnZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.ShortcutKeyDisplayString = "ZA"
        Me.btnZoomAll.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnZoomWindow
        '
        Me.btnZoomWindow.Caption = "Zoom Win"
        Me.btnZoomWindow.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnZoomWindow.Hint = "Zoom Window"
        Me.btnZoomWindow.Id = 5
        Me.btnZoomWindow.ImageOptions.Image = CType(resources.GetObject("btnZoomWindow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomWindow.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomWindow.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomWindow.Name = "btnZoomWindow"
        Me.btnZoomWindow.ShortcutKeyDisplayString = "ZW"
        Me.btnZoomWindow.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnZoomIn
        '
        Me.btnZoomIn.Caption = "Zoom In"
        Me.btnZoomIn.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnZoomIn.Hint = "Zoom In"
        Me.btnZoomIn.Id = 37
        Me.btnZoomIn.ImageOptions.Image = CType(resources.GetObject("btnZoomIn.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomIn.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomIn.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.ShortcutKeyDisplayString = "ZI"
        Me.btnZoomIn.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnZoomOut
        '
        Me.btnZoomOut.Caption = "Zoom Out"
        Me.btnZoomOut.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnZoomOut.Hint = "Zoom Out"
        Me.btnZoomOut.Id = 38
        Me.btnZoomOut.ImageOptions.Image = CType(resources.GetObject("btnZoomOut.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomOut.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomOut.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.ShortcutKeyDisplayString = "ZO"
        Me.btnZoomOut.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnLabels
        '
        Me.btnLabels.Caption = "Pattern Labels"
        Me.btnLabels.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnLabels.Id = 33
        Me.btnLabels.ImageOptions.Image = CType(resources.GetObject("btnLabels.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLabels.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnLabels.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLabels.Name = "btnLabels"
        Me.btnLabels.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnStyleText
        '
        Me.btnStyleText.Caption = "Style Text"
        Me.btnStyleText.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnStyleText.Id = 47
        Me.btnStyleText.ImageOptions.Image = CType(resources.GetObject("btnStyleText.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStyleText.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnStyleText.ItemAppearance.Normal.Options.UseFont = True
        Me.btnStyleText.Name = "btnStyleText"
        Me.btnStyleText.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnReset
        '
        Me.btnReset.Caption = "Reset"
        Me.btnReset.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnReset.Id = 28
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnReset.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnNest
        '
        Me.btnNest.Caption = "UnNest"
        Me.btnNest.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnNest.Id = 30
        Me.btnNest.ImageOptions.Image = CType(resources.GetObject("btnNest.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNest.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnNest.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNest.Name = "btnNest"
        Me.btnNest.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Save As"
        Me.BarSubItem3.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.BarSubItem3.Id = 44
        Me.BarSubItem3.ImageOptions.Image = CType(resources.GetObject("BarSubItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem3.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.BarSubItem3.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDXF)})
        Me.BarSubItem3.Name = "BarSubItem3"
        Me.BarSubItem3.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnSave
        '
        Me.btnSave.Caption = "Cameo File (GRD)"
        Me.btnSave.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnSave.Id = 8
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnDXF
        '
        Me.btnDXF.Caption = "Vector File (DXF)"
        Me.btnDXF.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnDXF.Id = 45
        Me.btnDXF.ImageOptions.Image = CType(resources.GetObject("btnDXF.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDXF.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDXF.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDXF.Name = "btnDXF"
        Me.btnDXF.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnHelp.Id = 9
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("9207439d-99a6-44ca-8983-195e6d565011")
        Me.btnDone.Id = 10
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbStyleNum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.sbPattern), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOI)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'sbStyleNum
        '
        Me.sbStyleNum.Caption = "Style Number:"
        Me.sbStyleNum.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.sbStyleNum.Id = 15
        Me.sbStyleNum.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStyleNum.ItemAppearance.Normal.Options.UseFont = True
        Me.sbStyleNum.Name = "sbStyleNum"
        Me.sbStyleNum.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "                   "
        Me.BarStaticItem2.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.BarStaticItem2.Id = 32
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'sbPattern
        '
        Me.sbPattern.Caption = "Pattern:"
        Me.sbPattern.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.sbPattern.Id = 31
        Me.sbPattern.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbPattern.ItemAppearance.Normal.Options.UseFont = True
        Me.sbPattern.Name = "sbPattern"
        Me.sbPattern.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnOI
        '
        Me.btnOI.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnOI.Caption = "               "
        Me.btnOI.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.btnOI.Id = 29
        Me.btnOI.Name = "btnOI"
        '
        'Bar2
        '
        Me.Bar2.BarName = "TopToolbar"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 1
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnUndo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnArc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnText), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConstPts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomWindow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.btnZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipH), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFlipV), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIntersect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMirror), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMovePt), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRotate), New DevExpress.XtraBars.LinkPersistInfo(Me.btnScale), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTM, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEscape, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelect), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPan), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSpace), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEnter)})
        Me.Bar2.OptionsBar.AllowDelete = True
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "TopToolbar"
        '
        'btnEscape
        '
        Me.btnEscape.Caption = "Escape"
        Me.btnEscape.Hint = "Escape"
        Me.btnEscape.Id = 54
        Me.btnEscape.ImageOptions.Image = CType(resources.GetObject("btnEscape.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEscape.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscape.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnSelect
        '
        Me.btnSelect.Caption = "Select"
        Me.btnSelect.Hint = "Select Multiple Objects"
        Me.btnSelect.Id = 55
        Me.btnSelect.ImageOptions.Image = CType(resources.GetObject("btnSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSelect.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnPan
        '
        Me.btnPan.Caption = "Pan"
        Me.btnPan.Hint = "Pan"
        Me.btnPan.Id = 56
        Me.btnPan.ImageOptions.Image = CType(resources.GetObject("btnPan.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPan.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPan.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPan.Name = "btnPan"
        Me.btnPan.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnSpace
        '
        Me.btnSpace.Caption = "Space"
        Me.btnSpace.Hint = "Space"
        Me.btnSpace.Id = 57
        Me.btnSpace.ImageOptions.Image = CType(resources.GetObject("btnSpace.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSpace.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'btnEnter
        '
        Me.btnEnter.Caption = "Enter"
        Me.btnEnter.Hint = "Enter"
        Me.btnEnter.Id = 58
        Me.btnEnter.ImageOptions.Image = CType(resources.GetObject("btnEnter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnter.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(1578, 134)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1025)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1578, 40)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 134)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 891)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1578, 134)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 891)
        '
        'riTextHeight
        '
        Me.riTextHeight.AutoHeight = False
        Me.riTextHeight.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riTextHeight.Name = "riTextHeight"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 371.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CAD1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 134)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 421.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 295.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1578, 891)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.chkShowBase)
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(1210, 4)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(365, 461)
        Me.GroupControl1.TabIndex = 343
        Me.GroupControl1.Text = "Sizes"
        '
        'chkShowBase
        '
        Me.chkShowBase.Location = New System.Drawing.Point(184, 5)
        Me.chkShowBase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkShowBase.Name = "chkShowBase"
        Me.chkShowBase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowBase.Properties.Appearance.Options.UseFont = True
        Me.chkShowBase.Properties.Caption = "Show Base Size"
        Me.chkShowBase.Size = New System.Drawing.Size(163, 26)
        Me.chkShowBase.TabIndex = 1
        Me.chkShowBase.TabStop = False
        Me.chkShowBase.Tag = "6"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.lstSizes)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(361, 425)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'lstSizes
        '
        Me.lstSizes.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSizes.Appearance.Options.UseFont = True
        Me.lstSizes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSizes.ImageList = Me.imgSizes
        Me.lstSizes.Location = New System.Drawing.Point(0, 0)
        Me.lstSizes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstSizes.Name = "lstSizes"
        Me.lstSizes.Size = New System.Drawing.Size(361, 425)
        Me.lstSizes.TabIndex = 0
        '
        'imgSizes
        '
        Me.imgSizes.ImageStream = CType(resources.GetObject("imgSizes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSizes.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSizes.Images.SetKeyName(0, "Color1.png")
        Me.imgSizes.Images.SetKeyName(1, "Color2.png")
        Me.imgSizes.Images.SetKeyName(2, "Color3.png")
        Me.imgSizes.Images.SetKeyName(3, "Color4.png")
        Me.imgSizes.Images.SetKeyName(4, "Color5.png")
        Me.imgSizes.Images.SetKeyName(5, "Color6.png")
        Me.imgSizes.Images.SetKeyName(6, "Color7.png")
        Me.imgSizes.Images.SetKeyName(7, "Color8.png")
        Me.imgSizes.Images.SetKeyName(8, "Color9.png")
        Me.imgSizes.Images.SetKeyName(9, "Color10.png")
        Me.imgSizes.Images.SetKeyName(10, "Color11.png")
        Me.imgSizes.Images.SetKeyName(11, "Color12.png")
        Me.imgSizes.Images.SetKeyName(12, "Color13.png")
        Me.imgSizes.Images.SetKeyName(13, "Color14.png")
        Me.imgSizes.Images.SetKeyName(14, "Color15.png")
        Me.imgSizes.Images.SetKeyName(15, "Color16.png")
        Me.imgSizes.Images.SetKeyName(16, "Color17.png")
        Me.imgSizes.Images.SetKeyName(17, "Color18.png")
        Me.imgSizes.Images.SetKeyName(18, "Color19.png")
        Me.imgSizes.Images.SetKeyName(19, "Color20.png")
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(5, 53)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(5)
        Me.CAD1.Name = "CAD1"
        Me.TableLayoutPanel1.SetRowSpan(Me.CAD1, 2)
        Me.CAD1.Size = New System.Drawing.Size(1197, 833)
        Me.CAD1.TabIndex = 2
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.tvPatterns)
        Me.GroupControl5.Controls.Add(Me.Label1)
        Me.GroupControl5.Controls.Add(Me.chkShowDetails)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(1210, 473)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(365, 414)
        Me.GroupControl5.TabIndex = 337
        Me.GroupControl5.Text = "Pattern Details"
        '
        'tvPatterns
        '
        Me.tvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPatterns.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvPatterns.ImageIndex = 0
        Me.tvPatterns.ImageList = Me.imgSizes
        Me.tvPatterns.Location = New System.Drawing.Point(2, 34)
        Me.tvPatterns.Margin = New System.Windows.Forms.Padding(0, 4, 3, 4)
        Me.tvPatterns.Name = "tvPatterns"
        Me.tvPatterns.SelectedImageIndex = 0
        Me.tvPatterns.ShowLines = False
        Me.tvPatterns.Size = New System.Drawing.Size(361, 378)
        Me.tvPatterns.TabIndex = 329
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(162, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Measure"
        Me.Label1.Visible = False
        '
        'chkShowDetails
        '
        Me.chkShowDetails.EditValue = True
        Me.chkShowDetails.Location = New System.Drawing.Point(196, 2)
        Me.chkShowDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkShowDetails.Name = "chkShowDetails"
        Me.chkShowDetails.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowDetails.Properties.Appearance.Options.UseFont = True
        Me.chkShowDetails.Properties.Caption = "Show Details"
        Me.chkShowDetails.Size = New System.Drawing.Size(122, 26)
        Me.chkShowDetails.TabIndex = 292
        Me.chkShowDetails.TabStop = False
        Me.chkShowDetails.Tag = "6"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblCmdLine)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1201, 40)
        Me.Panel1.TabIndex = 407
        '
        'frmEdit
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1578, 1065)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Patterns"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riTextHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkShowBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.lstSizes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCmdLine As System.Windows.Forms.Label
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIntersect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRotate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNotches As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomWindow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConstPts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMovePt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUndo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents sbStyleNum As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents riTextHeight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tvPatterns As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkShowDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents btnSymbols As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lstSizes As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents btnOI As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkShowBase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbPattern As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnLabels As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMirror As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFlipH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFlipV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnZoomIn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnScale As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnDXF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStyleText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUngroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents imgSizes As System.Windows.Forms.ImageList
    Friend WithEvents btnTM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnEscape As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnPan As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnSpace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnter As DevExpress.XtraBars.BarButtonItem
End Class
