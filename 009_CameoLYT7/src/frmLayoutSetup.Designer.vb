<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLayoutSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayoutSetup))
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optLayoutType0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.optLayoutType1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLayoutType2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLayoutName = New FocusedTextBox.FocusedTextBox()
        Me.cboShowView = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboShowBodyType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSizes = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstSizes = New System.Windows.Forms.ListBox()
        Me.lstQty = New System.Windows.Forms.ListBox()
        Me.btnSetQty = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQty = New FocusedTextBox.FocusedTextBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tvStyles = New System.Windows.Forms.TreeView()
        Me.imgStyles = New System.Windows.Forms.ImageList(Me.components)
        Me.chkExpand = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstSelectedStyles = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.lstPatterns = New System.Windows.Forms.ListBox()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.grpClients = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstClients = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.imgPatterns = New System.Windows.Forms.ImageList(Me.components)
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.optLayoutType0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLayoutType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLayoutType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grpSizes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSizes.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.lstSelectedStyles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpClients.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.lstClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(3, 23)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(354, 302)
        Me.GroupControl3.TabIndex = 325
        Me.GroupControl3.Text = "Select Styles to Show"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.optLayoutType0)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.optLayoutType1)
        Me.XtraScrollableControl1.Controls.Add(Me.optLayoutType2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLayoutName)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowView)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowBodyType)
        Me.XtraScrollableControl1.Controls.Add(Me.Label11)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowSeason)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.cboShowGarment)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(350, 275)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'optLayoutType0
        '
        Me.optLayoutType0.EditValue = True
        Me.optLayoutType0.Location = New System.Drawing.Point(37, 224)
        Me.optLayoutType0.Name = "optLayoutType0"
        Me.optLayoutType0.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLayoutType0.Properties.Appearance.Options.UseFont = True
        Me.optLayoutType0.Properties.Caption = "Base"
        Me.optLayoutType0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLayoutType0.Properties.RadioGroupIndex = 1
        Me.optLayoutType0.Size = New System.Drawing.Size(74, 20)
        Me.optLayoutType0.TabIndex = 294
        Me.optLayoutType0.Tag = "0"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(66, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(225, 2)
        Me.LabelControl2.TabIndex = 352
        '
        'optLayoutType1
        '
        Me.optLayoutType1.Location = New System.Drawing.Point(126, 224)
        Me.optLayoutType1.Name = "optLayoutType1"
        Me.optLayoutType1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLayoutType1.Properties.Appearance.Options.UseFont = True
        Me.optLayoutType1.Properties.Caption = "Client"
        Me.optLayoutType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLayoutType1.Properties.RadioGroupIndex = 1
        Me.optLayoutType1.Size = New System.Drawing.Size(64, 20)
        Me.optLayoutType1.TabIndex = 293
        Me.optLayoutType1.TabStop = False
        Me.optLayoutType1.Tag = "1"
        '
        'optLayoutType2
        '
        Me.optLayoutType2.Location = New System.Drawing.Point(218, 224)
        Me.optLayoutType2.Name = "optLayoutType2"
        Me.optLayoutType2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLayoutType2.Properties.Appearance.Options.UseFont = True
        Me.optLayoutType2.Properties.Caption = "Graded"
        Me.optLayoutType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLayoutType2.Properties.RadioGroupIndex = 1
        Me.optLayoutType2.Size = New System.Drawing.Size(74, 20)
        Me.optLayoutType2.TabIndex = 295
        Me.optLayoutType2.TabStop = False
        Me.optLayoutType2.Tag = "2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(66, 185)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(225, 2)
        Me.LabelControl1.TabIndex = 352
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(18, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 351
        Me.Label6.Text = "Marker Name:"
        '
        'txtLayoutName
        '
        Me.txtLayoutName.CharacterOnly = False
        Me.txtLayoutName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLayoutName.EnterKey = False
        Me.txtLayoutName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLayoutName.Location = New System.Drawing.Point(123, 13)
        Me.txtLayoutName.Mandatory = False
        Me.txtLayoutName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLayoutName.Name = "txtLayoutName"
        Me.txtLayoutName.NumericOnly = False
        Me.txtLayoutName.ReplaceApostrophe = True
        Me.txtLayoutName.ReplaceChar = True
        Me.txtLayoutName.Size = New System.Drawing.Size(179, 22)
        Me.txtLayoutName.TabIndex = 350
        '
        'cboShowView
        '
        Me.cboShowView.EditValue = ""
        Me.cboShowView.Location = New System.Drawing.Point(119, 67)
        Me.cboShowView.Name = "cboShowView"
        Me.cboShowView.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.Appearance.Options.UseFont = True
        Me.cboShowView.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowView.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowView.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowView.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowView.Size = New System.Drawing.Size(183, 22)
        Me.cboShowView.TabIndex = 349
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "View:"
        '
        'cboShowBodyType
        '
        Me.cboShowBodyType.EditValue = ""
        Me.cboShowBodyType.Location = New System.Drawing.Point(119, 93)
        Me.cboShowBodyType.Name = "cboShowBodyType"
        Me.cboShowBodyType.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.Appearance.Options.UseFont = True
        Me.cboShowBodyType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowBodyType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowBodyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowBodyType.Properties.Items.AddRange(New Object() {"Women", "Men", "Children"})
        Me.cboShowBodyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowBodyType.Size = New System.Drawing.Size(183, 22)
        Me.cboShowBodyType.TabIndex = 347
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(18, 93)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 16)
        Me.Label11.TabIndex = 346
        Me.Label11.Text = "Body Type:"
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(119, 146)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.Appearance.Options.UseFont = True
        Me.cboShowSeason.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowSeason.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowSeason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowSeason.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowSeason.Size = New System.Drawing.Size(183, 22)
        Me.cboShowSeason.TabIndex = 342
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(24, 200)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 345
        Me.Label2.Text = "Pattern Type:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 144)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.TabIndex = 345
        Me.Label9.Text = "Season:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 119)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 16)
        Me.Label8.TabIndex = 344
        Me.Label8.Text = "Garment Type:"
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(119, 119)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.Appearance.Options.UseFont = True
        Me.cboShowGarment.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowGarment.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboShowGarment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboShowGarment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboShowGarment.Size = New System.Drawing.Size(183, 22)
        Me.cboShowGarment.TabIndex = 343
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.83539!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.83127!))
        Me.TableLayoutPanel1.Controls.Add(Me.grpSizes, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl5, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.grpClients, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CAD1, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.67334!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.76345!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.65457!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.15895!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1083, 819)
        Me.TableLayoutPanel1.TabIndex = 333
        '
        'grpSizes
        '
        Me.grpSizes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSizes.Appearance.Options.UseBackColor = True
        Me.grpSizes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSizes.AppearanceCaption.Options.UseFont = True
        Me.grpSizes.Controls.Add(Me.XtraScrollableControl2)
        Me.grpSizes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSizes.Location = New System.Drawing.Point(3, 331)
        Me.grpSizes.Name = "grpSizes"
        Me.TableLayoutPanel1.SetRowSpan(Me.grpSizes, 2)
        Me.grpSizes.Size = New System.Drawing.Size(354, 267)
        Me.grpSizes.TabIndex = 344
        Me.grpSizes.Text = "Select Sizes and Quantities"
        Me.grpSizes.Visible = False
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.lstSizes)
        Me.XtraScrollableControl2.Controls.Add(Me.lstQty)
        Me.XtraScrollableControl2.Controls.Add(Me.btnSetQty)
        Me.XtraScrollableControl2.Controls.Add(Me.txtQty)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(350, 240)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'lstSizes
        '
        Me.lstSizes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSizes.FormattingEnabled = True
        Me.lstSizes.ItemHeight = 16
        Me.lstSizes.Location = New System.Drawing.Point(28, 7)
        Me.lstSizes.Name = "lstSizes"
        Me.lstSizes.Size = New System.Drawing.Size(176, 180)
        Me.lstSizes.TabIndex = 368
        '
        'lstQty
        '
        Me.lstQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstQty.FormattingEnabled = True
        Me.lstQty.ItemHeight = 16
        Me.lstQty.Location = New System.Drawing.Point(206, 7)
        Me.lstQty.Name = "lstQty"
        Me.lstQty.Size = New System.Drawing.Size(85, 180)
        Me.lstQty.TabIndex = 367
        '
        'btnSetQty
        '
        Me.btnSetQty.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSetQty.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetQty.Appearance.Options.UseBackColor = True
        Me.btnSetQty.Appearance.Options.UseFont = True
        Me.btnSetQty.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSetQty.ImageOptions.Image = CType(resources.GetObject("btnSetQty.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSetQty.Location = New System.Drawing.Point(40, 197)
        Me.btnSetQty.Name = "btnSetQty"
        Me.btnSetQty.Size = New System.Drawing.Size(72, 23)
        Me.btnSetQty.TabIndex = 366
        Me.btnSetQty.Text = "Qty"
        '
        'txtQty
        '
        Me.txtQty.CharacterOnly = False
        Me.txtQty.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtQty.EnterKey = False
        Me.txtQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(126, 198)
        Me.txtQty.Mandatory = False
        Me.txtQty.MandatoryColor = System.Drawing.Color.Empty
        Me.txtQty.Name = "txtQty"
        Me.txtQty.NumericOnly = True
        Me.txtQty.ReplaceApostrophe = False
        Me.txtQty.ReplaceChar = True
        Me.txtQty.Size = New System.Drawing.Size(57, 23)
        Me.txtQty.TabIndex = 365
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl1.Controls.Add(Me.chkExpand)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(363, 23)
        Me.GroupControl1.Name = "GroupControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Size = New System.Drawing.Size(317, 387)
        Me.GroupControl1.TabIndex = 330
        Me.GroupControl1.Text = "Select Styles"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.tvStyles)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(313, 360)
        Me.XtraScrollableControl5.TabIndex = 332
        '
        'tvStyles
        '
        Me.tvStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvStyles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvStyles.ImageIndex = 0
        Me.tvStyles.ImageList = Me.imgStyles
        Me.tvStyles.Location = New System.Drawing.Point(0, 0)
        Me.tvStyles.Name = "tvStyles"
        Me.tvStyles.SelectedImageIndex = 0
        Me.tvStyles.Size = New System.Drawing.Size(313, 360)
        Me.tvStyles.TabIndex = 330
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
        'chkExpand
        '
        Me.chkExpand.EditValue = True
        Me.chkExpand.Location = New System.Drawing.Point(224, 0)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpand.Properties.Appearance.Options.UseFont = True
        Me.chkExpand.Properties.Caption = "Show Details"
        Me.chkExpand.Size = New System.Drawing.Size(104, 20)
        Me.chkExpand.TabIndex = 331
        Me.chkExpand.TabStop = False
        Me.chkExpand.Tag = "6"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(686, 23)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(394, 302)
        Me.GroupControl4.TabIndex = 348
        Me.GroupControl4.Text = "Selected Styles"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.lstSelectedStyles)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(390, 275)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'lstSelectedStyles
        '
        Me.lstSelectedStyles.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSelectedStyles.Appearance.Options.UseFont = True
        Me.lstSelectedStyles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSelectedStyles.ImageList = Me.imgStyles
        Me.lstSelectedStyles.Location = New System.Drawing.Point(0, 0)
        Me.lstSelectedStyles.Name = "lstSelectedStyles"
        Me.lstSelectedStyles.Size = New System.Drawing.Size(390, 275)
        Me.lstSelectedStyles.TabIndex = 362
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.lstPatterns)
        Me.GroupControl5.Controls.Add(Me.chkSelectAll)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(363, 416)
        Me.GroupControl5.Name = "GroupControl5"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl5, 2)
        Me.GroupControl5.Size = New System.Drawing.Size(317, 400)
        Me.GroupControl5.TabIndex = 346
        Me.GroupControl5.Text = "Pattern Details"
        '
        'lstPatterns
        '
        Me.lstPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPatterns.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPatterns.FormattingEnabled = True
        Me.lstPatterns.ItemHeight = 16
        Me.lstPatterns.Location = New System.Drawing.Point(2, 25)
        Me.lstPatterns.Name = "lstPatterns"
        Me.lstPatterns.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstPatterns.Size = New System.Drawing.Size(313, 373)
        Me.lstPatterns.TabIndex = 364
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(218, 0)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Properties.Appearance.Options.UseFont = True
        Me.chkSelectAll.Properties.Caption = "Select All"
        Me.chkSelectAll.Size = New System.Drawing.Size(105, 20)
        Me.chkSelectAll.TabIndex = 330
        Me.chkSelectAll.TabStop = False
        Me.chkSelectAll.Tag = "6"
        '
        'grpClients
        '
        Me.grpClients.Appearance.BackColor = System.Drawing.Color.White
        Me.grpClients.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.grpClients.Appearance.Options.UseBackColor = True
        Me.grpClients.Appearance.Options.UseFont = True
        Me.grpClients.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpClients.AppearanceCaption.Options.UseFont = True
        Me.grpClients.Controls.Add(Me.XtraScrollableControl3)
        Me.grpClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpClients.Location = New System.Drawing.Point(3, 604)
        Me.grpClients.Name = "grpClients"
        Me.grpClients.Size = New System.Drawing.Size(354, 212)
        Me.grpClients.TabIndex = 347
        Me.grpClients.Text = "Select Clients"
        Me.grpClients.Visible = False
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lstClients)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(350, 185)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'lstClients
        '
        Me.lstClients.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstClients.Appearance.Options.UseFont = True
        Me.lstClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstClients.Location = New System.Drawing.Point(0, 0)
        Me.lstClients.Name = "lstClients"
        Me.lstClients.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstClients.Size = New System.Drawing.Size(350, 185)
        Me.lstClients.TabIndex = 362
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(686, 331)
        Me.CAD1.Name = "CAD1"
        Me.TableLayoutPanel1.SetRowSpan(Me.CAD1, 3)
        Me.CAD1.Size = New System.Drawing.Size(394, 485)
        Me.CAD1.TabIndex = 345
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(243, 7)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(92, 48)
        Me.SimpleButton2.TabIndex = 414
        Me.SimpleButton2.Text = "Back"
        '
        'imgPatterns
        '
        Me.imgPatterns.ImageStream = CType(resources.GetObject("imgPatterns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPatterns.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPatterns.Images.SetKeyName(0, "Color1.png")
        Me.imgPatterns.Images.SetKeyName(1, "Color2.png")
        Me.imgPatterns.Images.SetKeyName(2, "Color3.png")
        Me.imgPatterns.Images.SetKeyName(3, "Color4.png")
        Me.imgPatterns.Images.SetKeyName(4, "Color5.png")
        Me.imgPatterns.Images.SetKeyName(5, "Color6.png")
        Me.imgPatterns.Images.SetKeyName(6, "Color7.png")
        Me.imgPatterns.Images.SetKeyName(7, "Color8.png")
        Me.imgPatterns.Images.SetKeyName(8, "Color9.png")
        Me.imgPatterns.Images.SetKeyName(9, "Color10.png")
        Me.imgPatterns.Images.SetKeyName(10, "Color11.png")
        Me.imgPatterns.Images.SetKeyName(11, "Color12.png")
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNext, Me.btnBack, Me.btnDelete, Me.btnAdd, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBack, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAdd, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNext, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Marker Layout Setup"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnBack
        '
        Me.btnBack.Caption = "Back"
        Me.btnBack.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnBack.Id = 6
        Me.btnBack.ImageOptions.Image = CType(resources.GetObject("btnBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBack.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Tag = ""
        '
        'btnAdd
        '
        Me.btnAdd.Caption = "Add Style"
        Me.btnAdd.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnAdd.Id = 10
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnAdd.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Tag = ""
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete Style"
        Me.btnDelete.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDelete.Id = 9
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDelete.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'btnNext
        '
        Me.btnNext.Caption = "Next"
        Me.btnNext.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNext.Id = 2
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnNext.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Tag = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.barTools
        Me.BarDockControl1.Size = New System.Drawing.Size(1083, 47)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 866)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(1083, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 47)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 819)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1083, 47)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 819)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmLayoutSetup
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1083, 866)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLayoutSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Marker Layout Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.optLayoutType0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLayoutType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLayoutType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowBodyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShowGarment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grpSizes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSizes.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.chkExpand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.lstSelectedStyles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpClients.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.lstClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboShowBodyType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboShowView As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents optLayoutType0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLayoutType1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLayoutType2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lstSelectedStyles As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents tvStyles As TreeView
    Friend WithEvents chkExpand As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents txtLayoutName As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents grpSizes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnSetQty As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtQty As FocusedTextBox.FocusedTextBox
    Friend WithEvents grpClients As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lstClients As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents lstSizes As ListBox
    Friend WithEvents lstQty As ListBox
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgStyles As ImageList
    Friend WithEvents imgPatterns As ImageList
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstPatterns As ListBox
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
End Class
