Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstObjects = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstStyle = New System.Windows.Forms.ImageList(Me.components)
        Me.fraCH = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl31 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnCHApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCHStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboCHColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.chkCHWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCHStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCHColor = New DevExpress.XtraEditors.CheckEdit()
        Me.chbtnCHWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.fraPR = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl41 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnPRReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPRApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cboColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.btnWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.chkPRDefaults = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.lstSymbolFiles = New System.Windows.Forms.ListBox()
        Me.fraSK = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSKApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSKTextHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtSK = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSymSelect = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSymSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSymSelect = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSG = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl37 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSGApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSG = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRU = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl23 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdRUApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRUUnits = New System.Windows.Forms.Label()
        Me.txtRU = New FocusedTextBox.FocusedTextBox()
        Me.optRUDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRUDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.fraOF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl34 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboOFStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboOFColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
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
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSQ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl30 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSQFlip = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSQApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSQUnits = New System.Windows.Forms.Label()
        Me.txtSQ = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRC = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl14 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRCApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtRCDeg = New FocusedTextBox.FocusedTextBox()
        Me.txtRCCopies = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.fraLP = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl38 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdLPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lblLPUnits = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.txtLP1 = New FocusedTextBox.FocusedTextBox()
        Me.txtLP0 = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.optLP1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLP0 = New DevExpress.XtraEditors.CheckEdit()
        Me.fraSF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl18 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSFReset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSFApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboSFStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSFObject = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.chbtnSFWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.fraCH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCH.SuspendLayout()
        Me.XtraScrollableControl31.SuspendLayout()
        CType(Me.cboCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPR.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cboStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPRDefaults.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSK.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.fraSymSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSymSelect.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.fraSG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSG.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.fraRU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRU.SuspendLayout()
        Me.XtraScrollableControl23.SuspendLayout()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOF.SuspendLayout()
        Me.XtraScrollableControl34.SuspendLayout()
        CType(Me.cboOFStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOFColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSQ.SuspendLayout()
        Me.XtraScrollableControl30.SuspendLayout()
        CType(Me.fraRC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRC.SuspendLayout()
        Me.XtraScrollableControl14.SuspendLayout()
        CType(Me.fraLP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLP.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optLP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLP0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSF.SuspendLayout()
        Me.XtraScrollableControl18.SuspendLayout()
        CType(Me.cboSFStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSFObject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSZ.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCO.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        Me.SuspendLayout()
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
        Me.imgOMColorList.Images.SetKeyName(8, "bulb_on.png")
        Me.imgOMColorList.Images.SetKeyName(9, "bulb_off.png")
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
        'fraCH
        '
        Me.fraCH.Appearance.BackColor = System.Drawing.Color.White
        Me.fraCH.Appearance.Options.UseBackColor = True
        Me.fraCH.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fraCH.AppearanceCaption.Options.UseFont = True
        Me.fraCH.Controls.Add(Me.XtraScrollableControl31)
        Me.fraCH.Location = New System.Drawing.Point(1082, 4)
        Me.fraCH.Name = "fraCH"
        Me.fraCH.Size = New System.Drawing.Size(367, 359)
        Me.fraCH.TabIndex = 174
        Me.fraCH.Text = "Change Object Properties"
        Me.fraCH.Visible = False
        '
        'XtraScrollableControl31
        '
        Me.XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl31.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl31.Controls.Add(Me.btnCHApply)
        Me.XtraScrollableControl31.Controls.Add(Me.cboCHStyle)
        Me.XtraScrollableControl31.Controls.Add(Me.cboCHColorEdit)
        Me.XtraScrollableControl31.Controls.Add(Me.Label52)
        Me.XtraScrollableControl31.Controls.Add(Me.chkCHWidth)
        Me.XtraScrollableControl31.Controls.Add(Me.chkCHStyle)
        Me.XtraScrollableControl31.Controls.Add(Me.chkCHColor)
        Me.XtraScrollableControl31.Controls.Add(Me.chbtnCHWidth4)
        Me.XtraScrollableControl31.Controls.Add(Me.chbtnCHWidth3)
        Me.XtraScrollableControl31.Controls.Add(Me.chbtnCHWidth2)
        Me.XtraScrollableControl31.Controls.Add(Me.chbtnCHWidth1)
        Me.XtraScrollableControl31.Controls.Add(Me.chbtnCHWidth0)
        Me.XtraScrollableControl31.Controls.Add(Me.Label54)
        Me.XtraScrollableControl31.Controls.Add(Me.Label61)
        Me.XtraScrollableControl31.Controls.Add(Me.LabelControl34)
        Me.XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl31.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl31.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl31.Name = "XtraScrollableControl31"
        Me.XtraScrollableControl31.Size = New System.Drawing.Size(363, 332)
        Me.XtraScrollableControl31.TabIndex = 0
        '
        'btnCHApply
        '
        Me.btnCHApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCHApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCHApply.Appearance.Options.UseBackColor = True
        Me.btnCHApply.Appearance.Options.UseFont = True
        Me.btnCHApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCHApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCHApply.AppearanceHovered.Options.UseFont = True
        Me.btnCHApply.AppearanceHovered.Options.UseForeColor = True
        Me.btnCHApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCHApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCHApply.AppearancePressed.Options.UseFont = True
        Me.btnCHApply.AppearancePressed.Options.UseForeColor = True
        Me.btnCHApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnCHApply.ImageOptions.Image = CType(resources.GetObject("btnCHApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCHApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCHApply.Location = New System.Drawing.Point(132, 272)
        Me.btnCHApply.Name = "btnCHApply"
        Me.btnCHApply.Size = New System.Drawing.Size(100, 40)
        Me.btnCHApply.TabIndex = 397
        Me.btnCHApply.Text = "Apply"
        '
        'cboCHStyle
        '
        Me.cboCHStyle.Enabled = False
        Me.cboCHStyle.Location = New System.Drawing.Point(13, 133)
        Me.cboCHStyle.Name = "cboCHStyle"
        Me.cboCHStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHStyle.Properties.Appearance.Options.UseFont = True
        Me.cboCHStyle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboCHStyle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboCHStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHStyle.Size = New System.Drawing.Size(187, 22)
        Me.cboCHStyle.TabIndex = 310
        '
        'cboCHColorEdit
        '
        Me.cboCHColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboCHColorEdit.Enabled = False
        Me.cboCHColorEdit.Location = New System.Drawing.Point(13, 62)
        Me.cboCHColorEdit.Name = "cboCHColorEdit"
        Me.cboCHColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboCHColorEdit.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboCHColorEdit.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboCHColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHColorEdit.Properties.ShowSystemColors = False
        Me.cboCHColorEdit.Size = New System.Drawing.Size(186, 22)
        Me.cboCHColorEdit.TabIndex = 291
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(13, 29)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 16)
        Me.Label52.TabIndex = 289
        Me.Label52.Text = "Object Color:"
        '
        'chkCHWidth
        '
        Me.chkCHWidth.Location = New System.Drawing.Point(224, 200)
        Me.chkCHWidth.Name = "chkCHWidth"
        Me.chkCHWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHWidth.Properties.Appearance.Options.UseFont = True
        Me.chkCHWidth.Properties.Caption = "Change Width"
        Me.chkCHWidth.Size = New System.Drawing.Size(117, 20)
        Me.chkCHWidth.TabIndex = 284
        '
        'chkCHStyle
        '
        Me.chkCHStyle.Location = New System.Drawing.Point(224, 132)
        Me.chkCHStyle.Name = "chkCHStyle"
        Me.chkCHStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHStyle.Properties.Appearance.Options.UseFont = True
        Me.chkCHStyle.Properties.Caption = "Change Style"
        Me.chkCHStyle.Size = New System.Drawing.Size(116, 20)
        Me.chkCHStyle.TabIndex = 283
        '
        'chkCHColor
        '
        Me.chkCHColor.Location = New System.Drawing.Point(224, 63)
        Me.chkCHColor.Name = "chkCHColor"
        Me.chkCHColor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHColor.Properties.Appearance.Options.UseFont = True
        Me.chkCHColor.Properties.Caption = "Change Color"
        Me.chkCHColor.Size = New System.Drawing.Size(121, 20)
        Me.chkCHColor.TabIndex = 282
        '
        'chbtnCHWidth4
        '
        Me.chbtnCHWidth4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chbtnCHWidth4.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbtnCHWidth4.Appearance.Options.UseBackColor = True
        Me.chbtnCHWidth4.Appearance.Options.UseFont = True
        Me.chbtnCHWidth4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.chbtnCHWidth4.Enabled = False
        Me.chbtnCHWidth4.GroupIndex = 6
        Me.chbtnCHWidth4.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth4.Location = New System.Drawing.Point(172, 201)
        Me.chbtnCHWidth4.Name = "chbtnCHWidth4"
        Me.chbtnCHWidth4.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth4.TabIndex = 120
        Me.chbtnCHWidth4.TabStop = False
        Me.chbtnCHWidth4.Tag = "4"
        '
        'chbtnCHWidth3
        '
        Me.chbtnCHWidth3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chbtnCHWidth3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbtnCHWidth3.Appearance.Options.UseBackColor = True
        Me.chbtnCHWidth3.Appearance.Options.UseFont = True
        Me.chbtnCHWidth3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.chbtnCHWidth3.Enabled = False
        Me.chbtnCHWidth3.GroupIndex = 6
        Me.chbtnCHWidth3.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth3.Location = New System.Drawing.Point(134, 201)
        Me.chbtnCHWidth3.Name = "chbtnCHWidth3"
        Me.chbtnCHWidth3.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth3.TabIndex = 119
        Me.chbtnCHWidth3.TabStop = False
        Me.chbtnCHWidth3.Tag = "3"
        '
        'chbtnCHWidth2
        '
        Me.chbtnCHWidth2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chbtnCHWidth2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbtnCHWidth2.Appearance.Options.UseBackColor = True
        Me.chbtnCHWidth2.Appearance.Options.UseFont = True
        Me.chbtnCHWidth2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.chbtnCHWidth2.Enabled = False
        Me.chbtnCHWidth2.GroupIndex = 6
        Me.chbtnCHWidth2.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth2.Location = New System.Drawing.Point(95, 201)
        Me.chbtnCHWidth2.Name = "chbtnCHWidth2"
        Me.chbtnCHWidth2.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth2.TabIndex = 118
        Me.chbtnCHWidth2.TabStop = False
        Me.chbtnCHWidth2.Tag = "2"
        '
        'chbtnCHWidth1
        '
        Me.chbtnCHWidth1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chbtnCHWidth1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbtnCHWidth1.Appearance.Options.UseBackColor = True
        Me.chbtnCHWidth1.Appearance.Options.UseFont = True
        Me.chbtnCHWidth1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.chbtnCHWidth1.Enabled = False
        Me.chbtnCHWidth1.GroupIndex = 6
        Me.chbtnCHWidth1.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth1.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth1.Location = New System.Drawing.Point(57, 201)
        Me.chbtnCHWidth1.Name = "chbtnCHWidth1"
        Me.chbtnCHWidth1.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth1.TabIndex = 117
        Me.chbtnCHWidth1.TabStop = False
        Me.chbtnCHWidth1.Tag = "1"
        '
        'chbtnCHWidth0
        '
        Me.chbtnCHWidth0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chbtnCHWidth0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbtnCHWidth0.Appearance.Options.UseBackColor = True
        Me.chbtnCHWidth0.Appearance.Options.UseFont = True
        Me.chbtnCHWidth0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.chbtnCHWidth0.Enabled = False
        Me.chbtnCHWidth0.GroupIndex = 6
        Me.chbtnCHWidth0.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth0.Location = New System.Drawing.Point(18, 201)
        Me.chbtnCHWidth0.Name = "chbtnCHWidth0"
        Me.chbtnCHWidth0.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth0.TabIndex = 116
        Me.chbtnCHWidth0.TabStop = False
        Me.chbtnCHWidth0.Tag = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(13, 172)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(101, 16)
        Me.Label54.TabIndex = 271
        Me.Label54.Text = "Object Width:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(13, 103)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(97, 16)
        Me.Label61.TabIndex = 270
        Me.Label61.Text = "Object Style:"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl34.Appearance.Options.UseBackColor = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(34, 253)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(275, 2)
        Me.LabelControl34.TabIndex = 269
        '
        'fraPR
        '
        Me.fraPR.Appearance.BackColor = System.Drawing.Color.White
        Me.fraPR.Appearance.Options.UseBackColor = True
        Me.fraPR.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fraPR.AppearanceCaption.Options.UseFont = True
        Me.fraPR.Controls.Add(Me.XtraScrollableControl41)
        Me.fraPR.Location = New System.Drawing.Point(1470, 10)
        Me.fraPR.Name = "fraPR"
        Me.fraPR.Size = New System.Drawing.Size(260, 416)
        Me.fraPR.TabIndex = 170
        Me.fraPR.Text = "Object Settings"
        Me.fraPR.Visible = False
        '
        'XtraScrollableControl41
        '
        Me.XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl41.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl41.Controls.Add(Me.btnPRReset)
        Me.XtraScrollableControl41.Controls.Add(Me.btnPRApply)
        Me.XtraScrollableControl41.Controls.Add(Me.cboStyle)
        Me.XtraScrollableControl41.Controls.Add(Me.Label68)
        Me.XtraScrollableControl41.Controls.Add(Me.cboColorEdit)
        Me.XtraScrollableControl41.Controls.Add(Me.Label71)
        Me.XtraScrollableControl41.Controls.Add(Me.btnWidth4)
        Me.XtraScrollableControl41.Controls.Add(Me.btnWidth3)
        Me.XtraScrollableControl41.Controls.Add(Me.btnWidth2)
        Me.XtraScrollableControl41.Controls.Add(Me.btnWidth1)
        Me.XtraScrollableControl41.Controls.Add(Me.btnWidth0)
        Me.XtraScrollableControl41.Controls.Add(Me.Label72)
        Me.XtraScrollableControl41.Controls.Add(Me.chkPRDefaults)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl43)
        Me.XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl41.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl41.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl41.Name = "XtraScrollableControl41"
        Me.XtraScrollableControl41.Size = New System.Drawing.Size(256, 389)
        Me.XtraScrollableControl41.TabIndex = 0
        '
        'btnPRReset
        '
        Me.btnPRReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPRReset.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPRReset.Appearance.Options.UseBackColor = True
        Me.btnPRReset.Appearance.Options.UseFont = True
        Me.btnPRReset.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPRReset.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPRReset.AppearanceHovered.Options.UseFont = True
        Me.btnPRReset.AppearanceHovered.Options.UseForeColor = True
        Me.btnPRReset.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPRReset.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPRReset.AppearancePressed.Options.UseFont = True
        Me.btnPRReset.AppearancePressed.Options.UseForeColor = True
        Me.btnPRReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnPRReset.ImageOptions.Image = CType(resources.GetObject("btnPRReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPRReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPRReset.Location = New System.Drawing.Point(119, 266)
        Me.btnPRReset.Name = "btnPRReset"
        Me.btnPRReset.Size = New System.Drawing.Size(100, 40)
        Me.btnPRReset.TabIndex = 399
        Me.btnPRReset.Text = "Reset"
        '
        'btnPRApply
        '
        Me.btnPRApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPRApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPRApply.Appearance.Options.UseBackColor = True
        Me.btnPRApply.Appearance.Options.UseFont = True
        Me.btnPRApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPRApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPRApply.AppearanceHovered.Options.UseFont = True
        Me.btnPRApply.AppearanceHovered.Options.UseForeColor = True
        Me.btnPRApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPRApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPRApply.AppearancePressed.Options.UseFont = True
        Me.btnPRApply.AppearancePressed.Options.UseForeColor = True
        Me.btnPRApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnPRApply.ImageOptions.Image = CType(resources.GetObject("btnPRApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPRApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPRApply.Location = New System.Drawing.Point(13, 266)
        Me.btnPRApply.Name = "btnPRApply"
        Me.btnPRApply.Size = New System.Drawing.Size(100, 40)
        Me.btnPRApply.TabIndex = 398
        Me.btnPRApply.Text = "Apply"
        '
        'cboStyle
        '
        Me.cboStyle.Location = New System.Drawing.Point(27, 120)
        Me.cboStyle.Name = "cboStyle"
        Me.cboStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboStyle.Properties.Appearance.Options.UseFont = True
        Me.cboStyle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboStyle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStyle.Size = New System.Drawing.Size(187, 22)
        Me.cboStyle.TabIndex = 309
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(12, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 16)
        Me.Label68.TabIndex = 307
        Me.Label68.Text = "Object Color:"
        '
        'cboColorEdit
        '
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(27, 50)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(187, 22)
        Me.cboColorEdit.TabIndex = 305
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(12, 90)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(97, 16)
        Me.Label71.TabIndex = 303
        Me.Label71.Text = "Object Style:"
        '
        'btnWidth4
        '
        Me.btnWidth4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWidth4.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnWidth4.Appearance.Options.UseBackColor = True
        Me.btnWidth4.Appearance.Options.UseFont = True
        Me.btnWidth4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnWidth4.GroupIndex = 1
        Me.btnWidth4.ImageOptions.Image = CType(resources.GetObject("btnWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth4.Location = New System.Drawing.Point(189, 189)
        Me.btnWidth4.Name = "btnWidth4"
        Me.btnWidth4.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth4.TabIndex = 302
        Me.btnWidth4.TabStop = False
        Me.btnWidth4.Tag = "4"
        '
        'btnWidth3
        '
        Me.btnWidth3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWidth3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnWidth3.Appearance.Options.UseBackColor = True
        Me.btnWidth3.Appearance.Options.UseFont = True
        Me.btnWidth3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnWidth3.GroupIndex = 1
        Me.btnWidth3.ImageOptions.Image = CType(resources.GetObject("btnWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth3.Location = New System.Drawing.Point(143, 189)
        Me.btnWidth3.Name = "btnWidth3"
        Me.btnWidth3.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth3.TabIndex = 301
        Me.btnWidth3.TabStop = False
        Me.btnWidth3.Tag = "3"
        '
        'btnWidth2
        '
        Me.btnWidth2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWidth2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnWidth2.Appearance.Options.UseBackColor = True
        Me.btnWidth2.Appearance.Options.UseFont = True
        Me.btnWidth2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnWidth2.GroupIndex = 1
        Me.btnWidth2.ImageOptions.Image = CType(resources.GetObject("btnWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth2.Location = New System.Drawing.Point(105, 189)
        Me.btnWidth2.Name = "btnWidth2"
        Me.btnWidth2.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth2.TabIndex = 300
        Me.btnWidth2.TabStop = False
        Me.btnWidth2.Tag = "2"
        '
        'btnWidth1
        '
        Me.btnWidth1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnWidth1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnWidth1.Appearance.Options.UseBackColor = True
        Me.btnWidth1.Appearance.Options.UseFont = True
        Me.btnWidth1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnWidth1.GroupIndex = 1
        Me.btnWidth1.ImageOptions.Image = CType(resources.GetObject("btnWidth1.ImageOptions.Image"), System.Drawing.Image)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
