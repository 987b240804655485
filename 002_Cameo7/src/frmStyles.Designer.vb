Partial Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStyles))
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboShowView = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboShowBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.imgStyles = New System.Windows.Forms.ImageList(Me.components)
        Me.chkStyleActive = New DevExpress.XtraEditors.CheckEdit()
        Me.fraVertical = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnClearColors = New DevExpress.XtraEditors.SimpleButton()
        Me.btnColors = New DevExpress.XtraEditors.SimpleButton()
        Me.picColor9 = New System.Windows.Forms.PictureBox()
        Me.picColor4 = New System.Windows.Forms.PictureBox()
        Me.picColor7 = New System.Windows.Forms.PictureBox()
        Me.picColor2 = New System.Windows.Forms.PictureBox()
        Me.picColor8 = New System.Windows.Forms.PictureBox()
        Me.picColor3 = New System.Windows.Forms.PictureBox()
        Me.picColor6 = New System.Windows.Forms.PictureBox()
        Me.picColor5 = New System.Windows.Forms.PictureBox()
        Me.picColor1 = New System.Windows.Forms.PictureBox()
        Me.picColor0 = New System.Windows.Forms.PictureBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboGarmentType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtColors = New FocusedTextBox.FocusedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDate = New FocusedTextBox.FocusedTextBox()
        Me.cboBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDescription = New FocusedTextBox.FocusedTextBox()
        Me.txtStyleName = New FocusedTextBox.FocusedTextBox()
        Me.txtStyleNum = New FocusedTextBox.FocusedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabSketch = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnClearPic1 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto1 = New System.Windows.Forms.PictureBox()
        Me.btnOpenPic1 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabTechDrawing = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnClearPic2 = New DevExpress.XtraEditors.SimpleButton()
        Me.picPhoto2 = New System.Windows.Forms.PictureBox()
        Me.btnOpenPic2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblChart = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHome = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReport = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOverview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblMilestone10 = New System.Windows.Forms.Label()
        Me.lblMilestone0 = New System.Windows.Forms.Label()
        Me.lblMilestone1 = New System.Windows.Forms.Label()
        Me.lblMilestone2 = New System.Windows.Forms.Label()
        Me.lblMilestone6 = New System.Windows.Forms.Label()
        Me.lblMilestone9 = New System.Windows.Forms.Label()
        Me.lblMilestone8 = New System.Windows.Forms.Label()
        Me.lblMilestone5 = New System.Windows.Forms.Label()
        Me.lblMilestone7 = New System.Windows.Forms.Label()
        Me.lblMilestone4 = New System.Windows.Forms.Label()
        Me.lblMilestone3 = New System.Windows.Forms.Label()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnClearSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMilestone11 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone10 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone9 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone8 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone7 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone6 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone5 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone4 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone3 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone2 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone1 = New FocusedTextBox.FocusedTextBox()
        Me.txtMilestone0 = New FocusedTextBox.FocusedTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkUse11 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse10 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse9 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse8 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUse0 = New DevExpress.XtraEditors.CheckEdit()
        Me.dtDone11 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget11 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone10 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget10 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone9 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget9 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone8 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget8 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone7 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget7 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone6 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget6 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone5 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget5 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone4 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget4 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone3 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget3 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone2 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget2 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone1 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget1 = New DevExpress.XtraEditors.DateEdit()
        Me.dtDone0 = New DevExpress.XtraEditors.DateEdit()
        Me.dtTarget0 = New DevExpress.XtraEditors.DateEdit()
        Me.txtBy8 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy11 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy7 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy6 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy9 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy10 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy5 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy4 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy3 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy1 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy2 = New FocusedTextBox.FocusedTextBox()
        Me.txtBy0 = New FocusedTextBox.FocusedTextBox()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraScrollableControl10 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.tvPatterns = New System.Windows.Forms.TreeView()
        Me.imgPatterns = New System.Windows.Forms.ImageList(Me.components)
        Me.chkShowDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CD1 = New System.Windows.Forms.OpenFileDialog()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStyleActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVertical.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.picColor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cboGarmentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabSketch.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.picPhoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTechDrawing.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.picPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.chkUse11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUse0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone11.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget11.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone10.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget10.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone9.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget9.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget8.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone7.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget7.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone6.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget6.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget4.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone0.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDone0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget0.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTarget0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraScrollableControl10.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl13.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.CaptionImageOptions.Location = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.GroupControl3.ContentImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 27)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(391, 204)
        Me.GroupControl3.TabIndex = 49
        Me.GroupControl3.Text = "Select Styles to Show"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowView)
        Me.XtraScrollableControl1.Controls.Add(Me.Label3)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowBodyType)
        Me.XtraScrollableControl1.Controls.Add(Me.Label11)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowSeason)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowGarment)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(387, 167)
        Me.XtraScrollableControl1.TabIndex = 329
        '
        'cboShowView
        '
        Me.cboShowView.EditValue = ""
        Me.cboShowView.Location = New System.Drawing.Point(142, 22)
        Me.cboShowView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowView.Name = "cboShowView"
        Me.cboShowView.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.Appearance.Options.UseFont = True
        Me.cboShowView.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowView.Size = New System.Drawing.Size(213, 28)
        Me.cboShowView.TabIndex = 343
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 22)
        Me.Label3.TabIndex = 342
        Me.Label3.Text = "View:"
        '
        'cboShowBodyType
        '
        Me.cboShowBodyType.EditValue = ""
        Me.cboShowBodyType.Location = New System.Drawing.Point(142, 55)
        Me.cboShowBodyType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowBodyType.Name = "cboShowBodyType"
        Me.cboShowBodyType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.Appearance.Options.UseFont = True
        Me.cboShowBodyType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowBodyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowBodyType.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboShowBodyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowBodyType.Size = New System.Drawing.Size(213, 28)
        Me.cboShowBodyType.TabIndex = 341
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(13, 55)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 22)
        Me.Label11.TabIndex = 340
        Me.Label11.Text = "Body Type:"
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(142, 121)
        Me.cboShowSeason.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.Appearance.Options.UseFont = True
        Me.cboShowSeason.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowSeason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowSeason.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowSeason.Size = New System.Drawing.Size(213, 28)
        Me.cboShowSeason.TabIndex = 296
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(10, 118)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 22)
        Me.Label9.TabIndex = 339
        Me.Label9.Text = "Season:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 87)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 22)
        Me.Label8.TabIndex = 339
        Me.Label8.Text = "Garment Type:"
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(142, 87)
        Me.cboShowGarment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.Appearance.Options.UseFont = True
        Me.cboShowGarment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowGarment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowGarment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowGarment.Size = New System.Drawing.Size(213, 28)
        Me.cboShowGarment.TabIndex = 338
        '
        'chkExpand
        '
        Me.chkExpand.EditValue = True
        Me.chkExpand.Location = New System.Drawing.Point(239, 2)
        Me.chkExpand.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Show Details"
        Me.chkExpand.Size = New System.Drawing.Size(121, 26)
        Me.chkExpand.TabIndex = 292
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'tvStyles
        '
        Me.tvStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvStyles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvStyles.ImageIndex = 0
        Me.tvStyles.ImageList = Me.imgStyles
        Me.tvStyles.Location = New System.Drawing.Point(0, 0)
        Me.tvStyles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.SelectedImageIndex = 0
        Me.tvStyles.Size = New System.Drawing.Size(410, 684)
        Me.tvStyles.TabIndex = 328
        '
        'imgStyles
        '
        Me.imgStyles.ImageStream = CType(resources.GetObject("imgStyles.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStyles.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStyles.Images.SetKeyName(0, "Minus16.png")
        Me.imgStyles.Images.SetKeyName(1, "Plus16.png")
        Me.imgStyles.Images.SetKeyName(2, "Color1.png")
        Me.imgStyles.Images.SetKeyName(3, "Color2.png")
        Me.imgStyles.Images.SetKeyName(4, "Color3.png")
        Me.imgStyles.Images.SetKeyName(5, "Color4.png")
        Me.imgStyles.Images.SetKeyName(6, "Color5.png")
        Me.imgStyles.Images.SetKeyName(7, "Color6.png")
        Me.imgStyles.Images.SetKeyName(8, "Color7.png")
        Me.imgStyles.Images.SetKeyName(9, "Color8.png")
        Me.imgStyles.Images.SetKeyName(10, "Color9.png")
        Me.imgStyles.Images.SetKeyName(11, "Color10.png")
        Me.imgStyles.Images.SetKeyName(12, "Color11.png")
        Me.imgStyles.Images.SetKeyName(13, "Color12.png")
        '
        'chkStyleActive
        '
        Me.chkStyleActive.EditValue = True
        Me.chkStyleActive.Location = New System.Drawing.Point(10, 372)
        Me.chkStyleActive.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkStyleActive.Name = "chkStyleActive"
        Me.chkStyleActive.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStyleActive.Properties.Appearance.Options.UseFont = True
        Me.chkStyleActive.Properties.Caption = "Style is Active"
        Me.chkStyleActive.Size = New System.Drawing.Size(173, 26)
        Me.chkStyleActive.TabIndex = 102
        '
        'fraVertical
        '
        Me.fraVertical.Appearance.BackColor = System.Drawing.Color.White
        Me.fraVertical.Appearance.Options.UseBackColor = True
        Me.fraVertical.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraVertical.AppearanceCaption.Options.UseFont = True
        Me.fraVertical.Controls.Add(Me.XtraScrollableControl12)
        Me.fraVertical.Location = New System.Drawing.Point(15, 716)
        Me.fraVertical.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraVertical.Name = "fraVertical"
        Me.fraVertical.Size = New System.Drawing.Size(458, 177)
        Me.fraVertical.TabIndex = 340
        Me.fraVertical.Text = "Colors"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.btnClearColors)
        Me.XtraScrollableControl12.Controls.Add(Me.btnColors)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor9)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor4)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor7)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor2)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor8)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor3)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor6)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor5)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor1)
        Me.XtraScrollableControl12.Controls.Add(Me.picColor0)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl12.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(454, 140)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'btnClearColors
        '
        Me.btnClearColors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearColors.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearColors.Appearance.Options.UseBackColor = True
        Me.btnClearColors.Appearance.Options.UseFont = True
        Me.btnClearColors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnClearColors.ImageOptions.Image = CType(resources.GetObject("btnClearColors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearColors.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClearColors.Location = New System.Drawing.Point(374, 4)
        Me.btnClearColors.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClearColors.Name = "btnClearColors"
        Me.btnClearColors.Size = New System.Drawing.Size(37, 39)
        Me.btnClearColors.TabIndex = 375
        Me.btnClearColors.Tag = "2"
        Me.btnClearColors.Text = vbCrLf
        Me.btnClearColors.ToolTip = "Clear Photo"
        '
        'btnColors
        '
        Me.btnColors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnColors.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColors.Appearance.Options.UseBackColor = True
        Me.btnColors.Appearance.Options.UseFont = True
        Me.btnColors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnColors.ImageOptions.Image = CType(resources.GetObject("btnColors.ImageOptions.Image"), System.Drawing.Image)
        Me.btnColors.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnColors.Location = New System.Drawing.Point(320, 4)
        Me.btnColors.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnColors.Name = "btnColors"
        Me.btnColors.Size = New System.Drawing.Size(37, 39)
        Me.btnColors.TabIndex = 374
        Me.btnColors.Tag = "2"
        Me.btnColors.Text = vbCrLf
        Me.btnColors.ToolTip = "Select Colors"
        '
        'picColor9
        '
        Me.picColor9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor9.Location = New System.Drawing.Point(343, 102)
        Me.picColor9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor9.Name = "picColor9"
        Me.picColor9.Size = New System.Drawing.Size(68, 25)
        Me.picColor9.TabIndex = 302
        Me.picColor9.TabStop = False
        '
        'picColor4
        '
        Me.picColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor4.Location = New System.Drawing.Point(343, 65)
        Me.picColor4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor4.Name = "picColor4"
        Me.picColor4.Size = New System.Drawing.Size(68, 25)
        Me.picColor4.TabIndex = 301
        Me.picColor4.TabStop = False
        '
        'picColor7
        '
        Me.picColor7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor7.Location = New System.Drawing.Point(194, 102)
        Me.picColor7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor7.Name = "picColor7"
        Me.picColor7.Size = New System.Drawing.Size(68, 25)
        Me.picColor7.TabIndex = 304
        Me.picColor7.TabStop = False
        '
        'picColor2
        '
        Me.picColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor2.Location = New System.Drawing.Point(194, 65)
        Me.picColor2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor2.Name = "picColor2"
        Me.picColor2.Size = New System.Drawing.Size(68, 25)
        Me.picColor2.TabIndex = 303
        Me.picColor2.TabStop = False
        '
        'picColor8
        '
        Me.picColor8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor8.Location = New System.Drawing.Point(268, 102)
        Me.picColor8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor8.Name = "picColor8"
        Me.picColor8.Size = New System.Drawing.Size(68, 25)
        Me.picColor8.TabIndex = 300
        Me.picColor8.TabStop = False
        '
        'picColor3
        '
        Me.picColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor3.Location = New System.Drawing.Point(268, 65)
        Me.picColor3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor3.Name = "picColor3"
        Me.picColor3.Size = New System.Drawing.Size(68, 25)
        Me.picColor3.TabIndex = 297
        Me.picColor3.TabStop = False
        '
        'picColor6
        '
        Me.picColor6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor6.Location = New System.Drawing.Point(119, 102)
        Me.picColor6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor6.Name = "picColor6"
        Me.picColor6.Size = New System.Drawing.Size(68, 25)
        Me.picColor6.TabIndex = 298
        Me.picColor6.TabStop = False
        '
        'picColor5
        '
        Me.picColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor5.Location = New System.Drawing.Point(44, 102)
        Me.picColor5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor5.Name = "picColor5"
        Me.picColor5.Size = New System.Drawing.Size(68, 25)
        Me.picColor5.TabIndex = 295
        Me.picColor5.TabStop = False
        '
        'picColor1
        '
        Me.picColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor1.Location = New System.Drawing.Point(119, 65)
        Me.picColor1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor1.Name = "picColor1"
        Me.picColor1.Size = New System.Drawing.Size(68, 25)
        Me.picColor1.TabIndex = 299
        Me.picColor1.TabStop = False
        '
        'picColor0
        '
        Me.picColor0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picColor0.Location = New System.Drawing.Point(44, 65)
        Me.picColor0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picColor0.Name = "picColor0"
        Me.picColor0.Size = New System.Drawing.Size(68, 25)
        Me.picColor0.TabIndex = 296
        Me.picColor0.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(15, 21)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(458, 441)
        Me.GroupControl2.TabIndex = 338
        Me.GroupControl2.Text = "Style Details"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.cboGarmentType)
        Me.XtraScrollableControl3.Controls.Add(Me.txtColors)
        Me.XtraScrollableControl3.Controls.Add(Me.Label10)
        Me.XtraScrollableControl3.Controls.Add(Me.txtDate)
        Me.XtraScrollableControl3.Controls.Add(Me.cboBodyType)
        Me.XtraScrollableControl3.Controls.Add(Me.chkStyleActive)
        Me.XtraScrollableControl3.Controls.Add(Me.cboSeason)
        Me.XtraScrollableControl3.Controls.Add(Me.txtDescription)
        Me.XtraScrollableControl3.Controls.Add(Me.txtStyleName)
        Me.XtraScrollableControl3.Controls.Add(Me.txtStyleNum)
        Me.XtraScrollableControl3.Controls.Add(Me.Label1)
        Me.XtraScrollableControl3.Controls.Add(Me.Label14)
        Me.XtraScrollableControl3.Controls.Add(Me.Label13)
        Me.XtraScrollableControl3.Controls.Add(Me.Label2)
        Me.XtraScrollableControl3.Controls.Add(Me.Label7)
        Me.XtraScrollableControl3.Controls.Add(Me.Label4)
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 35)
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(454, 404)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'cboGarmentType
        '
        Me.cboGarmentType.Location = New System.Drawing.Point(161, 116)
        Me.cboGarmentType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboGarmentType.Name = "cboGarmentType"
        Me.cboGarmentType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGarmentType.Properties.Appearance.Options.UseFont = True
        Me.cboGarmentType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboGarmentType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboGarmentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGarmentType.Properties.DropDownRows = 12
        Me.cboGarmentType.Size = New System.Drawing.Size(268, 28)
        Me.cboGarmentType.TabIndex = 356
        '
        'txtColors
        '
        Me.txtColors.CharacterOnly = False
        Me.txtColors.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtColors.EnterKey = False
        Me.txtColors.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColors.Location = New System.Drawing.Point(161, 217)
        Me.txtColors.Mandatory = False
        Me.txtColors.MandatoryColor = System.Drawing.Color.Empty
        Me.txtColors.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtColors.Multiline = True
        Me.txtColors.Name = "txtColors"
        Me.txtColors.NumericOnly = False
        Me.txtColors.ReplaceApostrophe = True
        Me.txtColors.ReplaceChar = False
        Me.txtColors.Size = New System.Drawing.Size(268, 61)
        Me.txtColors.TabIndex = 354
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 235)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 22)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "Colors:"
        '
        'txtDate
        '
        Me.txtDate.CharacterOnly = False
        Me.txtDate.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDate.EnterKey = False
        Me.txtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(161, 183)
        Me.txtDate.Mandatory = False
        Me.txtDate.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.NumericOnly = False
        Me.txtDate.ReadOnly = True
        Me.txtDate.ReplaceApostrophe = False
        Me.txtDate.ReplaceChar = True
        Me.txtDate.Size = New System.Drawing.Size(268, 29)
        Me.txtDate.TabIndex = 353
        '
        'cboBodyType
        '
        Me.cboBodyType.EditValue = ""
        Me.cboBodyType.Location = New System.Drawing.Point(161, 84)
        Me.cboBodyType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboBodyType.Name = "cboBodyType"
        Me.cboBodyType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBodyType.Properties.Appearance.Options.UseFont = True
        Me.cboBodyType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBodyType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboBodyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBodyType.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboBodyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBodyType.Size = New System.Drawing.Size(268, 28)
        Me.cboBodyType.TabIndex = 313
        '
        'cboSeason
        '
        Me.cboSeason.Location = New System.Drawing.Point(161, 148)
        Me.cboSeason.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboSeason.Name = "cboSeason"
        Me.cboSeason.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSeason.Properties.Appearance.Options.UseFont = True
        Me.cboSeason.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboSeason.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboSeason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSeason.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
