<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFullScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFullScreen))
        Me.CADSleeve = New CADEngine.NET.CADControl()
        Me.CADCollar = New CADEngine.NET.CADControl()
        Me.CADLower = New CADEngine.NET.CADControl()
        Me.CADPocket = New CADEngine.NET.CADControl()
        Me.CADTorso = New CADEngine.NET.CADControl()
        Me.CADFacing = New CADEngine.NET.CADControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.lblSave = New System.Windows.Forms.Label()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnChange = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAlign = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.btnMovePt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMeasAngle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMeasure = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUngroup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFlipV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFlipH = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConstPt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIntersect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnArc = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLine = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZoomWin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZoomAll = New DevExpress.XtraEditors.SimpleButton()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.pnlFullScreen = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.CADAll = New CADEngine.NET.CADControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnEscape = New DevExpress.XtraEditors.SimpleButton()
        Me.btnErase = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnEnter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPan = New DevExpress.XtraEditors.CheckButton()
        Me.btnSelect = New DevExpress.XtraEditors.CheckButton()
        Me.btnSpace = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnNumbers = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFullScreen.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        Me.SuspendLayout()
        '
        'CADSleeve
        '
        Me.CADSleeve.BackColor = System.Drawing.Color.White
        Me.CADSleeve.Location = New System.Drawing.Point(717, 235)
        Me.CADSleeve.Name = "CADSleeve"
        Me.CADSleeve.Size = New System.Drawing.Size(118, 83)
        Me.CADSleeve.TabIndex = 9
        '
        'CADCollar
        '
        Me.CADCollar.BackColor = System.Drawing.Color.White
        Me.CADCollar.Location = New System.Drawing.Point(455, 235)
        Me.CADCollar.Name = "CADCollar"
        Me.CADCollar.Size = New System.Drawing.Size(119, 83)
        Me.CADCollar.TabIndex = 8
        '
        'CADLower
        '
        Me.CADLower.BackColor = System.Drawing.Color.White
        Me.CADLower.Location = New System.Drawing.Point(581, 235)
        Me.CADLower.Name = "CADLower"
        Me.CADLower.Size = New System.Drawing.Size(114, 83)
        Me.CADLower.TabIndex = 7
        '
        'CADPocket
        '
        Me.CADPocket.BackColor = System.Drawing.Color.White
        Me.CADPocket.Location = New System.Drawing.Point(334, 232)
        Me.CADPocket.Name = "CADPocket"
        Me.CADPocket.Size = New System.Drawing.Size(114, 86)
        Me.CADPocket.TabIndex = 6
        '
        'CADTorso
        '
        Me.CADTorso.BackColor = System.Drawing.Color.White
        Me.CADTorso.Location = New System.Drawing.Point(209, 232)
        Me.CADTorso.Name = "CADTorso"
        Me.CADTorso.Size = New System.Drawing.Size(118, 86)
        Me.CADTorso.TabIndex = 10
        '
        'CADFacing
        '
        Me.CADFacing.BackColor = System.Drawing.Color.White
        Me.CADFacing.Location = New System.Drawing.Point(72, 232)
        Me.CADFacing.Name = "CADFacing"
        Me.CADFacing.Size = New System.Drawing.Size(119, 86)
        Me.CADFacing.TabIndex = 11
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.PanelControl1.Controls.Add(Me.lblSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(78, 88)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1576, 40)
        Me.PanelControl1.TabIndex = 15
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lblCmd)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 2)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(1572, 36)
        Me.XtraScrollableControl3.TabIndex = 5
        '
        'lblCmd
        '
        Me.lblCmd.AutoSize = True
        Me.lblCmd.BackColor = System.Drawing.Color.Transparent
        Me.lblCmd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmd.Location = New System.Drawing.Point(8, 9)
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(182, 14)
        Me.lblCmd.TabIndex = 3
        Me.lblCmd.Text = "Length of Selected Objects:"
        '
        'lblSave
        '
        Me.lblSave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSave.BackColor = System.Drawing.Color.Transparent
        Me.lblSave.Location = New System.Drawing.Point(1063, 12)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(83, 18)
        Me.lblSave.TabIndex = 4
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.btnChange)
        Me.XtraScrollableControl2.Controls.Add(Me.btnAlign)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.lblHeader)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMovePt)
        Me.XtraScrollableControl2.Controls.Add(Me.btnOpen)
        Me.XtraScrollableControl2.Controls.Add(Me.btnHelp)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMeasAngle)
        Me.XtraScrollableControl2.Controls.Add(Me.btnMeasure)
        Me.XtraScrollableControl2.Controls.Add(Me.btnUngroup)
        Me.XtraScrollableControl2.Controls.Add(Me.btnGroup)
        Me.XtraScrollableControl2.Controls.Add(Me.btnFlipV)
        Me.XtraScrollableControl2.Controls.Add(Me.btnFlipH)
        Me.XtraScrollableControl2.Controls.Add(Me.btnDone)
        Me.XtraScrollableControl2.Controls.Add(Me.btnConstPt)
        Me.XtraScrollableControl2.Controls.Add(Me.btnIntersect)
        Me.XtraScrollableControl2.Controls.Add(Me.btnArc)
        Me.XtraScrollableControl2.Controls.Add(Me.btnLine)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(78, 3)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(1576, 79)
        Me.XtraScrollableControl2.TabIndex = 157
        '
        'btnChange
        '
        Me.btnChange.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnChange.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Appearance.Options.UseBackColor = True
        Me.btnChange.Appearance.Options.UseFont = True
        Me.btnChange.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnChange.Image = CType(resources.GetObject("btnChange.Image"), System.Drawing.Image)
        Me.btnChange.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnChange.Location = New System.Drawing.Point(630, 15)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(56, 48)
        Me.btnChange.TabIndex = 347
        Me.btnChange.Text = "CH"
        Me.btnChange.ToolTip = "Change Object Properties"
        '
        'btnAlign
        '
        Me.btnAlign.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAlign.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlign.Appearance.Options.UseBackColor = True
        Me.btnAlign.Appearance.Options.UseFont = True
        Me.btnAlign.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnAlign.Image = CType(resources.GetObject("btnAlign.Image"), System.Drawing.Image)
        Me.btnAlign.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAlign.Location = New System.Drawing.Point(316, 15)
        Me.btnAlign.Name = "btnAlign"
        Me.btnAlign.Size = New System.Drawing.Size(56, 48)
        Me.btnAlign.TabIndex = 346
        Me.btnAlign.Text = "AL"
        Me.btnAlign.ToolTip = "Align"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(113, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(2, 48)
        Me.Label1.TabIndex = 338
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(6, 23)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(82, 33)
        Me.lblHeader.TabIndex = 336
        Me.lblHeader.Text = "Full Screen"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMovePt
        '
        Me.btnMovePt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMovePt.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMovePt.Appearance.Options.UseBackColor = True
        Me.btnMovePt.Appearance.Options.UseFont = True
        Me.btnMovePt.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMovePt.Image = CType(resources.GetObject("btnMovePt.Image"), System.Drawing.Image)
        Me.btnMovePt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMovePt.Location = New System.Drawing.Point(442, 15)
        Me.btnMovePt.Name = "btnMovePt"
        Me.btnMovePt.Size = New System.Drawing.Size(56, 48)
        Me.btnMovePt.TabIndex = 162
        Me.btnMovePt.Text = "MP"
        Me.btnMovePt.ToolTip = "Move Point"
        '
        'btnOpen
        '
        Me.btnOpen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Appearance.Options.UseBackColor = True
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnOpen.Location = New System.Drawing.Point(945, 15)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(56, 48)
        Me.btnOpen.TabIndex = 161
        Me.btnOpen.Text = "FO"
        Me.btnOpen.ToolTip = "Open File"
        '
        'btnHelp
        '
        Me.btnHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Appearance.Options.UseBackColor = True
        Me.btnHelp.Appearance.Options.UseFont = True
        Me.btnHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnHelp.Location = New System.Drawing.Point(1008, 15)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(56, 48)
        Me.btnHelp.TabIndex = 160
        Me.btnHelp.Text = "Help"
        '
        'btnMeasAngle
        '
        Me.btnMeasAngle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMeasAngle.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeasAngle.Appearance.Options.UseBackColor = True
        Me.btnMeasAngle.Appearance.Options.UseFont = True
        Me.btnMeasAngle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMeasAngle.Image = CType(resources.GetObject("btnMeasAngle.Image"), System.Drawing.Image)
        Me.btnMeasAngle.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMeasAngle.Location = New System.Drawing.Point(882, 15)
        Me.btnMeasAngle.Name = "btnMeasAngle"
        Me.btnMeasAngle.Size = New System.Drawing.Size(56, 48)
        Me.btnMeasAngle.TabIndex = 157
        Me.btnMeasAngle.Text = "MA"
        Me.btnMeasAngle.ToolTip = "Measure Angle"
        '
        'btnMeasure
        '
        Me.btnMeasure.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMeasure.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeasure.Appearance.Options.UseBackColor = True
        Me.btnMeasure.Appearance.Options.UseFont = True
        Me.btnMeasure.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMeasure.Image = CType(resources.GetObject("btnMeasure.Image"), System.Drawing.Image)
        Me.btnMeasure.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMeasure.Location = New System.Drawing.Point(819, 15)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.Size = New System.Drawing.Size(56, 48)
        Me.btnMeasure.TabIndex = 158
        Me.btnMeasure.Text = "MS"
        Me.btnMeasure.ToolTip = "Measure Distance"
        '
        'btnUngroup
        '
        Me.btnUngroup.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnUngroup.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUngroup.Appearance.Options.UseBackColor = True
        Me.btnUngroup.Appearance.Options.UseFont = True
        Me.btnUngroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnUngroup.Image = CType(resources.GetObject("btnUngroup.Image"), System.Drawing.Image)
        Me.btnUngroup.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUngroup.Location = New System.Drawing.Point(756, 15)
        Me.btnUngroup.Name = "btnUngroup"
        Me.btnUngroup.Size = New System.Drawing.Size(56, 48)
        Me.btnUngroup.TabIndex = 159
        Me.btnUngroup.Text = "GX"
        Me.btnUngroup.ToolTip = "Ungroup"
        '
        'btnGroup
        '
        Me.btnGroup.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnGroup.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroup.Appearance.Options.UseBackColor = True
        Me.btnGroup.Appearance.Options.UseFont = True
        Me.btnGroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnGroup.Image = CType(resources.GetObject("btnGroup.Image"), System.Drawing.Image)
        Me.btnGroup.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGroup.Location = New System.Drawing.Point(693, 15)
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.Size = New System.Drawing.Size(56, 48)
        Me.btnGroup.TabIndex = 156
        Me.btnGroup.Text = "GP"
        Me.btnGroup.ToolTip = "Group"
        '
        'btnFlipV
        '
        Me.btnFlipV.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFlipV.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlipV.Appearance.Options.UseBackColor = True
        Me.btnFlipV.Appearance.Options.UseFont = True
        Me.btnFlipV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFlipV.Image = CType(resources.GetObject("btnFlipV.Image"), System.Drawing.Image)
        Me.btnFlipV.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFlipV.Location = New System.Drawing.Point(568, 15)
        Me.btnFlipV.Name = "btnFlipV"
        Me.btnFlipV.Size = New System.Drawing.Size(56, 48)
        Me.btnFlipV.TabIndex = 155
        Me.btnFlipV.Text = "FV"
        Me.btnFlipV.ToolTip = "Flip Vertical"
        '
        'btnFlipH
        '
        Me.btnFlipH.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFlipH.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlipH.Appearance.Options.UseBackColor = True
        Me.btnFlipH.Appearance.Options.UseFont = True
        Me.btnFlipH.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFlipH.Image = CType(resources.GetObject("btnFlipH.Image"), System.Drawing.Image)
        Me.btnFlipH.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnFlipH.Location = New System.Drawing.Point(505, 15)
        Me.btnFlipH.Name = "btnFlipH"
        Me.btnFlipH.Size = New System.Drawing.Size(56, 48)
        Me.btnFlipH.TabIndex = 152
        Me.btnFlipH.Text = "FH"
        Me.btnFlipH.ToolTip = "Flip Horizontal"
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDone.Location = New System.Drawing.Point(1071, 15)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(56, 48)
        Me.btnDone.TabIndex = 129
        Me.btnDone.Text = "Done"
        '
        'btnConstPt
        '
        Me.btnConstPt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnConstPt.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConstPt.Appearance.Options.UseBackColor = True
        Me.btnConstPt.Appearance.Options.UseFont = True
        Me.btnConstPt.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnConstPt.Image = CType(resources.GetObject("btnConstPt.Image"), System.Drawing.Image)
        Me.btnConstPt.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnConstPt.Location = New System.Drawing.Point(379, 15)
        Me.btnConstPt.Name = "btnConstPt"
        Me.btnConstPt.Size = New System.Drawing.Size(56, 48)
        Me.btnConstPt.TabIndex = 125
        Me.btnConstPt.Text = "CP"
        Me.btnConstPt.ToolTip = "Construction Points"
        '
        'btnIntersect
        '
        Me.btnIntersect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnIntersect.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntersect.Appearance.Options.UseBackColor = True
        Me.btnIntersect.Appearance.Options.UseFont = True
        Me.btnIntersect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnIntersect.Image = CType(resources.GetObject("btnIntersect.Image"), System.Drawing.Image)
        Me.btnIntersect.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnIntersect.Location = New System.Drawing.Point(253, 15)
        Me.btnIntersect.Name = "btnIntersect"
        Me.btnIntersect.Size = New System.Drawing.Size(56, 48)
        Me.btnIntersect.TabIndex = 148
        Me.btnIntersect.Text = "IN"
        Me.btnIntersect.ToolTip = "Intersect"
        '
        'btnArc
        '
        Me.btnArc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnArc.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArc.Appearance.Options.UseBackColor = True
        Me.btnArc.Appearance.Options.UseFont = True
        Me.btnArc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnArc.Image = CType(resources.GetObject("btnArc.Image"), System.Drawing.Image)
        Me.btnArc.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnArc.Location = New System.Drawing.Point(190, 15)
        Me.btnArc.Name = "btnArc"
        Me.btnArc.Size = New System.Drawing.Size(56, 48)
        Me.btnArc.TabIndex = 150
        Me.btnArc.Text = "AR"
        Me.btnArc.ToolTip = "Arc"
        '
        'btnLine
        '
        Me.btnLine.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnLine.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLine.Appearance.Options.UseBackColor = True
        Me.btnLine.Appearance.Options.UseFont = True
        Me.btnLine.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnLine.Image = CType(resources.GetObject("btnLine.Image"), System.Drawing.Image)
        Me.btnLine.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLine.Location = New System.Drawing.Point(127, 15)
        Me.btnLine.Name = "btnLine"
        Me.btnLine.Size = New System.Drawing.Size(56, 48)
        Me.btnLine.TabIndex = 119
        Me.btnLine.Text = "LI"
        Me.btnLine.ToolTip = "Line"
        '
        'btnZoomWin
        '
        Me.btnZoomWin.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnZoomWin.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomWin.Appearance.Options.UseBackColor = True
        Me.btnZoomWin.Appearance.Options.UseFont = True
        Me.btnZoomWin.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnZoomWin.Image = CType(resources.GetObject("btnZoomWin.Image"), System.Drawing.Image)
        Me.btnZoomWin.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnZoomWin.Location = New System.Drawing.Point(8, 68)
        Me.btnZoomWin.Name = "btnZoomWin"
        Me.btnZoomWin.Size = New System.Drawing.Size(56, 48)
        Me.btnZoomWin.TabIndex = 153
        Me.btnZoomWin.Text = "ZW"
        Me.btnZoomWin.ToolTip = "Zoom Window"
        '
        'btnZoomAll
        '
        Me.btnZoomAll.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnZoomAll.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomAll.Appearance.Options.UseBackColor = True
        Me.btnZoomAll.Appearance.Options.UseFont = True
        Me.btnZoomAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnZoomAll.Image = CType(resources.GetObject("btnZoomAll.Image"), System.Drawing.Image)
        Me.btnZoomAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnZoomAll.Location = New System.Drawing.Point(6, 14)
        Me.btnZoomAll.Name = "btnZoomAll"
        Me.btnZoomAll.Size = New System.Drawing.Size(56, 48)
        Me.btnZoomAll.TabIndex = 154
        Me.btnZoomAll.Text = "ZA"
        Me.btnZoomAll.ToolTip = "Zoom All"
        '
        'picIcon
        '
        Me.picIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(8, 15)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(56, 48)
        Me.picIcon.TabIndex = 337
        Me.picIcon.TabStop = False
        '
        'pnlFullScreen
        '
        Me.pnlFullScreen.ColumnCount = 2
        Me.pnlFullScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.pnlFullScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl4, 0, 0)
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl2, 1, 0)
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl1, 1, 2)
        Me.pnlFullScreen.Controls.Add(Me.PanelControl1, 1, 1)
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl5, 0, 2)
        Me.pnlFullScreen.Controls.Add(Me.XtraScrollableControl7, 0, 1)
        Me.pnlFullScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFullScreen.Location = New System.Drawing.Point(0, 0)
        Me.pnlFullScreen.Name = "pnlFullScreen"
        Me.pnlFullScreen.RowCount = 1
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 482.0!))
        Me.pnlFullScreen.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.pnlFullScreen.Size = New System.Drawing.Size(1657, 707)
        Me.pnlFullScreen.TabIndex = 158
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Controls.Add(Me.picIcon)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(3, 3)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(69, 79)
        Me.XtraScrollableControl4.TabIndex = 348
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.CADAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(78, 134)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1576, 570)
        Me.XtraScrollableControl1.TabIndex = 18
        '
        'CADAll
        '
        Me.CADAll.BackColor = System.Drawing.Color.White
        Me.CADAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CADAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CADAll.Location = New System.Drawing.Point(0, 0)
        Me.CADAll.Name = "CADAll"
        Me.CADAll.Size = New System.Drawing.Size(1576, 570)
        Me.CADAll.TabIndex = 10
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.btnEscape)
        Me.XtraScrollableControl5.Controls.Add(Me.btnErase)
        Me.XtraScrollableControl5.Controls.Add(Me.Label2)
        Me.XtraScrollableControl5.Controls.Add(Me.btnEnter)
        Me.XtraScrollableControl5.Controls.Add(Me.btnPan)
        Me.XtraScrollableControl5.Controls.Add(Me.btnSelect)
        Me.XtraScrollableControl5.Controls.Add(Me.btnSpace)
        Me.XtraScrollableControl5.Controls.Add(Me.btnZoomAll)
        Me.XtraScrollableControl5.Controls.Add(Me.btnZoomWin)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(3, 134)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(69, 570)
        Me.XtraScrollableControl5.TabIndex = 349
        '
        'btnEscape
        '
        Me.btnEscape.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnEscape.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscape.Appearance.Options.UseBackColor = True
        Me.btnEscape.Appearance.Options.UseFont = True
        Me.btnEscape.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnEscape.Image = CType(resources.GetObject("btnEscape.Image"), System.Drawing.Image)
        Me.btnEscape.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEscape.Location = New System.Drawing.Point(6, 145)
        Me.btnEscape.Name = "btnEscape"
        Me.btnEscape.Size = New System.Drawing.Size(56, 48)
        Me.btnEscape.TabIndex = 357
        Me.btnEscape.Text = "ESC"
        '
        'btnErase
        '
        Me.btnErase.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnErase.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErase.Appearance.Options.UseBackColor = True
        Me.btnErase.Appearance.Options.UseFont = True
        Me.btnErase.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnErase.Image = CType(resources.GetObject("btnErase.Image"), System.Drawing.Image)
        Me.btnErase.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnErase.Location = New System.Drawing.Point(6, 361)
        Me.btnErase.Name = "btnErase"
        Me.btnErase.Size = New System.Drawing.Size(56, 48)
        Me.btnErase.TabIndex = 356
        Me.btnErase.Text = "Erase"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(48, 2)
        Me.Label2.TabIndex = 338
        '
        'btnEnter
        '
        Me.btnEnter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnEnter.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Appearance.Options.UseBackColor = True
        Me.btnEnter.Appearance.Options.UseFont = True
        Me.btnEnter.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnEnter.Image = CType(resources.GetObject("btnEnter.Image"), System.Drawing.Image)
        Me.btnEnter.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEnter.Location = New System.Drawing.Point(6, 415)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(56, 48)
        Me.btnEnter.TabIndex = 355
        Me.btnEnter.Text = "Enter"
        '
        'btnPan
        '
        Me.btnPan.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPan.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPan.Appearance.Options.UseBackColor = True
        Me.btnPan.Appearance.Options.UseFont = True
        Me.btnPan.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnPan.Image = CType(resources.GetObject("btnPan.Image"), System.Drawing.Image)
        Me.btnPan.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPan.Location = New System.Drawing.Point(6, 253)
        Me.btnPan.Name = "btnPan"
        Me.btnPan.Size = New System.Drawing.Size(56, 48)
        Me.btnPan.TabIndex = 354
        Me.btnPan.Text = "Pan"
        '
        'btnSelect
        '
        Me.btnSelect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSelect.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Appearance.Options.UseBackColor = True
        Me.btnSelect.Appearance.Options.UseFont = True
        Me.btnSelect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSelect.Location = New System.Drawing.Point(6, 199)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(56, 48)
        Me.btnSelect.TabIndex = 353
        Me.btnSelect.Text = "Select"
        '
        'btnSpace
        '
        Me.btnSpace.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSpace.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.Appearance.Options.UseBackColor = True
        Me.btnSpace.Appearance.Options.UseFont = True
        Me.btnSpace.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnSpace.Image = CType(resources.GetObject("btnSpace.Image"), System.Drawing.Image)
        Me.btnSpace.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSpace.Location = New System.Drawing.Point(6, 307)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(56, 48)
        Me.btnSpace.TabIndex = 352
        Me.btnSpace.Text = "SPC"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.btnNumbers)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(3, 88)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(69, 40)
        Me.XtraScrollableControl7.TabIndex = 351
        '
        'btnNumbers
        '
        Me.btnNumbers.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNumbers.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNumbers.Appearance.Options.UseBackColor = True
        Me.btnNumbers.Appearance.Options.UseFont = True
        Me.btnNumbers.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNumbers.Image = CType(resources.GetObject("btnNumbers.Image"), System.Drawing.Image)
        Me.btnNumbers.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNumbers.Location = New System.Drawing.Point(13, 3)
        Me.btnNumbers.Name = "btnNumbers"
        Me.btnNumbers.Size = New System.Drawing.Size(37, 32)
        Me.btnNumbers.TabIndex = 358
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(4, 6)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(48, 48)
        Me.SimpleButton2.TabIndex = 119
        Me.SimpleButton2.Text = "LI"
        '
        'frmFullScreen
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1657, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFullScreen)
        Me.Controls.Add(Me.CADSleeve)
        Me.Controls.Add(Me.CADCollar)
        Me.Controls.Add(Me.CADLower)
        Me.Controls.Add(Me.CADFacing)
        Me.Controls.Add(Me.CADTorso)
        Me.Controls.Add(Me.CADPocket)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmFullScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Full Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFullScreen.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CADSleeve As CADEngine.NET.CADControl
    Friend WithEvents CADCollar As CADEngine.NET.CADControl
    Friend WithEvents CADLower As CADEngine.NET.CADControl
    Friend WithEvents CADPocket As CADEngine.NET.CADControl
    Friend WithEvents CADTorso As CADEngine.NET.CADControl
    Friend WithEvents CADFacing As CADEngine.NET.CADControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCmd As System.Windows.Forms.Label
    Friend WithEvents lblSave As System.Windows.Forms.Label
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMeasAngle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMeasure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUngroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZoomWin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZoomAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFlipV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFlipH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConstPt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIntersect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnArc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlFullScreen As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMovePt As DevExpress.XtraEditors.SimpleButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents btnAlign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChange As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents CADAll As CADEngine.NET.CADControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnEscape As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnErase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPan As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnSelect As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnSpace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnNumbers As DevExpress.XtraEditors.SimpleButton
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
