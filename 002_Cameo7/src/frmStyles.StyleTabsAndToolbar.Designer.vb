Partial Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStyles))
        Me.cboSeason.Size = New System.Drawing.Size(268, 28)
        Me.cboSeason.TabIndex = 312
        Me.txtDescription.CharacterOnly = False
        Me.txtDescription.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDescription.EnterKey = False
        Me.txtDescription.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(161, 286)
        Me.txtDescription.Mandatory = False
        Me.txtDescription.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.NumericOnly = False
        Me.txtDescription.ReplaceApostrophe = True
        Me.txtDescription.ReplaceChar = False
        Me.txtDescription.Size = New System.Drawing.Size(268, 69)
        Me.txtDescription.TabIndex = 302
        Me.txtStyleName.CharacterOnly = False
        Me.txtStyleName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStyleName.EnterKey = False
        Me.txtStyleName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStyleName.Location = New System.Drawing.Point(161, 50)
        Me.txtStyleName.Mandatory = False
        Me.txtStyleName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStyleName.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtStyleName.Name = "txtStyleName"
        Me.txtStyleName.NumericOnly = False
        Me.txtStyleName.ReplaceApostrophe = True
        Me.txtStyleName.ReplaceChar = False
        Me.txtStyleName.Size = New System.Drawing.Size(268, 29)
        Me.txtStyleName.TabIndex = 300
        Me.txtStyleNum.CharacterOnly = False
        Me.txtStyleNum.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStyleNum.EnterKey = False
        Me.txtStyleNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStyleNum.Location = New System.Drawing.Point(161, 17)
        Me.txtStyleNum.Mandatory = False
        Me.txtStyleNum.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStyleNum.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtStyleNum.Name = "txtStyleNum"
        Me.txtStyleNum.NumericOnly = False
        Me.txtStyleNum.ReplaceApostrophe = True
        Me.txtStyleNum.ReplaceChar = True
        Me.txtStyleNum.Size = New System.Drawing.Size(268, 29)
        Me.txtStyleNum.TabIndex = 299
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 84)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 22)
        Me.Label1.TabIndex = 309
        Me.Label1.Text = "Body Type:"
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 116)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(157, 22)
        Me.Label14.TabIndex = 310
        Me.Label14.Text = "Garment Type*:"
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(14, 50)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 22)
        Me.Label13.TabIndex = 309
        Me.Label13.Text = "Style Name:"
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 22)
        Me.Label2.TabIndex = 305
        Me.Label2.Text = "Style Number*:"
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 183)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 22)
        Me.Label7.TabIndex = 304
        Me.Label7.Text = "Date Created:"
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 148)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 22)
        Me.Label4.TabIndex = 304
        Me.Label4.Text = "Season*:"
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 289)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 22)
        Me.Label6.TabIndex = 307
        Me.Label6.Text = "Description:"
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(497, 21)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabSketch
        Me.tabAll.Size = New System.Drawing.Size(411, 693)
        Me.tabAll.TabIndex = 149
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSketch, Me.tabTechDrawing})
        Me.tabSketch.Controls.Add(Me.XtraScrollableControl2)
        Me.tabSketch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabSketch.Name = "tabSketch"
        Me.tabSketch.Size = New System.Drawing.Size(409, 653)
        Me.tabSketch.Text = "Sketch"
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnClearPic1)
        Me.XtraScrollableControl2.Controls.Add(Me.picPhoto1)
        Me.XtraScrollableControl2.Controls.Add(Me.btnOpenPic1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(409, 653)
        Me.XtraScrollableControl2.TabIndex = 330
        Me.btnClearPic1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearPic1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPic1.Appearance.Options.UseBackColor = True
        Me.btnClearPic1.Appearance.Options.UseFont = True
        Me.btnClearPic1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearPic1.ImageOptions.Image = CType(resources.GetObject("btnClearPic1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearPic1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearPic1.Location = New System.Drawing.Point(348, 18)
        Me.btnClearPic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClearPic1.Name = "btnClearPic1"
        Me.btnClearPic1.Size = New System.Drawing.Size(37, 39)
        Me.btnClearPic1.TabIndex = 343
        Me.btnClearPic1.Tag = "1"
        Me.btnClearPic1.Text = vbCrLf
        Me.btnClearPic1.ToolTip = "Clear Sketch"
        Me.picPhoto1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto1.Location = New System.Drawing.Point(21, 80)
        Me.picPhoto1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picPhoto1.Name = "picPhoto1"
        Me.picPhoto1.Size = New System.Drawing.Size(364, 545)
        Me.picPhoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto1.TabIndex = 1
        Me.picPhoto1.TabStop = False
        Me.btnOpenPic1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenPic1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenPic1.Appearance.Options.UseBackColor = True
        Me.btnOpenPic1.Appearance.Options.UseFont = True
        Me.btnOpenPic1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenPic1.ImageOptions.Image = CType(resources.GetObject("btnOpenPic1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenPic1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpenPic1.Location = New System.Drawing.Point(287, 18)
        Me.btnOpenPic1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOpenPic1.Name = "btnOpenPic1"
        Me.btnOpenPic1.Size = New System.Drawing.Size(37, 39)
        Me.btnOpenPic1.TabIndex = 342
        Me.btnOpenPic1.Tag = "1"
        Me.btnOpenPic1.Text = vbCrLf
        Me.btnOpenPic1.ToolTip = "Open Sketch"
        Me.tabTechDrawing.Controls.Add(Me.XtraScrollableControl4)
        Me.tabTechDrawing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabTechDrawing.Name = "tabTechDrawing"
        Me.tabTechDrawing.Size = New System.Drawing.Size(409, 653)
        Me.tabTechDrawing.Text = "Tech Drawing"
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.btnClearPic2)
        Me.XtraScrollableControl4.Controls.Add(Me.picPhoto2)
        Me.XtraScrollableControl4.Controls.Add(Me.btnOpenPic2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(409, 653)
        Me.XtraScrollableControl4.TabIndex = 331
        Me.btnClearPic2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearPic2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearPic2.Appearance.Options.UseBackColor = True
        Me.btnClearPic2.Appearance.Options.UseFont = True
        Me.btnClearPic2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearPic2.ImageOptions.Image = CType(resources.GetObject("btnClearPic2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearPic2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClearPic2.Location = New System.Drawing.Point(348, 18)
        Me.btnClearPic2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClearPic2.Name = "btnClearPic2"
        Me.btnClearPic2.Size = New System.Drawing.Size(37, 39)
        Me.btnClearPic2.TabIndex = 345
        Me.btnClearPic2.Tag = "2"
        Me.btnClearPic2.Text = vbCrLf
        Me.btnClearPic2.ToolTip = "Clear Tech Drawing"
        Me.picPhoto2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPhoto2.Location = New System.Drawing.Point(21, 80)
        Me.picPhoto2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picPhoto2.Name = "picPhoto2"
        Me.picPhoto2.Size = New System.Drawing.Size(364, 545)
        Me.picPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto2.TabIndex = 1
        Me.picPhoto2.TabStop = False
        Me.btnOpenPic2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenPic2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenPic2.Appearance.Options.UseBackColor = True
        Me.btnOpenPic2.Appearance.Options.UseFont = True
        Me.btnOpenPic2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpenPic2.ImageOptions.Image = CType(resources.GetObject("btnOpenPic2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpenPic2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOpenPic2.Location = New System.Drawing.Point(287, 18)
        Me.btnOpenPic2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOpenPic2.Name = "btnOpenPic2"
        Me.btnOpenPic2.Size = New System.Drawing.Size(37, 39)
        Me.btnOpenPic2.TabIndex = 344
        Me.btnOpenPic2.Tag = "2"
        Me.btnOpenPic2.Text = vbCrLf
        Me.btnOpenPic2.ToolTip = "Open Tech Drawing"
        Me.lblChart.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChart.Appearance.Options.UseFont = True
        Me.lblChart.Location = New System.Drawing.Point(11, 7)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(74, 13)
        Me.lblChart.TabIndex = 2
        Me.lblChart.Text = "Chart Name:"
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 421.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1413.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl6, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 5)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 231.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1456, 1003)
        Me.TableLayoutPanel1.TabIndex = 55
        Me.GroupControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl1.Appearance.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl1.Controls.Add(Me.chkExpand)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 258)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(414, 721)
        Me.GroupControl1.TabIndex = 341
        Me.GroupControl1.Text = "Styles"
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.tvStyles)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(410, 684)
        Me.XtraScrollableControl5.TabIndex = 0
        Me.XtraScrollableControl6.Controls.Add(Me.XtraTabControl1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(424, 27)
        Me.XtraScrollableControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.TableLayoutPanel1.SetRowSpan(Me.XtraScrollableControl6, 3)
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(1407, 972)
        Me.XtraScrollableControl6.TabIndex = 342
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.Appearance.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.Location = New System.Drawing.Point(18, 4)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(932, 948)
        Me.XtraTabControl1.TabIndex = 342
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.rtfEdit)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.tabAll)
        Me.XtraTabPage1.Controls.Add(Me.fraVertical)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(930, 908)
        Me.XtraTabPage1.Text = "Style"
        Me.rtfEdit.Location = New System.Drawing.Point(498, 751)
        Me.rtfEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rtfEdit.MenuManager = Me.barTools
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(136, 80)
        Me.rtfEdit.TabIndex = 373
        Me.rtfEdit.Visible = False
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.BarDockControl1)
        Me.barTools.DockControls.Add(Me.BarDockControl2)
        Me.barTools.DockControls.Add(Me.BarDockControl3)
        Me.barTools.DockControls.Add(Me.BarDockControl4)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnReport, Me.btnDone, Me.btnHome, Me.btnOpen, Me.btnSave, Me.btnDelete, Me.btnNew, Me.btnPrint, Me.btnHelp, Me.lblScreen, Me.btnOverview})
        Me.barTools.MaxItemId = 22
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHome, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPrint, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReport, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOverview, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        Me.lblScreen.Caption = "Style Sheets"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnHome.Caption = "Home"
        Me.btnHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHome.Id = 6
        Me.btnHome.ImageOptions.Image = CType(resources.GetObject("btnHome.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Tag = ""
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNew.Id = 10
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Tag = ""
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnOpen.Id = 7
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tag = ""
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 8
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDelete.Id = 9
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Tag = ""
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPrint.Id = 12
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Tag = ""
        Me.btnReport.Caption = "Report"
        Me.btnReport.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnReport.Id = 0
        Me.btnReport.ImageOptions.Image = CType(resources.GetObject("btnReport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReport.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.ItemAppearance.Normal.Options.UseFont = True
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Tag = ""
        Me.btnOverview.Caption = "Overview"
        Me.btnOverview.Id = 21
        Me.btnOverview.ImageOptions.Image = CType(resources.GetObject("btnOverview.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOverview.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOverview.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOverview.Name = "btnOverview"
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl1.Size = New System.Drawing.Size(1469, 65)
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 1141)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl2.Size = New System.Drawing.Size(1469, 0)
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 65)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 1076)
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1469, 65)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 1076)
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.GroupControl4.ContentImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl4.Location = New System.Drawing.Point(15, 482)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(458, 215)
        Me.GroupControl4.TabIndex = 341
        Me.GroupControl4.Text = "Milestones"
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone10)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone0)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone1)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone2)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone6)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone9)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone8)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone5)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone7)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone4)
        Me.XtraScrollableControl9.Controls.Add(Me.lblMilestone3)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(454, 178)
        Me.XtraScrollableControl9.TabIndex = 329
        Me.lblMilestone10.AutoSize = True
        Me.lblMilestone10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone10.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone10.Location = New System.Drawing.Point(225, 90)
        Me.lblMilestone10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone10.Name = "lblMilestone10"
        Me.lblMilestone10.Size = New System.Drawing.Size(225, 22)
        Me.lblMilestone10.TabIndex = 343
        Me.lblMilestone10.Text = "Pattern Specs Done: No"
        Me.lblMilestone0.AutoSize = True
        Me.lblMilestone0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone0.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone0.Location = New System.Drawing.Point(14, 17)
        Me.lblMilestone0.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone0.Name = "lblMilestone0"
        Me.lblMilestone0.Size = New System.Drawing.Size(129, 22)
        Me.lblMilestone0.TabIndex = 342
        Me.lblMilestone0.Text = "Schedule: No"
        Me.lblMilestone1.AutoSize = True
        Me.lblMilestone1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone1.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone1.Location = New System.Drawing.Point(14, 42)
        Me.lblMilestone1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone1.Name = "lblMilestone1"
        Me.lblMilestone1.Size = New System.Drawing.Size(176, 22)
        Me.lblMilestone1.TabIndex = 342
        Me.lblMilestone1.Text = "Patterns Done: No"
        Me.lblMilestone2.AutoSize = True
        Me.lblMilestone2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone2.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone2.Location = New System.Drawing.Point(14, 66)
        Me.lblMilestone2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone2.Name = "lblMilestone2"
        Me.lblMilestone2.Size = New System.Drawing.Size(141, 22)
        Me.lblMilestone2.TabIndex = 340
        Me.lblMilestone2.Text = "Tags Done: No"
        Me.lblMilestone6.AutoSize = True
        Me.lblMilestone6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone6.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone6.Location = New System.Drawing.Point(225, 17)
        Me.lblMilestone6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone6.Name = "lblMilestone6"
        Me.lblMilestone6.Size = New System.Drawing.Size(162, 22)
        Me.lblMilestone6.TabIndex = 339
        Me.lblMilestone6.Text = "Layout Done: No"
        Me.lblMilestone9.AutoSize = True
        Me.lblMilestone9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone9.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone9.Location = New System.Drawing.Point(224, 114)
        Me.lblMilestone9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone9.Name = "lblMilestone9"
        Me.lblMilestone9.Size = New System.Drawing.Size(168, 22)
        Me.lblMilestone9.TabIndex = 339
        Me.lblMilestone9.Text = "Costing Done: No"
        Me.lblMilestone8.AutoSize = True
        Me.lblMilestone8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone8.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone8.Location = New System.Drawing.Point(224, 65)
        Me.lblMilestone8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone8.Name = "lblMilestone8"
        Me.lblMilestone8.Size = New System.Drawing.Size(224, 22)
        Me.lblMilestone8.TabIndex = 339
        Me.lblMilestone8.Text = "Sewing Specs Done: No"
        Me.lblMilestone5.AutoSize = True
        Me.lblMilestone5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone5.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone5.Location = New System.Drawing.Point(14, 138)
        Me.lblMilestone5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone5.Name = "lblMilestone5"
        Me.lblMilestone5.Size = New System.Drawing.Size(172, 22)
        Me.lblMilestone5.TabIndex = 339
        Me.lblMilestone5.Text = "Grading Done: No"
        Me.lblMilestone7.AutoSize = True
        Me.lblMilestone7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone7.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone7.Location = New System.Drawing.Point(225, 42)
        Me.lblMilestone7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone7.Name = "lblMilestone7"
        Me.lblMilestone7.Size = New System.Drawing.Size(223, 22)
        Me.lblMilestone7.TabIndex = 339
        Me.lblMilestone7.Text = "Specifications Done: No"
        Me.lblMilestone4.AutoSize = True
        Me.lblMilestone4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone4.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone4.Location = New System.Drawing.Point(14, 114)
        Me.lblMilestone4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone4.Name = "lblMilestone4"
        Me.lblMilestone4.Size = New System.Drawing.Size(201, 22)
        Me.lblMilestone4.TabIndex = 339
        Me.lblMilestone4.Text = "Made to Fit Done: No"
        Me.lblMilestone3.AutoSize = True
        Me.lblMilestone3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilestone3.ForeColor = System.Drawing.Color.Black
        Me.lblMilestone3.Location = New System.Drawing.Point(14, 91)
        Me.lblMilestone3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblMilestone3.Name = "lblMilestone3"
        Me.lblMilestone3.Size = New System.Drawing.Size(150, 22)
        Me.lblMilestone3.TabIndex = 339
        Me.lblMilestone3.Text = "Rules Done: No"
        Me.XtraTabPage2.Controls.Add(Me.XtraScrollableControl7)
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(930, 908)
        Me.XtraTabPage2.Text = "Schedule"
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.GroupControl5)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(930, 908)
        Me.XtraScrollableControl7.TabIndex = 331
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl8)
        Me.GroupControl5.Location = New System.Drawing.Point(58, 27)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(778, 510)
        Me.GroupControl5.TabIndex = 16
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.btnClearSchedule)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone11)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone10)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone9)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone8)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone7)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone6)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone5)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone4)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone3)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone2)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone1)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMilestone0)
        Me.XtraScrollableControl8.Controls.Add(Me.Label25)
        Me.XtraScrollableControl8.Controls.Add(Me.Label24)
        Me.XtraScrollableControl8.Controls.Add(Me.Label5)
        Me.XtraScrollableControl8.Controls.Add(Me.Label23)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse11)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse10)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse9)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse8)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse7)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse6)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse5)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse4)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse3)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse2)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse1)
        Me.XtraScrollableControl8.Controls.Add(Me.chkUse0)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone11)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget11)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone10)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget10)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone9)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget9)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone8)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget8)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone7)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget7)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone6)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget6)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone5)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget5)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone4)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget4)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone3)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget3)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone2)
        Me.XtraScrollableControl8.Controls.Add(Me.dtTarget2)
        Me.XtraScrollableControl8.Controls.Add(Me.dtDone1)
    End Sub
End Class
