<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSizeRanges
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSizeRanges))
        Me.fraVertical = New DevExpress.XtraEditors.GroupControl
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.txtSize9 = New FocusedTextBox.FocusedTextBox
        Me.txtSize19 = New FocusedTextBox.FocusedTextBox
        Me.txtSize4 = New FocusedTextBox.FocusedTextBox
        Me.cboColor9 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize14 = New FocusedTextBox.FocusedTextBox
        Me.cboColor4 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor19 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize8 = New FocusedTextBox.FocusedTextBox
        Me.cboColor14 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize3 = New FocusedTextBox.FocusedTextBox
        Me.cboColor8 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize18 = New FocusedTextBox.FocusedTextBox
        Me.cboColor3 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor10 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize7 = New FocusedTextBox.FocusedTextBox
        Me.txtSize13 = New FocusedTextBox.FocusedTextBox
        Me.txtSize2 = New FocusedTextBox.FocusedTextBox
        Me.txtSize10 = New FocusedTextBox.FocusedTextBox
        Me.cboColor7 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor18 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor2 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor15 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize6 = New FocusedTextBox.FocusedTextBox
        Me.cboColor13 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize1 = New FocusedTextBox.FocusedTextBox
        Me.txtSize15 = New FocusedTextBox.FocusedTextBox
        Me.cboColor6 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize17 = New FocusedTextBox.FocusedTextBox
        Me.cboColor1 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor11 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize5 = New FocusedTextBox.FocusedTextBox
        Me.txtSize12 = New FocusedTextBox.FocusedTextBox
        Me.cboColor5 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor16 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize0 = New FocusedTextBox.FocusedTextBox
        Me.cboColor17 = New DevExpress.XtraEditors.ColorEdit
        Me.cboColor0 = New DevExpress.XtraEditors.ColorEdit
        Me.txtSize11 = New FocusedTextBox.FocusedTextBox
        Me.txtSize16 = New FocusedTextBox.FocusedTextBox
        Me.cboColor12 = New DevExpress.XtraEditors.ColorEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.txtNumSizes = New FocusedTextBox.FocusedTextBox
        Me.txtBaseSize = New FocusedTextBox.FocusedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSizeRangeName = New FocusedTextBox.FocusedTextBox
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lstSizeRanges = New DevExpress.XtraEditors.ListBoxControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.optBodyType2 = New DevExpress.XtraEditors.CheckEdit
        Me.optBodyType1 = New DevExpress.XtraEditors.CheckEdit
        Me.optBodyType0 = New DevExpress.XtraEditors.CheckEdit
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVertical.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.cboColor9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.lstSizeRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optBodyType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodyType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodyType0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraVertical
        '
        Me.fraVertical.Appearance.BackColor = System.Drawing.Color.White
        Me.fraVertical.Appearance.Options.UseBackColor = True
        Me.fraVertical.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraVertical.AppearanceCaption.Options.UseFont = True
        Me.fraVertical.Controls.Add(Me.XtraScrollableControl12)
        Me.fraVertical.Location = New System.Drawing.Point(376, 270)
        Me.fraVertical.Name = "fraVertical"
        Me.fraVertical.Size = New System.Drawing.Size(325, 297)
        Me.fraVertical.TabIndex = 186
        Me.fraVertical.Text = "Sizes"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize9)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize19)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize4)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor9)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize14)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor4)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor19)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize8)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor14)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize3)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor8)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize18)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor3)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor10)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize7)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize13)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize2)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize10)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor7)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor18)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor2)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor15)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize6)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor13)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize1)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize15)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor6)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize17)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor1)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor11)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize5)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize12)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor5)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor16)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize0)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor17)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor0)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize11)
        Me.XtraScrollableControl12.Controls.Add(Me.txtSize16)
        Me.XtraScrollableControl12.Controls.Add(Me.cboColor12)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl12.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(321, 270)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'txtSize9
        '
        Me.txtSize9.CharacterOnly = False
        Me.txtSize9.Enabled = False
        Me.txtSize9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize9.EnterKey = False
        Me.txtSize9.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize9.Location = New System.Drawing.Point(246, 78)
        Me.txtSize9.Mandatory = False
        Me.txtSize9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize9.Name = "txtSize9"
        Me.txtSize9.NumericOnly = False
        Me.txtSize9.ReplaceApostrophe = False
        Me.txtSize9.ReplaceChar = True
        Me.txtSize9.Size = New System.Drawing.Size(48, 23)
        Me.txtSize9.TabIndex = 14
        Me.txtSize9.Tag = "9"
        Me.txtSize9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize19
        '
        Me.txtSize19.CharacterOnly = False
        Me.txtSize19.Enabled = False
        Me.txtSize19.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize19.EnterKey = False
        Me.txtSize19.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize19.Location = New System.Drawing.Point(247, 198)
        Me.txtSize19.Mandatory = False
        Me.txtSize19.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize19.Name = "txtSize19"
        Me.txtSize19.NumericOnly = False
        Me.txtSize19.ReplaceApostrophe = False
        Me.txtSize19.ReplaceChar = True
        Me.txtSize19.Size = New System.Drawing.Size(48, 23)
        Me.txtSize19.TabIndex = 336
        Me.txtSize19.Tag = "9"
        Me.txtSize19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize4
        '
        Me.txtSize4.CharacterOnly = False
        Me.txtSize4.Enabled = False
        Me.txtSize4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize4.EnterKey = False
        Me.txtSize4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize4.Location = New System.Drawing.Point(246, 19)
        Me.txtSize4.Mandatory = False
        Me.txtSize4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize4.Name = "txtSize4"
        Me.txtSize4.NumericOnly = False
        Me.txtSize4.ReplaceApostrophe = False
        Me.txtSize4.ReplaceChar = True
        Me.txtSize4.Size = New System.Drawing.Size(48, 23)
        Me.txtSize4.TabIndex = 9
        Me.txtSize4.Tag = "4"
        Me.txtSize4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor9
        '
        Me.cboColor9.EditValue = System.Drawing.Color.Black
        Me.cboColor9.Enabled = False
        Me.cboColor9.Location = New System.Drawing.Point(246, 107)
        Me.cboColor9.Name = "cboColor9"
        Me.cboColor9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor9.Properties.Appearance.Options.UseFont = True
        Me.cboColor9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor9.Properties.ShowCustomColors = False
        Me.cboColor9.Properties.ShowSystemColors = False
        Me.cboColor9.Size = New System.Drawing.Size(48, 22)
        Me.cboColor9.TabIndex = 291
        Me.cboColor9.Tag = "9"
        '
        'txtSize14
        '
        Me.txtSize14.CharacterOnly = False
        Me.txtSize14.Enabled = False
        Me.txtSize14.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize14.EnterKey = False
        Me.txtSize14.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize14.Location = New System.Drawing.Point(247, 139)
        Me.txtSize14.Mandatory = False
        Me.txtSize14.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize14.Name = "txtSize14"
        Me.txtSize14.NumericOnly = False
        Me.txtSize14.ReplaceApostrophe = False
        Me.txtSize14.ReplaceChar = True
        Me.txtSize14.Size = New System.Drawing.Size(48, 23)
        Me.txtSize14.TabIndex = 331
        Me.txtSize14.Tag = "4"
        Me.txtSize14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor4
        '
        Me.cboColor4.EditValue = System.Drawing.Color.Black
        Me.cboColor4.Enabled = False
        Me.cboColor4.Location = New System.Drawing.Point(246, 48)
        Me.cboColor4.Name = "cboColor4"
        Me.cboColor4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor4.Properties.Appearance.Options.UseFont = True
        Me.cboColor4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor4.Properties.ShowCustomColors = False
        Me.cboColor4.Properties.ShowSystemColors = False
        Me.cboColor4.Size = New System.Drawing.Size(48, 22)
        Me.cboColor4.TabIndex = 291
        Me.cboColor4.Tag = "4"
        '
        'cboColor19
        '
        Me.cboColor19.EditValue = System.Drawing.Color.Black
        Me.cboColor19.Enabled = False
        Me.cboColor19.Location = New System.Drawing.Point(247, 227)
        Me.cboColor19.Name = "cboColor19"
        Me.cboColor19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor19.Properties.Appearance.Options.UseFont = True
        Me.cboColor19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor19.Properties.ShowCustomColors = False
        Me.cboColor19.Properties.ShowSystemColors = False
        Me.cboColor19.Size = New System.Drawing.Size(48, 22)
        Me.cboColor19.TabIndex = 341
        Me.cboColor19.Tag = "9"
        '
        'txtSize8
        '
        Me.txtSize8.CharacterOnly = False
        Me.txtSize8.Enabled = False
        Me.txtSize8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize8.EnterKey = False
        Me.txtSize8.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize8.Location = New System.Drawing.Point(192, 78)
        Me.txtSize8.Mandatory = False
        Me.txtSize8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize8.Name = "txtSize8"
        Me.txtSize8.NumericOnly = False
        Me.txtSize8.ReplaceApostrophe = False
        Me.txtSize8.ReplaceChar = True
        Me.txtSize8.Size = New System.Drawing.Size(48, 23)
        Me.txtSize8.TabIndex = 13
        Me.txtSize8.Tag = "8"
        Me.txtSize8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor14
        '
        Me.cboColor14.EditValue = System.Drawing.Color.Black
        Me.cboColor14.Enabled = False
        Me.cboColor14.Location = New System.Drawing.Point(247, 168)
        Me.cboColor14.Name = "cboColor14"
        Me.cboColor14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor14.Properties.Appearance.Options.UseFont = True
        Me.cboColor14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor14.Properties.ShowCustomColors = False
        Me.cboColor14.Properties.ShowSystemColors = False
        Me.cboColor14.Size = New System.Drawing.Size(48, 22)
        Me.cboColor14.TabIndex = 337
        Me.cboColor14.Tag = "4"
        '
        'txtSize3
        '
        Me.txtSize3.CharacterOnly = False
        Me.txtSize3.Enabled = False
        Me.txtSize3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize3.EnterKey = False
        Me.txtSize3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize3.Location = New System.Drawing.Point(192, 19)
        Me.txtSize3.Mandatory = False
        Me.txtSize3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize3.Name = "txtSize3"
        Me.txtSize3.NumericOnly = False
        Me.txtSize3.ReplaceApostrophe = False
        Me.txtSize3.ReplaceChar = True
        Me.txtSize3.Size = New System.Drawing.Size(48, 23)
        Me.txtSize3.TabIndex = 8
        Me.txtSize3.Tag = "3"
        Me.txtSize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor8
        '
        Me.cboColor8.EditValue = System.Drawing.Color.Black
        Me.cboColor8.Enabled = False
        Me.cboColor8.Location = New System.Drawing.Point(192, 107)
        Me.cboColor8.Name = "cboColor8"
        Me.cboColor8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor8.Properties.Appearance.Options.UseFont = True
        Me.cboColor8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor8.Properties.ShowCustomColors = False
        Me.cboColor8.Properties.ShowSystemColors = False
        Me.cboColor8.Size = New System.Drawing.Size(48, 22)
        Me.cboColor8.TabIndex = 291
        Me.cboColor8.Tag = "8"
        '
        'txtSize18
        '
        Me.txtSize18.CharacterOnly = False
        Me.txtSize18.Enabled = False
        Me.txtSize18.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize18.EnterKey = False
        Me.txtSize18.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize18.Location = New System.Drawing.Point(193, 198)
        Me.txtSize18.Mandatory = False
        Me.txtSize18.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize18.Name = "txtSize18"
        Me.txtSize18.NumericOnly = False
        Me.txtSize18.ReplaceApostrophe = False
        Me.txtSize18.ReplaceChar = True
        Me.txtSize18.Size = New System.Drawing.Size(48, 23)
        Me.txtSize18.TabIndex = 335
        Me.txtSize18.Tag = "8"
        Me.txtSize18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor3
        '
        Me.cboColor3.EditValue = System.Drawing.Color.Black
        Me.cboColor3.Enabled = False
        Me.cboColor3.Location = New System.Drawing.Point(192, 48)
        Me.cboColor3.Name = "cboColor3"
        Me.cboColor3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor3.Properties.Appearance.Options.UseFont = True
        Me.cboColor3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor3.Properties.ShowCustomColors = False
        Me.cboColor3.Properties.ShowSystemColors = False
        Me.cboColor3.Size = New System.Drawing.Size(48, 22)
        Me.cboColor3.TabIndex = 291
        Me.cboColor3.Tag = "3"
        '
        'cboColor10
        '
        Me.cboColor10.EditValue = System.Drawing.Color.Black
        Me.cboColor10.Enabled = False
        Me.cboColor10.Location = New System.Drawing.Point(29, 168)
        Me.cboColor10.Name = "cboColor10"
        Me.cboColor10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor10.Properties.Appearance.Options.UseFont = True
        Me.cboColor10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor10.Properties.ShowCustomColors = False
        Me.cboColor10.Properties.ShowSystemColors = False
        Me.cboColor10.Size = New System.Drawing.Size(48, 22)
        Me.cboColor10.TabIndex = 340
        Me.cboColor10.Tag = "0"
        '
        'txtSize7
        '
        Me.txtSize7.CharacterOnly = False
        Me.txtSize7.Enabled = False
        Me.txtSize7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize7.EnterKey = False
        Me.txtSize7.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize7.Location = New System.Drawing.Point(138, 78)
        Me.txtSize7.Mandatory = False
        Me.txtSize7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize7.Name = "txtSize7"
        Me.txtSize7.NumericOnly = False
        Me.txtSize7.ReplaceApostrophe = False
        Me.txtSize7.ReplaceChar = True
        Me.txtSize7.Size = New System.Drawing.Size(48, 23)
        Me.txtSize7.TabIndex = 12
        Me.txtSize7.Tag = "7"
        Me.txtSize7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize13
        '
        Me.txtSize13.CharacterOnly = False
        Me.txtSize13.Enabled = False
        Me.txtSize13.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize13.EnterKey = False
        Me.txtSize13.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize13.Location = New System.Drawing.Point(193, 139)
        Me.txtSize13.Mandatory = False
        Me.txtSize13.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize13.Name = "txtSize13"
        Me.txtSize13.NumericOnly = False
        Me.txtSize13.ReplaceApostrophe = False
        Me.txtSize13.ReplaceChar = True
        Me.txtSize13.Size = New System.Drawing.Size(48, 23)
        Me.txtSize13.TabIndex = 330
        Me.txtSize13.Tag = "3"
        Me.txtSize13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize2
        '
        Me.txtSize2.CharacterOnly = False
        Me.txtSize2.Enabled = False
        Me.txtSize2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize2.EnterKey = False
        Me.txtSize2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize2.Location = New System.Drawing.Point(138, 19)
        Me.txtSize2.Mandatory = False
        Me.txtSize2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.NumericOnly = False
        Me.txtSize2.ReplaceApostrophe = False
        Me.txtSize2.ReplaceChar = True
        Me.txtSize2.Size = New System.Drawing.Size(48, 23)
        Me.txtSize2.TabIndex = 7
        Me.txtSize2.Tag = "2"
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize10
        '
        Me.txtSize10.CharacterOnly = False
        Me.txtSize10.Enabled = False
        Me.txtSize10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize10.EnterKey = False
        Me.txtSize10.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize10.Location = New System.Drawing.Point(29, 139)
        Me.txtSize10.Mandatory = False
        Me.txtSize10.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize10.Name = "txtSize10"
        Me.txtSize10.NumericOnly = False
        Me.txtSize10.ReplaceApostrophe = False
        Me.txtSize10.ReplaceChar = True
        Me.txtSize10.Size = New System.Drawing.Size(48, 23)
        Me.txtSize10.TabIndex = 327
        Me.txtSize10.Tag = "0"
        Me.txtSize10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor7
        '
        Me.cboColor7.EditValue = System.Drawing.Color.Black
        Me.cboColor7.Enabled = False
        Me.cboColor7.Location = New System.Drawing.Point(138, 107)
        Me.cboColor7.Name = "cboColor7"
        Me.cboColor7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor7.Properties.Appearance.Options.UseFont = True
        Me.cboColor7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor7.Properties.ShowCustomColors = False
        Me.cboColor7.Properties.ShowSystemColors = False
        Me.cboColor7.Size = New System.Drawing.Size(48, 22)
        Me.cboColor7.TabIndex = 291
        Me.cboColor7.Tag = "7"
        '
        'cboColor18
        '
        Me.cboColor18.EditValue = System.Drawing.Color.Black
        Me.cboColor18.Enabled = False
        Me.cboColor18.Location = New System.Drawing.Point(193, 227)
        Me.cboColor18.Name = "cboColor18"
        Me.cboColor18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor18.Properties.Appearance.Options.UseFont = True
        Me.cboColor18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor18.Properties.ShowCustomColors = False
        Me.cboColor18.Properties.ShowSystemColors = False
        Me.cboColor18.Size = New System.Drawing.Size(48, 22)
        Me.cboColor18.TabIndex = 346
        Me.cboColor18.Tag = "8"
        '
        'cboColor2
        '
        Me.cboColor2.EditValue = System.Drawing.Color.Black
        Me.cboColor2.Enabled = False
        Me.cboColor2.Location = New System.Drawing.Point(138, 48)
        Me.cboColor2.Name = "cboColor2"
        Me.cboColor2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor2.Properties.Appearance.Options.UseFont = True
        Me.cboColor2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor2.Properties.ShowCustomColors = False
        Me.cboColor2.Properties.ShowSystemColors = False
        Me.cboColor2.Size = New System.Drawing.Size(48, 22)
        Me.cboColor2.TabIndex = 291
        Me.cboColor2.Tag = "2"
        '
        'cboColor15
        '
        Me.cboColor15.EditValue = System.Drawing.Color.Black
        Me.cboColor15.Enabled = False
        Me.cboColor15.Location = New System.Drawing.Point(29, 227)
        Me.cboColor15.Name = "cboColor15"
        Me.cboColor15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor15.Properties.Appearance.Options.UseFont = True
        Me.cboColor15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor15.Properties.ShowCustomColors = False
        Me.cboColor15.Properties.ShowSystemColors = False
        Me.cboColor15.Size = New System.Drawing.Size(48, 22)
        Me.cboColor15.TabIndex = 339
        Me.cboColor15.Tag = "5"
        '
        'txtSize6
        '
        Me.txtSize6.CharacterOnly = False
        Me.txtSize6.Enabled = False
        Me.txtSize6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize6.EnterKey = False
        Me.txtSize6.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize6.Location = New System.Drawing.Point(84, 78)
        Me.txtSize6.Mandatory = False
        Me.txtSize6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize6.Name = "txtSize6"
        Me.txtSize6.NumericOnly = False
        Me.txtSize6.ReplaceApostrophe = False
        Me.txtSize6.ReplaceChar = True
        Me.txtSize6.Size = New System.Drawing.Size(48, 23)
        Me.txtSize6.TabIndex = 11
        Me.txtSize6.Tag = "6"
        Me.txtSize6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor13
        '
        Me.cboColor13.EditValue = System.Drawing.Color.Black
        Me.cboColor13.Enabled = False
        Me.cboColor13.Location = New System.Drawing.Point(193, 168)
        Me.cboColor13.Name = "cboColor13"
        Me.cboColor13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor13.Properties.Appearance.Options.UseFont = True
        Me.cboColor13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor13.Properties.ShowCustomColors = False
        Me.cboColor13.Properties.ShowSystemColors = False
        Me.cboColor13.Size = New System.Drawing.Size(48, 22)
        Me.cboColor13.TabIndex = 344
        Me.cboColor13.Tag = "3"
        '
        'txtSize1
        '
        Me.txtSize1.CharacterOnly = False
        Me.txtSize1.Enabled = False
        Me.txtSize1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize1.EnterKey = False
        Me.txtSize1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize1.Location = New System.Drawing.Point(84, 19)
        Me.txtSize1.Mandatory = False
        Me.txtSize1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.NumericOnly = False
        Me.txtSize1.ReplaceApostrophe = False
        Me.txtSize1.ReplaceChar = True
        Me.txtSize1.Size = New System.Drawing.Size(48, 23)
        Me.txtSize1.TabIndex = 6
        Me.txtSize1.Tag = "1"
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize15
        '
        Me.txtSize15.CharacterOnly = False
        Me.txtSize15.Enabled = False
        Me.txtSize15.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize15.EnterKey = False
        Me.txtSize15.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize15.Location = New System.Drawing.Point(29, 198)
        Me.txtSize15.Mandatory = False
        Me.txtSize15.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize15.Name = "txtSize15"
        Me.txtSize15.NumericOnly = False
        Me.txtSize15.ReplaceApostrophe = False
        Me.txtSize15.ReplaceChar = True
        Me.txtSize15.Size = New System.Drawing.Size(48, 23)
        Me.txtSize15.TabIndex = 332
        Me.txtSize15.Tag = "5"
        Me.txtSize15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor6
        '
        Me.cboColor6.EditValue = System.Drawing.Color.Black
        Me.cboColor6.Enabled = False
        Me.cboColor6.Location = New System.Drawing.Point(84, 107)
        Me.cboColor6.Name = "cboColor6"
        Me.cboColor6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor6.Properties.Appearance.Options.UseFont = True
        Me.cboColor6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor6.Properties.ShowCustomColors = False
        Me.cboColor6.Properties.ShowSystemColors = False
        Me.cboColor6.Size = New System.Drawing.Size(48, 22)
        Me.cboColor6.TabIndex = 291
        Me.cboColor6.Tag = "6"
        '
        'txtSize17
        '
        Me.txtSize17.CharacterOnly = False
        Me.txtSize17.Enabled = False
        Me.txtSize17.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize17.EnterKey = False
        Me.txtSize17.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize17.Location = New System.Drawing.Point(139, 198)
        Me.txtSize17.Mandatory = False
        Me.txtSize17.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize17.Name = "txtSize17"
        Me.txtSize17.NumericOnly = False
        Me.txtSize17.ReplaceApostrophe = False
        Me.txtSize17.ReplaceChar = True
        Me.txtSize17.Size = New System.Drawing.Size(48, 23)
        Me.txtSize17.TabIndex = 334
        Me.txtSize17.Tag = "7"
        Me.txtSize17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor1
        '
        Me.cboColor1.EditValue = System.Drawing.Color.Black
        Me.cboColor1.Enabled = False
        Me.cboColor1.Location = New System.Drawing.Point(84, 48)
        Me.cboColor1.Name = "cboColor1"
        Me.cboColor1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor1.Properties.Appearance.Options.UseFont = True
        Me.cboColor1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor1.Properties.ShowCustomColors = False
        Me.cboColor1.Properties.ShowSystemColors = False
        Me.cboColor1.Size = New System.Drawing.Size(48, 22)
        Me.cboColor1.TabIndex = 291
        Me.cboColor1.Tag = "1"
        '
        'cboColor11
        '
        Me.cboColor11.EditValue = System.Drawing.Color.Black
        Me.cboColor11.Enabled = False
        Me.cboColor11.Location = New System.Drawing.Point(85, 168)
        Me.cboColor11.Name = "cboColor11"
        Me.cboColor11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor11.Properties.Appearance.Options.UseFont = True
        Me.cboColor11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor11.Properties.ShowCustomColors = False
        Me.cboColor11.Properties.ShowSystemColors = False
        Me.cboColor11.Size = New System.Drawing.Size(48, 22)
        Me.cboColor11.TabIndex = 338
        Me.cboColor11.Tag = "1"
        '
        'txtSize5
        '
        Me.txtSize5.CharacterOnly = False
        Me.txtSize5.Enabled = False
        Me.txtSize5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize5.EnterKey = False
        Me.txtSize5.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize5.Location = New System.Drawing.Point(28, 78)
        Me.txtSize5.Mandatory = False
        Me.txtSize5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize5.Name = "txtSize5"
        Me.txtSize5.NumericOnly = False
        Me.txtSize5.ReplaceApostrophe = False
        Me.txtSize5.ReplaceChar = True
        Me.txtSize5.Size = New System.Drawing.Size(48, 23)
        Me.txtSize5.TabIndex = 10
        Me.txtSize5.Tag = "5"
        Me.txtSize5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize12
        '
        Me.txtSize12.CharacterOnly = False
        Me.txtSize12.Enabled = False
        Me.txtSize12.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize12.EnterKey = False
        Me.txtSize12.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize12.Location = New System.Drawing.Point(139, 139)
        Me.txtSize12.Mandatory = False
        Me.txtSize12.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize12.Name = "txtSize12"
        Me.txtSize12.NumericOnly = False
        Me.txtSize12.ReplaceApostrophe = False
        Me.txtSize12.ReplaceChar = True
        Me.txtSize12.Size = New System.Drawing.Size(48, 23)
        Me.txtSize12.TabIndex = 329
        Me.txtSize12.Tag = "2"
        Me.txtSize12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor5
        '
        Me.cboColor5.EditValue = System.Drawing.Color.Black
        Me.cboColor5.Enabled = False
        Me.cboColor5.Location = New System.Drawing.Point(28, 107)
        Me.cboColor5.Name = "cboColor5"
        Me.cboColor5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor5.Properties.Appearance.Options.UseFont = True
        Me.cboColor5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor5.Properties.ShowCustomColors = False
        Me.cboColor5.Properties.ShowSystemColors = False
        Me.cboColor5.Size = New System.Drawing.Size(48, 22)
        Me.cboColor5.TabIndex = 291
        Me.cboColor5.Tag = "5"
        '
        'cboColor16
        '
        Me.cboColor16.EditValue = System.Drawing.Color.Black
        Me.cboColor16.Enabled = False
        Me.cboColor16.Location = New System.Drawing.Point(85, 227)
        Me.cboColor16.Name = "cboColor16"
        Me.cboColor16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor16.Properties.Appearance.Options.UseFont = True
        Me.cboColor16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor16.Properties.ShowCustomColors = False
        Me.cboColor16.Properties.ShowSystemColors = False
        Me.cboColor16.Size = New System.Drawing.Size(48, 22)
        Me.cboColor16.TabIndex = 345
        Me.cboColor16.Tag = "6"
        '
        'txtSize0
        '
        Me.txtSize0.CharacterOnly = False
        Me.txtSize0.Enabled = False
        Me.txtSize0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize0.EnterKey = False
        Me.txtSize0.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize0.Location = New System.Drawing.Point(28, 19)
        Me.txtSize0.Mandatory = False
        Me.txtSize0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize0.Name = "txtSize0"
        Me.txtSize0.NumericOnly = False
        Me.txtSize0.ReplaceApostrophe = False
        Me.txtSize0.ReplaceChar = True
        Me.txtSize0.Size = New System.Drawing.Size(48, 23)
        Me.txtSize0.TabIndex = 5
        Me.txtSize0.Tag = "0"
        Me.txtSize0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor17
        '
        Me.cboColor17.EditValue = System.Drawing.Color.Black
        Me.cboColor17.Enabled = False
        Me.cboColor17.Location = New System.Drawing.Point(139, 227)
        Me.cboColor17.Name = "cboColor17"
        Me.cboColor17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor17.Properties.Appearance.Options.UseFont = True
        Me.cboColor17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor17.Properties.ShowCustomColors = False
        Me.cboColor17.Properties.ShowSystemColors = False
        Me.cboColor17.Size = New System.Drawing.Size(48, 22)
        Me.cboColor17.TabIndex = 343
        Me.cboColor17.Tag = "7"
        '
        'cboColor0
        '
        Me.cboColor0.EditValue = System.Drawing.Color.Black
        Me.cboColor0.Enabled = False
        Me.cboColor0.Location = New System.Drawing.Point(28, 48)
        Me.cboColor0.Name = "cboColor0"
        Me.cboColor0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor0.Properties.Appearance.Options.UseFont = True
        Me.cboColor0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor0.Properties.ShowCustomColors = False
        Me.cboColor0.Properties.ShowSystemColors = False
        Me.cboColor0.Size = New System.Drawing.Size(48, 22)
        Me.cboColor0.TabIndex = 291
        Me.cboColor0.Tag = "0"
        '
        'txtSize11
        '
        Me.txtSize11.CharacterOnly = False
        Me.txtSize11.Enabled = False
        Me.txtSize11.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize11.EnterKey = False
        Me.txtSize11.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize11.Location = New System.Drawing.Point(85, 139)
        Me.txtSize11.Mandatory = False
        Me.txtSize11.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize11.Name = "txtSize11"
        Me.txtSize11.NumericOnly = False
        Me.txtSize11.ReplaceApostrophe = False
        Me.txtSize11.ReplaceChar = True
        Me.txtSize11.Size = New System.Drawing.Size(48, 23)
        Me.txtSize11.TabIndex = 328
        Me.txtSize11.Tag = "1"
        Me.txtSize11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSize16
        '
        Me.txtSize16.CharacterOnly = False
        Me.txtSize16.Enabled = False
        Me.txtSize16.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSize16.EnterKey = False
        Me.txtSize16.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSize16.Location = New System.Drawing.Point(85, 198)
        Me.txtSize16.Mandatory = False
        Me.txtSize16.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSize16.Name = "txtSize16"
        Me.txtSize16.NumericOnly = False
        Me.txtSize16.ReplaceApostrophe = False
        Me.txtSize16.ReplaceChar = True
        Me.txtSize16.Size = New System.Drawing.Size(48, 23)
        Me.txtSize16.TabIndex = 333
        Me.txtSize16.Tag = "6"
        Me.txtSize16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboColor12
        '
        Me.cboColor12.EditValue = System.Drawing.Color.Black
        Me.cboColor12.Enabled = False
        Me.cboColor12.Location = New System.Drawing.Point(139, 168)
        Me.cboColor12.Name = "cboColor12"
        Me.cboColor12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColor12.Properties.Appearance.Options.UseFont = True
        Me.cboColor12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor12.Properties.ShowCustomColors = False
        Me.cboColor12.Properties.ShowSystemColors = False
        Me.cboColor12.Size = New System.Drawing.Size(48, 22)
        Me.cboColor12.TabIndex = 342
        Me.cboColor12.Tag = "2"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(376, 124)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(325, 110)
        Me.GroupControl2.TabIndex = 176
        Me.GroupControl2.Text = "Size Range Details"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.txtNumSizes)
        Me.XtraScrollableControl2.Controls.Add(Me.txtBaseSize)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.Label2)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Controls.Add(Me.txtSizeRangeName)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(321, 83)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'txtNumSizes
        '
        Me.txtNumSizes.CharacterOnly = False
        Me.txtNumSizes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNumSizes.EnterKey = False
        Me.txtNumSizes.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtNumSizes.Location = New System.Drawing.Point(103, 44)
        Me.txtNumSizes.Mandatory = False
        Me.txtNumSizes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNumSizes.Name = "txtNumSizes"
        Me.txtNumSizes.NumericOnly = True
        Me.txtNumSizes.ReplaceApostrophe = False
        Me.txtNumSizes.ReplaceChar = False
        Me.txtNumSizes.Size = New System.Drawing.Size(58, 23)
        Me.txtNumSizes.TabIndex = 3
        Me.txtNumSizes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBaseSize
        '
        Me.txtBaseSize.CharacterOnly = False
        Me.txtBaseSize.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtBaseSize.EnterKey = False
        Me.txtBaseSize.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtBaseSize.Location = New System.Drawing.Point(253, 43)
        Me.txtBaseSize.Mandatory = False
        Me.txtBaseSize.MandatoryColor = System.Drawing.Color.Empty
        Me.txtBaseSize.Name = "txtBaseSize"
        Me.txtBaseSize.NumericOnly = False
        Me.txtBaseSize.ReplaceApostrophe = False
        Me.txtBaseSize.ReplaceChar = True
        Me.txtBaseSize.Size = New System.Drawing.Size(58, 23)
        Me.txtBaseSize.TabIndex = 3
        Me.txtBaseSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 289
        Me.Label1.Text = "Num Sizes:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(3, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 289
        Me.Label2.Text = "Range Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(169, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 289
        Me.Label4.Text = "Base Size:"
        '
        'txtSizeRangeName
        '
        Me.txtSizeRangeName.CharacterOnly = False
        Me.txtSizeRangeName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSizeRangeName.EnterKey = False
        Me.txtSizeRangeName.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSizeRangeName.Location = New System.Drawing.Point(103, 11)
        Me.txtSizeRangeName.Mandatory = False
        Me.txtSizeRangeName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSizeRangeName.Name = "txtSizeRangeName"
        Me.txtSizeRangeName.NumericOnly = False
        Me.txtSizeRangeName.ReplaceApostrophe = True
        Me.txtSizeRangeName.ReplaceChar = True
        Me.txtSizeRangeName.Size = New System.Drawing.Size(208, 23)
        Me.txtSizeRangeName.TabIndex = 1
        Me.txtSizeRangeName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(3, 21)
        Me.GroupControl3.Name = "GroupControl3"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl3, 3)
        Me.GroupControl3.Size = New System.Drawing.Size(367, 604)
        Me.GroupControl3.TabIndex = 187
        Me.GroupControl3.Text = "Size Ranges"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.lstSizeRanges)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(363, 577)
        Me.XtraScrollableControl4.TabIndex = 347
        '
        'lstSizeRanges
        '
        Me.lstSizeRanges.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSizeRanges.Appearance.Options.UseFont = True
        Me.lstSizeRanges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSizeRanges.Location = New System.Drawing.Point(0, 0)
        Me.lstSizeRanges.Name = "lstSizeRanges"
        Me.lstSizeRanges.Size = New System.Drawing.Size(363, 577)
        Me.lstSizeRanges.TabIndex = 291
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl4.Appearance.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl4.Location = New System.Drawing.Point(376, 21)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(325, 75)
        Me.GroupControl4.TabIndex = 326
        Me.GroupControl4.Text = "Body Type"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optBodyType2)
        Me.XtraScrollableControl5.Controls.Add(Me.optBodyType1)
        Me.XtraScrollableControl5.Controls.Add(Me.optBodyType0)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(321, 48)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optBodyType2
        '
        Me.optBodyType2.Location = New System.Drawing.Point(205, 16)
        Me.optBodyType2.Name = "optBodyType2"
        Me.optBodyType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optBodyType2.Properties.Appearance.Options.UseFont = True
        Me.optBodyType2.Properties.Caption = "Children"
        Me.optBodyType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType2.Properties.RadioGroupIndex = 1
        Me.optBodyType2.Size = New System.Drawing.Size(87, 20)
        Me.optBodyType2.TabIndex = 292
        Me.optBodyType2.TabStop = False
        Me.optBodyType2.Tag = "2"
        '
        'optBodyType1
        '
        Me.optBodyType1.Location = New System.Drawing.Point(121, 16)
        Me.optBodyType1.Name = "optBodyType1"
        Me.optBodyType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optBodyType1.Properties.Appearance.Options.UseFont = True
        Me.optBodyType1.Properties.Caption = "Men"
        Me.optBodyType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType1.Properties.RadioGroupIndex = 1
        Me.optBodyType1.Size = New System.Drawing.Size(64, 20)
        Me.optBodyType1.TabIndex = 291
        Me.optBodyType1.TabStop = False
        Me.optBodyType1.Tag = "1"
        '
        'optBodyType0
        '
        Me.optBodyType0.Location = New System.Drawing.Point(22, 16)
        Me.optBodyType0.Name = "optBodyType0"
        Me.optBodyType0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optBodyType0.Properties.Appearance.Options.UseFont = True
        Me.optBodyType0.Properties.Caption = "Women"
        Me.optBodyType0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodyType0.Properties.RadioGroupIndex = 1
        Me.optBodyType0.Size = New System.Drawing.Size(77, 20)
        Me.optBodyType0.TabIndex = 290
        Me.optBodyType0.TabStop = False
        Me.optBodyType0.Tag = "0"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.15432!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.84568!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.fraVertical, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 41.30435!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.69565!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(745, 628)
        Me.TableLayoutPanel1.TabIndex = 352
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnOpen, Me.btnSave, Me.btnDelete, Me.btnNew, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Size Ranges"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNew.Id = 10
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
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
        Me.btnOpen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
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
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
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
        Me.BarDockControl1.Size = New System.Drawing.Size(745, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 677)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(745, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 628)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(745, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 628)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmSizeRanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 677)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmSizeRanges"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create/Edit Size Ranges"
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVertical.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        Me.XtraScrollableControl12.PerformLayout()
        CType(Me.cboColor9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.lstSizeRanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        CType(Me.optBodyType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodyType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodyType0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraVertical As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl12 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboColor0 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtSize0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSizeRangeName As FocusedTextBox.FocusedTextBox
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBaseSize As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSize9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBodyType2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodyType1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodyType0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lstSizeRanges As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents txtNumSizes As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSize19 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize14 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor19 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor14 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize18 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize13 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor18 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor13 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize17 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize12 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor17 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor12 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize16 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSize11 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor16 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboColor11 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize15 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor15 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtSize10 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboColor10 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
