<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintSettings))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboBaseSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtClientName = New FocusedTextBox.FocusedTextBox()
        Me.chkPrintSeason = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintNotes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintStyleName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintDate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintClient = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintMarks = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintData = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintBase = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintCompany = New DevExpress.XtraEditors.CheckEdit()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkDefault = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.optJustify2 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.optJustify1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optJustify0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtRotation = New FocusedTextBox.FocusedTextBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtNotes = New System.Windows.Forms.RichTextBox()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboBaseSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSeason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintStyleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintMarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 64)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(499, 198)
        Me.GroupControl1.TabIndex = 188
        Me.GroupControl1.Text = "Select style text"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cboBaseSize)
        Me.XtraScrollableControl1.Controls.Add(Me.txtClientName)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintSeason)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintNotes)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintStyleName)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintDate)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintClient)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintStyle)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintMarks)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintData)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintBase)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintCompany)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(495, 171)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'cboBaseSize
        '
        Me.cboBaseSize.Location = New System.Drawing.Point(297, 70)
        Me.cboBaseSize.Name = "cboBaseSize"
        Me.cboBaseSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaseSize.Properties.Appearance.Options.UseFont = True
        Me.cboBaseSize.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboBaseSize.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboBaseSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBaseSize.Size = New System.Drawing.Size(170, 22)
        Me.cboBaseSize.TabIndex = 298
        '
        'txtClientName
        '
        Me.txtClientName.CharacterOnly = False
        Me.txtClientName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtClientName.EnterKey = False
        Me.txtClientName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientName.Location = New System.Drawing.Point(297, 100)
        Me.txtClientName.Mandatory = False
        Me.txtClientName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.NumericOnly = False
        Me.txtClientName.ReplaceApostrophe = False
        Me.txtClientName.ReplaceChar = False
        Me.txtClientName.Size = New System.Drawing.Size(170, 22)
        Me.txtClientName.TabIndex = 297
        '
        'chkPrintSeason
        '
        Me.chkPrintSeason.Location = New System.Drawing.Point(23, 101)
        Me.chkPrintSeason.Name = "chkPrintSeason"
        Me.chkPrintSeason.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintSeason.Properties.Appearance.Options.UseFont = True
        Me.chkPrintSeason.Properties.Caption = "Season"
        Me.chkPrintSeason.Size = New System.Drawing.Size(113, 20)
        Me.chkPrintSeason.TabIndex = 296
        '
        'chkPrintNotes
        '
        Me.chkPrintNotes.Location = New System.Drawing.Point(23, 130)
        Me.chkPrintNotes.Name = "chkPrintNotes"
        Me.chkPrintNotes.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintNotes.Properties.Appearance.Options.UseFont = True
        Me.chkPrintNotes.Properties.Caption = "Style Notes"
        Me.chkPrintNotes.Size = New System.Drawing.Size(113, 20)
        Me.chkPrintNotes.TabIndex = 295
        '
        'chkPrintStyleName
        '
        Me.chkPrintStyleName.Location = New System.Drawing.Point(23, 72)
        Me.chkPrintStyleName.Name = "chkPrintStyleName"
        Me.chkPrintStyleName.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintStyleName.Properties.Appearance.Options.UseFont = True
        Me.chkPrintStyleName.Properties.Caption = "Style Name"
        Me.chkPrintStyleName.Size = New System.Drawing.Size(113, 20)
        Me.chkPrintStyleName.TabIndex = 291
        '
        'chkPrintDate
        '
        Me.chkPrintDate.Location = New System.Drawing.Point(170, 43)
        Me.chkPrintDate.Name = "chkPrintDate"
        Me.chkPrintDate.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintDate.Properties.Appearance.Options.UseFont = True
        Me.chkPrintDate.Properties.Caption = "Style Date"
        Me.chkPrintDate.Size = New System.Drawing.Size(84, 20)
        Me.chkPrintDate.TabIndex = 290
        '
        'chkPrintClient
        '
        Me.chkPrintClient.Location = New System.Drawing.Point(170, 101)
        Me.chkPrintClient.Name = "chkPrintClient"
        Me.chkPrintClient.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintClient.Properties.Appearance.Options.UseFont = True
        Me.chkPrintClient.Properties.Caption = "Client Name"
        Me.chkPrintClient.Size = New System.Drawing.Size(94, 20)
        Me.chkPrintClient.TabIndex = 286
        '
        'chkPrintStyle
        '
        Me.chkPrintStyle.Location = New System.Drawing.Point(23, 43)
        Me.chkPrintStyle.Name = "chkPrintStyle"
        Me.chkPrintStyle.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintStyle.Properties.Appearance.Options.UseFont = True
        Me.chkPrintStyle.Properties.Caption = "Style Number"
        Me.chkPrintStyle.Size = New System.Drawing.Size(113, 20)
        Me.chkPrintStyle.TabIndex = 285
        '
        'chkPrintMarks
        '
        Me.chkPrintMarks.Location = New System.Drawing.Point(289, -2)
        Me.chkPrintMarks.Name = "chkPrintMarks"
        Me.chkPrintMarks.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintMarks.Properties.Appearance.Options.UseFont = True
        Me.chkPrintMarks.Properties.Caption = "Print registration marks and numbering"
        Me.chkPrintMarks.Size = New System.Drawing.Size(108, 20)
        Me.chkPrintMarks.TabIndex = 283
        Me.chkPrintMarks.Visible = False
        '
        'chkPrintData
        '
        Me.chkPrintData.Location = New System.Drawing.Point(13, 14)
        Me.chkPrintData.Name = "chkPrintData"
        Me.chkPrintData.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintData.Properties.Appearance.Options.UseFont = True
        Me.chkPrintData.Properties.Caption = "Style Data"
        Me.chkPrintData.Size = New System.Drawing.Size(84, 20)
        Me.chkPrintData.TabIndex = 282
        '
        'chkPrintBase
        '
        Me.chkPrintBase.Location = New System.Drawing.Point(170, 72)
        Me.chkPrintBase.Name = "chkPrintBase"
        Me.chkPrintBase.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintBase.Properties.Appearance.Options.UseFont = True
        Me.chkPrintBase.Properties.Caption = "Base Size"
        Me.chkPrintBase.Size = New System.Drawing.Size(84, 20)
        Me.chkPrintBase.TabIndex = 282
        '
        'chkPrintCompany
        '
        Me.chkPrintCompany.Location = New System.Drawing.Point(170, 130)
        Me.chkPrintCompany.Name = "chkPrintCompany"
        Me.chkPrintCompany.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintCompany.Properties.Appearance.Options.UseFont = True
        Me.chkPrintCompany.Properties.Caption = "Company Info"
        Me.chkPrintCompany.Size = New System.Drawing.Size(125, 20)
        Me.chkPrintCompany.TabIndex = 282
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Location = New System.Drawing.Point(6, 485)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(501, 223)
        Me.fraTEChange.TabIndex = 189
        Me.fraTEChange.Text = "Text Settings"
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.chkDefault)
        Me.XtraScrollableControl29.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl29.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl29.Controls.Add(Me.optJustify2)
        Me.XtraScrollableControl29.Controls.Add(Me.cboColorEdit)
        Me.XtraScrollableControl29.Controls.Add(Me.optJustify1)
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
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(497, 196)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'chkDefault
        '
        Me.chkDefault.Location = New System.Drawing.Point(15, 157)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.chkDefault.Properties.Appearance.Options.UseFont = True
        Me.chkDefault.Properties.Caption = "Set text settings as default"
        Me.chkDefault.Size = New System.Drawing.Size(231, 20)
        Me.chkDefault.TabIndex = 169
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl3.Location = New System.Drawing.Point(200, 34)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(2, 100)
        Me.LabelControl3.TabIndex = 110
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Location = New System.Drawing.Point(317, 34)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(2, 100)
        Me.LabelControl2.TabIndex = 110
        '
        'optJustify2
        '
        Me.optJustify2.Location = New System.Drawing.Point(342, 114)
        Me.optJustify2.Name = "optJustify2"
        Me.optJustify2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optJustify2.Properties.Appearance.Options.UseFont = True
        Me.optJustify2.Properties.Caption = "Center"
        Me.optJustify2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optJustify2.Properties.RadioGroupIndex = 1
        Me.optJustify2.Size = New System.Drawing.Size(103, 20)
        Me.optJustify2.TabIndex = 114
        Me.optJustify2.TabStop = False
        Me.optJustify2.Tag = "2"
        '
        'cboColorEdit
        '
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(15, 101)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(155, 22)
        Me.cboColorEdit.TabIndex = 1
        '
        'optJustify1
        '
        Me.optJustify1.Location = New System.Drawing.Point(342, 81)
        Me.optJustify1.Name = "optJustify1"
        Me.optJustify1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optJustify1.Properties.Appearance.Options.UseFont = True
        Me.optJustify1.Properties.Caption = "Right Justify"
        Me.optJustify1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optJustify1.Properties.RadioGroupIndex = 1
        Me.optJustify1.Size = New System.Drawing.Size(103, 20)
        Me.optJustify1.TabIndex = 114
        Me.optJustify1.TabStop = False
        Me.optJustify1.Tag = "1"
        '
        'cboHeight
        '
        Me.cboHeight.Location = New System.Drawing.Point(231, 51)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboHeight.Properties.Appearance.Options.UseFont = True
        Me.cboHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHeight.Size = New System.Drawing.Size(66, 22)
        Me.cboHeight.TabIndex = 117
        '
        'optJustify0
        '
        Me.optJustify0.EditValue = True
        Me.optJustify0.Location = New System.Drawing.Point(342, 49)
        Me.optJustify0.Name = "optJustify0"
        Me.optJustify0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optJustify0.Properties.Appearance.Options.UseFont = True
        Me.optJustify0.Properties.Caption = "Left Justify"
        Me.optJustify0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optJustify0.Properties.RadioGroupIndex = 1
        Me.optJustify0.Size = New System.Drawing.Size(103, 20)
        Me.optJustify0.TabIndex = 113
        Me.optJustify0.Tag = "0"
        '
        'cboFont
        '
        Me.cboFont.Location = New System.Drawing.Point(15, 51)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboFont.Properties.Appearance.Options.UseFont = True
        Me.cboFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboFont.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFont.Size = New System.Drawing.Size(155, 22)
        Me.cboFont.TabIndex = 116
        '
        '_Label1_23
        '
        Me._Label1_23.AutoSize = True
        Me._Label1_23.BackColor = System.Drawing.Color.Transparent
        Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_23.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_23.Location = New System.Drawing.Point(21, 78)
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
        Me.lblNull3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNull3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull3.Location = New System.Drawing.Point(228, 83)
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
        Me.lblNull2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNull2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull2.Location = New System.Drawing.Point(228, 28)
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
        Me.lblNull1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNull1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNull1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNull1.Location = New System.Drawing.Point(19, 28)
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
        Me.txtRotation.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtRotation.Location = New System.Drawing.Point(231, 106)
        Me.txtRotation.Mandatory = False
        Me.txtRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRotation.Name = "txtRotation"
        Me.txtRotation.NumericOnly = True
        Me.txtRotation.ReplaceApostrophe = False
        Me.txtRotation.ReplaceChar = False
        Me.txtRotation.Size = New System.Drawing.Size(66, 23)
        Me.txtRotation.TabIndex = 111
        Me.txtRotation.Text = "0"
        Me.txtRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(8, 268)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(499, 189)
        Me.GroupControl2.TabIndex = 347
        Me.GroupControl2.Text = "Notes"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.txtNotes)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(495, 162)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(0, 0)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(495, 162)
        Me.txtNotes.TabIndex = 170
        Me.txtNotes.Text = ""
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnApply, Me.btnHelp, Me.lblScreen, Me.btnDone})
        Me.barTools.MaxItemId = 26
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.lblScreen.Caption = "Style Data"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 23
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnApply.Id = 11
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnApply.ItemAppearance.Normal.Options.UseFont = True
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Tag = "btnSave"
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
        Me.btnHelp.Tag = "tbHelp"
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 24
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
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
        Me.barDockControlTop.Size = New System.Drawing.Size(532, 49)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 736)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlBottom.Size = New System.Drawing.Size(532, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 49)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 687)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(532, 49)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 687)
        '
        'frmPrintSettings
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPrintSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Style Text"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cboBaseSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSeason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintStyleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintMarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkPrintData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintBase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintCompany As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintMarks As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintClient As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintStyle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintStyleName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintNotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents fraTEChange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl29 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkDefault As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optJustify2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents optJustify1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optJustify0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboFont As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents _Label1_23 As Label
    Public WithEvents lblNull3 As Label
    Public WithEvents lblNull2 As Label
    Public WithEvents lblNull1 As Label
    Friend WithEvents txtRotation As FocusedTextBox.FocusedTextBox
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtNotes As RichTextBox
    Friend WithEvents chkPrintSeason As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboBaseSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtClientName As FocusedTextBox.FocusedTextBox
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
