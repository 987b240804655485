Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.lstSymbolFiles = New System.Windows.Forms.ListBox()
        Me.imglstStyle = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstObjects = New System.Windows.Forms.ImageList(Me.components)
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        Me.fraOF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl34 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOFApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblOF6 = New System.Windows.Forms.Label()
        Me.lblOF5 = New System.Windows.Forms.Label()
        Me.lblOF4 = New System.Windows.Forms.Label()
        Me.lblOF3 = New System.Windows.Forms.Label()
        Me.lblOF2 = New System.Windows.Forms.Label()
        Me.lblOF1 = New System.Windows.Forms.Label()
        Me.lblOF0 = New System.Windows.Forms.Label()
        Me.chkOF4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF0 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblOFUnits = New System.Windows.Forms.Label()
        Me.txtOF = New FocusedTextBox.FocusedTextBox()
        Me.fraRA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl28 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRAApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optRA6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA2 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRA = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.optRA1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSE = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl40 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSEApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSE3 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE2 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE1 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdTEChangeApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTEColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cboTEChangeHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboTEChangeFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtTEChangeRotation = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.fraCO = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl36 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdCOApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCO = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSZ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl26 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSZApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optScale2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optScale1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdSZDown1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZDown0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSZ = New DevExpress.XtraEditors.CheckEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSZ0 = New FocusedTextBox.FocusedTextBox()
        Me.txtSZ1 = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.fraTM = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnTMDone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTMClear1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTM0 = New FocusedTextBox.FocusedTextBox()
        Me.btnTMClear0 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TMSign7 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTM1 = New System.Windows.Forms.Label()
        Me.TMSign6 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTM3 = New FocusedTextBox.FocusedTextBox()
        Me.TMSign5 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTM2 = New FocusedTextBox.FocusedTextBox()
        Me.TMSign4 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTM0 = New System.Windows.Forms.Label()
        Me.TMSign3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TMSign2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTM1 = New FocusedTextBox.FocusedTextBox()
        Me.TMSign1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TMSign0 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTM3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTM0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTM2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTM1 = New DevExpress.XtraEditors.SimpleButton()
        Me.fraPS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl17 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPSColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdYPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optYPScale2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPScale1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdYPScale = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPRotate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPFlip1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPFlip0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPAlign = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPTilt1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPTilt0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDown1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPUp1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDown0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPUp0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkYP = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboYP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtYP0 = New FocusedTextBox.FocusedTextBox()
        Me.txtYP1 = New FocusedTextBox.FocusedTextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtYPOffset = New FocusedTextBox.FocusedTextBox()
        Me.txtYPCopies = New FocusedTextBox.FocusedTextBox()
        Me.txtYPDiam = New FocusedTextBox.FocusedTextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me._Label16_4 = New System.Windows.Forms.Label()
        Me._Label16_3 = New System.Windows.Forms.Label()
        Me._Label16_2 = New System.Windows.Forms.Label()
        Me._Label16_5 = New System.Windows.Forms.Label()
        Me.txtYPLength = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.fraNT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboNTCopies = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cboNTColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdNTRotate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.txtNTDepth = New FocusedTextBox.FocusedTextBox()
        Me.txtNTWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtNTDist = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.optNT4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOF.SuspendLayout()
        Me.XtraScrollableControl34.SuspendLayout()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRA.SuspendLayout()
        Me.XtraScrollableControl28.SuspendLayout()
        CType(Me.optRA6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSE.SuspendLayout()
        Me.XtraScrollableControl40.SuspendLayout()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCO.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSZ.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraTM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTM.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.fraPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPS.SuspendLayout()
        Me.XtraScrollableControl17.SuspendLayout()
        CType(Me.cboPSColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPDirection1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPDirection0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboYP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNT.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.cboNTCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNTColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSymbolFiles
        '
        Me.lstSymbolFiles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSymbolFiles.FormattingEnabled = True
        Me.lstSymbolFiles.ItemHeight = 18
        Me.lstSymbolFiles.Location = New System.Drawing.Point(14, 839)
        Me.lstSymbolFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lstSymbolFiles.Name = "lstSymbolFiles"
        Me.lstSymbolFiles.Size = New System.Drawing.Size(129, 58)
        Me.lstSymbolFiles.TabIndex = 196
        '
        'imglstStyle
        '
        Me.imglstStyle.ImageStream = CType(resources.GetObject("imglstStyle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstStyle.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstStyle.Images.SetKeyName(0, "LineStyle0.png")
        Me.imglstStyle.Images.SetKeyName(1, "LineStyle1.png")
        Me.imglstStyle.Images.SetKeyName(2, "LineStyle2.png")
        Me.imglstStyle.Images.SetKeyName(3, "LineStyle3.png")
        Me.imglstStyle.Images.SetKeyName(4, "LineStyle4.png")
        Me.imglstStyle.Images.SetKeyName(5, "LineType47.gif")
        '
        'imglstObjects
        '
        Me.imglstObjects.ImageStream = CType(resources.GetObject("imglstObjects.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstObjects.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstObjects.Images.SetKeyName(0, "ArcWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(1, "CircleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(2, "LineWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(3, "RectangleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(4, "CurveWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(5, "PointWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(6, "SymbolsWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(7, "Text.gif")
        '
        'imgOMColorList
        '
        Me.imgOMColorList.ImageStream = CType(resources.GetObject("imgOMColorList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOMColorList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgOMColorList.Images.SetKeyName(0, "ColorDkGreen.png")
        Me.imgOMColorList.Images.SetKeyName(1, "ColorDkBlue.png")
        Me.imgOMColorList.Images.SetKeyName(2, "ColorDkRed.png")
        Me.imgOMColorList.Images.SetKeyName(3, "ColorMagenta.png")
        Me.imgOMColorList.Images.SetKeyName(4, "ColorOrange.png")
        Me.imgOMColorList.Images.SetKeyName(5, "ColorBlack.png")
        Me.imgOMColorList.Images.SetKeyName(6, "ColorDkYellow.png")
        Me.imgOMColorList.Images.SetKeyName(7, "ColorPurple.png")
        '
        'fraOF
        '
        Me.fraOF.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOF.Appearance.Options.UseBackColor = True
        Me.fraOF.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOF.AppearanceCaption.Options.UseFont = True
        Me.fraOF.Controls.Add(Me.XtraScrollableControl34)
        Me.fraOF.Location = New System.Drawing.Point(223, 21)
        Me.fraOF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraOF.Name = "fraOF"
        Me.fraOF.Size = New System.Drawing.Size(188, 539)
        Me.fraOF.TabIndex = 233
        Me.fraOF.Text = "Offset"
        Me.fraOF.Visible = False
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl34.Controls.Add(Me.cmdOFApply)
        Me.XtraScrollableControl34.Controls.Add(Me.Label78)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF7)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.Label21)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOFUnits)
        Me.XtraScrollableControl34.Controls.Add(Me.txtOF)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl34.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(184, 503)
        Me.XtraScrollableControl34.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl12.Location = New System.Drawing.Point(21, 425)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl12.TabIndex = 397
        '
        'cmdOFApply
        '
        Me.cmdOFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOFApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOFApply.Appearance.Options.UseBackColor = True
        Me.cmdOFApply.Appearance.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdOFApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearanceHovered.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdOFApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdOFApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearancePressed.Options.UseFont = True
        Me.cmdOFApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdOFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdOFApply.ImageOptions.Image = CType(resources.GetObject("cmdOFApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOFApply.ImageOptions.Location = CType(1, DevExpress.XtraEditors.ImageLocation)
        Me.cmdOFApply.Location = New System.Drawing.Point(38, 441)
        Me.cmdOFApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOFApply.Name = "cmdOFApply"
        Me.cmdOFApply.Size = New System.Drawing.Size(99, 49)
        Me.cmdOFApply.TabIndex = 396
        Me.cmdOFApply.Text = "Apply"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(80, 325)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(37, 22)
        Me.Label78.TabIndex = 349
        Me.Label78.Text = "OR"
        '
        'lblOF6
        '
        Me.lblOF6.AutoSize = True
        Me.lblOF6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF6.Location = New System.Drawing.Point(125, 254)
        Me.lblOF6.Name = "lblOF6"
        Me.lblOF6.Size = New System.Drawing.Size(40, 22)
        Me.lblOF6.TabIndex = 344
        Me.lblOF6.Text = "7/8"
        '
        'lblOF5
        '
        Me.lblOF5.AutoSize = True
        Me.lblOF5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF5.Location = New System.Drawing.Point(125, 220)
        Me.lblOF5.Name = "lblOF5"
        Me.lblOF5.Size = New System.Drawing.Size(40, 22)
        Me.lblOF5.TabIndex = 343
        Me.lblOF5.Text = "3/4"
        '
        'lblOF4
        '
        Me.lblOF4.AutoSize = True
        Me.lblOF4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF4.Location = New System.Drawing.Point(125, 186)
        Me.lblOF4.Name = "lblOF4"
        Me.lblOF4.Size = New System.Drawing.Size(40, 22)
        Me.lblOF4.TabIndex = 342
        Me.lblOF4.Text = "5/8"
        '
        'lblOF3
        '
        Me.lblOF3.AutoSize = True
        Me.lblOF3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF3.Location = New System.Drawing.Point(125, 153)
        Me.lblOF3.Name = "lblOF3"
        Me.lblOF3.Size = New System.Drawing.Size(40, 22)
        Me.lblOF3.TabIndex = 345
        Me.lblOF3.Text = "1/2"
        '
        'lblOF2
        '
        Me.lblOF2.AutoSize = True
        Me.lblOF2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF2.Location = New System.Drawing.Point(125, 118)
        Me.lblOF2.Name = "lblOF2"
        Me.lblOF2.Size = New System.Drawing.Size(40, 22)
        Me.lblOF2.TabIndex = 348
        Me.lblOF2.Text = "3/8"
        '
        'lblOF1
        '
        Me.lblOF1.AutoSize = True
        Me.lblOF1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF1.Location = New System.Drawing.Point(125, 84)
        Me.lblOF1.Name = "lblOF1"
        Me.lblOF1.Size = New System.Drawing.Size(40, 22)
        Me.lblOF1.TabIndex = 347
        Me.lblOF1.Text = "1/4"
        '
        'lblOF0
        '
        Me.lblOF0.AutoSize = True
        Me.lblOF0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF0.Location = New System.Drawing.Point(125, 49)
        Me.lblOF0.Name = "lblOF0"
        Me.lblOF0.Size = New System.Drawing.Size(40, 22)
        Me.lblOF0.TabIndex = 346
        Me.lblOF0.Text = "1/8"
        '
        'chkOF4
        '
        Me.chkOF4.Location = New System.Drawing.Point(27, 182)
        Me.chkOF4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF4.Name = "chkOF4"
        Me.chkOF4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF4.Properties.Appearance.Options.UseFont = True
        Me.chkOF4.Properties.Caption = "0.625"
        Me.chkOF4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF4.Properties.RadioGroupIndex = 1
        Me.chkOF4.Size = New System.Drawing.Size(73, 26)
        Me.chkOF4.TabIndex = 341
        Me.chkOF4.TabStop = False
        Me.chkOF4.Tag = "4"
        '
        'chkOF7
        '
        Me.chkOF7.Location = New System.Drawing.Point(27, 284)
        Me.chkOF7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF7.Name = "chkOF7"
        Me.chkOF7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF7.Properties.Appearance.Options.UseFont = True
        Me.chkOF7.Properties.Caption = "1"
        Me.chkOF7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF7.Properties.RadioGroupIndex = 1
        Me.chkOF7.Size = New System.Drawing.Size(73, 26)
        Me.chkOF7.TabIndex = 338
        Me.chkOF7.TabStop = False
        Me.chkOF7.Tag = "7"
        '
        'chkOF6
        '
        Me.chkOF6.Location = New System.Drawing.Point(27, 250)
        Me.chkOF6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF6.Name = "chkOF6"
        Me.chkOF6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF6.Properties.Appearance.Options.UseFont = True
        Me.chkOF6.Properties.Caption = "0.875"
        Me.chkOF6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF6.Properties.RadioGroupIndex = 1
        Me.chkOF6.Size = New System.Drawing.Size(73, 26)
        Me.chkOF6.TabIndex = 339
        Me.chkOF6.TabStop = False
        Me.chkOF6.Tag = "6"
        '
        'chkOF5
        '
        Me.chkOF5.Location = New System.Drawing.Point(27, 217)
        Me.chkOF5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF5.Name = "chkOF5"
        Me.chkOF5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF5.Properties.Appearance.Options.UseFont = True
        Me.chkOF5.Properties.Caption = "0.75"
        Me.chkOF5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF5.Properties.RadioGroupIndex = 1
        Me.chkOF5.Size = New System.Drawing.Size(73, 26)
        Me.chkOF5.TabIndex = 340
        Me.chkOF5.TabStop = False
        Me.chkOF5.Tag = "5"
        '
        'chkOF3
        '
        Me.chkOF3.Location = New System.Drawing.Point(27, 149)
        Me.chkOF3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF3.Name = "chkOF3"
        Me.chkOF3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF3.Properties.Appearance.Options.UseFont = True
        Me.chkOF3.Properties.Caption = "0.5"
        Me.chkOF3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF3.Properties.RadioGroupIndex = 1
        Me.chkOF3.Size = New System.Drawing.Size(73, 26)
        Me.chkOF3.TabIndex = 337
        Me.chkOF3.TabStop = False
        Me.chkOF3.Tag = "3"
        '
        'chkOF2
        '
        Me.chkOF2.Location = New System.Drawing.Point(27, 114)
        Me.chkOF2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF2.Name = "chkOF2"
        Me.chkOF2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF2.Properties.Appearance.Options.UseFont = True
        Me.chkOF2.Properties.Caption = "0.375"
        Me.chkOF2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF2.Properties.RadioGroupIndex = 1
        Me.chkOF2.Size = New System.Drawing.Size(73, 26)
        Me.chkOF2.TabIndex = 336
        Me.chkOF2.TabStop = False
        Me.chkOF2.Tag = "2"
        '
        'chkOF1
        '
        Me.chkOF1.Location = New System.Drawing.Point(27, 80)
        Me.chkOF1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF1.Name = "chkOF1"
        Me.chkOF1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF1.Properties.Appearance.Options.UseFont = True
        Me.chkOF1.Properties.Caption = "0.25"
        Me.chkOF1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF1.Properties.RadioGroupIndex = 1
        Me.chkOF1.Size = New System.Drawing.Size(73, 26)
        Me.chkOF1.TabIndex = 335
        Me.chkOF1.TabStop = False
        Me.chkOF1.Tag = "1"
        '
        'chkOF0
        '
        Me.chkOF0.Location = New System.Drawing.Point(27, 46)
        Me.chkOF0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF0.Name = "chkOF0"
        Me.chkOF0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF0.Properties.Appearance.Options.UseFont = True
        Me.chkOF0.Properties.Caption = "0.125"
        Me.chkOF0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.chkOF0.Properties.RadioGroupIndex = 1
        Me.chkOF0.Size = New System.Drawing.Size(73, 26)
        Me.chkOF0.TabIndex = 334
        Me.chkOF0.TabStop = False
        Me.chkOF0.Tag = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(8, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 22)
        Me.Label21.TabIndex = 333
        Me.Label21.Text = "Distance"
        '
        'lblOFUnits
        '
        Me.lblOFUnits.AutoSize = True
        Me.lblOFUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOFUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOFUnits.Location = New System.Drawing.Point(115, 367)
        Me.lblOFUnits.Name = "lblOFUnits"
        Me.lblOFUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblOFUnits.TabIndex = 113
        Me.lblOFUnits.Text = "ins"
        '
        'txtOF
        '
        Me.txtOF.CharacterOnly = False
        Me.txtOF.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtOF.EnterKey = False
        Me.txtOF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOF.Location = New System.Drawing.Point(34, 363)
        Me.txtOF.Mandatory = False
        Me.txtOF.MandatoryColor = System.Drawing.Color.Empty
        Me.txtOF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOF.Name = "txtOF"
        Me.txtOF.NumericOnly = True
        Me.txtOF.ReplaceApostrophe = False
        Me.txtOF.ReplaceChar = False
        Me.txtOF.Size = New System.Drawing.Size(74, 29)
        Me.txtOF.TabIndex = 111
        Me.txtOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fraRA
        '
        Me.fraRA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRA.Appearance.Options.UseBackColor = True
        Me.fraRA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRA.AppearanceCaption.Options.UseFont = True
        Me.fraRA.Controls.Add(Me.XtraScrollableControl28)
        Me.fraRA.Location = New System.Drawing.Point(14, 14)
        Me.fraRA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraRA.Name = "fraRA"
        Me.fraRA.Size = New System.Drawing.Size(202, 546)
        Me.fraRA.TabIndex = 232
        Me.fraRA.Text = "Rotate by Angle"
        Me.fraRA.Visible = False
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.cmdRAApply)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA6)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA5)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA3)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA4)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA2)
        Me.XtraScrollableControl28.Controls.Add(Me.txtRA)
        Me.XtraScrollableControl28.Controls.Add(Me.Label4)
        Me.XtraScrollableControl28.Controls.Add(Me.Label3)
        Me.XtraScrollableControl28.Controls.Add(Me.PictureBox51)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA1)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA0)
        Me.XtraScrollableControl28.Controls.Add(Me.LabelControl31)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl28.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(198, 510)
        Me.XtraScrollableControl28.TabIndex = 0
        '
        'cmdRAApply
        '
        Me.cmdRAApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRAApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRAApply.Appearance.Options.UseBackColor = True
        Me.cmdRAApply.Appearance.Options.UseFont = True
        Me.cmdRAApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdRAApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRAApply.AppearanceHovered.Options.UseFont = True
        Me.cmdRAApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdRAApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.cmdRAApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRAApply.AppearancePressed.Options.UseFont = True
        Me.cmdRAApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdRAApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdRAApply.ImageOptions.Image = CType(resources.GetObject("cmdRAApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRAApply.ImageOptions.Location = CType(1, DevExpress.XtraEditors.ImageLocation)
        Me.cmdRAApply.Location = New System.Drawing.Point(48, 450)
        Me.cmdRAApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdRAApply.Name = "cmdRAApply"
        Me.cmdRAApply.Size = New System.Drawing.Size(99, 49)
        Me.cmdRAApply.TabIndex = 396
        Me.cmdRAApply.Text = "Apply"
        '
        'optRA6
        '
        Me.optRA6.Location = New System.Drawing.Point(23, 309)
        Me.optRA6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA6.Name = "optRA6"
        Me.optRA6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA6.Properties.Appearance.Options.UseFont = True
        Me.optRA6.Properties.Caption = "-45 degrees"
        Me.optRA6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA6.Properties.RadioGroupIndex = 1
        Me.optRA6.Size = New System.Drawing.Size(150, 26)
        Me.optRA6.TabIndex = 121
        Me.optRA6.TabStop = False
        Me.optRA6.Tag = "6"
        '
        'optRA5
        '
        Me.optRA5.Location = New System.Drawing.Point(23, 277)
        Me.optRA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA5.Name = "optRA5"
        Me.optRA5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA5.Properties.Appearance.Options.UseFont = True
        Me.optRA5.Properties.Caption = "-90 degrees"
        Me.optRA5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA5.Properties.RadioGroupIndex = 1
        Me.optRA5.Size = New System.Drawing.Size(150, 26)
        Me.optRA5.TabIndex = 120
        Me.optRA5.TabStop = False
        Me.optRA5.Tag = "5"
        '
        'optRA3
        '
        Me.optRA3.Location = New System.Drawing.Point(23, 212)
        Me.optRA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA3.Name = "optRA3"
        Me.optRA3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA3.Properties.Appearance.Options.UseFont = True
        Me.optRA3.Properties.Caption = "180 degrees"
        Me.optRA3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA3.Properties.RadioGroupIndex = 1
        Me.optRA3.Size = New System.Drawing.Size(150, 26)
        Me.optRA3.TabIndex = 119
        Me.optRA3.TabStop = False
        Me.optRA3.Tag = "3"
        '
        'optRA4
        '
        Me.optRA4.Location = New System.Drawing.Point(23, 244)
        Me.optRA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA4.Name = "optRA4"
        Me.optRA4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA4.Properties.Appearance.Options.UseFont = True
        Me.optRA4.Properties.Caption = "-135 degrees"
        Me.optRA4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA4.Properties.RadioGroupIndex = 1
        Me.optRA4.Size = New System.Drawing.Size(150, 26)
        Me.optRA4.TabIndex = 118
        Me.optRA4.TabStop = False
        Me.optRA4.Tag = "4"
        '
        'optRA2
        '
        Me.optRA2.Location = New System.Drawing.Point(23, 178)
        Me.optRA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA2.Name = "optRA2"
        Me.optRA2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA2.Properties.Appearance.Options.UseFont = True
        Me.optRA2.Properties.Caption = "135 degrees"
        Me.optRA2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA2.Properties.RadioGroupIndex = 1
        Me.optRA2.Size = New System.Drawing.Size(150, 26)
        Me.optRA2.TabIndex = 117
        Me.optRA2.TabStop = False
        Me.optRA2.Tag = "2"
        '
        'txtRA
        '
        Me.txtRA.CharacterOnly = False
        Me.txtRA.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRA.EnterKey = False
        Me.txtRA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRA.Location = New System.Drawing.Point(23, 386)
        Me.txtRA.Mandatory = False
        Me.txtRA.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRA.Name = "txtRA"
        Me.txtRA.NumericOnly = True
        Me.txtRA.ReplaceApostrophe = False
        Me.txtRA.ReplaceChar = False
        Me.txtRA.Size = New System.Drawing.Size(59, 29)
        Me.txtRA.TabIndex = 116
        Me.txtRA.Text = "0"
        Me.txtRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(66, 350)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 22)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "OR"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(90, 390)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 22)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Degrees"
        '
        'PictureBox51
        '
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox51.Location = New System.Drawing.Point(38, 15)
        Me.PictureBox51.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(85, 62)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox51.TabIndex = 113
        Me.PictureBox51.TabStop = False
        '
        'optRA1
        '
        Me.optRA1.Location = New System.Drawing.Point(23, 144)
        Me.optRA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA1.Name = "optRA1"
        Me.optRA1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA1.Properties.Appearance.Options.UseFont = True
        Me.optRA1.Properties.Caption = "90 degrees"
        Me.optRA1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA1.Properties.RadioGroupIndex = 1
        Me.optRA1.Size = New System.Drawing.Size(150, 26)
        Me.optRA1.TabIndex = 112
        Me.optRA1.TabStop = False
        Me.optRA1.Tag = "1"
        '
        'optRA0
        '
        Me.optRA0.Location = New System.Drawing.Point(23, 112)
        Me.optRA0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA0.Name = "optRA0"
        Me.optRA0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA0.Properties.Appearance.Options.UseFont = True
        Me.optRA0.Properties.Caption = "45 degrees"
        Me.optRA0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optRA0.Properties.RadioGroupIndex = 1
        Me.optRA0.Size = New System.Drawing.Size(150, 26)
        Me.optRA0.TabIndex = 111
        Me.optRA0.TabStop = False
        Me.optRA0.Tag = "0"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
