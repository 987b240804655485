<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabels))
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkDefault = New DevExpress.XtraEditors.CheckEdit()
        Me.optJustify2 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.optJustify1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optJustify0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtRotation = New FocusedTextBox.FocusedTextBox()
        Me.txtLabel0 = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtLabel9 = New FocusedTextBox.FocusedTextBox()
        Me.txtLabel8 = New FocusedTextBox.FocusedTextBox()
        Me.txtLabel7 = New FocusedTextBox.FocusedTextBox()
        Me.txtLabel6 = New FocusedTextBox.FocusedTextBox()
        Me.txtLabel5 = New FocusedTextBox.FocusedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLabel4 = New FocusedTextBox.FocusedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLabel3 = New FocusedTextBox.FocusedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLabel2 = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLabel1 = New FocusedTextBox.FocusedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPatternName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lstPatterns = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkClientName = New DevExpress.XtraEditors.CheckEdit()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.chkDefault.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optJustify2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optJustify1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optJustify0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.chkPatternName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.chkClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraTEChange.Location = New System.Drawing.Point(409, 218)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(264, 332)
        Me.fraTEChange.TabIndex = 168
        Me.fraTEChange.Text = "Text Settings"
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.chkDefault)
        Me.XtraScrollableControl29.Controls.Add(Me.optJustify2)
        Me.XtraScrollableControl29.Controls.Add(Me.cboColorEdit)
        Me.XtraScrollableControl29.Controls.Add(Me.optJustify1)
        Me.XtraScrollableControl29.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl29.Controls.Add(Me.cboHeight)
        Me.XtraScrollableControl29.Controls.Add(Me.optJustify0)
        Me.XtraScrollableControl29.Controls.Add(Me.cboFont)
        Me.XtraScrollableControl29.Controls.Add(Me._Label1_23)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull3)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull2)
        Me.XtraScrollableControl29.Controls.Add(Me.lblNull1)
        Me.XtraScrollableControl29.Controls.Add(Me.txtRotation)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl29.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(260, 305)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'chkDefault
        '
        Me.chkDefault.Location = New System.Drawing.Point(21, 254)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDefault.Properties.Appearance.Options.UseFont = True
        Me.chkDefault.Properties.Caption = "Set text settings as default"
        Me.chkDefault.Size = New System.Drawing.Size(205, 20)
        Me.chkDefault.TabIndex = 174
        '
        'optJustify2
        '
        Me.optJustify2.Location = New System.Drawing.Point(158, 216)
        Me.optJustify2.Name = "optJustify2"
        Me.optJustify2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify2.Properties.Appearance.Options.UseFont = True
        Me.optJustify2.Properties.Caption = "Center"
        Me.optJustify2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify2.Properties.RadioGroupIndex = 1
        Me.optJustify2.Size = New System.Drawing.Size(77, 20)
        Me.optJustify2.TabIndex = 114
        Me.optJustify2.TabStop = False
        Me.optJustify2.Tag = "3"
        '
        'cboColorEdit
        '
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(30, 150)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowCustomColors = False
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(178, 22)
        Me.cboColorEdit.TabIndex = 1
        '
        'optJustify1
        '
        Me.optJustify1.Location = New System.Drawing.Point(87, 216)
        Me.optJustify1.Name = "optJustify1"
        Me.optJustify1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify1.Properties.Appearance.Options.UseFont = True
        Me.optJustify1.Properties.Caption = "Right"
        Me.optJustify1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify1.Properties.RadioGroupIndex = 1
        Me.optJustify1.Size = New System.Drawing.Size(58, 20)
        Me.optJustify1.TabIndex = 114
        Me.optJustify1.TabStop = False
        Me.optJustify1.Tag = "2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(21, 190)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(200, 2)
        Me.LabelControl2.TabIndex = 173
        '
        'cboHeight
        '
        Me.cboHeight.Location = New System.Drawing.Point(30, 86)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeight.Properties.Appearance.Options.UseFont = True
        Me.cboHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHeight.Size = New System.Drawing.Size(63, 22)
        Me.cboHeight.TabIndex = 117
        '
        'optJustify0
        '
        Me.optJustify0.EditValue = True
        Me.optJustify0.Location = New System.Drawing.Point(21, 216)
        Me.optJustify0.Name = "optJustify0"
        Me.optJustify0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify0.Properties.Appearance.Options.UseFont = True
        Me.optJustify0.Properties.Caption = "Left"
        Me.optJustify0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify0.Properties.RadioGroupIndex = 1
        Me.optJustify0.Size = New System.Drawing.Size(54, 20)
        Me.optJustify0.TabIndex = 113
        Me.optJustify0.Tag = "1"
        '
        'cboFont
        '
        Me.cboFont.Location = New System.Drawing.Point(28, 31)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont.Properties.Appearance.Options.UseFont = True
        Me.cboFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFont.Size = New System.Drawing.Size(181, 22)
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
        Me._Label1_23.Location = New System.Drawing.Point(27, 122)
        Me._Label1_23.Name = "_Label1_23"
        Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_23.Size = New System.Drawing.Size(47, 16)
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
        Me.lblNull3.Location = New System.Drawing.Point(152, 67)
        Me.lblNull3.Name = "lblNull3"
        Me.lblNull3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull3.Size = New System.Drawing.Size(69, 16)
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
        Me.lblNull2.Location = New System.Drawing.Point(27, 68)
        Me.lblNull2.Name = "lblNull2"
        Me.lblNull2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull2.Size = New System.Drawing.Size(56, 16)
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
        Me.lblNull1.Location = New System.Drawing.Point(25, 12)
        Me.lblNull1.Name = "lblNull1"
        Me.lblNull1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNull1.Size = New System.Drawing.Size(44, 16)
        Me.lblNull1.TabIndex = 112
        Me.lblNull1.Text = "Font:"
        '
        'txtRotation
        '
        Me.txtRotation.CharacterOnly = False
        Me.txtRotation.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRotation.EnterKey = False
        Me.txtRotation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRotation.Location = New System.Drawing.Point(155, 86)
        Me.txtRotation.Mandatory = False
        Me.txtRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRotation.Name = "txtRotation"
        Me.txtRotation.NumericOnly = True
        Me.txtRotation.ReplaceApostrophe = False
        Me.txtRotation.ReplaceChar = False
        Me.txtRotation.Size = New System.Drawing.Size(53, 23)
        Me.txtRotation.TabIndex = 111
        Me.txtRotation.Text = "0"
        Me.txtRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLabel0
        '
        Me.txtLabel0.BackColor = System.Drawing.Color.White
        Me.txtLabel0.CharacterOnly = False
        Me.txtLabel0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel0.EnterKey = False
        Me.txtLabel0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel0.Location = New System.Drawing.Point(82, 12)
        Me.txtLabel0.Mandatory = False
        Me.txtLabel0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel0.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel0.Name = "txtLabel0"
        Me.txtLabel0.NumericOnly = False
        Me.txtLabel0.ReplaceApostrophe = False
        Me.txtLabel0.ReplaceChar = False
        Me.txtLabel0.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel0.TabIndex = 321
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 16)
        Me.Label4.TabIndex = 322
        Me.Label4.Text = "Label 1:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupControl1, 2)
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(3, 18)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(670, 194)
        Me.GroupControl1.TabIndex = 168
        Me.GroupControl1.Text = "Text Settings"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel9)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel8)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel7)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel6)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel5)
        Me.XtraScrollableControl1.Controls.Add(Me.Label10)
        Me.XtraScrollableControl1.Controls.Add(Me.Label8)
        Me.XtraScrollableControl1.Controls.Add(Me.Label6)
        Me.XtraScrollableControl1.Controls.Add(Me.Label3)
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel4)
        Me.XtraScrollableControl1.Controls.Add(Me.Label9)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel3)
        Me.XtraScrollableControl1.Controls.Add(Me.Label7)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel2)
        Me.XtraScrollableControl1.Controls.Add(Me.Label5)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel1)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.txtLabel0)
        Me.XtraScrollableControl1.Controls.Add(Me.Label4)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(666, 167)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'txtLabel9
        '
        Me.txtLabel9.BackColor = System.Drawing.Color.White
        Me.txtLabel9.CharacterOnly = False
        Me.txtLabel9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel9.EnterKey = False
        Me.txtLabel9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel9.Location = New System.Drawing.Point(408, 120)
        Me.txtLabel9.Mandatory = False
        Me.txtLabel9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel9.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel9.Name = "txtLabel9"
        Me.txtLabel9.NumericOnly = False
        Me.txtLabel9.ReplaceApostrophe = False
        Me.txtLabel9.ReplaceChar = False
        Me.txtLabel9.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel9.TabIndex = 321
        '
        'txtLabel8
        '
        Me.txtLabel8.BackColor = System.Drawing.Color.White
        Me.txtLabel8.CharacterOnly = False
        Me.txtLabel8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel8.EnterKey = False
        Me.txtLabel8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel8.Location = New System.Drawing.Point(408, 93)
        Me.txtLabel8.Mandatory = False
        Me.txtLabel8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel8.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel8.Name = "txtLabel8"
        Me.txtLabel8.NumericOnly = False
        Me.txtLabel8.ReplaceApostrophe = False
        Me.txtLabel8.ReplaceChar = False
        Me.txtLabel8.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel8.TabIndex = 321
        '
        'txtLabel7
        '
        Me.txtLabel7.BackColor = System.Drawing.Color.White
        Me.txtLabel7.CharacterOnly = False
        Me.txtLabel7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel7.EnterKey = False
        Me.txtLabel7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel7.Location = New System.Drawing.Point(407, 66)
        Me.txtLabel7.Mandatory = False
        Me.txtLabel7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel7.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel7.Name = "txtLabel7"
        Me.txtLabel7.NumericOnly = False
        Me.txtLabel7.ReplaceApostrophe = False
        Me.txtLabel7.ReplaceChar = False
        Me.txtLabel7.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel7.TabIndex = 321
        '
        'txtLabel6
        '
        Me.txtLabel6.BackColor = System.Drawing.Color.White
        Me.txtLabel6.CharacterOnly = False
        Me.txtLabel6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel6.EnterKey = False
        Me.txtLabel6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel6.Location = New System.Drawing.Point(408, 39)
        Me.txtLabel6.Mandatory = False
        Me.txtLabel6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel6.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel6.Name = "txtLabel6"
        Me.txtLabel6.NumericOnly = False
        Me.txtLabel6.ReplaceApostrophe = False
        Me.txtLabel6.ReplaceChar = False
        Me.txtLabel6.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel6.TabIndex = 321
        '
        'txtLabel5
        '
        Me.txtLabel5.BackColor = System.Drawing.Color.White
        Me.txtLabel5.CharacterOnly = False
        Me.txtLabel5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel5.EnterKey = False
        Me.txtLabel5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel5.Location = New System.Drawing.Point(408, 12)
        Me.txtLabel5.Mandatory = False
        Me.txtLabel5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel5.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel5.Name = "txtLabel5"
        Me.txtLabel5.NumericOnly = False
        Me.txtLabel5.ReplaceApostrophe = False
        Me.txtLabel5.ReplaceChar = False
        Me.txtLabel5.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel5.TabIndex = 321
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(334, 123)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 16)
        Me.Label10.TabIndex = 322
        Me.Label10.Text = "Label 10:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(334, 96)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 16)
        Me.Label8.TabIndex = 322
        Me.Label8.Text = "Label 9:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(333, 69)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 16)
        Me.Label6.TabIndex = 322
        Me.Label6.Text = "Label 8:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(334, 42)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 322
        Me.Label3.Text = "Label 7:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(334, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.TabIndex = 322
        Me.Label1.Text = "Label 6:"
        '
        'txtLabel4
        '
        Me.txtLabel4.BackColor = System.Drawing.Color.White
        Me.txtLabel4.CharacterOnly = False
        Me.txtLabel4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel4.EnterKey = False
        Me.txtLabel4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel4.Location = New System.Drawing.Point(82, 120)
        Me.txtLabel4.Mandatory = False
        Me.txtLabel4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel4.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel4.Name = "txtLabel4"
        Me.txtLabel4.NumericOnly = False
        Me.txtLabel4.ReplaceApostrophe = False
        Me.txtLabel4.ReplaceChar = False
        Me.txtLabel4.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel4.TabIndex = 321
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 123)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 16)
        Me.Label9.TabIndex = 322
        Me.Label9.Text = "Label 5:"
        '
        'txtLabel3
        '
        Me.txtLabel3.BackColor = System.Drawing.Color.White
        Me.txtLabel3.CharacterOnly = False
        Me.txtLabel3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel3.EnterKey = False
        Me.txtLabel3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel3.Location = New System.Drawing.Point(82, 93)
        Me.txtLabel3.Mandatory = False
        Me.txtLabel3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel3.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel3.Name = "txtLabel3"
        Me.txtLabel3.NumericOnly = False
        Me.txtLabel3.ReplaceApostrophe = False
        Me.txtLabel3.ReplaceChar = False
        Me.txtLabel3.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel3.TabIndex = 321
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 96)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 16)
        Me.Label7.TabIndex = 322
        Me.Label7.Text = "Label 4:"
        '
        'txtLabel2
        '
        Me.txtLabel2.BackColor = System.Drawing.Color.White
        Me.txtLabel2.CharacterOnly = False
        Me.txtLabel2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel2.EnterKey = False
        Me.txtLabel2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel2.Location = New System.Drawing.Point(82, 66)
        Me.txtLabel2.Mandatory = False
        Me.txtLabel2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel2.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel2.Name = "txtLabel2"
        Me.txtLabel2.NumericOnly = False
        Me.txtLabel2.ReplaceApostrophe = False
        Me.txtLabel2.ReplaceChar = False
        Me.txtLabel2.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel2.TabIndex = 321
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(14, 69)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 16)
        Me.Label5.TabIndex = 322
        Me.Label5.Text = "Label 3:"
        '
        'txtLabel1
        '
        Me.txtLabel1.BackColor = System.Drawing.Color.White
        Me.txtLabel1.CharacterOnly = False
        Me.txtLabel1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLabel1.EnterKey = False
        Me.txtLabel1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel1.Location = New System.Drawing.Point(82, 39)
        Me.txtLabel1.Mandatory = False
        Me.txtLabel1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLabel1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.txtLabel1.Name = "txtLabel1"
        Me.txtLabel1.NumericOnly = False
        Me.txtLabel1.ReplaceApostrophe = False
        Me.txtLabel1.ReplaceChar = False
        Me.txtLabel1.Size = New System.Drawing.Size(215, 23)
        Me.txtLabel1.TabIndex = 321
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 322
        Me.Label2.Text = "Label 2:"
        '
        'chkPatternName
        '
        Me.chkPatternName.Location = New System.Drawing.Point(23, 49)
        Me.chkPatternName.Name = "chkPatternName"
        Me.chkPatternName.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPatternName.Properties.Appearance.Options.UseFont = True
        Me.chkPatternName.Properties.Caption = "Add pattern name"
        Me.chkPatternName.Size = New System.Drawing.Size(167, 20)
        Me.chkPatternName.TabIndex = 175
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(227, 2)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Properties.Appearance.Options.UseFont = True
        Me.chkSelectAll.Properties.Caption = "Select all"
        Me.chkSelectAll.Size = New System.Drawing.Size(104, 20)
        Me.chkSelectAll.TabIndex = 175
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.lstPatterns)
        Me.GroupControl2.Controls.Add(Me.chkSelectAll)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(3, 218)
        Me.GroupControl2.Name = "GroupControl2"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupControl2, 2)
        Me.GroupControl2.Size = New System.Drawing.Size(400, 469)
        Me.GroupControl2.TabIndex = 325
        Me.GroupControl2.Text = "Select Patterns"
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
        Me.lstPatterns.Size = New System.Drawing.Size(396, 442)
        Me.lstPatterns.TabIndex = 366
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.2071!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.7929!))
        Me.TableLayoutPanel1.Controls.Add(Me.fraTEChange, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl4, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 49)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.2093!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.7907!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(676, 690)
        Me.TableLayoutPanel1.TabIndex = 331
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(409, 556)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(264, 131)
        Me.GroupControl4.TabIndex = 326
        Me.GroupControl4.Text = "Names"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.chkClientName)
        Me.XtraScrollableControl3.Controls.Add(Me.chkPatternName)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(260, 104)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'chkClientName
        '
        Me.chkClientName.Location = New System.Drawing.Point(23, 13)
        Me.chkClientName.Name = "chkClientName"
        Me.chkClientName.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClientName.Properties.Appearance.Options.UseFont = True
        Me.chkClientName.Properties.Caption = "Add client name"
        Me.chkClientName.Size = New System.Drawing.Size(157, 20)
        Me.chkClientName.TabIndex = 176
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnApply, Me.btnClear, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnClear, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Add Labels"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnApply.Id = 6
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ItemAppearance.Normal.Options.UseFont = True
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Tag = ""
        '
        'btnClear
        '
        Me.btnClear.Caption = "Clear"
        Me.btnClear.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnClear.Id = 10
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnClear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Tag = ""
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
        Me.BarDockControl1.Size = New System.Drawing.Size(676, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 739)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(676, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 690)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(676, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 690)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmLabels
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 739)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLabels"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Labels"
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTEChange.ResumeLayout(False)
        Me.XtraScrollableControl29.ResumeLayout(False)
        Me.XtraScrollableControl29.PerformLayout()
        CType(Me.chkDefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optJustify2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optJustify1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optJustify0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.chkPatternName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.chkClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraTEChange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl29 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboFont As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents _Label1_23 As System.Windows.Forms.Label
    Public WithEvents lblNull3 As System.Windows.Forms.Label
    Public WithEvents lblNull2 As System.Windows.Forms.Label
    Public WithEvents lblNull1 As System.Windows.Forms.Label
    Friend WithEvents txtRotation As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLabel0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optJustify2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optJustify1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optJustify0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPatternName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtLabel9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLabel8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLabel7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLabel6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLabel5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLabel4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLabel3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLabel2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLabel1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkClientName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDefault As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lstPatterns As System.Windows.Forms.ListBox
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
