<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOpenCAD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenCAD))
        Me.lvwFiles = New System.Windows.Forms.ListView()
        Me.fileName = New System.Windows.Forms.ColumnHeader()
        Me.fileModif = New System.Windows.Forms.ColumnHeader()
        Me.tvOpenFiles = New System.Windows.Forms.TreeView()
        Me.treeImage = New System.Windows.Forms.ImageList(Me.components)
        Me.tabOpen = New DevExpress.XtraTab.XtraTabControl()
        Me.tabOpenFiles = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabRecent = New DevExpress.XtraTab.XtraTabPage()
        Me.lstRecentFiles = New DevExpress.XtraEditors.ListBoxControl()
        Me.tabBackup = New DevExpress.XtraTab.XtraTabPage()
        Me.lstBackUpFiles = New DevExpress.XtraEditors.ListBoxControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.tabOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOpen.SuspendLayout()
        Me.tabOpenFiles.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tabRecent.SuspendLayout()
        CType(Me.lstRecentFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBackup.SuspendLayout()
        CType(Me.lstBackUpFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvwFiles
        '
        Me.lvwFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.fileName, Me.fileModif})
        Me.lvwFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwFiles.Font = New System.Drawing.Font("Verdana", 9.969231!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwFiles.FullRowSelect = True
        Me.lvwFiles.HideSelection = False
        Me.lvwFiles.Location = New System.Drawing.Point(475, 4)
        Me.lvwFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lvwFiles.Name = "lvwFiles"
        Me.lvwFiles.Size = New System.Drawing.Size(514, 596)
        Me.lvwFiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwFiles.TabIndex = 25
        Me.lvwFiles.UseCompatibleStateImageBehavior = False
        Me.lvwFiles.View = System.Windows.Forms.View.Details
        '
        'fileName
        '
        Me.fileName.Text = " Name"
        Me.fileName.Width = 294
        '
        'fileModif
        '
        Me.fileModif.Text = "Date"
        Me.fileModif.Width = 173
        '
        'tvOpenFiles
        '
        Me.tvOpenFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvOpenFiles.Font = New System.Drawing.Font("Verdana", 9.969231!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvOpenFiles.ImageIndex = 0
        Me.tvOpenFiles.ImageList = Me.treeImage
        Me.tvOpenFiles.Location = New System.Drawing.Point(3, 4)
        Me.tvOpenFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvOpenFiles.Name = "tvOpenFiles"
        Me.tvOpenFiles.SelectedImageIndex = 0
        Me.tvOpenFiles.Size = New System.Drawing.Size(466, 596)
        Me.tvOpenFiles.TabIndex = 26
        '
        'treeImage
        '
        Me.treeImage.ImageStream = CType(resources.GetObject("treeImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeImage.TransparentColor = System.Drawing.Color.Transparent
        Me.treeImage.Images.SetKeyName(0, "DesktopIcon.png")
        Me.treeImage.Images.SetKeyName(1, "ComputerIcon.png")
        Me.treeImage.Images.SetKeyName(2, "DocumentsIcon.png")
        Me.treeImage.Images.SetKeyName(3, "DiskDriveIcon.png")
        Me.treeImage.Images.SetKeyName(4, "")
        Me.treeImage.Images.SetKeyName(5, "Folder16.png")
        Me.treeImage.Images.SetKeyName(6, "Open_16x16.png")
        '
        'tabOpen
        '
        Me.tabOpen.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOpen.AppearancePage.Header.Options.UseFont = True
        Me.tabOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOpen.Location = New System.Drawing.Point(3, 4)
        Me.tabOpen.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabOpen.Name = "tabOpen"
        Me.tabOpen.SelectedTabPage = Me.tabOpenFiles
        Me.tabOpen.Size = New System.Drawing.Size(994, 650)
        Me.tabOpen.TabIndex = 31
        Me.tabOpen.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabOpenFiles, Me.tabRecent, Me.tabBackup})
        '
        'tabOpenFiles
        '
        Me.tabOpenFiles.Appearance.Header.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tabOpenFiles.Appearance.Header.Options.UseFont = True
        Me.tabOpenFiles.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tabOpenFiles.Appearance.HeaderActive.Options.UseFont = True
        Me.tabOpenFiles.Controls.Add(Me.TableLayoutPanel2)
        Me.tabOpenFiles.ImageOptions.Image = CType(resources.GetObject("tabOpenFiles.ImageOptions.Image"), System.Drawing.Image)
        Me.tabOpenFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabOpenFiles.Name = "tabOpenFiles"
        Me.tabOpenFiles.Size = New System.Drawing.Size(992, 604)
        Me.tabOpenFiles.Text = "Open"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.68145!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.31855!))
        Me.TableLayoutPanel2.Controls.Add(Me.tvOpenFiles, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lvwFiles, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(992, 604)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'tabRecent
        '
        Me.tabRecent.Appearance.Header.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tabRecent.Appearance.Header.Options.UseFont = True
        Me.tabRecent.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tabRecent.Appearance.HeaderActive.Options.UseFont = True
        Me.tabRecent.Controls.Add(Me.lstRecentFiles)
        Me.tabRecent.ImageOptions.Image = CType(resources.GetObject("tabRecent.ImageOptions.Image"), System.Drawing.Image)
        Me.tabRecent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabRecent.Name = "tabRecent"
        Me.tabRecent.Size = New System.Drawing.Size(992, 604)
        Me.tabRecent.Text = "Recent"
        '
        'lstRecentFiles
        '
        Me.lstRecentFiles.Appearance.Font = New System.Drawing.Font("Verdana", 9.969231!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRecentFiles.Appearance.Options.UseFont = True
        Me.lstRecentFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRecentFiles.HorizontalScrollbar = True
        Me.lstRecentFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstRecentFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstRecentFiles.Name = "lstRecentFiles"
        Me.lstRecentFiles.Size = New System.Drawing.Size(992, 604)
        Me.lstRecentFiles.TabIndex = 0
        '
        'tabBackup
        '
        Me.tabBackup.Appearance.Header.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tabBackup.Appearance.Header.Options.UseFont = True
        Me.tabBackup.Appearance.HeaderActive.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tabBackup.Appearance.HeaderActive.Options.UseFont = True
        Me.tabBackup.Controls.Add(Me.lstBackUpFiles)
        Me.tabBackup.Name = "tabBackup"
        Me.tabBackup.Size = New System.Drawing.Size(992, 604)
        Me.tabBackup.Text = "Back Up"
        '
        'lstBackUpFiles
        '
        Me.lstBackUpFiles.Appearance.Font = New System.Drawing.Font("Verdana", 9.969231!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBackUpFiles.Appearance.Options.UseFont = True
        Me.lstBackUpFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBackUpFiles.HorizontalScrollbar = True
        Me.lstBackUpFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstBackUpFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstBackUpFiles.Name = "lstBackUpFiles"
        Me.lstBackUpFiles.Size = New System.Drawing.Size(992, 604)
        Me.lstBackUpFiles.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(0, 0)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(5)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(440, 650)
        Me.CAD1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 446.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabOpen, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 65)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1446, 658)
        Me.TableLayoutPanel1.TabIndex = 195
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.CAD1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(1003, 4)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(440, 650)
        Me.XtraScrollableControl1.TabIndex = 32
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCancel, Me.btnDelete, Me.btnOpen, Me.btnHelp, Me.lblScreen, Me.btnFolder})
        Me.barTools.MaxItemId = 20
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnFolder, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnCancel, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Files"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnOpen.Id = 12
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tag = ""
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDelete.Id = 8
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Tag = ""
        '
        'btnFolder
        '
        Me.btnFolder.Caption = "Folder"
        Me.btnFolder.Id = 19
        Me.btnFolder.ImageOptions.Image = CType(resources.GetObject("btnFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFolder.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFolder.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFolder.Name = "btnFolder"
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
        'btnCancel
        '
        Me.btnCancel.Caption = "Cancel"
        Me.btnCancel.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnCancel.Id = 2
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1446, 65)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 723)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1446, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 65)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 658)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1446, 65)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 658)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmOpen
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1446, 723)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmOpen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open Files"
        CType(Me.tabOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOpen.ResumeLayout(False)
        Me.tabOpenFiles.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tabRecent.ResumeLayout(False)
        CType(Me.lstRecentFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBackup.ResumeLayout(False)
        CType(Me.lstBackUpFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvwFiles As Windows.Forms.ListView
    Friend WithEvents fileName As Windows.Forms.ColumnHeader
    Friend WithEvents fileModif As Windows.Forms.ColumnHeader
    Friend WithEvents tvOpenFiles As Windows.Forms.TreeView
    Friend WithEvents tabOpen As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabOpenFiles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabRecent As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lstRecentFiles As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents treeImage As Windows.Forms.ImageList
    Friend WithEvents tabBackup As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lstBackUpFiles As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFolder As DevExpress.XtraBars.BarButtonItem
End Class
