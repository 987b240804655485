<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVendors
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVendors))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkShowAllVendors = New DevExpress.XtraEditors.CheckEdit()
        Me.lstVendors = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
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
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTerms = New FocusedTextBox.FocusedTextBox()
        Me.chkVendorActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEmail = New FocusedTextBox.FocusedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtURL = New FocusedTextBox.FocusedTextBox()
        Me.txtAccountNum = New FocusedTextBox.FocusedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtContactName = New FocusedTextBox.FocusedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFax = New FocusedTextBox.FocusedTextBox()
        Me.txtVendorName = New FocusedTextBox.FocusedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTelephone = New FocusedTextBox.FocusedTextBox()
        Me.txtTaxID = New FocusedTextBox.FocusedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCountry = New FocusedTextBox.FocusedTextBox()
        Me.txtCity = New FocusedTextBox.FocusedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtZip = New FocusedTextBox.FocusedTextBox()
        Me.txtAddress1 = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtState = New FocusedTextBox.FocusedTextBox()
        Me.txtAddress2 = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.txtDateCreated = New FocusedTextBox.FocusedTextBox()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.chkShowAllVendors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstVendors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVendorActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(3, 23)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(278, 72)
        Me.GroupControl1.TabIndex = 83
        Me.GroupControl1.Text = "Vendors"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.chkShowAllVendors)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(274, 45)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'chkShowAllVendors
        '
        Me.chkShowAllVendors.EditValue = True
        Me.chkShowAllVendors.Location = New System.Drawing.Point(9, 9)
        Me.chkShowAllVendors.Name = "chkShowAllVendors"
        Me.chkShowAllVendors.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAllVendors.Properties.Appearance.Options.UseFont = True
        Me.chkShowAllVendors.Properties.Caption = "Show All Vendors"
        Me.chkShowAllVendors.Size = New System.Drawing.Size(126, 20)
        Me.chkShowAllVendors.TabIndex = 298
        '
        'lstVendors
        '
        Me.lstVendors.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVendors.Appearance.Options.UseFont = True
        Me.lstVendors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVendors.ImageList = Me.ImageCollection1
        Me.lstVendors.Location = New System.Drawing.Point(3, 101)
        Me.lstVendors.Name = "lstVendors"
        Me.TableLayoutPanel1.SetRowSpan(Me.lstVendors, 2)
        Me.lstVendors.Size = New System.Drawing.Size(278, 528)
        Me.lstVendors.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.lstVendors.TabIndex = 299
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Apply_16x16.png")
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(580, 505)
        Me.GroupControl2.TabIndex = 84
        Me.GroupControl2.Text = "Vendor Information"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.txtDateCreated)
        Me.XtraScrollableControl1.Controls.Add(Me.rtfEdit)
        Me.XtraScrollableControl1.Controls.Add(Me.Label16)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTerms)
        Me.XtraScrollableControl1.Controls.Add(Me.chkVendorActive)
        Me.XtraScrollableControl1.Controls.Add(Me.txtEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.Label12)
        Me.XtraScrollableControl1.Controls.Add(Me.Label13)
        Me.XtraScrollableControl1.Controls.Add(Me.Label11)
        Me.XtraScrollableControl1.Controls.Add(Me.Label15)
        Me.XtraScrollableControl1.Controls.Add(Me.Label14)
        Me.XtraScrollableControl1.Controls.Add(Me.Label7)
        Me.XtraScrollableControl1.Controls.Add(Me.txtURL)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAccountNum)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.txtContactName)
        Me.XtraScrollableControl1.Controls.Add(Me.Label3)
        Me.XtraScrollableControl1.Controls.Add(Me.txtFax)
        Me.XtraScrollableControl1.Controls.Add(Me.txtVendorName)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTelephone)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTaxID)
        Me.XtraScrollableControl1.Controls.Add(Me.Label10)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCountry)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCity)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.txtZip)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress1)
        Me.XtraScrollableControl1.Controls.Add(Me.Label4)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.txtState)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label5)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(576, 478)
        Me.XtraScrollableControl1.TabIndex = 0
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnEditor, Me.btnDone, Me.btnOpen, Me.btnSave, Me.btnDelete, Me.btnNew, Me.btnPrint, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnEditor, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Vendors"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(870, 47)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 675)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(870, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 47)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 628)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(870, 47)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 628)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(290, 394)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(109, 70)
        Me.rtfEdit.TabIndex = 373
        Me.rtfEdit.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(19, 379)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 16)
        Me.Label16.TabIndex = 299
        Me.Label16.Text = "Terms:"
        '
        'txtTerms
        '
        Me.txtTerms.CharacterOnly = False
        Me.txtTerms.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTerms.EnterKey = False
        Me.txtTerms.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerms.Location = New System.Drawing.Point(149, 376)
        Me.txtTerms.Mandatory = False
        Me.txtTerms.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTerms.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.NumericOnly = False
        Me.txtTerms.ReplaceApostrophe = True
        Me.txtTerms.ReplaceChar = False
        Me.txtTerms.Size = New System.Drawing.Size(126, 23)
        Me.txtTerms.TabIndex = 14
        '
        'chkVendorActive
        '
        Me.chkVendorActive.EditValue = True
        Me.chkVendorActive.Location = New System.Drawing.Point(21, 422)
        Me.chkVendorActive.Name = "chkVendorActive"
        Me.chkVendorActive.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVendorActive.Properties.Appearance.Options.UseFont = True
        Me.chkVendorActive.Properties.Caption = "Vendor is Active"
        Me.chkVendorActive.Size = New System.Drawing.Size(130, 20)
        Me.chkVendorActive.TabIndex = 297
        '
        'txtEmail
        '
        Me.txtEmail.CharacterOnly = False
        Me.txtEmail.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtEmail.EnterKey = False
        Me.txtEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(150, 281)
        Me.txtEmail.Mandatory = False
        Me.txtEmail.MandatoryColor = System.Drawing.Color.Empty
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.NumericOnly = False
        Me.txtEmail.ReplaceApostrophe = True
        Me.txtEmail.ReplaceChar = False
        Me.txtEmail.Size = New System.Drawing.Size(194, 23)
        Me.txtEmail.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(358, 248)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 16)
        Me.Label12.TabIndex = 126
        Me.Label12.Text = "Fax:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(18, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 16)
        Me.Label13.TabIndex = 127
        Me.Label13.Text = "Contact:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(19, 217)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 16)
        Me.Label11.TabIndex = 125
        Me.Label11.Text = "Country:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(354, 284)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 16)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Date:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(19, 348)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 16)
        Me.Label14.TabIndex = 128
        Me.Label14.Text = "Tax ID:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 281)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 16)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "Email:"
        '
        'txtURL
        '
        Me.txtURL.CharacterOnly = False
        Me.txtURL.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtURL.EnterKey = False
        Me.txtURL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURL.Location = New System.Drawing.Point(149, 314)
        Me.txtURL.Mandatory = False
        Me.txtURL.MandatoryColor = System.Drawing.Color.Empty
        Me.txtURL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.NumericOnly = False
        Me.txtURL.ReplaceApostrophe = True
        Me.txtURL.ReplaceChar = False
        Me.txtURL.Size = New System.Drawing.Size(399, 23)
        Me.txtURL.TabIndex = 12
        '
        'txtAccountNum
        '
        Me.txtAccountNum.CharacterOnly = False
        Me.txtAccountNum.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtAccountNum.EnterKey = False
        Me.txtAccountNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNum.Location = New System.Drawing.Point(149, 14)
        Me.txtAccountNum.Mandatory = False
        Me.txtAccountNum.MandatoryColor = System.Drawing.Color.Empty
        Me.txtAccountNum.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtAccountNum.Name = "txtAccountNum"
        Me.txtAccountNum.NumericOnly = False
        Me.txtAccountNum.ReplaceApostrophe = True
        Me.txtAccountNum.ReplaceChar = True
        Me.txtAccountNum.Size = New System.Drawing.Size(134, 23)
        Me.txtAccountNum.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(19, 249)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 16)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "Telephone:"
        '
        'txtContactName
        '
        Me.txtContactName.CharacterOnly = False
        Me.txtContactName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtContactName.EnterKey = False
        Me.txtContactName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactName.Location = New System.Drawing.Point(149, 76)
        Me.txtContactName.Mandatory = False
        Me.txtContactName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtContactName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.NumericOnly = False
        Me.txtContactName.ReplaceApostrophe = True
        Me.txtContactName.ReplaceChar = True
        Me.txtContactName.Size = New System.Drawing.Size(399, 23)
        Me.txtContactName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 110)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Address:"
        '
        'txtFax
        '
        Me.txtFax.CharacterOnly = False
        Me.txtFax.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFax.EnterKey = False
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(395, 244)
        Me.txtFax.Mandatory = False
        Me.txtFax.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFax.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.NumericOnly = False
        Me.txtFax.ReplaceApostrophe = True
        Me.txtFax.ReplaceChar = False
        Me.txtFax.Size = New System.Drawing.Size(153, 23)
        Me.txtFax.TabIndex = 10
        '
        'txtVendorName
        '
        Me.txtVendorName.CharacterOnly = False
        Me.txtVendorName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtVendorName.EnterKey = False
        Me.txtVendorName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVendorName.Location = New System.Drawing.Point(149, 45)
        Me.txtVendorName.Mandatory = False
        Me.txtVendorName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtVendorName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtVendorName.Name = "txtVendorName"
        Me.txtVendorName.NumericOnly = False
        Me.txtVendorName.ReplaceApostrophe = True
        Me.txtVendorName.ReplaceChar = False
        Me.txtVendorName.Size = New System.Drawing.Size(399, 23)
        Me.txtVendorName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 48)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Vendor Name:"
        '
        'txtTelephone
        '
        Me.txtTelephone.CharacterOnly = False
        Me.txtTelephone.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTelephone.EnterKey = False
        Me.txtTelephone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephone.Location = New System.Drawing.Point(150, 246)
        Me.txtTelephone.Mandatory = False
        Me.txtTelephone.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTelephone.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.NumericOnly = False
        Me.txtTelephone.ReplaceApostrophe = True
        Me.txtTelephone.ReplaceChar = False
        Me.txtTelephone.Size = New System.Drawing.Size(194, 23)
        Me.txtTelephone.TabIndex = 9
        '
        'txtTaxID
        '
        Me.txtTaxID.CharacterOnly = False
        Me.txtTaxID.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtTaxID.EnterKey = False
        Me.txtTaxID.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxID.Location = New System.Drawing.Point(149, 345)
        Me.txtTaxID.Mandatory = False
        Me.txtTaxID.MandatoryColor = System.Drawing.Color.Empty
        Me.txtTaxID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.NumericOnly = False
        Me.txtTaxID.ReplaceApostrophe = True
        Me.txtTaxID.ReplaceChar = False
        Me.txtTaxID.Size = New System.Drawing.Size(126, 23)
        Me.txtTaxID.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(423, 174)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 38)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "Postal Code:"
        '
        'txtCountry
        '
        Me.txtCountry.CharacterOnly = False
        Me.txtCountry.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCountry.EnterKey = False
        Me.txtCountry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Location = New System.Drawing.Point(150, 215)
        Me.txtCountry.Mandatory = False
        Me.txtCountry.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCountry.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.NumericOnly = False
        Me.txtCountry.ReplaceApostrophe = True
        Me.txtCountry.ReplaceChar = False
        Me.txtCountry.Size = New System.Drawing.Size(398, 23)
        Me.txtCountry.TabIndex = 8
        '
        'txtCity
        '
        Me.txtCity.CharacterOnly = False
        Me.txtCity.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtCity.EnterKey = False
        Me.txtCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(149, 176)
        Me.txtCity.Mandatory = False
        Me.txtCity.MandatoryColor = System.Drawing.Color.Empty
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.NumericOnly = False
        Me.txtCity.ReplaceApostrophe = True
        Me.txtCity.ReplaceChar = False
        Me.txtCity.Size = New System.Drawing.Size(128, 23)
        Me.txtCity.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 16)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Account Number:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(19, 317)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 16)
        Me.Label8.TabIndex = 124
        Me.Label8.Text = "Website:"
        '
        'txtZip
        '
        Me.txtZip.CharacterOnly = False
        Me.txtZip.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtZip.EnterKey = False
        Me.txtZip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.Location = New System.Drawing.Point(479, 176)
        Me.txtZip.Mandatory = False
        Me.txtZip.MandatoryColor = System.Drawing.Color.Empty
        Me.txtZip.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.NumericOnly = False
        Me.txtZip.ReplaceApostrophe = True
        Me.txtZip.ReplaceChar = False
        Me.txtZip.Size = New System.Drawing.Size(69, 23)
        Me.txtZip.TabIndex = 7
        '
        'txtAddress1
        '
        Me.txtAddress1.CharacterOnly = False
        Me.txtAddress1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress1.EnterKey = False
        Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(149, 107)
        Me.txtAddress1.Mandatory = False
        Me.txtAddress1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtAddress1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.NumericOnly = False
        Me.txtAddress1.ReplaceApostrophe = True
        Me.txtAddress1.ReplaceChar = False
        Me.txtAddress1.Size = New System.Drawing.Size(399, 23)
        Me.txtAddress1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(18, 142)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Address:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(285, 174)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 38)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "State or Province:"
        '
        'txtState
        '
        Me.txtState.CharacterOnly = False
        Me.txtState.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtState.EnterKey = False
        Me.txtState.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(366, 175)
        Me.txtState.Mandatory = False
        Me.txtState.MandatoryColor = System.Drawing.Color.Empty
        Me.txtState.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtState.Name = "txtState"
        Me.txtState.NumericOnly = False
        Me.txtState.ReplaceApostrophe = True
        Me.txtState.ReplaceChar = False
        Me.txtState.Size = New System.Drawing.Size(49, 23)
        Me.txtState.TabIndex = 6
        '
        'txtAddress2
        '
        Me.txtAddress2.CharacterOnly = False
        Me.txtAddress2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress2.EnterKey = False
        Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(149, 139)
        Me.txtAddress2.Mandatory = False
        Me.txtAddress2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.NumericOnly = False
        Me.txtAddress2.ReplaceApostrophe = True
        Me.txtAddress2.ReplaceChar = False
        Me.txtAddress2.Size = New System.Drawing.Size(399, 23)
        Me.txtAddress2.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(18, 176)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "City:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 284.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lstVendors, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 433.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 628)
        Me.TableLayoutPanel1.TabIndex = 97
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(287, 23)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.TableLayoutPanel1.SetRowSpan(Me.XtraScrollableControl3, 2)
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(580, 505)
        Me.XtraScrollableControl3.TabIndex = 355
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.txtNotes)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(287, 534)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(580, 95)
        Me.GroupControl4.TabIndex = 87
        Me.GroupControl4.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(2, 25)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(576, 68)
        Me.txtNotes.TabIndex = 15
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
        'txtDateCreated
        '
        Me.txtDateCreated.CharacterOnly = False
        Me.txtDateCreated.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDateCreated.EnterKey = True
        Me.txtDateCreated.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateCreated.ForeColor = System.Drawing.Color.Black
        Me.txtDateCreated.Location = New System.Drawing.Point(425, 278)
        Me.txtDateCreated.Mandatory = False
        Me.txtDateCreated.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDateCreated.Name = "txtDateCreated"
        Me.txtDateCreated.NumericOnly = False
        Me.txtDateCreated.ReplaceApostrophe = True
        Me.txtDateCreated.ReplaceChar = False
        Me.txtDateCreated.Size = New System.Drawing.Size(123, 23)
        Me.txtDateCreated.TabIndex = 388
        Me.txtDateCreated.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmVendors
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 675)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "frmVendors"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendor Information"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.chkShowAllVendors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstVendors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVendorActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label15 As Label
    Friend WithEvents txtURL As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtEmail As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtFax As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtTelephone As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCountry As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtZip As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtState As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtAddress2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtAddress1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtCity As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtTaxID As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtVendorName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtContactName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtAccountNum As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents chkShowAllVendors As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVendorActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lstVendors As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label16 As Label
    Friend WithEvents txtTerms As FocusedTextBox.FocusedTextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents txtDateCreated As FocusedTextBox.FocusedTextBox
End Class
