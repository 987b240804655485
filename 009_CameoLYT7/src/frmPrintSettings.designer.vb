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
        Me.chkPrintCompany = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintNotes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintMaterialGroup = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintFoldline = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintDate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintStripe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintMaterial = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintTotal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintSizes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintStyles = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintBottom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintMarks = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintData = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintLength = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintTop = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintSpread = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintClients = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrintRect = New DevExpress.XtraEditors.CheckEdit()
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
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnApply = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.chkPrintCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintMaterialGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintFoldline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintStripe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSizes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintStyles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintBottom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintMarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSpread.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintClients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintRect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 71)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(522, 339)
        Me.GroupControl1.TabIndex = 188
        Me.GroupControl1.Text = "Select items to print"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintCompany)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintNotes)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintMaterialGroup)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintFoldline)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintName)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintDate)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintStripe)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintMaterial)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintTotal)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintSizes)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintStyles)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintBottom)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintMarks)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintData)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintLength)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintTop)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintSpread)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintWidth)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintClients)
        Me.XtraScrollableControl1.Controls.Add(Me.chkPrintRect)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 25)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(518, 312)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'chkPrintCompany
        '
        Me.chkPrintCompany.Location = New System.Drawing.Point(242, 256)
        Me.chkPrintCompany.Name = "chkPrintCompany"
        Me.chkPrintCompany.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintCompany.Properties.Appearance.Options.UseFont = True
        Me.chkPrintCompany.Properties.Caption = "Print Company Info"
        Me.chkPrintCompany.Size = New System.Drawing.Size(172, 20)
        Me.chkPrintCompany.TabIndex = 296
        '
        'chkPrintNotes
        '
        Me.chkPrintNotes.Location = New System.Drawing.Point(337, 15)
        Me.chkPrintNotes.Name = "chkPrintNotes"
        Me.chkPrintNotes.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintNotes.Properties.Appearance.Options.UseFont = True
        Me.chkPrintNotes.Properties.Caption = "Print layout notes"
        Me.chkPrintNotes.Size = New System.Drawing.Size(154, 20)
        Me.chkPrintNotes.TabIndex = 295
        '
        'chkPrintMaterialGroup
        '
        Me.chkPrintMaterialGroup.Location = New System.Drawing.Point(242, 229)
        Me.chkPrintMaterialGroup.Name = "chkPrintMaterialGroup"
        Me.chkPrintMaterialGroup.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintMaterialGroup.Properties.Appearance.Options.UseFont = True
        Me.chkPrintMaterialGroup.Properties.Caption = "Print material group"
        Me.chkPrintMaterialGroup.Size = New System.Drawing.Size(172, 20)
        Me.chkPrintMaterialGroup.TabIndex = 293
        '
        'chkPrintFoldline
        '
        Me.chkPrintFoldline.Location = New System.Drawing.Point(186, 40)
        Me.chkPrintFoldline.Name = "chkPrintFoldline"
        Me.chkPrintFoldline.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintFoldline.Properties.Appearance.Options.UseFont = True
        Me.chkPrintFoldline.Properties.Caption = "Print foldline text"
        Me.chkPrintFoldline.Size = New System.Drawing.Size(145, 20)
        Me.chkPrintFoldline.TabIndex = 292
        '
        'chkPrintName
        '
        Me.chkPrintName.Location = New System.Drawing.Point(54, 94)
        Me.chkPrintName.Name = "chkPrintName"
        Me.chkPrintName.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintName.Properties.Appearance.Options.UseFont = True
        Me.chkPrintName.Properties.Caption = "Print layout name"
        Me.chkPrintName.Size = New System.Drawing.Size(152, 20)
        Me.chkPrintName.TabIndex = 291
        '
        'chkPrintDate
        '
        Me.chkPrintDate.Location = New System.Drawing.Point(54, 121)
        Me.chkPrintDate.Name = "chkPrintDate"
        Me.chkPrintDate.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintDate.Properties.Appearance.Options.UseFont = True
        Me.chkPrintDate.Properties.Caption = "Print layout date"
        Me.chkPrintDate.Size = New System.Drawing.Size(142, 20)
        Me.chkPrintDate.TabIndex = 290
        '
        'chkPrintStripe
        '
        Me.chkPrintStripe.Location = New System.Drawing.Point(337, 40)
        Me.chkPrintStripe.Name = "chkPrintStripe"
        Me.chkPrintStripe.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintStripe.Properties.Appearance.Options.UseFont = True
        Me.chkPrintStripe.Properties.Caption = "Print stripe/plaid"
        Me.chkPrintStripe.Size = New System.Drawing.Size(154, 20)
        Me.chkPrintStripe.TabIndex = 289
        '
        'chkPrintMaterial
        '
        Me.chkPrintMaterial.Location = New System.Drawing.Point(242, 202)
        Me.chkPrintMaterial.Name = "chkPrintMaterial"
        Me.chkPrintMaterial.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintMaterial.Properties.Appearance.Options.UseFont = True
        Me.chkPrintMaterial.Properties.Caption = "Print material name"
        Me.chkPrintMaterial.Size = New System.Drawing.Size(172, 20)
        Me.chkPrintMaterial.TabIndex = 288
        '
        'chkPrintTotal
        '
        Me.chkPrintTotal.Location = New System.Drawing.Point(242, 175)
        Me.chkPrintTotal.Name = "chkPrintTotal"
        Me.chkPrintTotal.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintTotal.Properties.Appearance.Options.UseFont = True
        Me.chkPrintTotal.Properties.Caption = "Print total pieces placed"
        Me.chkPrintTotal.Size = New System.Drawing.Size(172, 20)
        Me.chkPrintTotal.TabIndex = 287
        '
        'chkPrintSizes
        '
        Me.chkPrintSizes.Location = New System.Drawing.Point(242, 122)
        Me.chkPrintSizes.Name = "chkPrintSizes"
        Me.chkPrintSizes.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintSizes.Properties.Appearance.Options.UseFont = True
        Me.chkPrintSizes.Properties.Caption = "Print size ranges"
        Me.chkPrintSizes.Size = New System.Drawing.Size(156, 20)
        Me.chkPrintSizes.TabIndex = 286
        '
        'chkPrintStyles
        '
        Me.chkPrintStyles.Location = New System.Drawing.Point(242, 95)
        Me.chkPrintStyles.Name = "chkPrintStyles"
        Me.chkPrintStyles.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintStyles.Properties.Appearance.Options.UseFont = True
        Me.chkPrintStyles.Properties.Caption = "Print style numbers"
        Me.chkPrintStyles.Size = New System.Drawing.Size(172, 20)
        Me.chkPrintStyles.TabIndex = 285
        '
        'chkPrintBottom
        '
        Me.chkPrintBottom.Location = New System.Drawing.Point(54, 256)
        Me.chkPrintBottom.Name = "chkPrintBottom"
        Me.chkPrintBottom.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintBottom.Properties.Appearance.Options.UseFont = True
        Me.chkPrintBottom.Properties.Caption = "Print bottom selvage"
        Me.chkPrintBottom.Size = New System.Drawing.Size(158, 20)
        Me.chkPrintBottom.TabIndex = 284
        '
        'chkPrintMarks
        '
        Me.chkPrintMarks.Location = New System.Drawing.Point(6, 14)
        Me.chkPrintMarks.Name = "chkPrintMarks"
        Me.chkPrintMarks.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintMarks.Properties.Appearance.Options.UseFont = True
        Me.chkPrintMarks.Properties.Caption = "Print registration marks and numbering"
        Me.chkPrintMarks.Size = New System.Drawing.Size(292, 20)
        Me.chkPrintMarks.TabIndex = 283
        '
        'chkPrintData
        '
        Me.chkPrintData.Location = New System.Drawing.Point(7, 64)
        Me.chkPrintData.Name = "chkPrintData"
        Me.chkPrintData.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintData.Properties.Appearance.Options.UseFont = True
        Me.chkPrintData.Properties.Caption = "Print Layout Data"
        Me.chkPrintData.Size = New System.Drawing.Size(178, 20)
        Me.chkPrintData.TabIndex = 282
        '
        'chkPrintLength
        '
        Me.chkPrintLength.Location = New System.Drawing.Point(54, 175)
        Me.chkPrintLength.Name = "chkPrintLength"
        Me.chkPrintLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintLength.Properties.Appearance.Options.UseFont = True
        Me.chkPrintLength.Properties.Caption = "Print layout length"
        Me.chkPrintLength.Size = New System.Drawing.Size(155, 20)
        Me.chkPrintLength.TabIndex = 282
        '
        'chkPrintTop
        '
        Me.chkPrintTop.Location = New System.Drawing.Point(54, 229)
        Me.chkPrintTop.Name = "chkPrintTop"
        Me.chkPrintTop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintTop.Properties.Appearance.Options.UseFont = True
        Me.chkPrintTop.Properties.Caption = "Print top selvage"
        Me.chkPrintTop.Size = New System.Drawing.Size(142, 20)
        Me.chkPrintTop.TabIndex = 282
        '
        'chkPrintSpread
        '
        Me.chkPrintSpread.Location = New System.Drawing.Point(54, 202)
        Me.chkPrintSpread.Name = "chkPrintSpread"
        Me.chkPrintSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintSpread.Properties.Appearance.Options.UseFont = True
        Me.chkPrintSpread.Properties.Caption = "Print spread type"
        Me.chkPrintSpread.Size = New System.Drawing.Size(142, 20)
        Me.chkPrintSpread.TabIndex = 282
        '
        'chkPrintWidth
        '
        Me.chkPrintWidth.Location = New System.Drawing.Point(54, 148)
        Me.chkPrintWidth.Name = "chkPrintWidth"
        Me.chkPrintWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintWidth.Properties.Appearance.Options.UseFont = True
        Me.chkPrintWidth.Properties.Caption = "Print layout width"
        Me.chkPrintWidth.Size = New System.Drawing.Size(142, 20)
        Me.chkPrintWidth.TabIndex = 282
        '
        'chkPrintClients
        '
        Me.chkPrintClients.Location = New System.Drawing.Point(242, 149)
        Me.chkPrintClients.Name = "chkPrintClients"
        Me.chkPrintClients.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintClients.Properties.Appearance.Options.UseFont = True
        Me.chkPrintClients.Properties.Caption = "Print client list"
        Me.chkPrintClients.Size = New System.Drawing.Size(136, 20)
        Me.chkPrintClients.TabIndex = 282
        '
        'chkPrintRect
        '
        Me.chkPrintRect.Location = New System.Drawing.Point(6, 39)
        Me.chkPrintRect.Name = "chkPrintRect"
        Me.chkPrintRect.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintRect.Properties.Appearance.Options.UseFont = True
        Me.chkPrintRect.Properties.Caption = "Print fabric rectangle"
        Me.chkPrintRect.Size = New System.Drawing.Size(174, 20)
        Me.chkPrintRect.TabIndex = 282
        '
        'fraTEChange
        '
        Me.fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        Me.fraTEChange.Appearance.Options.UseBackColor = True
        Me.fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTEChange.AppearanceCaption.Options.UseFont = True
        Me.fraTEChange.Controls.Add(Me.XtraScrollableControl29)
        Me.fraTEChange.Location = New System.Drawing.Point(14, 434)
        Me.fraTEChange.Name = "fraTEChange"
        Me.fraTEChange.Size = New System.Drawing.Size(520, 199)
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
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(516, 172)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'chkDefault
        '
        Me.chkDefault.Location = New System.Drawing.Point(19, 137)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDefault.Properties.Appearance.Options.UseFont = True
        Me.chkDefault.Properties.Caption = "Set text settings as default"
        Me.chkDefault.Size = New System.Drawing.Size(227, 20)
        Me.chkDefault.TabIndex = 169
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(222, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(2, 100)
        Me.LabelControl3.TabIndex = 110
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(340, 25)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(2, 100)
        Me.LabelControl2.TabIndex = 110
        '
        'optJustify2
        '
        Me.optJustify2.Location = New System.Drawing.Point(377, 97)
        Me.optJustify2.Name = "optJustify2"
        Me.optJustify2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify2.Properties.Appearance.Options.UseFont = True
        Me.optJustify2.Properties.Caption = "Center"
        Me.optJustify2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify2.Properties.RadioGroupIndex = 1
        Me.optJustify2.Size = New System.Drawing.Size(100, 20)
        Me.optJustify2.TabIndex = 114
        Me.optJustify2.TabStop = False
        Me.optJustify2.Tag = "2"
        '
        'cboColorEdit
        '
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(14, 89)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(155, 22)
        Me.cboColorEdit.TabIndex = 1
        '
        'optJustify1
        '
        Me.optJustify1.Location = New System.Drawing.Point(377, 65)
        Me.optJustify1.Name = "optJustify1"
        Me.optJustify1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify1.Properties.Appearance.Options.UseFont = True
        Me.optJustify1.Properties.Caption = "Right Justify"
        Me.optJustify1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify1.Properties.RadioGroupIndex = 1
        Me.optJustify1.Size = New System.Drawing.Size(103, 20)
        Me.optJustify1.TabIndex = 114
        Me.optJustify1.TabStop = False
        Me.optJustify1.Tag = "1"
        '
        'cboHeight
        '
        Me.cboHeight.Location = New System.Drawing.Point(253, 42)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeight.Properties.Appearance.Options.UseFont = True
        Me.cboHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHeight.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHeight.Size = New System.Drawing.Size(54, 22)
        Me.cboHeight.TabIndex = 117
        '
        'optJustify0
        '
        Me.optJustify0.EditValue = True
        Me.optJustify0.Location = New System.Drawing.Point(377, 33)
        Me.optJustify0.Name = "optJustify0"
        Me.optJustify0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optJustify0.Properties.Appearance.Options.UseFont = True
        Me.optJustify0.Properties.Caption = "Left Justify"
        Me.optJustify0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optJustify0.Properties.RadioGroupIndex = 1
        Me.optJustify0.Size = New System.Drawing.Size(100, 20)
        Me.optJustify0.TabIndex = 113
        Me.optJustify0.Tag = "0"
        '
        'cboFont
        '
        Me.cboFont.Location = New System.Drawing.Point(14, 39)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFont.Properties.Appearance.Options.UseFont = True
        Me.cboFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me._Label1_23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_23.Location = New System.Drawing.Point(20, 66)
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
        Me.lblNull3.Location = New System.Drawing.Point(250, 74)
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
        Me.lblNull2.Location = New System.Drawing.Point(250, 19)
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
        Me.lblNull1.Location = New System.Drawing.Point(18, 16)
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
        Me.txtRotation.Location = New System.Drawing.Point(253, 97)
        Me.txtRotation.Mandatory = False
        Me.txtRotation.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRotation.Name = "txtRotation"
        Me.txtRotation.NumericOnly = True
        Me.txtRotation.ReplaceApostrophe = False
        Me.txtRotation.ReplaceChar = False
        Me.txtRotation.Size = New System.Drawing.Size(54, 23)
        Me.txtRotation.TabIndex = 111
        Me.txtRotation.Text = "0"
        Me.txtRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnApply, Me.btnDone, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 21
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnApply, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Layout Data"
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
        Me.btnApply.Id = 10
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnApply.ItemAppearance.Normal.Options.UseFont = True
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Tag = ""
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
        Me.btnDone.Id = 12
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
        Me.BarDockControl1.Size = New System.Drawing.Size(601, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 689)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(601, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 640)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(601, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 640)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmPrintSettings
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 689)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraTEChange)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPrintSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Layout Data"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.chkPrintCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintMaterialGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintFoldline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintStripe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSizes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintStyles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintBottom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintMarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintClients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintRect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkPrintData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintWidth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintClients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintRect As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintSpread As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintTop As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintLength As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintMarks As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintStripe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintMaterial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintTotal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintSizes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintStyles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintBottom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintFoldline As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintMaterialGroup As DevExpress.XtraEditors.CheckEdit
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
    Public WithEvents _Label1_23 As System.Windows.Forms.Label
    Public WithEvents lblNull3 As System.Windows.Forms.Label
    Public WithEvents lblNull2 As System.Windows.Forms.Label
    Public WithEvents lblNull1 As System.Windows.Forms.Label
    Friend WithEvents txtRotation As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkPrintCompany As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnApply As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
