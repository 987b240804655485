Partial Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
  Friend WithEvents tabAlerts As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
  Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents tabUpdates As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents tabCompany As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents tabBackUp As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents GroupControl39 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents optUnits0 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents optUnits1 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
  Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents chkTouchMode As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents cmbSkin As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
  Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents optMarks1 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents optMarks0 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkSuppressPrint As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkAllToBlack As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents optLineWidth3 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents optLineWidth2 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents optLineWidth1 As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents chkDatabases As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkSeams As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkPrintPDF As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkUpdate As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkPrintMarks As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents lblLastUpdate As DevExpress.XtraEditors.LabelControl
  Friend WithEvents lnkUpdate As DevExpress.XtraEditors.HyperlinkLabelControl
  Friend WithEvents lblUpdates As DevExpress.XtraEditors.LabelControl
  Friend WithEvents barTools As DevExpress.XtraBars.BarManager
  Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
  Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnDownload As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnBackUp As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents treeImage As System.Windows.Forms.ImageList
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents tabUpgrade As DevExpress.XtraTab.XtraTabPage
  Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents btnUpgrade As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabAlerts = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.tabUpdates = New DevExpress.XtraTab.XtraTabPage()
        Me.tabCompany = New DevExpress.XtraTab.XtraTabPage()
        Me.tabBackUp = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl39 = New DevExpress.XtraEditors.GroupControl()
        Me.optUnits0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optUnits1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTouchMode = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbSkin = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.optMarks1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optMarks0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSuppressPrint = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllToBlack = New DevExpress.XtraEditors.CheckEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optLineWidth3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLineWidth2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLineWidth1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkDatabases = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSeams = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintPDF = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUpdate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintMarks = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLastUpdate = New DevExpress.XtraEditors.LabelControl()
        Me.lnkUpdate = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.lblUpdates = New DevExpress.XtraEditors.LabelControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDownload = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBackUp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.treeImage = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.tabUpgrade = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpgrade = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.cmbLanguage = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.tabGarmentTypes = New DevExpress.XtraTab.XtraTabPage()
        Me.tabSeasons = New DevExpress.XtraTab.XtraTabPage()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBackUpFolder = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbBackUpInt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAutoBackup = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodyType2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodyType1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodyType0 = New DevExpress.XtraEditors.CheckEdit()
        Me.lstGarmentType = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBodyType5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodyType4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodyType3 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtGarmentType = New FocusedTextBox.FocusedTextBox()
        Me.lstSeasons = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtSeason = New FocusedTextBox.FocusedTextBox()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLogo = New DevExpress.XtraEditors.SimpleButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.txtURL = New FocusedTextBox.FocusedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCoEmail = New FocusedTextBox.FocusedTextBox()
        Me.txtFax = New FocusedTextBox.FocusedTextBox()
        Me.txtTelephone = New FocusedTextBox.FocusedTextBox()
        Me.txtCountry = New FocusedTextBox.FocusedTextBox()
        Me.txtZip = New FocusedTextBox.FocusedTextBox()
        Me.txtState = New FocusedTextBox.FocusedTextBox()
        Me.txtAddress2 = New FocusedTextBox.FocusedTextBox()
        Me.txtAddress1 = New FocusedTextBox.FocusedTextBox()
        Me.txtCity = New FocusedTextBox.FocusedTextBox()
        Me.txtContact = New FocusedTextBox.FocusedTextBox()
        Me.txtCompany = New FocusedTextBox.FocusedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.imgGarments = New System.Windows.Forms.ImageList(Me.components)
        Me.OD1 = New System.Windows.Forms.OpenFileDialog()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkOptionalData = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMeasurements = New DevExpress.XtraEditors.CheckEdit()
        Me.SuspendLayout()
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnSave, Me.btnDelete, Me.btnBackUp, Me.btnDownload, Me.btnHelp, Me.btnDone, Me.BarStaticItem1})
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBackUp), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDownload), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDone), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1)})
        Me.Bar1.Text = "Tools"
        Me.btnSave.Caption = "Save"
        Me.btnSave.Name = "btnSave"
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.Name = "btnDelete"
        Me.btnBackUp.Caption = "Back Up"
        Me.btnBackUp.Name = "btnBackUp"
        Me.btnDownload.Caption = "Download"
        Me.btnDownload.Name = "btnDownload"
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.Name = "btnHelp"
        Me.btnDone.Caption = "Done"
        Me.btnDone.Name = "btnDone"
        Me.BarStaticItem1.Caption = ""
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Manager = Me.barTools
        '
        'tabAll
        '
        Me.tabAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAll.Name = "tabAll"
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSettings, Me.tabAlerts, Me.tabUpdates, Me.tabBackUp, Me.tabCompany, Me.tabGarmentTypes, Me.tabSeasons, Me.tabUpgrade})
        '
        'tabSettings
        '
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Text = "Settings"
        '
        'GroupControl39
        '
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Location = New System.Drawing.Point(20, 20)
        Me.GroupControl39.Size = New System.Drawing.Size(260, 94)
        Me.tabSettings.Controls.Add(Me.GroupControl39)
        '
        'optUnits0
        '
        Me.optUnits0.Name = "optUnits0"
        Me.optUnits0.Location = New System.Drawing.Point(10, 28)
        Me.optUnits0.Size = New System.Drawing.Size(200, 24)
        Me.optUnits0.Text = "Inches"
        Me.optUnits0.Tag = "0"
        Me.optUnits0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnits0.Properties.RadioGroupIndex = 1
        Me.GroupControl39.Controls.Add(Me.optUnits0)
        '
        'optUnits1
        '
        Me.optUnits1.Name = "optUnits1"
        Me.optUnits1.Location = New System.Drawing.Point(10, 60)
        Me.optUnits1.Size = New System.Drawing.Size(200, 24)
        Me.optUnits1.Text = "Centimeters"
        Me.optUnits1.Tag = "1"
        Me.optUnits1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optUnits1.Properties.RadioGroupIndex = 1
        Me.GroupControl39.Controls.Add(Me.optUnits1)
        '
        'GroupControl1
        '
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Location = New System.Drawing.Point(20, 124)
        Me.GroupControl1.Size = New System.Drawing.Size(260, 318)
        Me.tabSettings.Controls.Add(Me.GroupControl1)
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(10, 28)
        Me.Label8.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl1.Controls.Add(Me.Label8)
        '
        'optLineWidth1
        '
        Me.optLineWidth1.Name = "optLineWidth1"
        Me.optLineWidth1.Location = New System.Drawing.Point(10, 60)
        Me.optLineWidth1.Size = New System.Drawing.Size(200, 24)
        Me.optLineWidth1.Text = "Thin"
        Me.optLineWidth1.Tag = "0"
        Me.optLineWidth1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLineWidth1.Properties.RadioGroupIndex = 2
        Me.GroupControl1.Controls.Add(Me.optLineWidth1)
        '
        'optLineWidth2
        '
        Me.optLineWidth2.Name = "optLineWidth2"
        Me.optLineWidth2.Location = New System.Drawing.Point(10, 92)
        Me.optLineWidth2.Size = New System.Drawing.Size(200, 24)
        Me.optLineWidth2.Text = "Medium"
        Me.optLineWidth2.Tag = "1"
        Me.optLineWidth2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLineWidth2.Properties.RadioGroupIndex = 2
        Me.GroupControl1.Controls.Add(Me.optLineWidth2)
        '
        'optLineWidth3
        '
        Me.optLineWidth3.Name = "optLineWidth3"
        Me.optLineWidth3.Location = New System.Drawing.Point(10, 124)
        Me.optLineWidth3.Size = New System.Drawing.Size(200, 24)
        Me.optLineWidth3.Text = "Thick"
        Me.optLineWidth3.Tag = "2"
        Me.optLineWidth3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLineWidth3.Properties.RadioGroupIndex = 2
        Me.GroupControl1.Controls.Add(Me.optLineWidth3)
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(10, 156)
        Me.Label7.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl1.Controls.Add(Me.Label7)
        '
        'chkSuppressPrint
        '
        Me.chkSuppressPrint.Name = "chkSuppressPrint"
        Me.chkSuppressPrint.Location = New System.Drawing.Point(10, 188)
        Me.chkSuppressPrint.Size = New System.Drawing.Size(200, 24)
        Me.chkSuppressPrint.Text = "Print Marks"
        Me.GroupControl1.Controls.Add(Me.chkSuppressPrint)
        '
        'optMarks0
        '
        Me.optMarks0.Name = "optMarks0"
        Me.optMarks0.Location = New System.Drawing.Point(10, 220)
        Me.optMarks0.Size = New System.Drawing.Size(200, 24)
        Me.optMarks0.Text = "Style 1"
        Me.optMarks0.Tag = "0"
        Me.optMarks0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMarks0.Properties.RadioGroupIndex = 3
        Me.GroupControl1.Controls.Add(Me.optMarks0)
        '
        'optMarks1
        '
        Me.optMarks1.Name = "optMarks1"
        Me.optMarks1.Location = New System.Drawing.Point(10, 252)
        Me.optMarks1.Size = New System.Drawing.Size(200, 24)
        Me.optMarks1.Text = "Style 2"
        Me.optMarks1.Tag = "1"
        Me.optMarks1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMarks1.Properties.RadioGroupIndex = 3
        Me.GroupControl1.Controls.Add(Me.optMarks1)
        '
        'chkAllToBlack
        '
        Me.chkAllToBlack.Name = "chkAllToBlack"
        Me.chkAllToBlack.Location = New System.Drawing.Point(10, 284)
        Me.chkAllToBlack.Size = New System.Drawing.Size(200, 24)
        Me.chkAllToBlack.Text = "All To Black"
        Me.GroupControl1.Controls.Add(Me.chkAllToBlack)
        '
        'GroupControl5
        '
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Location = New System.Drawing.Point(300, 20)
        Me.GroupControl5.Size = New System.Drawing.Size(260, 62)
        Me.tabSettings.Controls.Add(Me.GroupControl5)
        '
        'cmbSkin
        '
        Me.cmbSkin.Name = "cmbSkin"
        Me.cmbSkin.Location = New System.Drawing.Point(10, 28)
        Me.cmbSkin.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl5.Controls.Add(Me.cmbSkin)
        '
        'GroupControl4
        '
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Location = New System.Drawing.Point(300, 92)
        Me.GroupControl4.Size = New System.Drawing.Size(260, 62)
        Me.tabSettings.Controls.Add(Me.GroupControl4)
        '
        'cmbLanguage
        '
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Location = New System.Drawing.Point(10, 28)
        Me.cmbLanguage.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl4.Controls.Add(Me.cmbLanguage)
        '
        'GroupControl9
        '
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Location = New System.Drawing.Point(300, 164)
        Me.GroupControl9.Size = New System.Drawing.Size(260, 94)
        Me.tabSettings.Controls.Add(Me.GroupControl9)
        '
        'chkTouchMode
        '
        Me.chkTouchMode.Name = "chkTouchMode"
        Me.chkTouchMode.Location = New System.Drawing.Point(10, 28)
        Me.chkTouchMode.Size = New System.Drawing.Size(200, 24)
        Me.chkTouchMode.Text = "Touch Mode"
        Me.GroupControl9.Controls.Add(Me.chkTouchMode)
        '
        'chkOptionalData
        '
        Me.chkOptionalData.Name = "chkOptionalData"
        Me.chkOptionalData.Location = New System.Drawing.Point(10, 60)
        Me.chkOptionalData.Size = New System.Drawing.Size(200, 24)
        Me.chkOptionalData.Text = "Optional Data"
        Me.GroupControl9.Controls.Add(Me.chkOptionalData)
        '
        'GroupControl10
        '
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Location = New System.Drawing.Point(300, 268)
        Me.GroupControl10.Size = New System.Drawing.Size(260, 126)
        Me.tabSettings.Controls.Add(Me.GroupControl10)
        '
        'optBodyType0
        '
        Me.optBodyType0.Name = "optBodyType0"
        Me.optBodyType0.Location = New System.Drawing.Point(10, 28)
        Me.optBodyType0.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType0.Text = "Women"
        Me.optBodyType0.Tag = "0"
        Me.optBodyType0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType0.Properties.RadioGroupIndex = 4
        Me.GroupControl10.Controls.Add(Me.optBodyType0)
        '
        'optBodyType1
        '
        Me.optBodyType1.Name = "optBodyType1"
        Me.optBodyType1.Location = New System.Drawing.Point(10, 60)
        Me.optBodyType1.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType1.Text = "Men"
        Me.optBodyType1.Tag = "1"
        Me.optBodyType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType1.Properties.RadioGroupIndex = 4
        Me.GroupControl10.Controls.Add(Me.optBodyType1)
        '
        'optBodyType2
        '
        Me.optBodyType2.Name = "optBodyType2"
        Me.optBodyType2.Location = New System.Drawing.Point(10, 92)
        Me.optBodyType2.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType2.Text = "Children"
        Me.optBodyType2.Tag = "2"
        Me.optBodyType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType2.Properties.RadioGroupIndex = 4
        Me.GroupControl10.Controls.Add(Me.optBodyType2)
        '
        'tabAlerts
        '
        Me.tabAlerts.Name = "tabAlerts"
        Me.tabAlerts.Text = "Alerts"
        '
        'GroupControl2
        '
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Location = New System.Drawing.Point(20, 20)
        Me.GroupControl2.Size = New System.Drawing.Size(260, 222)
        Me.tabAlerts.Controls.Add(Me.GroupControl2)
        '
        'chkUpdate
        '
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Location = New System.Drawing.Point(10, 28)
        Me.chkUpdate.Size = New System.Drawing.Size(200, 24)
        Me.chkUpdate.Text = "Update"
        Me.GroupControl2.Controls.Add(Me.chkUpdate)
        '
        'chkDatabases
        '
        Me.chkDatabases.Name = "chkDatabases"
        Me.chkDatabases.Location = New System.Drawing.Point(10, 60)
        Me.chkDatabases.Size = New System.Drawing.Size(200, 24)
        Me.chkDatabases.Text = "Back Up"
        Me.GroupControl2.Controls.Add(Me.chkDatabases)
        '
        'chkMeasurements
        '
        Me.chkMeasurements.Name = "chkMeasurements"
        Me.chkMeasurements.Location = New System.Drawing.Point(10, 92)
        Me.chkMeasurements.Size = New System.Drawing.Size(200, 24)
        Me.chkMeasurements.Text = "Measurements"
        Me.GroupControl2.Controls.Add(Me.chkMeasurements)
        '
        'chkSeams
        '
        Me.chkSeams.Name = "chkSeams"
        Me.chkSeams.Location = New System.Drawing.Point(10, 124)
        Me.chkSeams.Size = New System.Drawing.Size(200, 24)
        Me.chkSeams.Text = "Seams"
        Me.GroupControl2.Controls.Add(Me.chkSeams)
        '
        'chkPrintMarks
        '
        Me.chkPrintMarks.Name = "chkPrintMarks"
        Me.chkPrintMarks.Location = New System.Drawing.Point(10, 156)
        Me.chkPrintMarks.Size = New System.Drawing.Size(200, 24)
        Me.chkPrintMarks.Text = "Print Marks"
        Me.GroupControl2.Controls.Add(Me.chkPrintMarks)
        '
        'chkPrintPDF
        '
        Me.chkPrintPDF.Name = "chkPrintPDF"
        Me.chkPrintPDF.Location = New System.Drawing.Point(10, 188)
        Me.chkPrintPDF.Size = New System.Drawing.Size(200, 24)
        Me.chkPrintPDF.Text = "Print PDF"
        Me.GroupControl2.Controls.Add(Me.chkPrintPDF)
        '
        'tabUpdates
        '
        Me.tabUpdates.Name = "tabUpdates"
        Me.tabUpdates.Text = "Updates"
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Location = New System.Drawing.Point(20, 20)
        Me.lblLastUpdate.Size = New System.Drawing.Size(500, 24)
        Me.tabUpdates.Controls.Add(Me.lblLastUpdate)
        '
        'lnkUpdate
        '
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.Location = New System.Drawing.Point(20, 52)
        Me.lnkUpdate.Size = New System.Drawing.Size(200, 24)
        Me.lnkUpdate.Text = "Release Notes"
        Me.tabUpdates.Controls.Add(Me.lnkUpdate)
        '
        'lblUpdates
        '
        Me.lblUpdates.Name = "lblUpdates"
        Me.lblUpdates.Location = New System.Drawing.Point(20, 84)
        Me.lblUpdates.Size = New System.Drawing.Size(500, 24)
        Me.tabUpdates.Controls.Add(Me.lblUpdates)
        '
        'tabBackUp
        '
        Me.tabBackUp.Name = "tabBackUp"
        Me.tabBackUp.Text = "Back Up"
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(20, 20)
        Me.Label5.Size = New System.Drawing.Size(200, 24)
        Me.tabBackUp.Controls.Add(Me.Label5)
        '
        'txtBackUpFolder
        '
        Me.txtBackUpFolder.Name = "txtBackUpFolder"
        Me.txtBackUpFolder.Location = New System.Drawing.Point(20, 52)
        Me.txtBackUpFolder.Size = New System.Drawing.Size(400, 24)
        Me.tabBackUp.Controls.Add(Me.txtBackUpFolder)
        '
        'btnBrowse
        '
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Location = New System.Drawing.Point(20, 84)
        Me.btnBrowse.Size = New System.Drawing.Size(200, 24)
        Me.btnBrowse.Text = "Browse"
        Me.tabBackUp.Controls.Add(Me.btnBrowse)
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(20, 116)
        Me.Label6.Size = New System.Drawing.Size(200, 24)
        Me.tabBackUp.Controls.Add(Me.Label6)
        '
        'cmbBackUpInt
        '
        Me.cmbBackUpInt.Name = "cmbBackUpInt"
        Me.cmbBackUpInt.Location = New System.Drawing.Point(20, 148)
        Me.cmbBackUpInt.Size = New System.Drawing.Size(200, 24)
        Me.tabBackUp.Controls.Add(Me.cmbBackUpInt)
        '
        'chkAutoBackup
        '
        Me.chkAutoBackup.Name = "chkAutoBackup"
        Me.chkAutoBackup.Location = New System.Drawing.Point(20, 180)
        Me.chkAutoBackup.Size = New System.Drawing.Size(200, 24)
        Me.chkAutoBackup.Text = "Auto Back Up"
        Me.tabBackUp.Controls.Add(Me.chkAutoBackup)
        '
        'tabCompany
        '
        Me.tabCompany.Name = "tabCompany"
        Me.tabCompany.Text = "Company"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label1)
        '
        'txtCompany
        '
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Location = New System.Drawing.Point(20, 52)
        Me.txtCompany.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtCompany)
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(20, 84)
        Me.Label2.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label2)
        '
        'txtContact
        '
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Location = New System.Drawing.Point(20, 116)
        Me.txtContact.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtContact)
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(20, 148)
        Me.Label3.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label3)
        '
        'txtAddress1
        '
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Location = New System.Drawing.Point(20, 180)
        Me.txtAddress1.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtAddress1)
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(20, 212)
        Me.Label14.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label14)
        '
        'txtAddress2
        '
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Location = New System.Drawing.Point(20, 244)
        Me.txtAddress2.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtAddress2)
        '
        'Label20
        '
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(20, 276)
        Me.Label20.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label20)
        '
        'txtCity
        '
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Location = New System.Drawing.Point(20, 308)
        Me.txtCity.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtCity)
        '
        'Label25
        '
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(20, 340)
        Me.Label25.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label25)
        '
        'txtState
        '
        Me.txtState.Name = "txtState"
        Me.txtState.Location = New System.Drawing.Point(20, 372)
        Me.txtState.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtState)
        '
        'Label26
        '
        Me.Label26.Name = "Label26"
        Me.Label26.Location = New System.Drawing.Point(20, 404)
        Me.Label26.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label26)
        '
        'txtZip
        '
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Location = New System.Drawing.Point(20, 436)
        Me.txtZip.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtZip)
        '
        'Label27
        '
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(20, 468)
        Me.Label27.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label27)
        '
        'txtCountry
        '
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Location = New System.Drawing.Point(20, 500)
        Me.txtCountry.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtCountry)
        '
        'Label29
        '
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(20, 532)
        Me.Label29.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label29)
        '
        'txtTelephone
        '
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Location = New System.Drawing.Point(20, 564)
        Me.txtTelephone.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtTelephone)
        '
        'Label30
        '
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(20, 596)
        Me.Label30.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label30)
        '
        'txtFax
        '
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Location = New System.Drawing.Point(20, 628)
        Me.txtFax.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtFax)
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(20, 660)
        Me.Label15.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label15)
        '
        'txtCoEmail
        '
        Me.txtCoEmail.Name = "txtCoEmail"
        Me.txtCoEmail.Location = New System.Drawing.Point(20, 692)
        Me.txtCoEmail.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtCoEmail)
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(20, 724)
        Me.Label11.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label11)
        '
        'txtURL
        '
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Location = New System.Drawing.Point(20, 756)
        Me.txtURL.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.txtURL)
        '
        'Label31
        '
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(20, 788)
        Me.Label31.Size = New System.Drawing.Size(200, 24)
        Me.tabCompany.Controls.Add(Me.Label31)
        '
        'picLogo
        '
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Location = New System.Drawing.Point(20, 820)
        Me.tabCompany.Controls.Add(Me.picLogo)
        '
        'btnLogo
        '
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.Location = New System.Drawing.Point(20, 948)
        Me.btnLogo.Size = New System.Drawing.Size(200, 24)
        Me.btnLogo.Text = "Logo"
        Me.tabCompany.Controls.Add(Me.btnLogo)
        '
        'btnClear
        '
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Location = New System.Drawing.Point(20, 980)
        Me.btnClear.Size = New System.Drawing.Size(200, 24)
        Me.btnClear.Text = "Clear"
        Me.tabCompany.Controls.Add(Me.btnClear)
        '
        'tabGarmentTypes
        '
        Me.tabGarmentTypes.Name = "tabGarmentTypes"
        Me.tabGarmentTypes.Text = "Garment Types"
        '
        'lstGarmentType
        '
        Me.lstGarmentType.Name = "lstGarmentType"
        Me.lstGarmentType.Location = New System.Drawing.Point(20, 20)
        Me.lstGarmentType.Size = New System.Drawing.Size(300, 300)
        Me.tabGarmentTypes.Controls.Add(Me.lstGarmentType)
        '
        'GroupControl3
        '
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Location = New System.Drawing.Point(360, 20)
        Me.GroupControl3.Size = New System.Drawing.Size(260, 158)
        Me.tabGarmentTypes.Controls.Add(Me.GroupControl3)
        '
        'optBodyType3
        '
        Me.optBodyType3.Name = "optBodyType3"
        Me.optBodyType3.Location = New System.Drawing.Point(10, 28)
        Me.optBodyType3.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType3.Text = "Women"
        Me.optBodyType3.Tag = "3"
        Me.optBodyType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType3.Properties.RadioGroupIndex = 5
        Me.GroupControl3.Controls.Add(Me.optBodyType3)
        '
        'optBodyType4
        '
        Me.optBodyType4.Name = "optBodyType4"
        Me.optBodyType4.Location = New System.Drawing.Point(10, 60)
        Me.optBodyType4.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType4.Text = "Men"
        Me.optBodyType4.Tag = "4"
        Me.optBodyType4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType4.Properties.RadioGroupIndex = 5
        Me.GroupControl3.Controls.Add(Me.optBodyType4)
        '
        'optBodyType5
        '
        Me.optBodyType5.Name = "optBodyType5"
        Me.optBodyType5.Location = New System.Drawing.Point(10, 92)
        Me.optBodyType5.Size = New System.Drawing.Size(200, 24)
        Me.optBodyType5.Text = "Children"
        Me.optBodyType5.Tag = "5"
        Me.optBodyType5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType5.Properties.RadioGroupIndex = 5
        Me.GroupControl3.Controls.Add(Me.optBodyType5)
        '
        'txtGarmentType
        '
        Me.txtGarmentType.Name = "txtGarmentType"
        Me.txtGarmentType.Location = New System.Drawing.Point(10, 124)
        Me.txtGarmentType.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl3.Controls.Add(Me.txtGarmentType)
        '
        'tabSeasons
        '
        Me.tabSeasons.Name = "tabSeasons"
        Me.tabSeasons.Text = "Seasons"
        '
        'lstSeasons
        '
        Me.lstSeasons.Name = "lstSeasons"
        Me.lstSeasons.Location = New System.Drawing.Point(20, 20)
        Me.lstSeasons.Size = New System.Drawing.Size(300, 300)
        Me.tabSeasons.Controls.Add(Me.lstSeasons)
        '
        'GroupControl11
        '
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Location = New System.Drawing.Point(360, 20)
        Me.GroupControl11.Size = New System.Drawing.Size(260, 62)
        Me.tabSeasons.Controls.Add(Me.GroupControl11)
        '
        'txtSeason
        '
        Me.txtSeason.Name = "txtSeason"
        Me.txtSeason.Location = New System.Drawing.Point(10, 28)
        Me.txtSeason.Size = New System.Drawing.Size(200, 24)
        Me.GroupControl11.Controls.Add(Me.txtSeason)
        '
        'tabUpgrade
        '
        Me.tabUpgrade.Name = "tabUpgrade"
        Me.tabUpgrade.Text = "Upgrade"
        '
        'LabelControl7
        '
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl7.Size = New System.Drawing.Size(200, 24)
        Me.tabUpgrade.Controls.Add(Me.LabelControl7)
        '
        'LabelControl17
        '
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Location = New System.Drawing.Point(20, 52)
        Me.LabelControl17.Size = New System.Drawing.Size(200, 24)
        Me.tabUpgrade.Controls.Add(Me.LabelControl17)
        '
        'LabelControl21
        '
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Location = New System.Drawing.Point(20, 84)
        Me.LabelControl21.Size = New System.Drawing.Size(200, 24)
        Me.tabUpgrade.Controls.Add(Me.LabelControl21)
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Location = New System.Drawing.Point(20, 116)
        Me.btnUpgrade.Size = New System.Drawing.Size(200, 24)
        Me.btnUpgrade.Text = "Upgrade"
        Me.tabUpgrade.Controls.Add(Me.btnUpgrade)
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.tabAll)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
