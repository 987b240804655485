<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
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
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboTEColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cboHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtRotation = New FocusedTextBox.FocusedTextBox()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optMarks1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMarks0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSuppressPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllToBlack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLineWidth3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLineWidth2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLineWidth1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.07692!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 86)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(318, 325)
        Me.GroupControl1.TabIndex = 175
        Me.GroupControl1.Text = "Print Settings"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl2.Controls.Add(Me.XtraScrollableControl6)
        Me.XtraScrollableControl2.Controls.Add(Me.chkSuppressPrint)
        Me.XtraScrollableControl2.Controls.Add(Me.chkAllToBlack)
        Me.XtraScrollableControl2.Controls.Add(Me.Label8)
        Me.XtraScrollableControl2.Controls.Add(Me.optLineWidth3)
        Me.XtraScrollableControl2.Controls.Add(Me.optLineWidth2)
        Me.XtraScrollableControl2.Controls.Add(Me.optLineWidth1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(314, 289)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(19, 217)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(234, 3)
        Me.LabelControl8.TabIndex = 179
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.Label7)
        Me.XtraScrollableControl6.Controls.Add(Me.optMarks1)
        Me.XtraScrollableControl6.Controls.Add(Me.optMarks0)
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(12, 116)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(205, 95)
        Me.XtraScrollableControl6.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 22)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "Registration Marks:"
        '
        'optMarks1
        '
        Me.optMarks1.EditValue = True
        Me.optMarks1.Location = New System.Drawing.Point(20, 38)
        Me.optMarks1.Name = "optMarks1"
        Me.optMarks1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.optMarks1.Properties.Appearance.Options.UseFont = True
        Me.optMarks1.Properties.Caption = "L-shape"
        Me.optMarks1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio01), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optMarks1.Properties.RadioGroupIndex = 1
        Me.optMarks1.Size = New System.Drawing.Size(119, 25)
        Me.optMarks1.TabIndex = 13
        Me.optMarks1.Tag = "1"
        '
        'optMarks0
        '
        Me.optMarks0.Location = New System.Drawing.Point(20, 64)
        Me.optMarks0.Name = "optMarks0"
        Me.optMarks0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.optMarks0.Properties.Appearance.Options.UseFont = True
        Me.optMarks0.Properties.Caption = "Pie-shape"
        Me.optMarks0.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio01), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optMarks0.Properties.RadioGroupIndex = 1
        Me.optMarks0.Size = New System.Drawing.Size(119, 25)
        Me.optMarks0.TabIndex = 12
        Me.optMarks0.TabStop = False
        Me.optMarks0.Tag = "0"
        '
        'chkSuppressPrint
        '
        Me.chkSuppressPrint.Location = New System.Drawing.Point(19, 260)
        Me.chkSuppressPrint.Name = "chkSuppressPrint"
        Me.chkSuppressPrint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.chkSuppressPrint.Properties.Appearance.Options.UseFont = True
        Me.chkSuppressPrint.Properties.Caption = "Print marks and page numbering"
        Me.chkSuppressPrint.Size = New System.Drawing.Size(292, 25)
        Me.chkSuppressPrint.TabIndex = 140
        '
        'chkAllToBlack
        '
        Me.chkAllToBlack.Location = New System.Drawing.Point(19, 231)
        Me.chkAllToBlack.Name = "chkAllToBlack"
        Me.chkAllToBlack.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.chkAllToBlack.Properties.Appearance.Options.UseFont = True
        Me.chkAllToBlack.Properties.Caption = "Print All to Black"
        Me.chkAllToBlack.Size = New System.Drawing.Size(162, 25)
        Me.chkAllToBlack.TabIndex = 139
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 22)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Line Width:"
        '
        'optLineWidth3
        '
        Me.optLineWidth3.Location = New System.Drawing.Point(19, 91)
        Me.optLineWidth3.Name = "optLineWidth3"
        Me.optLineWidth3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.optLineWidth3.Properties.Appearance.Options.UseFont = True
        Me.optLineWidth3.Properties.Caption = "Bold"
        Me.optLineWidth3.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio01), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLineWidth3.Properties.RadioGroupIndex = 1
        Me.optLineWidth3.Size = New System.Drawing.Size(94, 25)
        Me.optLineWidth3.TabIndex = 11
        Me.optLineWidth3.TabStop = False
        Me.optLineWidth3.Tag = "2"
        '
        'optLineWidth2
        '
        Me.optLineWidth2.Location = New System.Drawing.Point(19, 65)
        Me.optLineWidth2.Name = "optLineWidth2"
        Me.optLineWidth2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.optLineWidth2.Properties.Appearance.Options.UseFont = True
        Me.optLineWidth2.Properties.Caption = "Medium"
        Me.optLineWidth2.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio01), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLineWidth2.Properties.RadioGroupIndex = 1
        Me.optLineWidth2.Size = New System.Drawing.Size(108, 25)
        Me.optLineWidth2.TabIndex = 10
        Me.optLineWidth2.TabStop = False
        Me.optLineWidth2.Tag = "1"
        '
        'optLineWidth1
        '
        Me.optLineWidth1.EditValue = True
        Me.optLineWidth1.Location = New System.Drawing.Point(19, 41)
        Me.optLineWidth1.Name = "optLineWidth1"
        Me.optLineWidth1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.optLineWidth1.Properties.Appearance.Options.UseFont = True
        Me.optLineWidth1.Properties.Caption = "Normal"
        Me.optLineWidth1.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.UserDefined Or DevExpress.XtraEditors.Controls.CheckStyles.Radio01), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLineWidth1.Properties.RadioGroupIndex = 1
        Me.optLineWidth1.Size = New System.Drawing.Size(108, 25)
        Me.optLineWidth1.TabIndex = 9
        Me.optLineWidth1.Tag = "0"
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnSave, Me.btnHelp, Me.BarStaticItem1, Me.btnDone})
        Me.barTools.MaxItemId = 26
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarStaticItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "System Tools"
        Me.BarStaticItem1.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.BarStaticItem1.Id = 23
        Me.BarStaticItem1.ImageOptions.Image = CType(resources.GetObject("BarStaticItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 11
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = "btnSave"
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
        Me.btnHelp.Tag = "tbHelp"
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 24
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlTop.Size = New System.Drawing.Size(605, 65)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 539)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlBottom.Size = New System.Drawing.Size(605, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 65)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 474)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(605, 65)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 474)
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 65)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(605, 2)
        Me.lblSepHorz.TabIndex = 189
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.07692!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Location = New System.Drawing.Point(350, 86)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(230, 325)
        Me.fraTEChange.TabIndex = 406
        Me.fraTEChange.Text = "Text Settings"
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.cboTEColorEdit)
        Me.XtraScrollableControl29.Controls.Add(Me.cboHeight)
        Me.XtraScrollableControl29.Controls.Add(Me.cboFont)
        Me.XtraScrollableControl29.Controls.Add(Me._Label1_23)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull3)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull2)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull1)
        Me.XtraScrollableControl29.Controls.Add(Me.txtRotation)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl29.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(226, 289)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'cboTEColorEdit
        '
        Me.cboTEColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboTEColorEdit.Location = New System.Drawing.Point(19, 128)
        Me.cboTEColorEdit.Name = "cboTEColorEdit"
        Me.cboTEColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTEColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboTEColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTEColorEdit.Properties.ShowCustomColors = False
        Me.cboTEColorEdit.Size = New System.Drawing.Size(185, 28)
        Me.cboTEColorEdit.TabIndex = 119
        '
        'cboHeight
        '
        Me.cboHeight.Location = New System.Drawing.Point(24, 230)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeight.Properties.Appearance.Options.UseFont = True
        Me.cboHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHeight.Size = New System.Drawing.Size(70, 28)
        Me.cboHeight.TabIndex = 117
        '
        'cboFont
        '
        Me.cboFont.Location = New System.Drawing.Point(19, 47)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont.Properties.Appearance.Options.UseFont = True
        Me.cboFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFont.Size = New System.Drawing.Size(185, 28)
        Me.cboFont.TabIndex = 116
        '
        '_Label1_23
        '
        Me._Label1_23.AutoSize = True
        Me._Label1_23.BackColor = System.Drawing.Color.Transparent
        Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_23.Location = New System.Drawing.Point(16, 100)
        Me._Label1_23.Name = "_Label1_23"
        Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_23.Size = New System.Drawing.Size(66, 22)
        Me._Label1_23.TabIndex = 115
        Me._Label1_23.Text = "Color:"
        '
        'lblNull3
        '
        Me.lblNull3.AutoSize = True
        Me.lblNull3.BackColor = System.Drawing.Color.Transparent
        Me.lblNull3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull3.Location = New System.Drawing.Point(123, 198)
        Me.lblNull3.Name = "lblNull3"
        Me.lblNull3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull3.Size = New System.Drawing.Size(94, 22)
        Me.lblNull3.TabIndex = 114
        Me.lblNull3.Text = "Rotation:"
        '
        'lblNull2
        '
        Me.lblNull2.AutoSize = True
        Me.lblNull2.BackColor = System.Drawing.Color.Transparent
        Me.lblNull2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull2.Location = New System.Drawing.Point(16, 197)
        Me.lblNull2.Name = "lblNull2"
        Me.lblNull2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull2.Size = New System.Drawing.Size(77, 22)
        Me.lblNull2.TabIndex = 113
        Me.lblNull2.Text = "Height:"
        '
        'lblNull1
        '
        Me.lblNull1.AutoSize = True
        Me.lblNull1.BackColor = System.Drawing.Color.Transparent
        Me.lblNull1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNull1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNull1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull1.Location = New System.Drawing.Point(16, 21)
        Me.lblNull1.Name = "lblNull1"
        Me.lblNull1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull1.Size = New System.Drawing.Size(57, 22)
        Me.lblNull1.TabIndex = 112
        Me.lblNull1.Text = "Font:"
        '
        'txtRotation
        '
        Me.txtRotation.CharacterOnly = False
        Me.txtRotation.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRotation.EnterKey = False
        Me.txtRotation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRotation.Location = New System.Drawing.Point(126, 230)
        Me.txtRotation.Mandatory = False
        Me.txtRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRotation.Name = "txtRotation"
        Me.txtRotation.NumericOnly = True
        Me.txtRotation.ReplaceApostrophe = False
        Me.txtRotation.ReplaceChar = False
        Me.txtRotation.Size = New System.Drawing.Size(66, 29)
        Me.txtRotation.TabIndex = 111
        Me.txtRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.07692!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl3.Location = New System.Drawing.Point(10, 424)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(570, 92)
        Me.GroupControl3.TabIndex = 411
        Me.GroupControl3.Text = "Toolbars"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.Label1)
        Me.XtraScrollableControl3.Controls.Add(Me.btnReset)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(566, 56)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.861538!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(394, 18)
        Me.Label1.TabIndex = 398
        Me.Label1.Text = "Reset Line for Line toolbars to factory settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnReset
        '
        Me.btnReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.btnReset.Appearance.Options.UseBackColor = True
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.btnReset.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnReset.AppearanceHovered.Options.UseFont = True
        Me.btnReset.AppearanceHovered.Options.UseForeColor = True
        Me.btnReset.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.btnReset.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnReset.AppearancePressed.Options.UseFont = True
        Me.btnReset.AppearancePressed.Options.UseForeColor = True
        Me.btnReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReset.Location = New System.Drawing.Point(442, 0)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(117, 44)
        Me.btnReset.TabIndex = 397
        Me.btnReset.Text = "Reset"
        '
        'frmSettings
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(605, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lblSepHorz)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Tools"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.XtraScrollableControl6.PerformLayout()
        CType(Me.optMarks1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMarks0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSuppressPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllToBlack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLineWidth3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLineWidth2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLineWidth1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTEChange.ResumeLayout(False)
        Me.XtraScrollableControl29.ResumeLayout(False)
        Me.XtraScrollableControl29.PerformLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fraTEChange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl29 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboTEColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboFont As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents _Label1_23 As System.Windows.Forms.Label
    Public WithEvents lblNull3 As System.Windows.Forms.Label
    Public WithEvents lblNull2 As System.Windows.Forms.Label
    Public WithEvents lblNull1 As System.Windows.Forms.Label
    Friend WithEvents txtRotation As FocusedTextBox.FocusedTextBox
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
End Class
