<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGradeStyle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGradeStyle))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.sbStyleNum = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbBaseSize = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbRuleTableName = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.sbGradeUnits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOI = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLine = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGX = New DevExpress.XtraBars.BarButtonItem()
        Me.lblMeasure = New DevExpress.XtraBars.BarStaticItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.riTextHeight = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.tabTable = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.tblRules = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblCmdLine = New System.Windows.Forms.Label()
        Me.btnSaveTable = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowTags = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuTools = New DevExpress.XtraBars.BarSubItem()
        Me.btnZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.btnZoomWin = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConstPts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMovePt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFlipNotch = New DevExpress.XtraBars.BarButtonItem()
        Me.cboTextHeight = New DevExpress.XtraBars.BarEditItem()
        Me.ricboTextHeight = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riTextHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        Me.tabTable.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.tblRules, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricboTextHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("StatusBar", New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f"))})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.sbStyleNum, Me.sbBaseSize, Me.sbRuleTableName, Me.BarStaticItem1, Me.BarStaticItem2, Me.sbGradeUnits, Me.BarStaticItem3, Me.btnOI, Me.lblMeasure, Me.btnLine, Me.btnGX})
        Me.BarManager1.MaxItemId = 34
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riTextHeight})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.sbStyleNum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.sbBaseSize), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.sbRuleTableName), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.sbGradeUnits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOI), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLine), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGX), New DevExpress.XtraBars.LinkPersistInfo(Me.lblMeasure)})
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
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "        "
        Me.BarStaticItem2.Id = 19
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'sbBaseSize
        '
        Me.sbBaseSize.Caption = "Base Size:"
        Me.sbBaseSize.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.sbBaseSize.Id = 16
        Me.sbBaseSize.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbBaseSize.ItemAppearance.Normal.Options.UseFont = True
        Me.sbBaseSize.Name = "sbBaseSize"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "        "
        Me.BarStaticItem1.Id = 18
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'sbRuleTableName
        '
        Me.sbRuleTableName.Caption = "Rule Table Name:"
        Me.sbRuleTableName.CategoryGuid = New System.Guid("947af1d0-1c85-427f-983e-46990ea1467f")
        Me.sbRuleTableName.Id = 17
        Me.sbRuleTableName.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbRuleTableName.ItemAppearance.Normal.Options.UseFont = True
        Me.sbRuleTableName.Name = "sbRuleTableName"
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "       "
        Me.BarStaticItem3.Id = 25
        Me.BarStaticItem3.Name = "BarStaticItem3"
        '
        'sbGradeUnits
        '
        Me.sbGradeUnits.Caption = "Grade Units:"
        Me.sbGradeUnits.Id = 24
        Me.sbGradeUnits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbGradeUnits.ItemAppearance.Normal.Options.UseFont = True
        Me.sbGradeUnits.Name = "sbGradeUnits"
        '
        'btnOI
        '
        Me.btnOI.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnOI.Caption = "OI"
        Me.btnOI.Id = 26
        Me.btnOI.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOI.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOI.Name = "btnOI"
        '
        'btnLine
        '
        Me.btnLine.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnLine.Caption = "Line"
        Me.btnLine.Id = 29
        Me.btnLine.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLine.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLine.Name = "btnLine"
        '
        'btnGX
        '
        Me.btnGX.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnGX.Caption = "GX"
        Me.btnGX.Id = 30
        Me.btnGX.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGX.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGX.Name = "btnGX"
        '
        'lblMeasure
        '
        Me.lblMeasure.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblMeasure.Caption = "               "
        Me.lblMeasure.Id = 28
        Me.lblMeasure.Name = "lblMeasure"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesDocking.ViewStyle = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 65)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(2105, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 1151)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(2105, 40)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 65)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 1086)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2105, 65)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 1086)
        '
        'riTextHeight
        '
        Me.riTextHeight.AutoHeight = False
        Me.riTextHeight.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riTextHeight.Name = "riTextHeight"
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(0, 0)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(5)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(2097, 983)
        Me.CAD1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 65)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(2105, 1086)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Location = New System.Drawing.Point(3, 53)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(2099, 1029)
        Me.tabAll.TabIndex = 24
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabTable})
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.CAD1)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(2097, 983)
        Me.tabStyle.Text = "Style"
        '
        'tabTable
        '
        Me.tabTable.Controls.Add(Me.GroupControl2)
        Me.tabTable.ImageOptions.Image = CType(resources.GetObject("tabTable.ImageOptions.Image"), System.Drawing.Image)
        Me.tabTable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabTable.Name = "tabTable"
        Me.tabTable.Size = New System.Drawing.Size(2097, 983)
        Me.tabTable.Text = "Grade Rule Table"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.tblRules)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(2097, 983)
        Me.GroupControl2.TabIndex = 16
        '
        'tblRules
        '
        Me.tblRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblRules.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tblRules.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblRules.Location = New System.Drawing.Point(2, 29)
        Me.tblRules.MainView = Me.GridView1
        Me.tblRules.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tblRules.Name = "tblRules"
        Me.tblRules.Size = New System.Drawing.Size(2093, 952)
        Me.tblRules.TabIndex = 697
        Me.tblRules.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseTextOptions = True
        Me.GridView1.Appearance.EvenRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.tblRules
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.tblRules
        Me.GridView2.Name = "GridView2"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.lblCmdLine)
        Me.XtraScrollableControl1.Controls.Add(Me.btnSaveTable)
        Me.XtraScrollableControl1.Controls.Add(Me.btnCopy)
        Me.XtraScrollableControl1.Controls.Add(Me.btnReverse)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(3, 4)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(2099, 41)
        Me.XtraScrollableControl1.TabIndex = 25
        '
        'lblCmdLine
        '
        Me.lblCmdLine.AutoSize = True
        Me.lblCmdLine.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmdLine.Location = New System.Drawing.Point(1008, 11)
        Me.lblCmdLine.Name = "lblCmdLine"
        Me.lblCmdLine.Size = New System.Drawing.Size(99, 20)
        Me.lblCmdLine.TabIndex = 699
        Me.lblCmdLine.Text = "               "
        Me.lblCmdLine.Visible = False
        '
        'btnSaveTable
        '
        Me.btnSaveTable.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveTable.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveTable.Appearance.Options.UseBackColor = True
        Me.btnSaveTable.Appearance.Options.UseFont = True
        Me.btnSaveTable.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnSaveTable.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnSaveTable.AppearanceHovered.Options.UseFont = True
        Me.btnSaveTable.AppearanceHovered.Options.UseForeColor = True
        Me.btnSaveTable.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnSaveTable.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSaveTable.AppearancePressed.Options.UseFont = True
        Me.btnSaveTable.AppearancePressed.Options.UseForeColor = True
        Me.btnSaveTable.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSaveTable.ImageOptions.Image = CType(resources.GetObject("btnSaveTable.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveTable.Location = New System.Drawing.Point(358, 4)
        Me.btnSaveTable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveTable.Name = "btnSaveTable"
        Me.btnSaveTable.Size = New System.Drawing.Size(150, 34)
        Me.btnSaveTable.TabIndex = 698
        Me.btnSaveTable.Text = "Save Table"
        Me.btnSaveTable.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCopy.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Appearance.Options.UseBackColor = True
        Me.btnCopy.Appearance.Options.UseFont = True
        Me.btnCopy.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnCopy.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnCopy.AppearanceHovered.Options.UseFont = True
        Me.btnCopy.AppearanceHovered.Options.UseForeColor = True
        Me.btnCopy.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnCopy.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCopy.AppearancePressed.Options.UseFont = True
        Me.btnCopy.AppearancePressed.Options.UseForeColor = True
        Me.btnCopy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCopy.ImageOptions.Image = CType(resources.GetObject("btnCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopy.Location = New System.Drawing.Point(745, 4)
        Me.btnCopy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(156, 34)
        Me.btnCopy.TabIndex = 698
        Me.btnCopy.Text = "Copy Rule"
        Me.btnCopy.Visible = False
        '
        'btnReverse
        '
        Me.btnReverse.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnReverse.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReverse.Appearance.Options.UseBackColor = True
        Me.btnReverse.Appearance.Options.UseFont = True
        Me.btnReverse.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnReverse.AppearanceHovered.ForeColor = System.Drawing.Color.Gray
        Me.btnReverse.AppearanceHovered.Options.UseFont = True
        Me.btnReverse.AppearanceHovered.Options.UseForeColor = True
        Me.btnReverse.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnReverse.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnReverse.AppearancePressed.Options.UseFont = True
        Me.btnReverse.AppearancePressed.Options.UseForeColor = True
        Me.btnReverse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverse.Location = New System.Drawing.Point(530, 4)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(192, 34)
        Me.btnReverse.TabIndex = 698
        Me.btnReverse.Text = "Reverse Signs"
        Me.btnReverse.Visible = False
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCancel, Me.btnDone, Me.btnBack, Me.btnZoomWin, Me.btnSave, Me.btnConstPts, Me.btnZoomAll, Me.btnMovePt, Me.btnHelp, Me.lblScreen, Me.btnGrade, Me.btnReset, Me.btnShowTags, Me.btnFlipNotch, Me.mnuTools, Me.cboTextHeight})
        Me.barTools.MaxItemId = 28
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.ricboTextHeight})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnGrade, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReset, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnShowTags, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuTools, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCancel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Grade Style"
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
        'btnGrade
        '
        Me.btnGrade.Caption = "Grade"
        Me.btnGrade.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnGrade.Id = 21
        Me.btnGrade.ImageOptions.Image = CType(resources.GetObject("btnGrade.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGrade.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrade.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGrade.Name = "btnGrade"
        '
        'btnReset
        '
        Me.btnReset.Caption = "Reset"
        Me.btnReset.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnReset.Id = 22
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReset.Name = "btnReset"
        '
        'btnShowTags
        '
        Me.btnShowTags.Caption = "Hide Tags"
        Me.btnShowTags.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnShowTags.Id = 23
        Me.btnShowTags.ImageOptions.Image = CType(resources.GetObject("btnShowTags.ImageOptions.Image"), System.Drawing.Image)
        Me.btnShowTags.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowTags.ItemAppearance.Normal.Options.UseFont = True
        Me.btnShowTags.Name = "btnShowTags"
        '
        'mnuTools
        '
        Me.mnuTools.Caption = "Tools"
        Me.mnuTools.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.mnuTools.Id = 25
        Me.mnuTools.ImageOptions.Image = CType(resources.GetObject("mnuTools.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuTools.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.mnuTools.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnConstPts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMovePt, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnFlipNotch, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.cboTextHeight)})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.ShortcutKeyDisplayString = "ZA"
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Caption = "Zoom All"
        Me.btnZoomAll.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnZoomAll.Id = 10
        Me.btnZoomAll.ImageOptions.Image = CType(resources.GetObject("btnZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.ShortcutKeyDisplayString = "ZA"
        Me.btnZoomAll.Tag = ""
        '
        'btnZoomWin
        '
        Me.btnZoomWin.Caption = "Zoom Win"
        Me.btnZoomWin.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnZoomWin.Id = 7
        Me.btnZoomWin.ImageOptions.Image = CType(resources.GetObject("btnZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.btnZoomWin.Name = "btnZoomWin"
        Me.btnZoomWin.ShortcutKeyDisplayString = "ZW"
        Me.btnZoomWin.Tag = ""
        '
        'btnConstPts
        '
        Me.btnConstPts.Caption = "Const Pts"
        Me.btnConstPts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnConstPts.Id = 9
        Me.btnConstPts.ImageOptions.Image = CType(resources.GetObject("btnConstPts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConstPts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnConstPts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConstPts.Name = "btnConstPts"
        Me.btnConstPts.ShortcutKeyDisplayString = "CP"
        Me.btnConstPts.Tag = ""
        '
        'btnMovePt
        '
        Me.btnMovePt.Caption = "Move Pt"
        Me.btnMovePt.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnMovePt.Id = 12
        Me.btnMovePt.ImageOptions.Image = CType(resources.GetObject("btnMovePt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMovePt.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnMovePt.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMovePt.Name = "btnMovePt"
        Me.btnMovePt.ShortcutKeyDisplayString = "MP"
        Me.btnMovePt.Tag = ""
        '
        'btnFlipNotch
        '
        Me.btnFlipNotch.Caption = "Flip Notch"
        Me.btnFlipNotch.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnFlipNotch.Id = 24
        Me.btnFlipNotch.ImageOptions.Image = CType(resources.GetObject("btnFlipNotch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFlipNotch.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnFlipNotch.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFlipNotch.Name = "btnFlipNotch"
        '
        'cboTextHeight
        '
        Me.cboTextHeight.Caption = "Text Height"
        Me.cboTextHeight.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.cboTextHeight.Edit = Me.ricboTextHeight
        Me.cboTextHeight.EditWidth = 60
        Me.cboTextHeight.Id = 27
        Me.cboTextHeight.ImageOptions.Image = CType(resources.GetObject("cboTextHeight.ImageOptions.Image"), System.Drawing.Image)
        Me.cboTextHeight.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.07692!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTextHeight.ItemAppearance.Normal.Options.UseFont = True
        Me.cboTextHeight.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.07692!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTextHeight.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.cboTextHeight.Name = "cboTextHeight"
        '
        'ricboTextHeight
        '
        Me.ricboTextHeight.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.ricboTextHeight.Appearance.Options.UseFont = True
        Me.ricboTextHeight.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.ricboTextHeight.AppearanceDropDown.Options.UseFont = True
        Me.ricboTextHeight.AutoHeight = False
        Me.ricboTextHeight.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricboTextHeight.Name = "ricboTextHeight"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 8
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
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
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'btnCancel
        '
        Me.btnCancel.Caption = "Cancel"
        Me.btnCancel.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnCancel.Id = 0
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl1.Size = New System.Drawing.Size(2105, 65)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 1191)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl2.Size = New System.Drawing.Size(2105, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 65)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 1126)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(2105, 65)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 1126)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmGradeStyle
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2105, 1191)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmGradeStyle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grade Style"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riTextHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        Me.tabTable.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.tblRules, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricboTextHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents sbStyleNum As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbBaseSize As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbRuleTableName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents riTextHeight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbGradeUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblMeasure As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnLine As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnGX As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabStyle As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabTable As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tblRules As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveTable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGrade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowTags As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConstPts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMovePt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFlipNotch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents mnuTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents lblCmdLine As Label
    Friend WithEvents cboTextHeight As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboTextHeight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
