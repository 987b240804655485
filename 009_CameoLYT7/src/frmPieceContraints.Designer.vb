<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPieceContraints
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPieceContraints))
        Me.chkAllowMirror = New DevExpress.XtraEditors.CheckEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkAllowMove = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMoveAmount = New FocusedTextBox.FocusedTextBox()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optRotateAngle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRotateAngle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRotateAngle0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowFlipV = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowCopy = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowTilt = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowScale = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowRotate = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowFlipH = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowFlip = New DevExpress.XtraEditors.CheckEdit()
        Me.txtVertScale = New FocusedTextBox.FocusedTextBox()
        Me.txtHorzScale = New FocusedTextBox.FocusedTextBox()
        Me.txtMaxTilt = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.Label7 = New System.Windows.Forms.Label()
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
        CType(Me.chkAllowMirror.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowMove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRotateAngle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRotateAngle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRotateAngle0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowFlipV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowCopy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowTilt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowScale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowRotate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowFlipH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowFlip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkAllowMirror
        '
        Me.chkAllowMirror.Location = New System.Drawing.Point(49, 357)
        Me.chkAllowMirror.Name = "chkAllowMirror"
        Me.chkAllowMirror.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowMirror.Properties.Appearance.Options.UseFont = True
        Me.chkAllowMirror.Properties.Caption = "Allow Mirror"
        Me.chkAllowMirror.Size = New System.Drawing.Size(129, 20)
        Me.chkAllowMirror.TabIndex = 288
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(252, 342)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 285
        Me.Label6.Text = "Move Amount:"
        '
        'chkAllowMove
        '
        Me.chkAllowMove.Location = New System.Drawing.Point(240, 308)
        Me.chkAllowMove.Name = "chkAllowMove"
        Me.chkAllowMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowMove.Properties.Appearance.Options.UseFont = True
        Me.chkAllowMove.Properties.Caption = "Allow Move"
        Me.chkAllowMove.Size = New System.Drawing.Size(108, 20)
        Me.chkAllowMove.TabIndex = 286
        '
        'txtMoveAmount
        '
        Me.txtMoveAmount.AcceptsReturn = True
        Me.txtMoveAmount.CharacterOnly = False
        Me.txtMoveAmount.Enabled = False
        Me.txtMoveAmount.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMoveAmount.EnterKey = False
        Me.txtMoveAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMoveAmount.Location = New System.Drawing.Point(357, 339)
        Me.txtMoveAmount.Mandatory = False
        Me.txtMoveAmount.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMoveAmount.Name = "txtMoveAmount"
        Me.txtMoveAmount.NumericOnly = True
        Me.txtMoveAmount.ReplaceApostrophe = False
        Me.txtMoveAmount.ReplaceChar = False
        Me.txtMoveAmount.Size = New System.Drawing.Size(52, 23)
        Me.txtMoveAmount.TabIndex = 284
        Me.txtMoveAmount.Text = ".1"
        Me.txtMoveAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUnits.Location = New System.Drawing.Point(415, 342)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(19, 16)
        Me.lblUnits.TabIndex = 283
        Me.lblUnits.Text = "in"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(416, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = "deg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(416, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 16)
        Me.Label4.TabIndex = 283
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(416, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 16)
        Me.Label3.TabIndex = 283
        Me.Label3.Text = "%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(252, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 16)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Vert Scale:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(252, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Horz Scale:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(252, 247)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 16)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Max Tilt:"
        '
        'optRotateAngle2
        '
        Me.optRotateAngle2.Enabled = False
        Me.optRotateAngle2.Location = New System.Drawing.Point(62, 266)
        Me.optRotateAngle2.Name = "optRotateAngle2"
        Me.optRotateAngle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRotateAngle2.Properties.Appearance.Options.UseFont = True
        Me.optRotateAngle2.Properties.Caption = "180 degrees"
        Me.optRotateAngle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRotateAngle2.Properties.RadioGroupIndex = 2
        Me.optRotateAngle2.Size = New System.Drawing.Size(121, 20)
        Me.optRotateAngle2.TabIndex = 282
        Me.optRotateAngle2.TabStop = False
        Me.optRotateAngle2.Tag = "2"
        '
        'optRotateAngle1
        '
        Me.optRotateAngle1.Enabled = False
        Me.optRotateAngle1.Location = New System.Drawing.Point(62, 240)
        Me.optRotateAngle1.Name = "optRotateAngle1"
        Me.optRotateAngle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRotateAngle1.Properties.Appearance.Options.UseFont = True
        Me.optRotateAngle1.Properties.Caption = "90 degrees"
        Me.optRotateAngle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRotateAngle1.Properties.RadioGroupIndex = 2
        Me.optRotateAngle1.Size = New System.Drawing.Size(126, 20)
        Me.optRotateAngle1.TabIndex = 282
        Me.optRotateAngle1.TabStop = False
        Me.optRotateAngle1.Tag = "1"
        '
        'optRotateAngle0
        '
        Me.optRotateAngle0.Enabled = False
        Me.optRotateAngle0.Location = New System.Drawing.Point(62, 215)
        Me.optRotateAngle0.Name = "optRotateAngle0"
        Me.optRotateAngle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRotateAngle0.Properties.Appearance.Options.UseFont = True
        Me.optRotateAngle0.Properties.Caption = "45 degrees"
        Me.optRotateAngle0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRotateAngle0.Properties.RadioGroupIndex = 2
        Me.optRotateAngle0.Size = New System.Drawing.Size(126, 20)
        Me.optRotateAngle0.TabIndex = 282
        Me.optRotateAngle0.TabStop = False
        Me.optRotateAngle0.Tag = "0"
        '
        'chkAllowFlipV
        '
        Me.chkAllowFlipV.Enabled = False
        Me.chkAllowFlipV.Location = New System.Drawing.Point(65, 135)
        Me.chkAllowFlipV.Name = "chkAllowFlipV"
        Me.chkAllowFlipV.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowFlipV.Properties.Appearance.Options.UseFont = True
        Me.chkAllowFlipV.Properties.Caption = "Vertical"
        Me.chkAllowFlipV.Size = New System.Drawing.Size(113, 20)
        Me.chkAllowFlipV.TabIndex = 282
        '
        'chkAllowCopy
        '
        Me.chkAllowCopy.Location = New System.Drawing.Point(49, 312)
        Me.chkAllowCopy.Name = "chkAllowCopy"
        Me.chkAllowCopy.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowCopy.Properties.Appearance.Options.UseFont = True
        Me.chkAllowCopy.Properties.Caption = "Allow Copies"
        Me.chkAllowCopy.Size = New System.Drawing.Size(149, 20)
        Me.chkAllowCopy.TabIndex = 282
        '
        'chkAllowTilt
        '
        Me.chkAllowTilt.Location = New System.Drawing.Point(239, 215)
        Me.chkAllowTilt.Name = "chkAllowTilt"
        Me.chkAllowTilt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowTilt.Properties.Appearance.Options.UseFont = True
        Me.chkAllowTilt.Properties.Caption = "Allow Tilt"
        Me.chkAllowTilt.Size = New System.Drawing.Size(96, 20)
        Me.chkAllowTilt.TabIndex = 282
        '
        'chkAllowScale
        '
        Me.chkAllowScale.Location = New System.Drawing.Point(239, 80)
        Me.chkAllowScale.Name = "chkAllowScale"
        Me.chkAllowScale.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowScale.Properties.Appearance.Options.UseFont = True
        Me.chkAllowScale.Properties.Caption = "Allow Scale"
        Me.chkAllowScale.Size = New System.Drawing.Size(96, 20)
        Me.chkAllowScale.TabIndex = 282
        '
        'chkAllowRotate
        '
        Me.chkAllowRotate.Location = New System.Drawing.Point(49, 180)
        Me.chkAllowRotate.Name = "chkAllowRotate"
        Me.chkAllowRotate.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowRotate.Properties.Appearance.Options.UseFont = True
        Me.chkAllowRotate.Properties.Caption = "Allow Rotate"
        Me.chkAllowRotate.Size = New System.Drawing.Size(139, 20)
        Me.chkAllowRotate.TabIndex = 282
        '
        'chkAllowFlipH
        '
        Me.chkAllowFlipH.Enabled = False
        Me.chkAllowFlipH.Location = New System.Drawing.Point(65, 110)
        Me.chkAllowFlipH.Name = "chkAllowFlipH"
        Me.chkAllowFlipH.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowFlipH.Properties.Appearance.Options.UseFont = True
        Me.chkAllowFlipH.Properties.Caption = "Horizontal"
        Me.chkAllowFlipH.Size = New System.Drawing.Size(113, 20)
        Me.chkAllowFlipH.TabIndex = 282
        '
        'chkAllowFlip
        '
        Me.chkAllowFlip.Location = New System.Drawing.Point(49, 80)
        Me.chkAllowFlip.Name = "chkAllowFlip"
        Me.chkAllowFlip.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowFlip.Properties.Appearance.Options.UseFont = True
        Me.chkAllowFlip.Properties.Caption = "Allow Flip"
        Me.chkAllowFlip.Size = New System.Drawing.Size(96, 20)
        Me.chkAllowFlip.TabIndex = 282
        '
        'txtVertScale
        '
        Me.txtVertScale.AcceptsReturn = True
        Me.txtVertScale.CharacterOnly = False
        Me.txtVertScale.Enabled = False
        Me.txtVertScale.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtVertScale.EnterKey = False
        Me.txtVertScale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVertScale.Location = New System.Drawing.Point(358, 142)
        Me.txtVertScale.Mandatory = False
        Me.txtVertScale.MandatoryColor = System.Drawing.Color.Empty
        Me.txtVertScale.Name = "txtVertScale"
        Me.txtVertScale.NumericOnly = True
        Me.txtVertScale.ReplaceApostrophe = False
        Me.txtVertScale.ReplaceChar = False
        Me.txtVertScale.Size = New System.Drawing.Size(52, 23)
        Me.txtVertScale.TabIndex = 117
        Me.txtVertScale.Text = "1"
        Me.txtVertScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHorzScale
        '
        Me.txtHorzScale.AcceptsReturn = True
        Me.txtHorzScale.CharacterOnly = False
        Me.txtHorzScale.Enabled = False
        Me.txtHorzScale.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtHorzScale.EnterKey = False
        Me.txtHorzScale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHorzScale.Location = New System.Drawing.Point(358, 110)
        Me.txtHorzScale.Mandatory = False
        Me.txtHorzScale.MandatoryColor = System.Drawing.Color.Empty
        Me.txtHorzScale.Name = "txtHorzScale"
        Me.txtHorzScale.NumericOnly = True
        Me.txtHorzScale.ReplaceApostrophe = False
        Me.txtHorzScale.ReplaceChar = False
        Me.txtHorzScale.Size = New System.Drawing.Size(52, 23)
        Me.txtHorzScale.TabIndex = 117
        Me.txtHorzScale.Text = "1"
        Me.txtHorzScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxTilt
        '
        Me.txtMaxTilt.AcceptsReturn = True
        Me.txtMaxTilt.CharacterOnly = False
        Me.txtMaxTilt.Enabled = False
        Me.txtMaxTilt.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMaxTilt.EnterKey = False
        Me.txtMaxTilt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxTilt.Location = New System.Drawing.Point(358, 244)
        Me.txtMaxTilt.Mandatory = False
        Me.txtMaxTilt.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMaxTilt.Name = "txtMaxTilt"
        Me.txtMaxTilt.NumericOnly = True
        Me.txtMaxTilt.ReplaceApostrophe = False
        Me.txtMaxTilt.ReplaceChar = False
        Me.txtMaxTilt.Size = New System.Drawing.Size(52, 23)
        Me.txtMaxTilt.TabIndex = 117
        Me.txtMaxTilt.Text = "3"
        Me.txtMaxTilt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(58, 168)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(125, 2)
        Me.LabelControl3.TabIndex = 110
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(58, 342)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(125, 2)
        Me.LabelControl2.TabIndex = 110
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(58, 300)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(125, 2)
        Me.LabelControl6.TabIndex = 110
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(243, 192)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(150, 2)
        Me.LabelControl1.TabIndex = 110
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(242, 289)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(150, 2)
        Me.LabelControl5.TabIndex = 110
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(209, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(2, 260)
        Me.Label7.TabIndex = 419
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
        Me.lblScreen.Caption = "Constraints"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(506, 49)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 460)
        Me.BarDockControl2.Manager = Me.barTools
        Me.BarDockControl2.Size = New System.Drawing.Size(506, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 49)
        Me.BarDockControl3.Manager = Me.barTools
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 411)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(506, 49)
        Me.BarDockControl4.Manager = Me.barTools
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 411)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmPieceContraints
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkAllowMirror)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkAllowMove)
        Me.Controls.Add(Me.txtMoveAmount)
        Me.Controls.Add(Me.lblUnits)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkAllowRotate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.optRotateAngle2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.optRotateAngle1)
        Me.Controls.Add(Me.txtMaxTilt)
        Me.Controls.Add(Me.optRotateAngle0)
        Me.Controls.Add(Me.txtHorzScale)
        Me.Controls.Add(Me.chkAllowFlipV)
        Me.Controls.Add(Me.txtVertScale)
        Me.Controls.Add(Me.chkAllowCopy)
        Me.Controls.Add(Me.chkAllowFlip)
        Me.Controls.Add(Me.chkAllowTilt)
        Me.Controls.Add(Me.chkAllowFlipH)
        Me.Controls.Add(Me.chkAllowScale)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPieceContraints"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Constraints Setup"
        CType(Me.chkAllowMirror.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowMove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRotateAngle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRotateAngle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRotateAngle0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowFlipV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowCopy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowTilt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowScale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowRotate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowFlipH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowFlip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents optRotateAngle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optRotateAngle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optRotateAngle0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowFlipV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowRotate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowFlipH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowFlip As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMaxTilt As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAllowScale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtVertScale As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtHorzScale As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAllowTilt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowCopy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkAllowMove As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMoveAmount As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents chkAllowMirror As DevExpress.XtraEditors.CheckEdit
    Public WithEvents Label7 As System.Windows.Forms.Label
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
