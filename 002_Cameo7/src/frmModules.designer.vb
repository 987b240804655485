<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModules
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModules))
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabActivate = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.fraOnline = New DevExpress.XtraEditors.GroupControl()
        Me.lblManual = New DevExpress.XtraEditors.LabelControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.lblProductKey = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnUnlockOnline = New DevExpress.XtraEditors.SimpleButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLicenseID = New FocusedTextBox.FocusedTextBox()
        Me.txtLicensePW = New FocusedTextBox.FocusedTextBox()
        Me.fraPhone = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblComputerID = New FocusedTextBox.FocusedTextBox()
        Me.txtPLicenseID = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblSystemID = New FocusedTextBox.FocusedTextBox()
        Me.txtPLicensePW = New FocusedTextBox.FocusedTextBox()
        Me.txtRegKey1 = New FocusedTextBox.FocusedTextBox()
        Me.btnEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRegKey2 = New FocusedTextBox.FocusedTextBox()
        Me.btnPhone = New DevExpress.XtraEditors.SimpleButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnUnlockPhone = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tabDeactivate = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtLockEmail = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLockName = New FocusedTextBox.FocusedTextBox()
        Me.btnMove = New DevExpress.XtraEditors.SimpleButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMove2 = New FocusedTextBox.FocusedTextBox()
        Me.txtMove1 = New FocusedTextBox.FocusedTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tabReturn = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnRMA = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReturn = New FocusedTextBox.FocusedTextBox()
        Me.lblReturn = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtReturnEmail = New FocusedTextBox.FocusedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtReturnName = New FocusedTextBox.FocusedTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtReturn2 = New FocusedTextBox.FocusedTextBox()
        Me.txtReturn1 = New FocusedTextBox.FocusedTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.lstModules = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabActivate.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.fraOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOnline.SuspendLayout()
        CType(Me.fraPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPhone.SuspendLayout()
        Me.tabDeactivate.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        Me.tabReturn.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstModules, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(14, 103)
        Me.tabAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabActivate
        Me.tabAll.Size = New System.Drawing.Size(647, 756)
        Me.tabAll.TabIndex = 154
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabActivate, Me.tabDeactivate, Me.tabReturn})
        '
        'tabActivate
        '
        Me.tabActivate.Appearance.Header.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabActivate.Appearance.Header.Options.UseFont = True
        Me.tabActivate.Controls.Add(Me.XtraScrollableControl1)
        Me.tabActivate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabActivate.Name = "tabActivate"
        Me.tabActivate.Size = New System.Drawing.Size(645, 724)
        Me.tabActivate.Text = "Activate New Modules"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.fraOnline)
        Me.XtraScrollableControl1.Controls.Add(Me.lstModules)
        Me.XtraScrollableControl1.Controls.Add(Me.fraPhone)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(645, 724)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'fraOnline
        '
        Me.fraOnline.Controls.Add(Me.lblManual)
        Me.fraOnline.Controls.Add(Me.lblSepHorz)
        Me.fraOnline.Controls.Add(Me.lblProductKey)
        Me.fraOnline.Controls.Add(Me.LabelControl11)
        Me.fraOnline.Controls.Add(Me.LabelControl9)
        Me.fraOnline.Controls.Add(Me.btnUnlockOnline)
        Me.fraOnline.Controls.Add(Me.Label7)
        Me.fraOnline.Controls.Add(Me.txtLicenseID)
        Me.fraOnline.Controls.Add(Me.txtLicensePW)
        Me.fraOnline.Location = New System.Drawing.Point(34, 305)
        Me.fraOnline.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraOnline.Name = "fraOnline"
        Me.fraOnline.Size = New System.Drawing.Size(574, 395)
        Me.fraOnline.TabIndex = 375
        '
        'lblManual
        '
        Me.lblManual.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManual.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblManual.Appearance.Options.UseFont = True
        Me.lblManual.Appearance.Options.UseForeColor = True
        Me.lblManual.Location = New System.Drawing.Point(58, 318)
        Me.lblManual.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblManual.Name = "lblManual"
        Me.lblManual.Size = New System.Drawing.Size(446, 18)
        Me.lblManual.TabIndex = 377
        Me.lblManual.Text = "Click here ONLY if you are unable to activate online"
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Location = New System.Drawing.Point(58, 180)
        Me.lblSepHorz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(428, 2)
        Me.lblSepHorz.TabIndex = 376
        '
        'lblProductKey
        '
        Me.lblProductKey.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductKey.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblProductKey.Appearance.Options.UseFont = True
        Me.lblProductKey.Appearance.Options.UseForeColor = True
        Me.lblProductKey.Location = New System.Drawing.Point(175, 140)
        Me.lblProductKey.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblProductKey.Name = "lblProductKey"
        Me.lblProductKey.Size = New System.Drawing.Size(227, 18)
        Me.lblProductKey.TabIndex = 376
        Me.lblProductKey.Text = "Where is my product key?"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(20, 35)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(154, 22)
        Me.LabelControl11.TabIndex = 371
        Me.LabelControl11.Text = "Activate Online"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(77, 86)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(104, 18)
        Me.LabelControl9.TabIndex = 88
        Me.LabelControl9.Text = "Product Key:"
        '
        'btnUnlockOnline
        '
        Me.btnUnlockOnline.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUnlockOnline.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockOnline.Appearance.Options.UseBackColor = True
        Me.btnUnlockOnline.Appearance.Options.UseFont = True
        Me.btnUnlockOnline.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockOnline.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUnlockOnline.AppearanceHovered.Options.UseFont = True
        Me.btnUnlockOnline.AppearanceHovered.Options.UseForeColor = True
        Me.btnUnlockOnline.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockOnline.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnUnlockOnline.AppearancePressed.Options.UseFont = True
        Me.btnUnlockOnline.AppearancePressed.Options.UseForeColor = True
        Me.btnUnlockOnline.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUnlockOnline.Enabled = False
        Me.btnUnlockOnline.ImageOptions.Image = CType(resources.GetObject("btnUnlockOnline.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUnlockOnline.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUnlockOnline.Location = New System.Drawing.Point(206, 207)
        Me.btnUnlockOnline.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUnlockOnline.Name = "btnUnlockOnline"
        Me.btnUnlockOnline.Size = New System.Drawing.Size(138, 92)
        Me.btnUnlockOnline.TabIndex = 173
        Me.btnUnlockOnline.Tag = "1"
        Me.btnUnlockOnline.Text = "Activate"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(276, 86)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 20)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "-"
        '
        'txtLicenseID
        '
        Me.txtLicenseID.CharacterOnly = False
        Me.txtLicenseID.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLicenseID.EnterKey = False
        Me.txtLicenseID.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLicenseID.Location = New System.Drawing.Point(191, 82)
        Me.txtLicenseID.Mandatory = False
        Me.txtLicenseID.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLicenseID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtLicenseID.MaxLength = 5
        Me.txtLicenseID.Name = "txtLicenseID"
        Me.txtLicenseID.NumericOnly = True
        Me.txtLicenseID.ReplaceApostrophe = False
        Me.txtLicenseID.ReplaceChar = False
        Me.txtLicenseID.Size = New System.Drawing.Size(84, 26)
        Me.txtLicenseID.TabIndex = 6
        '
        'txtLicensePW
        '
        Me.txtLicensePW.CharacterOnly = False
        Me.txtLicensePW.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLicensePW.EnterKey = False
        Me.txtLicensePW.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLicensePW.Location = New System.Drawing.Point(296, 82)
        Me.txtLicensePW.Mandatory = False
        Me.txtLicensePW.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLicensePW.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtLicensePW.MaxLength = 15
        Me.txtLicensePW.Name = "txtLicensePW"
        Me.txtLicensePW.NumericOnly = False
        Me.txtLicensePW.ReplaceApostrophe = False
        Me.txtLicensePW.ReplaceChar = False
        Me.txtLicensePW.Size = New System.Drawing.Size(151, 26)
        Me.txtLicensePW.TabIndex = 7
        '
        'fraPhone
        '
        Me.fraPhone.Controls.Add(Me.LabelControl10)
        Me.fraPhone.Controls.Add(Me.LabelControl6)
        Me.fraPhone.Controls.Add(Me.Label15)
        Me.fraPhone.Controls.Add(Me.lblComputerID)
        Me.fraPhone.Controls.Add(Me.txtPLicenseID)
        Me.fraPhone.Controls.Add(Me.LabelControl7)
        Me.fraPhone.Controls.Add(Me.Label14)
        Me.fraPhone.Controls.Add(Me.lblSystemID)
        Me.fraPhone.Controls.Add(Me.txtPLicensePW)
        Me.fraPhone.Controls.Add(Me.txtRegKey1)
        Me.fraPhone.Controls.Add(Me.btnEmail)
        Me.fraPhone.Controls.Add(Me.txtRegKey2)
        Me.fraPhone.Controls.Add(Me.btnPhone)
        Me.fraPhone.Controls.Add(Me.Label24)
        Me.fraPhone.Controls.Add(Me.Label11)
        Me.fraPhone.Controls.Add(Me.btnUnlockPhone)
        Me.fraPhone.Location = New System.Drawing.Point(34, 305)
        Me.fraPhone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraPhone.Name = "fraPhone"
        Me.fraPhone.Size = New System.Drawing.Size(574, 395)
        Me.fraPhone.TabIndex = 376
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(15, 45)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(313, 22)
        Me.LabelControl10.TabIndex = 376
        Me.LabelControl10.Text = "Activate by Telephone or Email"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(94, 86)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(92, 18)
        Me.LabelControl6.TabIndex = 373
        Me.LabelControl6.Text = "System ID:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(50, 212)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 20)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "Activation Code:"
        '
        'lblComputerID
        '
        Me.lblComputerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblComputerID.CharacterOnly = False
        Me.lblComputerID.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblComputerID.EnterKey = False
        Me.lblComputerID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblComputerID.Location = New System.Drawing.Point(226, 118)
        Me.lblComputerID.Mandatory = False
        Me.lblComputerID.MandatoryColor = System.Drawing.Color.Empty
        Me.lblComputerID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblComputerID.Name = "lblComputerID"
        Me.lblComputerID.NumericOnly = False
        Me.lblComputerID.ReadOnly = True
        Me.lblComputerID.ReplaceApostrophe = False
        Me.lblComputerID.ReplaceChar = True
        Me.lblComputerID.Size = New System.Drawing.Size(285, 24)
        Me.lblComputerID.TabIndex = 375
        Me.lblComputerID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPLicenseID
        '
        Me.txtPLicenseID.CharacterOnly = False
        Me.txtPLicenseID.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPLicenseID.EnterKey = False
        Me.txtPLicenseID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtPLicenseID.Location = New System.Drawing.Point(226, 172)
        Me.txtPLicenseID.Mandatory = False
        Me.txtPLicenseID.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPLicenseID.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.txtPLicenseID.MaxLength = 5
        Me.txtPLicenseID.Name = "txtPLicenseID"
        Me.txtPLicenseID.NumericOnly = True
        Me.txtPLicenseID.ReplaceApostrophe = False
        Me.txtPLicenseID.ReplaceChar = True
        Me.txtPLicenseID.Size = New System.Drawing.Size(80, 24)
        Me.txtPLicenseID.TabIndex = 6
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(78, 119)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(111, 18)
        Me.LabelControl7.TabIndex = 372
        Me.LabelControl7.Text = "Computer ID:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(76, 176)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 20)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Product Key:"
        '
        'lblSystemID
        '
        Me.lblSystemID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSystemID.CharacterOnly = False
        Me.lblSystemID.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblSystemID.EnterKey = False
        Me.lblSystemID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblSystemID.Location = New System.Drawing.Point(226, 85)
        Me.lblSystemID.Mandatory = False
        Me.lblSystemID.MandatoryColor = System.Drawing.Color.Empty
        Me.lblSystemID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.lblSystemID.Name = "lblSystemID"
        Me.lblSystemID.NumericOnly = False
        Me.lblSystemID.ReadOnly = True
        Me.lblSystemID.ReplaceApostrophe = False
        Me.lblSystemID.ReplaceChar = True
        Me.lblSystemID.Size = New System.Drawing.Size(285, 24)
        Me.lblSystemID.TabIndex = 374
        Me.lblSystemID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPLicensePW
        '
        Me.txtPLicensePW.CharacterOnly = False
        Me.txtPLicensePW.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPLicensePW.EnterKey = False
        Me.txtPLicensePW.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtPLicensePW.Location = New System.Drawing.Point(331, 172)
        Me.txtPLicensePW.Mandatory = False
        Me.txtPLicensePW.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPLicensePW.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.txtPLicensePW.MaxLength = 15
        Me.txtPLicensePW.Name = "txtPLicensePW"
        Me.txtPLicensePW.NumericOnly = False
        Me.txtPLicensePW.ReplaceApostrophe = False
        Me.txtPLicensePW.ReplaceChar = False
        Me.txtPLicensePW.Size = New System.Drawing.Size(180, 24)
        Me.txtPLicensePW.TabIndex = 6
        '
        'txtRegKey1
        '
        Me.txtRegKey1.CharacterOnly = False
        Me.txtRegKey1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRegKey1.EnterKey = False
        Me.txtRegKey1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtRegKey1.Location = New System.Drawing.Point(226, 206)
        Me.txtRegKey1.Mandatory = False
        Me.txtRegKey1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRegKey1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtRegKey1.Name = "txtRegKey1"
        Me.txtRegKey1.NumericOnly = True
        Me.txtRegKey1.ReplaceApostrophe = False
        Me.txtRegKey1.ReplaceChar = True
        Me.txtRegKey1.Size = New System.Drawing.Size(130, 24)
        Me.txtRegKey1.TabIndex = 7
        '
        'btnEmail
        '
        Me.btnEmail.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnEmail.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.Appearance.Options.UseBackColor = True
        Me.btnEmail.Appearance.Options.UseFont = True
        Me.btnEmail.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnEmail.AppearanceHovered.Options.UseFont = True
        Me.btnEmail.AppearanceHovered.Options.UseForeColor = True
        Me.btnEmail.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnEmail.AppearancePressed.Options.UseFont = True
        Me.btnEmail.AppearancePressed.Options.UseForeColor = True
        Me.btnEmail.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnEmail.ImageOptions.Image = CType(resources.GetObject("btnEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEmail.Location = New System.Drawing.Point(257, 289)
        Me.btnEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(87, 92)
        Me.btnEmail.TabIndex = 177
        Me.btnEmail.Text = "Email"
        '
        'txtRegKey2
        '
        Me.txtRegKey2.CharacterOnly = False
        Me.txtRegKey2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRegKey2.EnterKey = False
        Me.txtRegKey2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtRegKey2.Location = New System.Drawing.Point(370, 206)
        Me.txtRegKey2.Mandatory = False
        Me.txtRegKey2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRegKey2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtRegKey2.Name = "txtRegKey2"
        Me.txtRegKey2.NumericOnly = True
        Me.txtRegKey2.ReplaceApostrophe = False
        Me.txtRegKey2.ReplaceChar = True
        Me.txtRegKey2.Size = New System.Drawing.Size(142, 24)
        Me.txtRegKey2.TabIndex = 152
        '
        'btnPhone
        '
        Me.btnPhone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPhone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPhone.Appearance.Options.UseBackColor = True
        Me.btnPhone.Appearance.Options.UseFont = True
        Me.btnPhone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPhone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPhone.AppearanceHovered.Options.UseFont = True
        Me.btnPhone.AppearanceHovered.Options.UseForeColor = True
        Me.btnPhone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPhone.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnPhone.AppearancePressed.Options.UseFont = True
        Me.btnPhone.AppearancePressed.Options.UseForeColor = True
        Me.btnPhone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPhone.ImageOptions.Image = CType(resources.GetObject("btnPhone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPhone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPhone.Location = New System.Drawing.Point(122, 289)
        Me.btnPhone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPhone.Name = "btnPhone"
        Me.btnPhone.Size = New System.Drawing.Size(127, 92)
        Me.btnPhone.TabIndex = 178
        Me.btnPhone.Text = "Telephone"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Location = New System.Drawing.Point(99, 260)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(374, 2)
        Me.Label24.TabIndex = 108
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(311, 174)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 20)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "-"
        '
        'btnUnlockPhone
        '
        Me.btnUnlockPhone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUnlockPhone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockPhone.Appearance.Options.UseBackColor = True
        Me.btnUnlockPhone.Appearance.Options.UseFont = True
        Me.btnUnlockPhone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockPhone.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUnlockPhone.AppearanceHovered.Options.UseFont = True
        Me.btnUnlockPhone.AppearanceHovered.Options.UseForeColor = True
        Me.btnUnlockPhone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnlockPhone.AppearancePressed.ForeColor = System.Drawing.Color.Gray
        Me.btnUnlockPhone.AppearancePressed.Options.UseFont = True
        Me.btnUnlockPhone.AppearancePressed.Options.UseForeColor = True
        Me.btnUnlockPhone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUnlockPhone.Enabled = False
        Me.btnUnlockPhone.ImageOptions.Image = CType(resources.GetObject("btnUnlockPhone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUnlockPhone.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUnlockPhone.Location = New System.Drawing.Point(351, 289)
        Me.btnUnlockPhone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUnlockPhone.Name = "btnUnlockPhone"
        Me.btnUnlockPhone.Size = New System.Drawing.Size(87, 92)
        Me.btnUnlockPhone.TabIndex = 179
        Me.btnUnlockPhone.Tag = "2"
        Me.btnUnlockPhone.Text = "Activate"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(30, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(369, 20)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "Currently Activated Modules and Libraries"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(30, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(562, 31)
        Me.Label8.TabIndex = 87
        Me.Label8.Text = "To activate new modules or libraries, press the Activate button."
        '
        'tabDeactivate
        '
        Me.tabDeactivate.Appearance.Header.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDeactivate.Appearance.Header.Options.UseFont = True
        Me.tabDeactivate.Controls.Add(Me.XtraScrollableControl8)
        Me.tabDeactivate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabDeactivate.Name = "tabDeactivate"
        Me.tabDeactivate.Size = New System.Drawing.Size(645, 724)
        Me.tabDeactivate.Text = "Move to New Computer"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.txtLockEmail)
        Me.XtraScrollableControl8.Controls.Add(Me.Label4)
        Me.XtraScrollableControl8.Controls.Add(Me.txtLockName)
        Me.XtraScrollableControl8.Controls.Add(Me.btnMove)
        Me.XtraScrollableControl8.Controls.Add(Me.Label13)
        Me.XtraScrollableControl8.Controls.Add(Me.Label5)
        Me.XtraScrollableControl8.Controls.Add(Me.Label9)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMove2)
        Me.XtraScrollableControl8.Controls.Add(Me.txtMove1)
        Me.XtraScrollableControl8.Controls.Add(Me.Label18)
        Me.XtraScrollableControl8.Controls.Add(Me.Label10)
        Me.XtraScrollableControl8.Controls.Add(Me.Label12)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(645, 724)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'txtLockEmail
        '
        Me.txtLockEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLockEmail.CharacterOnly = False
        Me.txtLockEmail.Enabled = False
        Me.txtLockEmail.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLockEmail.EnterKey = False
        Me.txtLockEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLockEmail.Location = New System.Drawing.Point(199, 271)
        Me.txtLockEmail.Mandatory = False
        Me.txtLockEmail.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLockEmail.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtLockEmail.MaxLength = 55
        Me.txtLockEmail.Name = "txtLockEmail"
        Me.txtLockEmail.NumericOnly = False
        Me.txtLockEmail.ReplaceApostrophe = False
        Me.txtLockEmail.ReplaceChar = False
        Me.txtLockEmail.Size = New System.Drawing.Size(292, 24)
        Me.txtLockEmail.TabIndex = 156
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(82, 274)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 20)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Email:"
        '
        'txtLockName
        '
        Me.txtLockName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLockName.CharacterOnly = False
        Me.txtLockName.Enabled = False
        Me.txtLockName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLockName.EnterKey = False
        Me.txtLockName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLockName.Location = New System.Drawing.Point(199, 229)
        Me.txtLockName.Mandatory = False
        Me.txtLockName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLockName.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtLockName.MaxLength = 20
        Me.txtLockName.Name = "txtLockName"
        Me.txtLockName.NumericOnly = False
        Me.txtLockName.ReplaceApostrophe = False
        Me.txtLockName.ReplaceChar = False
        Me.txtLockName.Size = New System.Drawing.Size(292, 24)
        Me.txtLockName.TabIndex = 155
        '
        'btnMove
        '
        Me.btnMove.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMove.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMove.Appearance.Options.UseBackColor = True
        Me.btnMove.Appearance.Options.UseFont = True
        Me.btnMove.Appearance.Options.UseForeColor = True
        Me.btnMove.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnMove.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMove.AppearanceHovered.Options.UseFont = True
        Me.btnMove.AppearanceHovered.Options.UseForeColor = True
        Me.btnMove.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnMove.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMove.AppearancePressed.Options.UseFont = True
        Me.btnMove.AppearancePressed.Options.UseForeColor = True
        Me.btnMove.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMove.ImageOptions.Image = CType(resources.GetObject("btnMove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnMove.Location = New System.Drawing.Point(253, 414)
        Me.btnMove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(113, 59)
        Me.btnMove.TabIndex = 353
        Me.btnMove.Text = "Lock"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.Location = New System.Drawing.Point(79, 384)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(408, 2)
        Me.Label13.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(79, 233)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 20)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Name:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(292, 327)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 20)
        Me.Label9.TabIndex = 154
        Me.Label9.Text = "-"
        '
        'txtMove2
        '
        Me.txtMove2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMove2.CharacterOnly = False
        Me.txtMove2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMove2.EnterKey = False
        Me.txtMove2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtMove2.Location = New System.Drawing.Point(318, 326)
        Me.txtMove2.Mandatory = False
        Me.txtMove2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMove2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtMove2.Name = "txtMove2"
        Me.txtMove2.NumericOnly = False
        Me.txtMove2.ReadOnly = True
        Me.txtMove2.ReplaceApostrophe = False
        Me.txtMove2.ReplaceChar = True
        Me.txtMove2.Size = New System.Drawing.Size(170, 24)
        Me.txtMove2.TabIndex = 153
        Me.txtMove2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMove1
        '
        Me.txtMove1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMove1.CharacterOnly = False
        Me.txtMove1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMove1.EnterKey = False
        Me.txtMove1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtMove1.Location = New System.Drawing.Point(196, 326)
        Me.txtMove1.Mandatory = False
        Me.txtMove1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMove1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtMove1.Name = "txtMove1"
        Me.txtMove1.NumericOnly = False
        Me.txtMove1.ReadOnly = True
        Me.txtMove1.ReplaceApostrophe = False
        Me.txtMove1.ReplaceChar = True
        Me.txtMove1.Size = New System.Drawing.Size(86, 24)
        Me.txtMove1.TabIndex = 152
        Me.txtMove1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(77, 330)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 20)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "Product Key:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(588, 70)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "PLEASE NOTE:  Once you have locked the software on this computer, you will not be" &
    " able to reactivate it without re-installing."
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(22, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(519, 57)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = "To lock this program to move it to a new computer, enter the Product Key and pres" &
    "s the Lock button."
        '
        'tabReturn
        '
        Me.tabReturn.Appearance.Header.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabReturn.Appearance.Header.Options.UseFont = True
        Me.tabReturn.Controls.Add(Me.XtraScrollableControl4)
        Me.tabReturn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabReturn.Name = "tabReturn"
        Me.tabReturn.Size = New System.Drawing.Size(645, 724)
        Me.tabReturn.Text = "Return for Refund"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.btnRMA)
        Me.XtraScrollableControl4.Controls.Add(Me.txtReturn)
        Me.XtraScrollableControl4.Controls.Add(Me.lblReturn)
        Me.XtraScrollableControl4.Controls.Add(Me.Label1)
        Me.XtraScrollableControl4.Controls.Add(Me.Label3)
        Me.XtraScrollableControl4.Controls.Add(Me.txtReturnEmail)
        Me.XtraScrollableControl4.Controls.Add(Me.Label35)
        Me.XtraScrollableControl4.Controls.Add(Me.Label2)
        Me.XtraScrollableControl4.Controls.Add(Me.Label37)
        Me.XtraScrollableControl4.Controls.Add(Me.txtReturnName)
        Me.XtraScrollableControl4.Controls.Add(Me.Label36)
        Me.XtraScrollableControl4.Controls.Add(Me.txtReturn2)
        Me.XtraScrollableControl4.Controls.Add(Me.txtReturn1)
        Me.XtraScrollableControl4.Controls.Add(Me.Label39)
        Me.XtraScrollableControl4.Controls.Add(Me.Label43)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(645, 724)
        Me.XtraScrollableControl4.TabIndex = 1
        '
        'btnRMA
        '
        Me.btnRMA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnRMA.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRMA.Appearance.Options.UseBackColor = True
        Me.btnRMA.Appearance.Options.UseFont = True
        Me.btnRMA.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnRMA.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRMA.AppearanceHovered.Options.UseFont = True
        Me.btnRMA.AppearanceHovered.Options.UseForeColor = True
        Me.btnRMA.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnRMA.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRMA.AppearancePressed.Options.UseFont = True
        Me.btnRMA.AppearancePressed.Options.UseForeColor = True
        Me.btnRMA.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnRMA.ImageOptions.Image = CType(resources.GetObject("btnRMA.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRMA.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRMA.Location = New System.Drawing.Point(275, 610)
        Me.btnRMA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRMA.Name = "btnRMA"
        Me.btnRMA.Size = New System.Drawing.Size(117, 59)
        Me.btnRMA.TabIndex = 354
        Me.btnRMA.Text = "RMA #"
        '
        'txtReturn
        '
        Me.txtReturn.CharacterOnly = False
        Me.txtReturn.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtReturn.EnterKey = False
        Me.txtReturn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturn.ForeColor = System.Drawing.Color.Black
        Me.txtReturn.Location = New System.Drawing.Point(100, 497)
        Me.txtReturn.Mandatory = False
        Me.txtReturn.MandatoryColor = System.Drawing.Color.Empty
        Me.txtReturn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtReturn.Multiline = True
        Me.txtReturn.Name = "txtReturn"
        Me.txtReturn.NumericOnly = False
        Me.txtReturn.ReplaceApostrophe = False
        Me.txtReturn.ReplaceChar = False
        Me.txtReturn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReturn.Size = New System.Drawing.Size(415, 73)
        Me.txtReturn.TabIndex = 351
        '
        'lblReturn
        '
        Me.lblReturn.AutoSize = True
        Me.lblReturn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturn.ForeColor = System.Drawing.Color.Black
        Me.lblReturn.Location = New System.Drawing.Point(97, 465)
        Me.lblReturn.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.Size = New System.Drawing.Size(168, 20)
        Me.lblReturn.TabIndex = 352
        Me.lblReturn.Text = "Reason for return?"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(107, 591)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 2)
        Me.Label1.TabIndex = 108
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(42, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(533, 84)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "PLEASE NOTE:  Once you have generated the RMA #, you will not be able to reactiva" &
    "te your software without re-installing."
        '
        'txtReturnEmail
        '
        Me.txtReturnEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtReturnEmail.CharacterOnly = False
        Me.txtReturnEmail.Enabled = False
        Me.txtReturnEmail.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtReturnEmail.EnterKey = False
        Me.txtReturnEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnEmail.Location = New System.Drawing.Point(224, 352)
        Me.txtReturnEmail.Mandatory = False
        Me.txtReturnEmail.MandatoryColor = System.Drawing.Color.Empty
        Me.txtReturnEmail.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtReturnEmail.MaxLength = 55
        Me.txtReturnEmail.Name = "txtReturnEmail"
        Me.txtReturnEmail.NumericOnly = False
        Me.txtReturnEmail.ReplaceApostrophe = False
        Me.txtReturnEmail.ReplaceChar = False
        Me.txtReturnEmail.Size = New System.Drawing.Size(292, 27)
        Me.txtReturnEmail.TabIndex = 5
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(98, 356)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 20)
        Me.Label35.TabIndex = 105
        Me.Label35.Text = "Email:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(42, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(549, 78)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "A Return Merchandise Authorization number will be generated.  Follow the instruct" &
    "ions that will be displayed after pressing the RMA # button."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(320, 398)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 20)
        Me.Label37.TabIndex = 154
        Me.Label37.Text = "-"
        '
        'txtReturnName
        '
        Me.txtReturnName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtReturnName.CharacterOnly = False
        Me.txtReturnName.Enabled = False
        Me.txtReturnName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtReturnName.EnterKey = False
        Me.txtReturnName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnName.Location = New System.Drawing.Point(224, 310)
        Me.txtReturnName.Mandatory = False
        Me.txtReturnName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtReturnName.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtReturnName.MaxLength = 20
        Me.txtReturnName.Name = "txtReturnName"
        Me.txtReturnName.NumericOnly = False
        Me.txtReturnName.ReplaceApostrophe = False
        Me.txtReturnName.ReplaceChar = False
        Me.txtReturnName.Size = New System.Drawing.Size(292, 27)
        Me.txtReturnName.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(96, 314)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(67, 20)
        Me.Label36.TabIndex = 97
        Me.Label36.Text = "Name:"
        '
        'txtReturn2
        '
        Me.txtReturn2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtReturn2.CharacterOnly = False
        Me.txtReturn2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtReturn2.EnterKey = False
        Me.txtReturn2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturn2.Location = New System.Drawing.Point(342, 395)
        Me.txtReturn2.Mandatory = False
        Me.txtReturn2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtReturn2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtReturn2.Name = "txtReturn2"
        Me.txtReturn2.NumericOnly = False
        Me.txtReturn2.ReadOnly = True
        Me.txtReturn2.ReplaceApostrophe = False
        Me.txtReturn2.ReplaceChar = True
        Me.txtReturn2.Size = New System.Drawing.Size(174, 27)
        Me.txtReturn2.TabIndex = 153
        Me.txtReturn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtReturn1
        '
        Me.txtReturn1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtReturn1.CharacterOnly = False
        Me.txtReturn1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtReturn1.EnterKey = False
        Me.txtReturn1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturn1.Location = New System.Drawing.Point(224, 395)
        Me.txtReturn1.Mandatory = False
        Me.txtReturn1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtReturn1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtReturn1.Name = "txtReturn1"
        Me.txtReturn1.NumericOnly = False
        Me.txtReturn1.ReadOnly = True
        Me.txtReturn1.ReplaceApostrophe = False
        Me.txtReturn1.ReplaceChar = True
        Me.txtReturn1.Size = New System.Drawing.Size(86, 27)
        Me.txtReturn1.TabIndex = 152
        Me.txtReturn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(42, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(562, 66)
        Me.Label39.TabIndex = 88
        Me.Label39.Text = "If you are within the product guarantee time period and wish to return this softw" &
    "are for a refund, press the RMA # button."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(97, 400)
        Me.Label43.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(119, 20)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "Product Key:"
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.lblScreen, Me.btnHelp})
        Me.barTools.MaxItemId = 20
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Activation"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 19
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(681, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 886)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(681, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 836)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(681, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 836)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'lstModules
        '
        Me.lstModules.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lstModules.Appearance.Options.UseFont = True
        Me.lstModules.HorizontalScrollbar = True
        Me.lstModules.ImageList = Me.ImageCollection1
        Me.lstModules.Location = New System.Drawing.Point(34, 60)
        Me.lstModules.Name = "lstModules"
        Me.lstModules.Size = New System.Drawing.Size(275, 181)
        Me.lstModules.TabIndex = 159
        Me.lstModules.TabStop = False
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Cancel_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Apply_16x16.png")
        '
        'frmModules
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(681, 886)
        Me.Controls.Add(Me.tabAll)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmModules"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cameo v7 Product Activation"
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabActivate.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.fraOnline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOnline.ResumeLayout(False)
        Me.fraOnline.PerformLayout()
        CType(Me.fraPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPhone.ResumeLayout(False)
        Me.fraPhone.PerformLayout()
        Me.tabDeactivate.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        Me.tabReturn.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstModules, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabActivate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtReturnEmail As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtReturnName As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtReturn2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtReturn1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents tabDeactivate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label9 As Label
    Friend WithEvents txtMove2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtMove1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents tabReturn As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label2 As Label
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label8 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLockEmail As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLockName As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtReturn As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblReturn As Label
    Friend WithEvents btnMove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRMA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblManual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProductKey As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraOnline As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUnlockOnline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label7 As Label
    Friend WithEvents txtLicenseID As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLicensePW As FocusedTextBox.FocusedTextBox
    Friend WithEvents fraPhone As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label15 As Label
    Friend WithEvents lblComputerID As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtPLicenseID As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label14 As Label
    Friend WithEvents lblSystemID As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtPLicensePW As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtRegKey1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents btnEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRegKey2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents btnPhone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label24 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents btnUnlockPhone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstModules As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
End Class
