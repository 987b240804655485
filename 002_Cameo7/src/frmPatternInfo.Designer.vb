<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatternInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatternInfo))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSetQty = New DevExpress.XtraEditors.SimpleButton()
        Me.scrBodySide = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optBodySide1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodySide0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodySide2 = New DevExpress.XtraEditors.CheckEdit()
        Me.scrDarts = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboDarts3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDarts6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDarts2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboDarts5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDarts1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDarts4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboDarts0 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPieceName = New FocusedTextBox.FocusedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumPieces = New FocusedTextBox.FocusedTextBox()
        Me.cboPiecetype = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGarmentType = New FocusedTextBox.FocusedTextBox()
        Me.txtStyleName = New FocusedTextBox.FocusedTextBox()
        Me.txtStyleNum = New FocusedTextBox.FocusedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tvPatterns = New System.Windows.Forms.TreeView()
        Me.imgPatterns = New System.Windows.Forms.ImageList(Me.components)
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.chkShowDetails = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnChange = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConstPts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.scrBodySide.SuspendLayout()
        CType(Me.optBodySide1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodySide0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodySide2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scrDarts.SuspendLayout()
        CType(Me.cboDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDarts0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPiecetype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(831, 23)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(350, 489)
        Me.GroupControl1.TabIndex = 94
        Me.GroupControl1.Text = "Pattern Information"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnSetQty)
        Me.XtraScrollableControl2.Controls.Add(Me.scrBodySide)
        Me.XtraScrollableControl2.Controls.Add(Me.scrDarts)
        Me.XtraScrollableControl2.Controls.Add(Me.txtPieceName)
        Me.XtraScrollableControl2.Controls.Add(Me.Label3)
        Me.XtraScrollableControl2.Controls.Add(Me.Label9)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNumPieces)
        Me.XtraScrollableControl2.Controls.Add(Me.cboPiecetype)
        Me.XtraScrollableControl2.Controls.Add(Me.Label8)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.txtGarmentType)
        Me.XtraScrollableControl2.Controls.Add(Me.txtStyleName)
        Me.XtraScrollableControl2.Controls.Add(Me.txtStyleNum)
        Me.XtraScrollableControl2.Controls.Add(Me.Label14)
        Me.XtraScrollableControl2.Controls.Add(Me.Label13)
        Me.XtraScrollableControl2.Controls.Add(Me.Label2)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(346, 462)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'btnSetQty
        '
        Me.btnSetQty.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSetQty.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetQty.Appearance.Options.UseBackColor = True
        Me.btnSetQty.Appearance.Options.UseFont = True
        Me.btnSetQty.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSetQty.ImageOptions.Image = CType(resources.GetObject("btnSetQty.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetQty.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSetQty.Location = New System.Drawing.Point(245, 119)
        Me.btnSetQty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSetQty.Name = "btnSetQty"
        Me.btnSetQty.Size = New System.Drawing.Size(27, 26)
        Me.btnSetQty.TabIndex = 328
        Me.btnSetQty.Tag = "2"
        Me.btnSetQty.Text = vbCrLf
        Me.btnSetQty.ToolTip = "Set Number of Patterns"
        '
        'scrBodySide
        '
        Me.scrBodySide.Appearance.BackColor = System.Drawing.Color.White
        Me.scrBodySide.Appearance.Options.UseBackColor = True
        Me.scrBodySide.Controls.Add(Me.Label6)
        Me.scrBodySide.Controls.Add(Me.optBodySide1)
        Me.scrBodySide.Controls.Add(Me.optBodySide0)
        Me.scrBodySide.Controls.Add(Me.optBodySide2)
        Me.scrBodySide.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scrBodySide.Location = New System.Drawing.Point(20, 221)
        Me.scrBodySide.Name = "scrBodySide"
        Me.scrBodySide.Size = New System.Drawing.Size(283, 68)
        Me.scrBodySide.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(-3, 7)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 16)
        Me.Label6.TabIndex = 320
        Me.Label6.Text = "Side of the Body:"
        '
        'optBodySide1
        '
        Me.optBodySide1.Enabled = False
        Me.optBodySide1.Location = New System.Drawing.Point(21, 33)
        Me.optBodySide1.Name = "optBodySide1"
        Me.optBodySide1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodySide1.Properties.Appearance.Options.UseFont = True
        Me.optBodySide1.Properties.Caption = "Left"
        Me.optBodySide1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide1.Properties.RadioGroupIndex = 1
        Me.optBodySide1.Size = New System.Drawing.Size(57, 20)
        Me.optBodySide1.TabIndex = 4
        Me.optBodySide1.TabStop = False
        Me.optBodySide1.Tag = "1"
        '
        'optBodySide0
        '
        Me.optBodySide0.Enabled = False
        Me.optBodySide0.Location = New System.Drawing.Point(109, 33)
        Me.optBodySide0.Name = "optBodySide0"
        Me.optBodySide0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodySide0.Properties.Appearance.Options.UseFont = True
        Me.optBodySide0.Properties.Caption = "Right"
        Me.optBodySide0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide0.Properties.RadioGroupIndex = 1
        Me.optBodySide0.Size = New System.Drawing.Size(59, 20)
        Me.optBodySide0.TabIndex = 5
        Me.optBodySide0.TabStop = False
        Me.optBodySide0.Tag = "0"
        '
        'optBodySide2
        '
        Me.optBodySide2.Enabled = False
        Me.optBodySide2.Location = New System.Drawing.Point(201, 33)
        Me.optBodySide2.Name = "optBodySide2"
        Me.optBodySide2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodySide2.Properties.Appearance.Options.UseFont = True
        Me.optBodySide2.Properties.Caption = "Both"
        Me.optBodySide2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodySide2.Properties.RadioGroupIndex = 1
        Me.optBodySide2.Size = New System.Drawing.Size(57, 20)
        Me.optBodySide2.TabIndex = 6
        Me.optBodySide2.TabStop = False
        Me.optBodySide2.Tag = "2"
        '
        'scrDarts
        '
        Me.scrDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.scrDarts.Appearance.Options.UseBackColor = True
        Me.scrDarts.Controls.Add(Me.cboDarts3)
        Me.scrDarts.Controls.Add(Me.cboDarts6)
        Me.scrDarts.Controls.Add(Me.cboDarts2)
        Me.scrDarts.Controls.Add(Me.Label18)
        Me.scrDarts.Controls.Add(Me.Label17)
        Me.scrDarts.Controls.Add(Me.Label16)
        Me.scrDarts.Controls.Add(Me.Label15)
        Me.scrDarts.Controls.Add(Me.Label12)
        Me.scrDarts.Controls.Add(Me.Label11)
        Me.scrDarts.Controls.Add(Me.Label10)
        Me.scrDarts.Controls.Add(Me.cboDarts5)
        Me.scrDarts.Controls.Add(Me.cboDarts1)
        Me.scrDarts.Controls.Add(Me.cboDarts4)
        Me.scrDarts.Controls.Add(Me.cboDarts0)
        Me.scrDarts.Controls.Add(Me.Label7)
        Me.scrDarts.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scrDarts.Location = New System.Drawing.Point(20, 309)
        Me.scrDarts.Name = "scrDarts"
        Me.scrDarts.Size = New System.Drawing.Size(315, 134)
        Me.scrDarts.TabIndex = 0
        '
        'cboDarts3
        '
        Me.cboDarts3.EditValue = "0"
        Me.cboDarts3.Location = New System.Drawing.Point(90, 103)
        Me.cboDarts3.Name = "cboDarts3"
        Me.cboDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts3.Properties.Appearance.Options.UseFont = True
        Me.cboDarts3.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts3.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts3.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts3.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts3.TabIndex = 10
        Me.cboDarts3.Tag = "3"
        '
        'cboDarts6
        '
        Me.cboDarts6.EditValue = "0"
        Me.cboDarts6.Location = New System.Drawing.Point(256, 90)
        Me.cboDarts6.Name = "cboDarts6"
        Me.cboDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts6.Properties.Appearance.Options.UseFont = True
        Me.cboDarts6.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts6.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts6.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts6.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts6.TabIndex = 13
        Me.cboDarts6.Tag = "6"
        '
        'cboDarts2
        '
        Me.cboDarts2.EditValue = "0"
        Me.cboDarts2.Location = New System.Drawing.Point(90, 77)
        Me.cboDarts2.Name = "cboDarts2"
        Me.cboDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts2.Properties.Appearance.Options.UseFont = True
        Me.cboDarts2.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts2.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts2.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts2.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts2.TabIndex = 9
        Me.cboDarts2.Tag = "2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(144, 93)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 320
        Me.Label18.Text = "Waist Lower"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(144, 64)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 16)
        Me.Label17.TabIndex = 320
        Me.Label17.Text = "Waist Upper"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(144, 36)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 16)
        Me.Label16.TabIndex = 320
        Me.Label16.Text = "Side"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(4, 106)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 320
        Me.Label15.Text = "Armscye"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 80)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 16)
        Me.Label12.TabIndex = 320
        Me.Label12.Text = "Shoulder"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 54)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 320
        Me.Label11.Text = "Neck"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 28)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 16)
        Me.Label10.TabIndex = 320
        Me.Label10.Text = "Center"
        '
        'cboDarts5
        '
        Me.cboDarts5.EditValue = "0"
        Me.cboDarts5.Location = New System.Drawing.Point(257, 61)
        Me.cboDarts5.Name = "cboDarts5"
        Me.cboDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts5.Properties.Appearance.Options.UseFont = True
        Me.cboDarts5.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts5.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts5.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts5.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts5.TabIndex = 12
        Me.cboDarts5.Tag = "5"
        '
        'cboDarts1
        '
        Me.cboDarts1.EditValue = "0"
        Me.cboDarts1.Location = New System.Drawing.Point(90, 51)
        Me.cboDarts1.Name = "cboDarts1"
        Me.cboDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts1.Properties.Appearance.Options.UseFont = True
        Me.cboDarts1.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts1.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts1.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts1.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts1.TabIndex = 8
        Me.cboDarts1.Tag = "1"
        '
        'cboDarts4
        '
        Me.cboDarts4.EditValue = "0"
        Me.cboDarts4.Location = New System.Drawing.Point(256, 33)
        Me.cboDarts4.Name = "cboDarts4"
        Me.cboDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts4.Properties.Appearance.Options.UseFont = True
        Me.cboDarts4.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts4.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts4.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts4.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts4.TabIndex = 11
        Me.cboDarts4.Tag = "4"
        '
        'cboDarts0
        '
        Me.cboDarts0.EditValue = "0"
        Me.cboDarts0.Location = New System.Drawing.Point(90, 25)
        Me.cboDarts0.Name = "cboDarts0"
        Me.cboDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts0.Properties.Appearance.Options.UseFont = True
        Me.cboDarts0.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDarts0.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboDarts0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDarts0.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboDarts0.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDarts0.Size = New System.Drawing.Size(40, 22)
        Me.cboDarts0.TabIndex = 7
        Me.cboDarts0.Tag = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(-1, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 320
        Me.Label7.Text = "Dart Types:"
        '
        'txtPieceName
        '
        Me.txtPieceName.BackColor = System.Drawing.Color.White
        Me.txtPieceName.CharacterOnly = False
        Me.txtPieceName.Enabled = False
        Me.txtPieceName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPieceName.EnterKey = False
        Me.txtPieceName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPieceName.Location = New System.Drawing.Point(143, 148)
        Me.txtPieceName.Mandatory = False
        Me.txtPieceName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPieceName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPieceName.MaxLength = 25
        Me.txtPieceName.Name = "txtPieceName"
        Me.txtPieceName.NumericOnly = False
        Me.txtPieceName.ReplaceApostrophe = True
        Me.txtPieceName.ReplaceChar = True
        Me.txtPieceName.ReplacePeriod = False
        Me.txtPieceName.SelectAllText = False
        Me.txtPieceName.Size = New System.Drawing.Size(189, 23)
        Me.txtPieceName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 180)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 318
        Me.Label3.Text = "Pattern Type:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(39, 292)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(250, 2)
        Me.Label9.TabIndex = 327
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 151)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 320
        Me.Label4.Text = "Pattern Name:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 120)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 16)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "Number of Patterns:"
        '
        'txtNumPieces
        '
        Me.txtNumPieces.CharacterOnly = False
        Me.txtNumPieces.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNumPieces.EnterKey = False
        Me.txtNumPieces.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPieces.Location = New System.Drawing.Point(281, 120)
        Me.txtNumPieces.Mandatory = False
        Me.txtNumPieces.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNumPieces.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtNumPieces.Name = "txtNumPieces"
        Me.txtNumPieces.NumericOnly = True
        Me.txtNumPieces.ReplaceApostrophe = False
        Me.txtNumPieces.ReplaceChar = False
        Me.txtNumPieces.ReplacePeriod = False
        Me.txtNumPieces.SelectAllText = False
        Me.txtNumPieces.Size = New System.Drawing.Size(51, 23)
        Me.txtNumPieces.TabIndex = 1
        Me.txtNumPieces.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboPiecetype
        '
        Me.cboPiecetype.Enabled = False
        Me.cboPiecetype.Location = New System.Drawing.Point(143, 177)
        Me.cboPiecetype.Name = "cboPiecetype"
        Me.cboPiecetype.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPiecetype.Properties.Appearance.Options.UseFont = True
        Me.cboPiecetype.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPiecetype.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboPiecetype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPiecetype.Properties.DropDownRows = 25
        Me.cboPiecetype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPiecetype.Size = New System.Drawing.Size(189, 22)
        Me.cboPiecetype.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(39, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(250, 2)
        Me.Label8.TabIndex = 327
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(55, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(250, 2)
        Me.Label5.TabIndex = 327
        '
        'txtGarmentType
        '
        Me.txtGarmentType.BackColor = System.Drawing.Color.Ivory
        Me.txtGarmentType.CharacterOnly = False
        Me.txtGarmentType.Enabled = False
        Me.txtGarmentType.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGarmentType.EnterKey = False
        Me.txtGarmentType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGarmentType.Location = New System.Drawing.Point(146, 67)
        Me.txtGarmentType.Mandatory = False
        Me.txtGarmentType.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGarmentType.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtGarmentType.Name = "txtGarmentType"
        Me.txtGarmentType.NumericOnly = False
        Me.txtGarmentType.ReadOnly = True
        Me.txtGarmentType.ReplaceApostrophe = False
        Me.txtGarmentType.ReplaceChar = False
        Me.txtGarmentType.ReplacePeriod = False
        Me.txtGarmentType.SelectAllText = False
        Me.txtGarmentType.Size = New System.Drawing.Size(189, 23)
        Me.txtGarmentType.TabIndex = 316
        Me.txtGarmentType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStyleName
        '
        Me.txtStyleName.BackColor = System.Drawing.Color.Ivory
        Me.txtStyleName.CharacterOnly = False
        Me.txtStyleName.Enabled = False
        Me.txtStyleName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStyleName.EnterKey = False
        Me.txtStyleName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStyleName.Location = New System.Drawing.Point(146, 38)
        Me.txtStyleName.Mandatory = False
        Me.txtStyleName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStyleName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtStyleName.Name = "txtStyleName"
        Me.txtStyleName.NumericOnly = False
        Me.txtStyleName.ReadOnly = True
        Me.txtStyleName.ReplaceApostrophe = False
        Me.txtStyleName.ReplaceChar = True
        Me.txtStyleName.ReplacePeriod = False
        Me.txtStyleName.SelectAllText = False
        Me.txtStyleName.Size = New System.Drawing.Size(189, 23)
        Me.txtStyleName.TabIndex = 315
        Me.txtStyleName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStyleNum
        '
        Me.txtStyleNum.BackColor = System.Drawing.Color.Ivory
        Me.txtStyleNum.CharacterOnly = False
        Me.txtStyleNum.Enabled = False
        Me.txtStyleNum.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStyleNum.EnterKey = False
        Me.txtStyleNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStyleNum.Location = New System.Drawing.Point(146, 9)
        Me.txtStyleNum.Mandatory = False
        Me.txtStyleNum.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStyleNum.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtStyleNum.Name = "txtStyleNum"
        Me.txtStyleNum.NumericOnly = False
        Me.txtStyleNum.ReadOnly = True
        Me.txtStyleNum.ReplaceApostrophe = False
        Me.txtStyleNum.ReplaceChar = True
        Me.txtStyleNum.ReplacePeriod = False
        Me.txtStyleNum.SelectAllText = False
        Me.txtStyleNum.Size = New System.Drawing.Size(189, 23)
        Me.txtStyleNum.TabIndex = 314
        Me.txtStyleNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(16, 70)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 16)
        Me.Label14.TabIndex = 320
        Me.Label14.Text = "Garment Type:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(16, 41)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 16)
        Me.Label13.TabIndex = 319
        Me.Label13.Text = "Style Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 317
        Me.Label2.Text = "Style Number:"
        '
        'tvPatterns
        '
        Me.tvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPatterns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvPatterns.ImageIndex = 0
        Me.tvPatterns.ImageList = Me.imgPatterns
        Me.tvPatterns.Location = New System.Drawing.Point(2, 25)
        Me.tvPatterns.Name = "tvPatterns"
        Me.tvPatterns.SelectedImageIndex = 0
        Me.tvPatterns.Size = New System.Drawing.Size(346, 207)
        Me.tvPatterns.TabIndex = 328
        '
        'imgPatterns
        '
        Me.imgPatterns.ImageStream = CType(resources.GetObject("imgPatterns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPatterns.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPatterns.Images.SetKeyName(0, "Color1.png")
        Me.imgPatterns.Images.SetKeyName(1, "Color17.png")
        Me.imgPatterns.Images.SetKeyName(2, "Color3.png")
        Me.imgPatterns.Images.SetKeyName(3, "Color6.png")
        Me.imgPatterns.Images.SetKeyName(4, "Color7.png")
        Me.imgPatterns.Images.SetKeyName(5, "Color2.png")
        Me.imgPatterns.Images.SetKeyName(6, "Color14.png")
        Me.imgPatterns.Images.SetKeyName(7, "Color10.png")
        Me.imgPatterns.Images.SetKeyName(8, "Color13.png")
        Me.imgPatterns.Images.SetKeyName(9, "Color12.png")
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(4, 24)
        Me.CAD1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CAD1.Name = "CAD1"
        Me.TableLayoutPanel1.SetRowSpan(Me.CAD1, 2)
        Me.CAD1.Size = New System.Drawing.Size(820, 727)
        Me.CAD1.TabIndex = 95
        '
        'chkShowDetails
        '
        Me.chkShowDetails.EditValue = True
        Me.chkShowDetails.Location = New System.Drawing.Point(207, 1)
        Me.chkShowDetails.Name = "chkShowDetails"
        Me.chkShowDetails.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowDetails.Properties.Appearance.Options.UseFont = True
        Me.chkShowDetails.Properties.Caption = "Show Details"
        Me.chkShowDetails.Size = New System.Drawing.Size(127, 20)
        Me.chkShowDetails.TabIndex = 292
        Me.chkShowDetails.TabStop = False
        Me.chkShowDetails.Tag = "6"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.tvPatterns)
        Me.GroupControl5.Controls.Add(Me.chkShowDetails)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(831, 518)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(350, 234)
        Me.GroupControl5.TabIndex = 322
        Me.GroupControl5.Text = "Pattern Details"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.01647!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.98353!))
        Me.TableLayoutPanel1.Controls.Add(Me.CAD1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 495.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1184, 755)
        Me.TableLayoutPanel1.TabIndex = 328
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnConstPts, Me.btnDone, Me.btnBack, Me.btnSave, Me.btnApply, Me.btnChange, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnChange, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnConstPts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Pattern Information"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Tag = ""
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnApply.Id = 10
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnApply.ItemAppearance.Normal.Options.UseFont = True
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Tag = ""
        '
        'btnChange
        '
        Me.btnChange.Caption = "Change"
        Me.btnChange.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnChange.Id = 12
        Me.btnChange.ImageOptions.Image = CType(resources.GetObject("btnChange.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChange.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnChange.ItemAppearance.Normal.Options.UseFont = True
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Tag = ""
        '
        'btnConstPts
        '
        Me.btnConstPts.Caption = "Const Pts"
        Me.btnConstPts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnConstPts.Id = 0
        Me.btnConstPts.ImageOptions.Image = CType(resources.GetObject("btnConstPts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConstPts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConstPts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConstPts.Name = "btnConstPts"
        Me.btnConstPts.Tag = ""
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1184, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 804)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1184, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 755)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1184, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 755)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmPatternInfo
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 804)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPatternInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pattern Information"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        Me.scrBodySide.ResumeLayout(False)
        Me.scrBodySide.PerformLayout()
        CType(Me.optBodySide1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodySide0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodySide2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scrDarts.ResumeLayout(False)
        Me.scrDarts.PerformLayout()
        CType(Me.cboDarts3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDarts0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPiecetype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBodySide2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodySide1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodySide0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboPiecetype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtGarmentType As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtStyleName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtStyleNum As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumPieces As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPieceName As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents scrDarts As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboDarts0 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts6 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboDarts4 As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tvPatterns As System.Windows.Forms.TreeView
    Friend WithEvents chkShowDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents scrBodySide As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents imgPatterns As System.Windows.Forms.ImageList
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChange As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConstPts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnSetQty As DevExpress.XtraEditors.SimpleButton
End Class
