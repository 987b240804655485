<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem()
        Me.chkWildCut = New DevExpress.XtraEditors.CheckEdit()
        Me.chkZeroEase = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbArmhole = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBStrapOffset = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBraBand = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBraHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbExtension = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfExtension = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbChestEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCollar = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCrotchEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbDartOverride = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFStrapOffset = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipShape = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbKneeDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbKneeWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLowWaist = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbNeckPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbNeckWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantAnkle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantAnkleHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantBermuda = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantBermudaHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantCapri = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantCapriHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantFlare = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantHemMove = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantKnee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantKneeHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantShorts = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPantShortsHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktBag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktOpen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathBlouse = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathFloor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathKnee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathMaxi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathMidi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSheathMini = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellKneeDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellKneeWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellPantHemCir = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellPantLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellSleeveHemCir = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShellSleeveLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShoulderHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShoulderLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShoulderPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSideArmPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSideHipPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSideWaistPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSkirtFloor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSkirtKnee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSkirtMaxi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSkirtMidi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSkirtMini = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveCapHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveCuffLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveCuffWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveElbowCir = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveElbowDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveElbowHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveElbowLen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveHemWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveShortHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveShortLen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveThreeHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveThreeQtrLen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveWristHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSleeveWristLen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSsDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSsMove = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbStrapWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbTummyAdj = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbUnderarmHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWaistEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optBraShape0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPantLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPantLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPantLength3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPantLength4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPantLength5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSheathLength6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSlvLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSlvLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSlvLength3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSlvLength4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.rtfEdit = New DevExpress.XtraRichEdit.RichEditControl()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seBPantLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seBPantUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFPantLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFPantUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.lblChestEase = New System.Windows.Forms.Label()
        Me.lblWaistEase = New System.Windows.Forms.Label()
        Me.lblHipEase = New System.Windows.Forms.Label()
        Me.lblCrotchEase = New System.Windows.Forms.Label()
        Me.lblSideArmPoint = New System.Windows.Forms.Label()
        Me.lblSideWaistPoint = New System.Windows.Forms.Label()
        Me.lblSideHipPoint = New System.Windows.Forms.Label()
        Me.lblArmhole = New System.Windows.Forms.Label()
        Me.lblShoulderHeight = New System.Windows.Forms.Label()
        Me.lblShoulderLength = New System.Windows.Forms.Label()
        Me.lblShoulderPoint = New System.Windows.Forms.Label()
        Me.lblTummyAdj = New System.Windows.Forms.Label()
        Me.lblFNeckDepth = New System.Windows.Forms.Label()
        Me.lblBNeckDepth = New System.Windows.Forms.Label()
        Me.lblNeckWidth = New System.Windows.Forms.Label()
        Me.lblNeckPoint = New System.Windows.Forms.Label()
        Me.lblDartOverride = New System.Windows.Forms.Label()
        Me.lblSsMove = New System.Windows.Forms.Label()
        Me.lblPantHemMove = New System.Windows.Forms.Label()
        Me.lblCfDrop = New System.Windows.Forms.Label()
        Me.lblCbDrop = New System.Windows.Forms.Label()
        Me.lblSsDrop = New System.Windows.Forms.Label()
        Me.lblFCrotchExt = New System.Windows.Forms.Label()
        Me.lblBCrotchExt = New System.Windows.Forms.Label()
        Me.lblLowWaist = New System.Windows.Forms.Label()
        Me.lblHipShape = New System.Windows.Forms.Label()
        Me.lblHipDepth = New System.Windows.Forms.Label()
        Me.lblseFArmUpDown = New System.Windows.Forms.Label()
        Me.lblseFArmLeftRight = New System.Windows.Forms.Label()
        Me.lblseBArmUpDown = New System.Windows.Forms.Label()
        Me.lblseBArmLeftRight = New System.Windows.Forms.Label()
        Me.lblseFPantUpDown = New System.Windows.Forms.Label()
        Me.lblseFPantLeftRight = New System.Windows.Forms.Label()
        Me.lblseBPantUpDown = New System.Windows.Forms.Label()
        Me.lblseBPantLeftRight = New System.Windows.Forms.Label()
        Me.lblShellLength = New System.Windows.Forms.Label()
        Me.lblShellSleeveLength = New System.Windows.Forms.Label()
        Me.lblShellSleeveHemCir = New System.Windows.Forms.Label()
        Me.lblShellKneeWidth = New System.Windows.Forms.Label()
        Me.lblShellKneeDepth = New System.Windows.Forms.Label()
        Me.lblShellPantLength = New System.Windows.Forms.Label()
        Me.lblShellPantHemCir = New System.Windows.Forms.Label()
        Me.lblSeams = New System.Windows.Forms.Label()
        Me.lblHem = New System.Windows.Forms.Label()
        Me.lblCfExtension = New System.Windows.Forms.Label()
        Me.lblCbExtension = New System.Windows.Forms.Label()
        Me.lblKneeDepth = New System.Windows.Forms.Label()
        Me.lblKneeWidth = New System.Windows.Forms.Label()
        Me.lblPantFlare = New System.Windows.Forms.Label()
        Me.lblSleeveCapHeight = New System.Windows.Forms.Label()
        Me.lblSleeveCuffLength = New System.Windows.Forms.Label()
        Me.lblSleeveCuffWidth = New System.Windows.Forms.Label()
        Me.lblSleeveElbowCir = New System.Windows.Forms.Label()
        Me.lblSleeveElbowDepth = New System.Windows.Forms.Label()
        Me.lblSleeveHemWidth = New System.Windows.Forms.Label()
        Me.lblCollar = New System.Windows.Forms.Label()
        Me.lblPktOpen = New System.Windows.Forms.Label()
        Me.lblPktDepth = New System.Windows.Forms.Label()
        Me.lblPktBag = New System.Windows.Forms.Label()
        Me.lblBraHeight = New System.Windows.Forms.Label()
        Me.lblUnderarmHeight = New System.Windows.Forms.Label()
        Me.lblCfHeight = New System.Windows.Forms.Label()
        Me.lblCfWidth = New System.Windows.Forms.Label()
        Me.lblCbHeight = New System.Windows.Forms.Label()
        Me.lblBraBand = New System.Windows.Forms.Label()
        Me.lblFStrapOffset = New System.Windows.Forms.Label()
        Me.lblBStrapOffset = New System.Windows.Forms.Label()
        Me.lblStrapWidth = New System.Windows.Forms.Label()
        Me.lblCrotchWidth = New System.Windows.Forms.Label()
        Me.lblSheathBlouse = New System.Windows.Forms.Label()
        Me.lblSheathMini = New System.Windows.Forms.Label()
        Me.lblSheathKnee = New System.Windows.Forms.Label()
        Me.lblSheathMidi = New System.Windows.Forms.Label()
        Me.lblSheathMaxi = New System.Windows.Forms.Label()
        Me.lblSheathFloor = New System.Windows.Forms.Label()
        Me.lblSkirtMini = New System.Windows.Forms.Label()
        Me.lblSkirtKnee = New System.Windows.Forms.Label()
        Me.lblSkirtMidi = New System.Windows.Forms.Label()
        Me.lblSkirtMaxi = New System.Windows.Forms.Label()
        Me.lblSkirtFloor = New System.Windows.Forms.Label()
        Me.lblSleeveShortLen = New System.Windows.Forms.Label()
        Me.lblSleeveShortHem = New System.Windows.Forms.Label()
        Me.lblSleeveElbowLen = New System.Windows.Forms.Label()
        Me.lblSleeveElbowHem = New System.Windows.Forms.Label()
        Me.lblSleeveThreeQtrLen = New System.Windows.Forms.Label()
        Me.lblSleeveThreeHem = New System.Windows.Forms.Label()
        Me.lblSleeveWristLen = New System.Windows.Forms.Label()
        Me.lblSleeveWristHem = New System.Windows.Forms.Label()
        Me.lblPantShorts = New System.Windows.Forms.Label()
        Me.lblPantShortsHem = New System.Windows.Forms.Label()
        Me.lblPantBermuda = New System.Windows.Forms.Label()
        Me.lblPantBermudaHem = New System.Windows.Forms.Label()
        Me.lblPantKnee = New System.Windows.Forms.Label()
        Me.lblPantKneeHem = New System.Windows.Forms.Label()
        Me.lblPantCapri = New System.Windows.Forms.Label()
        Me.lblPantCapriHem = New System.Windows.Forms.Label()
        Me.lblPantAnkle = New System.Windows.Forms.Label()
        Me.lblPantAnkleHem = New System.Windows.Forms.Label()
        Me.lblWaistFit1 = New System.Windows.Forms.Label()
        Me.lblBraShape0 = New System.Windows.Forms.Label()
        Me.lblSheathLength1 = New System.Windows.Forms.Label()
        Me.lblSkirtLength1 = New System.Windows.Forms.Label()
        Me.lblSlvLength1 = New System.Windows.Forms.Label()
        Me.lblPantLength1 = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.lblEdit = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkWildCut
        '
        Me.chkWildCut.Location = New System.Drawing.Point(176, 313)
        Me.chkWildCut.Name = "chkWildCut"
        Me.chkWildCut.Size = New System.Drawing.Size(140, 22)
        Me.chkWildCut.TabIndex = 30
        Me.chkWildCut.Properties.Caption = "Wild Cut"
        '
        'chkZeroEase
        '
        Me.chkZeroEase.Location = New System.Drawing.Point(12, 313)
        Me.chkZeroEase.Name = "chkZeroEase"
        Me.chkZeroEase.Size = New System.Drawing.Size(140, 22)
        Me.chkZeroEase.TabIndex = 29
        Me.chkZeroEase.Properties.Caption = "Zero Ease"
        '
        'cmbArmhole
        '
        Me.cmbArmhole.Location = New System.Drawing.Point(466, 103)
        Me.cmbArmhole.Name = "cmbArmhole"
        Me.cmbArmhole.Size = New System.Drawing.Size(90, 22)
        Me.cmbArmhole.TabIndex = 9
        '
        'cmbBCrotchExt
        '
        Me.cmbBCrotchExt.Location = New System.Drawing.Point(750, 253)
        Me.cmbBCrotchExt.Name = "cmbBCrotchExt"
        Me.cmbBCrotchExt.Size = New System.Drawing.Size(90, 22)
        Me.cmbBCrotchExt.TabIndex = 25
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(466, 163)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbBNeckDepth.TabIndex = 15
        '
        'cmbBStrapOffset
        '
        Me.cmbBStrapOffset.Location = New System.Drawing.Point(182, 733)
        Me.cmbBStrapOffset.Name = "cmbBStrapOffset"
        Me.cmbBStrapOffset.Size = New System.Drawing.Size(90, 22)
        Me.cmbBStrapOffset.TabIndex = 70
        '
        'cmbBraBand
        '
        Me.cmbBraBand.Location = New System.Drawing.Point(466, 703)
        Me.cmbBraBand.Name = "cmbBraBand"
        Me.cmbBraBand.Size = New System.Drawing.Size(90, 22)
        Me.cmbBraBand.TabIndex = 68
        '
        'cmbBraHeight
        '
        Me.cmbBraHeight.Location = New System.Drawing.Point(750, 643)
        Me.cmbBraHeight.Name = "cmbBraHeight"
        Me.cmbBraHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbBraHeight.TabIndex = 63
        '
        'cmbCbDrop
        '
        Me.cmbCbDrop.Location = New System.Drawing.Point(750, 223)
        Me.cmbCbDrop.Name = "cmbCbDrop"
        Me.cmbCbDrop.Size = New System.Drawing.Size(90, 22)
        Me.cmbCbDrop.TabIndex = 22
        '
        'cmbCbExtension
        '
        Me.cmbCbExtension.Location = New System.Drawing.Point(182, 523)
        Me.cmbCbExtension.Name = "cmbCbExtension"
        Me.cmbCbExtension.Size = New System.Drawing.Size(90, 22)
        Me.cmbCbExtension.TabIndex = 49
        '
        'cmbCbHeight
        '
        Me.cmbCbHeight.Location = New System.Drawing.Point(182, 703)
        Me.cmbCbHeight.Name = "cmbCbHeight"
        Me.cmbCbHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbCbHeight.TabIndex = 67
        '
        'cmbCfDrop
        '
        Me.cmbCfDrop.Location = New System.Drawing.Point(466, 223)
        Me.cmbCfDrop.Name = "cmbCfDrop"
        Me.cmbCfDrop.Size = New System.Drawing.Size(90, 22)
        Me.cmbCfDrop.TabIndex = 21
        '
        'cmbCfExtension
        '
        Me.cmbCfExtension.Location = New System.Drawing.Point(750, 493)
        Me.cmbCfExtension.Name = "cmbCfExtension"
        Me.cmbCfExtension.Size = New System.Drawing.Size(90, 22)
        Me.cmbCfExtension.TabIndex = 48
        '
        'cmbCfHeight
        '
        Me.cmbCfHeight.Location = New System.Drawing.Point(466, 673)
        Me.cmbCfHeight.Name = "cmbCfHeight"
        Me.cmbCfHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbCfHeight.TabIndex = 65
        '
        'cmbCfWidth
        '
        Me.cmbCfWidth.Location = New System.Drawing.Point(750, 673)
        Me.cmbCfWidth.Name = "cmbCfWidth"
        Me.cmbCfWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbCfWidth.TabIndex = 66
        '
        'cmbChestEase
        '
        Me.cmbChestEase.Location = New System.Drawing.Point(182, 43)
        Me.cmbChestEase.Name = "cmbChestEase"
        Me.cmbChestEase.Size = New System.Drawing.Size(90, 22)
        Me.cmbChestEase.TabIndex = 2
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(466, 613)
        Me.cmbCollar.Name = "cmbCollar"
        Me.cmbCollar.Size = New System.Drawing.Size(90, 22)
        Me.cmbCollar.TabIndex = 59
        '
        'cmbCrotchEase
        '
        Me.cmbCrotchEase.Location = New System.Drawing.Point(182, 73)
        Me.cmbCrotchEase.Name = "cmbCrotchEase"
        Me.cmbCrotchEase.Size = New System.Drawing.Size(90, 22)
        Me.cmbCrotchEase.TabIndex = 5
        '
        'cmbCrotchWidth
        '
        Me.cmbCrotchWidth.Location = New System.Drawing.Point(750, 733)
        Me.cmbCrotchWidth.Name = "cmbCrotchWidth"
        Me.cmbCrotchWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbCrotchWidth.TabIndex = 72
        '
        'cmbDartOverride
        '
        Me.cmbDartOverride.Location = New System.Drawing.Point(466, 193)
        Me.cmbDartOverride.Name = "cmbDartOverride"
        Me.cmbDartOverride.Size = New System.Drawing.Size(90, 22)
        Me.cmbDartOverride.TabIndex = 18
        '
        'cmbFCrotchExt
        '
        Me.cmbFCrotchExt.Location = New System.Drawing.Point(466, 253)
        Me.cmbFCrotchExt.Name = "cmbFCrotchExt"
        Me.cmbFCrotchExt.Size = New System.Drawing.Size(90, 22)
        Me.cmbFCrotchExt.TabIndex = 24
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(182, 163)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbFNeckDepth.TabIndex = 14
        '
        'cmbFStrapOffset
        '
        Me.cmbFStrapOffset.Location = New System.Drawing.Point(750, 703)
        Me.cmbFStrapOffset.Name = "cmbFStrapOffset"
        Me.cmbFStrapOffset.Size = New System.Drawing.Size(90, 22)
        Me.cmbFStrapOffset.TabIndex = 69
        '
        'cmbHem
        '
        Me.cmbHem.Location = New System.Drawing.Point(466, 493)
        Me.cmbHem.Name = "cmbHem"
        Me.cmbHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbHem.TabIndex = 47
        '
        'cmbHipDepth
        '
        Me.cmbHipDepth.Location = New System.Drawing.Point(750, 283)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbHipDepth.TabIndex = 28
        '
        'cmbHipEase
        '
        Me.cmbHipEase.Location = New System.Drawing.Point(750, 43)
        Me.cmbHipEase.Name = "cmbHipEase"
        Me.cmbHipEase.Size = New System.Drawing.Size(90, 22)
        Me.cmbHipEase.TabIndex = 4
        '
        'cmbHipShape
        '
        Me.cmbHipShape.Location = New System.Drawing.Point(466, 283)
        Me.cmbHipShape.Name = "cmbHipShape"
        Me.cmbHipShape.Size = New System.Drawing.Size(90, 22)
        Me.cmbHipShape.TabIndex = 27
        '
        'cmbKneeDepth
        '
        Me.cmbKneeDepth.Location = New System.Drawing.Point(466, 523)
        Me.cmbKneeDepth.Name = "cmbKneeDepth"
        Me.cmbKneeDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbKneeDepth.TabIndex = 50
        '
        'cmbKneeWidth
        '
        Me.cmbKneeWidth.Location = New System.Drawing.Point(750, 523)
        Me.cmbKneeWidth.Name = "cmbKneeWidth"
        Me.cmbKneeWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbKneeWidth.TabIndex = 51
        '
        'cmbLowWaist
        '
        Me.cmbLowWaist.Location = New System.Drawing.Point(182, 283)
        Me.cmbLowWaist.Name = "cmbLowWaist"
        Me.cmbLowWaist.Size = New System.Drawing.Size(90, 22)
        Me.cmbLowWaist.TabIndex = 26
        '
        'cmbNeckPoint
        '
        Me.cmbNeckPoint.Location = New System.Drawing.Point(182, 193)
        Me.cmbNeckPoint.Name = "cmbNeckPoint"
        Me.cmbNeckPoint.Size = New System.Drawing.Size(90, 22)
        Me.cmbNeckPoint.TabIndex = 17
        '
        'cmbNeckWidth
        '
        Me.cmbNeckWidth.Location = New System.Drawing.Point(750, 163)
        Me.cmbNeckWidth.Name = "cmbNeckWidth"
        Me.cmbNeckWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbNeckWidth.TabIndex = 16
        '
        'cmbPantAnkle
        '
        Me.cmbPantAnkle.Location = New System.Drawing.Point(182, 1033)
        Me.cmbPantAnkle.Name = "cmbPantAnkle"
        Me.cmbPantAnkle.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantAnkle.TabIndex = 100
        '
        'cmbPantAnkleHem
        '
        Me.cmbPantAnkleHem.Location = New System.Drawing.Point(466, 1033)
        Me.cmbPantAnkleHem.Name = "cmbPantAnkleHem"
        Me.cmbPantAnkleHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantAnkleHem.TabIndex = 101
        '
        'cmbPantBermuda
        '
        Me.cmbPantBermuda.Location = New System.Drawing.Point(182, 973)
        Me.cmbPantBermuda.Name = "cmbPantBermuda"
        Me.cmbPantBermuda.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantBermuda.TabIndex = 94
        '
        'cmbPantBermudaHem
        '
        Me.cmbPantBermudaHem.Location = New System.Drawing.Point(466, 973)
        Me.cmbPantBermudaHem.Name = "cmbPantBermudaHem"
        Me.cmbPantBermudaHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantBermudaHem.TabIndex = 95
        '
        'cmbPantCapri
        '
        Me.cmbPantCapri.Location = New System.Drawing.Point(466, 1003)
        Me.cmbPantCapri.Name = "cmbPantCapri"
        Me.cmbPantCapri.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantCapri.TabIndex = 98
        '
        'cmbPantCapriHem
        '
        Me.cmbPantCapriHem.Location = New System.Drawing.Point(750, 1003)
        Me.cmbPantCapriHem.Name = "cmbPantCapriHem"
        Me.cmbPantCapriHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantCapriHem.TabIndex = 99
        '
        'cmbPantFlare
        '
        Me.cmbPantFlare.Location = New System.Drawing.Point(182, 553)
        Me.cmbPantFlare.Name = "cmbPantFlare"
        Me.cmbPantFlare.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantFlare.TabIndex = 52
        '
        'cmbPantHemMove
        '
        Me.cmbPantHemMove.Location = New System.Drawing.Point(182, 223)
        Me.cmbPantHemMove.Name = "cmbPantHemMove"
        Me.cmbPantHemMove.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantHemMove.TabIndex = 20
        '
        'cmbPantKnee
        '
        Me.cmbPantKnee.Location = New System.Drawing.Point(750, 973)
        Me.cmbPantKnee.Name = "cmbPantKnee"
        Me.cmbPantKnee.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantKnee.TabIndex = 96
        '
        'cmbPantKneeHem
        '
        Me.cmbPantKneeHem.Location = New System.Drawing.Point(182, 1003)
        Me.cmbPantKneeHem.Name = "cmbPantKneeHem"
        Me.cmbPantKneeHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantKneeHem.TabIndex = 97
        '
        'cmbPantShorts
        '
        Me.cmbPantShorts.Location = New System.Drawing.Point(466, 943)
        Me.cmbPantShorts.Name = "cmbPantShorts"
        Me.cmbPantShorts.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantShorts.TabIndex = 92
        '
        'cmbPantShortsHem
        '
        Me.cmbPantShortsHem.Location = New System.Drawing.Point(750, 943)
        Me.cmbPantShortsHem.Name = "cmbPantShortsHem"
        Me.cmbPantShortsHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbPantShortsHem.TabIndex = 93
        '
        'cmbPktBag
        '
        Me.cmbPktBag.Location = New System.Drawing.Point(466, 643)
        Me.cmbPktBag.Name = "cmbPktBag"
        Me.cmbPktBag.Size = New System.Drawing.Size(90, 22)
        Me.cmbPktBag.TabIndex = 62
        '
        'cmbPktDepth
        '
        Me.cmbPktDepth.Location = New System.Drawing.Point(182, 643)
        Me.cmbPktDepth.Name = "cmbPktDepth"
        Me.cmbPktDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbPktDepth.TabIndex = 61
        '
        'cmbPktOpen
        '
        Me.cmbPktOpen.Location = New System.Drawing.Point(750, 613)
        Me.cmbPktOpen.Name = "cmbPktOpen"
        Me.cmbPktOpen.Size = New System.Drawing.Size(90, 22)
        Me.cmbPktOpen.TabIndex = 60
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(182, 493)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Size = New System.Drawing.Size(90, 22)
        Me.cmbSeams.TabIndex = 46
        '
        'cmbSheathBlouse
        '
        Me.cmbSheathBlouse.Location = New System.Drawing.Point(182, 763)
        Me.cmbSheathBlouse.Name = "cmbSheathBlouse"
        Me.cmbSheathBlouse.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathBlouse.TabIndex = 73
        '
        'cmbSheathFloor
        '
        Me.cmbSheathFloor.Location = New System.Drawing.Point(750, 793)
        Me.cmbSheathFloor.Name = "cmbSheathFloor"
        Me.cmbSheathFloor.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathFloor.TabIndex = 78
        '
        'cmbSheathKnee
        '
        Me.cmbSheathKnee.Location = New System.Drawing.Point(750, 763)
        Me.cmbSheathKnee.Name = "cmbSheathKnee"
        Me.cmbSheathKnee.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathKnee.TabIndex = 75
        '
        'cmbSheathMaxi
        '
        Me.cmbSheathMaxi.Location = New System.Drawing.Point(466, 793)
        Me.cmbSheathMaxi.Name = "cmbSheathMaxi"
        Me.cmbSheathMaxi.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathMaxi.TabIndex = 77
        '
        'cmbSheathMidi
        '
        Me.cmbSheathMidi.Location = New System.Drawing.Point(182, 793)
        Me.cmbSheathMidi.Name = "cmbSheathMidi"
        Me.cmbSheathMidi.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathMidi.TabIndex = 76
        '
        'cmbSheathMini
        '
        Me.cmbSheathMini.Location = New System.Drawing.Point(466, 763)
        Me.cmbSheathMini.Name = "cmbSheathMini"
        Me.cmbSheathMini.Size = New System.Drawing.Size(90, 22)
        Me.cmbSheathMini.TabIndex = 74
        '
        'cmbShellKneeDepth
        '
        Me.cmbShellKneeDepth.Location = New System.Drawing.Point(182, 463)
        Me.cmbShellKneeDepth.Name = "cmbShellKneeDepth"
        Me.cmbShellKneeDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellKneeDepth.TabIndex = 43
        '
        'cmbShellKneeWidth
        '
        Me.cmbShellKneeWidth.Location = New System.Drawing.Point(750, 433)
        Me.cmbShellKneeWidth.Name = "cmbShellKneeWidth"
        Me.cmbShellKneeWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellKneeWidth.TabIndex = 42
        '
        'cmbShellLength
        '
        Me.cmbShellLength.Location = New System.Drawing.Point(750, 403)
        Me.cmbShellLength.Name = "cmbShellLength"
        Me.cmbShellLength.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellLength.TabIndex = 39
        '
        'cmbShellPantHemCir
        '
        Me.cmbShellPantHemCir.Location = New System.Drawing.Point(750, 463)
        Me.cmbShellPantHemCir.Name = "cmbShellPantHemCir"
        Me.cmbShellPantHemCir.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellPantHemCir.TabIndex = 45
        '
        'cmbShellPantLength
        '
        Me.cmbShellPantLength.Location = New System.Drawing.Point(466, 463)
        Me.cmbShellPantLength.Name = "cmbShellPantLength"
        Me.cmbShellPantLength.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellPantLength.TabIndex = 44
        '
        'cmbShellSleeveHemCir
        '
        Me.cmbShellSleeveHemCir.Location = New System.Drawing.Point(466, 433)
        Me.cmbShellSleeveHemCir.Name = "cmbShellSleeveHemCir"
        Me.cmbShellSleeveHemCir.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellSleeveHemCir.TabIndex = 41
        '
        'cmbShellSleeveLength
        '
        Me.cmbShellSleeveLength.Location = New System.Drawing.Point(182, 433)
        Me.cmbShellSleeveLength.Name = "cmbShellSleeveLength"
        Me.cmbShellSleeveLength.Size = New System.Drawing.Size(90, 22)
        Me.cmbShellSleeveLength.TabIndex = 40
        '
        'cmbShoulderHeight
        '
        Me.cmbShoulderHeight.Location = New System.Drawing.Point(750, 103)
        Me.cmbShoulderHeight.Name = "cmbShoulderHeight"
        Me.cmbShoulderHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbShoulderHeight.TabIndex = 10
        '
        'cmbShoulderLength
        '
        Me.cmbShoulderLength.Location = New System.Drawing.Point(182, 133)
        Me.cmbShoulderLength.Name = "cmbShoulderLength"
        Me.cmbShoulderLength.Size = New System.Drawing.Size(90, 22)
        Me.cmbShoulderLength.TabIndex = 11
        '
        'cmbShoulderPoint
        '
        Me.cmbShoulderPoint.Location = New System.Drawing.Point(466, 133)
        Me.cmbShoulderPoint.Name = "cmbShoulderPoint"
        Me.cmbShoulderPoint.Size = New System.Drawing.Size(90, 22)
        Me.cmbShoulderPoint.TabIndex = 12
        '
        'cmbSideArmPoint
        '
        Me.cmbSideArmPoint.Location = New System.Drawing.Point(466, 73)
        Me.cmbSideArmPoint.Name = "cmbSideArmPoint"
        Me.cmbSideArmPoint.Size = New System.Drawing.Size(90, 22)
        Me.cmbSideArmPoint.TabIndex = 6
        '
        'cmbSideHipPoint
        '
        Me.cmbSideHipPoint.Location = New System.Drawing.Point(182, 103)
        Me.cmbSideHipPoint.Name = "cmbSideHipPoint"
        Me.cmbSideHipPoint.Size = New System.Drawing.Size(90, 22)
        Me.cmbSideHipPoint.TabIndex = 8
        '
        'cmbSideWaistPoint
        '
        Me.cmbSideWaistPoint.Location = New System.Drawing.Point(750, 73)
        Me.cmbSideWaistPoint.Name = "cmbSideWaistPoint"
        Me.cmbSideWaistPoint.Size = New System.Drawing.Size(90, 22)
        Me.cmbSideWaistPoint.TabIndex = 7
        '
        'cmbSkirtFloor
        '
        Me.cmbSkirtFloor.Location = New System.Drawing.Point(466, 853)
        Me.cmbSkirtFloor.Name = "cmbSkirtFloor"
        Me.cmbSkirtFloor.Size = New System.Drawing.Size(90, 22)
        Me.cmbSkirtFloor.TabIndex = 83
        '
        'cmbSkirtKnee
        '
        Me.cmbSkirtKnee.Location = New System.Drawing.Point(466, 823)
        Me.cmbSkirtKnee.Name = "cmbSkirtKnee"
        Me.cmbSkirtKnee.Size = New System.Drawing.Size(90, 22)
        Me.cmbSkirtKnee.TabIndex = 80
        '
        'cmbSkirtMaxi
        '
        Me.cmbSkirtMaxi.Location = New System.Drawing.Point(182, 853)
        Me.cmbSkirtMaxi.Name = "cmbSkirtMaxi"
        Me.cmbSkirtMaxi.Size = New System.Drawing.Size(90, 22)
        Me.cmbSkirtMaxi.TabIndex = 82
        '
        'cmbSkirtMidi
        '
        Me.cmbSkirtMidi.Location = New System.Drawing.Point(750, 823)
        Me.cmbSkirtMidi.Name = "cmbSkirtMidi"
        Me.cmbSkirtMidi.Size = New System.Drawing.Size(90, 22)
        Me.cmbSkirtMidi.TabIndex = 81
        '
        'cmbSkirtMini
        '
        Me.cmbSkirtMini.Location = New System.Drawing.Point(182, 823)
        Me.cmbSkirtMini.Name = "cmbSkirtMini"
        Me.cmbSkirtMini.Size = New System.Drawing.Size(90, 22)
        Me.cmbSkirtMini.TabIndex = 79
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(466, 553)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveCapHeight.TabIndex = 53
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(750, 553)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveCuffLength.TabIndex = 54
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(182, 583)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveCuffWidth.TabIndex = 55
        '
        'cmbSleeveElbowCir
        '
        Me.cmbSleeveElbowCir.Location = New System.Drawing.Point(466, 583)
        Me.cmbSleeveElbowCir.Name = "cmbSleeveElbowCir"
        Me.cmbSleeveElbowCir.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveElbowCir.TabIndex = 56
        '
        'cmbSleeveElbowDepth
        '
        Me.cmbSleeveElbowDepth.Location = New System.Drawing.Point(750, 583)
        Me.cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        Me.cmbSleeveElbowDepth.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveElbowDepth.TabIndex = 57
        '
        'cmbSleeveElbowHem
        '
        Me.cmbSleeveElbowHem.Location = New System.Drawing.Point(750, 883)
        Me.cmbSleeveElbowHem.Name = "cmbSleeveElbowHem"
        Me.cmbSleeveElbowHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveElbowHem.TabIndex = 87
        '
        'cmbSleeveElbowLen
        '
        Me.cmbSleeveElbowLen.Location = New System.Drawing.Point(466, 883)
        Me.cmbSleeveElbowLen.Name = "cmbSleeveElbowLen"
        Me.cmbSleeveElbowLen.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveElbowLen.TabIndex = 86
        '
        'cmbSleeveHemWidth
        '
        Me.cmbSleeveHemWidth.Location = New System.Drawing.Point(182, 613)
        Me.cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        Me.cmbSleeveHemWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveHemWidth.TabIndex = 58
        '
        'cmbSleeveShortHem
        '
        Me.cmbSleeveShortHem.Location = New System.Drawing.Point(182, 883)
        Me.cmbSleeveShortHem.Name = "cmbSleeveShortHem"
        Me.cmbSleeveShortHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveShortHem.TabIndex = 85
        '
        'cmbSleeveShortLen
        '
        Me.cmbSleeveShortLen.Location = New System.Drawing.Point(750, 853)
        Me.cmbSleeveShortLen.Name = "cmbSleeveShortLen"
        Me.cmbSleeveShortLen.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveShortLen.TabIndex = 84
        '
        'cmbSleeveThreeHem
        '
        Me.cmbSleeveThreeHem.Location = New System.Drawing.Point(466, 913)
        Me.cmbSleeveThreeHem.Name = "cmbSleeveThreeHem"
        Me.cmbSleeveThreeHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveThreeHem.TabIndex = 89
        '
        'cmbSleeveThreeQtrLen
        '
        Me.cmbSleeveThreeQtrLen.Location = New System.Drawing.Point(182, 913)
        Me.cmbSleeveThreeQtrLen.Name = "cmbSleeveThreeQtrLen"
        Me.cmbSleeveThreeQtrLen.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveThreeQtrLen.TabIndex = 88
        '
        'cmbSleeveWristHem
        '
        Me.cmbSleeveWristHem.Location = New System.Drawing.Point(182, 943)
        Me.cmbSleeveWristHem.Name = "cmbSleeveWristHem"
        Me.cmbSleeveWristHem.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveWristHem.TabIndex = 91
        '
        'cmbSleeveWristLen
        '
        Me.cmbSleeveWristLen.Location = New System.Drawing.Point(750, 913)
        Me.cmbSleeveWristLen.Name = "cmbSleeveWristLen"
        Me.cmbSleeveWristLen.Size = New System.Drawing.Size(90, 22)
        Me.cmbSleeveWristLen.TabIndex = 90
        '
        'cmbSsDrop
        '
        Me.cmbSsDrop.Location = New System.Drawing.Point(182, 253)
        Me.cmbSsDrop.Name = "cmbSsDrop"
        Me.cmbSsDrop.Size = New System.Drawing.Size(90, 22)
        Me.cmbSsDrop.TabIndex = 23
        '
        'cmbSsMove
        '
        Me.cmbSsMove.Location = New System.Drawing.Point(750, 193)
        Me.cmbSsMove.Name = "cmbSsMove"
        Me.cmbSsMove.Size = New System.Drawing.Size(90, 22)
        Me.cmbSsMove.TabIndex = 19
        '
        'cmbStrapWidth
        '
        Me.cmbStrapWidth.Location = New System.Drawing.Point(466, 733)
        Me.cmbStrapWidth.Name = "cmbStrapWidth"
        Me.cmbStrapWidth.Size = New System.Drawing.Size(90, 22)
        Me.cmbStrapWidth.TabIndex = 71
        '
        'cmbTummyAdj
        '
        Me.cmbTummyAdj.Location = New System.Drawing.Point(750, 133)
        Me.cmbTummyAdj.Name = "cmbTummyAdj"
        Me.cmbTummyAdj.Size = New System.Drawing.Size(90, 22)
        Me.cmbTummyAdj.TabIndex = 13
        '
        'cmbUnderarmHeight
        '
        Me.cmbUnderarmHeight.Location = New System.Drawing.Point(182, 673)
        Me.cmbUnderarmHeight.Name = "cmbUnderarmHeight"
        Me.cmbUnderarmHeight.Size = New System.Drawing.Size(90, 22)
        Me.cmbUnderarmHeight.TabIndex = 64
        '
        'cmbWaistEase
        '
        Me.cmbWaistEase.Location = New System.Drawing.Point(466, 43)
        Me.cmbWaistEase.Name = "cmbWaistEase"
        Me.cmbWaistEase.Size = New System.Drawing.Size(90, 22)
        Me.cmbWaistEase.TabIndex = 3
        '
        'optBraShape0
        '
        Me.optBraShape0.Location = New System.Drawing.Point(182, 1093)
        Me.optBraShape0.Name = "optBraShape0"
        Me.optBraShape0.Size = New System.Drawing.Size(90, 22)
        Me.optBraShape0.TabIndex = 105
        Me.optBraShape0.Properties.Caption = "Minimizer"
        Me.optBraShape0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape0.Properties.RadioGroupIndex = 2
        '
        'optBraShape1
        '
        Me.optBraShape1.Location = New System.Drawing.Point(296, 1093)
        Me.optBraShape1.Name = "optBraShape1"
        Me.optBraShape1.Size = New System.Drawing.Size(90, 22)
        Me.optBraShape1.TabIndex = 106
        Me.optBraShape1.Properties.Caption = "Flat"
        Me.optBraShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape1.Properties.RadioGroupIndex = 2
        '
        'optBraShape2
        '
        Me.optBraShape2.Location = New System.Drawing.Point(410, 1093)
        Me.optBraShape2.Name = "optBraShape2"
        Me.optBraShape2.Size = New System.Drawing.Size(90, 22)
        Me.optBraShape2.TabIndex = 107
        Me.optBraShape2.Properties.Caption = "Oval"
        Me.optBraShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape2.Properties.RadioGroupIndex = 2
        '
        'optBraShape3
        '
        Me.optBraShape3.Location = New System.Drawing.Point(524, 1093)
        Me.optBraShape3.Name = "optBraShape3"
        Me.optBraShape3.Size = New System.Drawing.Size(90, 22)
        Me.optBraShape3.TabIndex = 108
        Me.optBraShape3.Properties.Caption = "Round"
        Me.optBraShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape3.Properties.RadioGroupIndex = 2
        '
        'optBraShape4
        '
        Me.optBraShape4.Location = New System.Drawing.Point(638, 1093)
        Me.optBraShape4.Name = "optBraShape4"
        Me.optBraShape4.Size = New System.Drawing.Size(90, 22)
        Me.optBraShape4.TabIndex = 109
        Me.optBraShape4.Properties.Caption = "Roundest"
        Me.optBraShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBraShape4.Properties.RadioGroupIndex = 2
        '
        'optPantLength1
        '
        Me.optPantLength1.Location = New System.Drawing.Point(182, 1213)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Size = New System.Drawing.Size(90, 22)
        Me.optPantLength1.TabIndex = 125
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength1.Properties.RadioGroupIndex = 6
        Me.optPantLength1.Tag = "1"
        '
        'optPantLength2
        '
        Me.optPantLength2.Location = New System.Drawing.Point(296, 1213)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Size = New System.Drawing.Size(90, 22)
        Me.optPantLength2.TabIndex = 126
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength2.Properties.RadioGroupIndex = 6
        Me.optPantLength2.Tag = "2"
        '
        'optPantLength3
        '
        Me.optPantLength3.Location = New System.Drawing.Point(410, 1213)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Size = New System.Drawing.Size(90, 22)
        Me.optPantLength3.TabIndex = 127
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength3.Properties.RadioGroupIndex = 6
        Me.optPantLength3.Tag = "3"
        '
        'optPantLength4
        '
        Me.optPantLength4.Location = New System.Drawing.Point(524, 1213)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Size = New System.Drawing.Size(90, 22)
        Me.optPantLength4.TabIndex = 128
        Me.optPantLength4.Properties.Caption = "Capri"
        Me.optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength4.Properties.RadioGroupIndex = 6
        Me.optPantLength4.Tag = "4"
        '
        'optPantLength5
        '
        Me.optPantLength5.Location = New System.Drawing.Point(638, 1213)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Size = New System.Drawing.Size(90, 22)
        Me.optPantLength5.TabIndex = 129
        Me.optPantLength5.Properties.Caption = "Pant"
        Me.optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength5.Properties.RadioGroupIndex = 6
        Me.optPantLength5.Tag = "5"
        '
        'optSheathLength1
        '
        Me.optSheathLength1.Location = New System.Drawing.Point(182, 1123)
        Me.optSheathLength1.Name = "optSheathLength1"
        Me.optSheathLength1.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength1.TabIndex = 110
        Me.optSheathLength1.Properties.Caption = "Short"
        Me.optSheathLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength1.Properties.RadioGroupIndex = 3
        Me.optSheathLength1.Tag = "1"
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(296, 1123)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength2.TabIndex = 111
        Me.optSheathLength2.Properties.Caption = "Mini"
        Me.optSheathLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength2.Properties.RadioGroupIndex = 3
        Me.optSheathLength2.Tag = "2"
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(410, 1123)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength3.TabIndex = 112
        Me.optSheathLength3.Properties.Caption = "Knee"
        Me.optSheathLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength3.Properties.RadioGroupIndex = 3
        Me.optSheathLength3.Tag = "3"
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(524, 1123)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength4.TabIndex = 113
        Me.optSheathLength4.Properties.Caption = "Midi"
        Me.optSheathLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength4.Properties.RadioGroupIndex = 3
        Me.optSheathLength4.Tag = "4"
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(638, 1123)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength5.TabIndex = 114
        Me.optSheathLength5.Properties.Caption = "Maxi"
        Me.optSheathLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength5.Properties.RadioGroupIndex = 3
        Me.optSheathLength5.Tag = "5"
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(752, 1123)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Size = New System.Drawing.Size(90, 22)
        Me.optSheathLength6.TabIndex = 115
        Me.optSheathLength6.Properties.Caption = "Floor"
        Me.optSheathLength6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength6.Properties.RadioGroupIndex = 3
        Me.optSheathLength6.Tag = "6"
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.Location = New System.Drawing.Point(182, 1153)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Size = New System.Drawing.Size(90, 22)
        Me.optSkirtLength1.TabIndex = 116
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength1.Properties.RadioGroupIndex = 4
        Me.optSkirtLength1.Tag = "1"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(296, 1153)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Size = New System.Drawing.Size(90, 22)
        Me.optSkirtLength2.TabIndex = 117
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength2.Properties.RadioGroupIndex = 4
        Me.optSkirtLength2.Tag = "2"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(410, 1153)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Size = New System.Drawing.Size(90, 22)
        Me.optSkirtLength3.TabIndex = 118
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength3.Properties.RadioGroupIndex = 4
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(524, 1153)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Size = New System.Drawing.Size(90, 22)
        Me.optSkirtLength4.TabIndex = 119
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength4.Properties.RadioGroupIndex = 4
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(638, 1153)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Size = New System.Drawing.Size(90, 22)
        Me.optSkirtLength5.TabIndex = 120
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength5.Properties.RadioGroupIndex = 4
        Me.optSkirtLength5.Tag = "5"
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Location = New System.Drawing.Point(182, 1183)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Size = New System.Drawing.Size(90, 22)
        Me.optSlvLength1.TabIndex = 121
        Me.optSlvLength1.Properties.Caption = "Short"
        Me.optSlvLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength1.Properties.RadioGroupIndex = 5
        Me.optSlvLength1.Tag = "1"
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Location = New System.Drawing.Point(296, 1183)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Size = New System.Drawing.Size(90, 22)
        Me.optSlvLength2.TabIndex = 122
        Me.optSlvLength2.Properties.Caption = "Elbow"
        Me.optSlvLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength2.Properties.RadioGroupIndex = 5
        Me.optSlvLength2.Tag = "2"
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Location = New System.Drawing.Point(410, 1183)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Size = New System.Drawing.Size(90, 22)
        Me.optSlvLength3.TabIndex = 123
        Me.optSlvLength3.Properties.Caption = "Three Qtr"
        Me.optSlvLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength3.Properties.RadioGroupIndex = 5
        Me.optSlvLength3.Tag = "3"
        '
        'optSlvLength4
        '
        Me.optSlvLength4.Location = New System.Drawing.Point(524, 1183)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Size = New System.Drawing.Size(90, 22)
        Me.optSlvLength4.TabIndex = 124
        Me.optSlvLength4.Properties.Caption = "Wrist"
        Me.optSlvLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSlvLength4.Properties.RadioGroupIndex = 5
        Me.optSlvLength4.Tag = "4"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.Location = New System.Drawing.Point(182, 1063)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Size = New System.Drawing.Size(90, 22)
        Me.optWaistFit1.TabIndex = 102
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Tag = "1"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(296, 1063)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Size = New System.Drawing.Size(90, 22)
        Me.optWaistFit2.TabIndex = 103
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(410, 1063)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Size = New System.Drawing.Size(90, 22)
        Me.optWaistFit3.TabIndex = 104
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Tag = "3"
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(182, 1331)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(420, 80)
        Me.rtfEdit.TabIndex = 131
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(182, 1243)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(420, 80)
        Me.rtfNotes.TabIndex = 130
        '
        'seBArmLeftRight
        '
        Me.seBArmLeftRight.Location = New System.Drawing.Point(182, 373)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Size = New System.Drawing.Size(90, 22)
        Me.seBArmLeftRight.TabIndex = 34
        '
        'seBArmUpDown
        '
        Me.seBArmUpDown.Location = New System.Drawing.Point(750, 343)
        Me.seBArmUpDown.Name = "seBArmUpDown"
        Me.seBArmUpDown.Size = New System.Drawing.Size(90, 22)
        Me.seBArmUpDown.TabIndex = 33
        '
        'seBPantLeftRight
        '
        Me.seBPantLeftRight.Location = New System.Drawing.Point(466, 403)
        Me.seBPantLeftRight.Name = "seBPantLeftRight"
        Me.seBPantLeftRight.Size = New System.Drawing.Size(90, 22)
        Me.seBPantLeftRight.TabIndex = 38
        '
        'seBPantUpDown
        '
        Me.seBPantUpDown.Location = New System.Drawing.Point(182, 403)
        Me.seBPantUpDown.Name = "seBPantUpDown"
        Me.seBPantUpDown.Size = New System.Drawing.Size(90, 22)
        Me.seBPantUpDown.TabIndex = 37
        '
        'seFArmLeftRight
        '
        Me.seFArmLeftRight.Location = New System.Drawing.Point(466, 343)
        Me.seFArmLeftRight.Name = "seFArmLeftRight"
        Me.seFArmLeftRight.Size = New System.Drawing.Size(90, 22)
        Me.seFArmLeftRight.TabIndex = 32
        '
        'seFArmUpDown
        '
        Me.seFArmUpDown.Location = New System.Drawing.Point(182, 343)
        Me.seFArmUpDown.Name = "seFArmUpDown"
        Me.seFArmUpDown.Size = New System.Drawing.Size(90, 22)
        Me.seFArmUpDown.TabIndex = 31
        '
        'seFPantLeftRight
        '
        Me.seFPantLeftRight.Location = New System.Drawing.Point(750, 373)
        Me.seFPantLeftRight.Name = "seFPantLeftRight"
        Me.seFPantLeftRight.Size = New System.Drawing.Size(90, 22)
        Me.seFPantLeftRight.TabIndex = 36
        '
        'seFPantUpDown
        '
        Me.seFPantUpDown.Location = New System.Drawing.Point(466, 373)
        Me.seFPantUpDown.Name = "seFPantUpDown"
        Me.seFPantUpDown.Size = New System.Drawing.Size(90, 22)
        Me.seFPantUpDown.TabIndex = 35
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(126, 12)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 23)
        Me.btnDone.TabIndex = 1
        Me.btnDone.Text = "Done"
        '
        'lblChestEase
        '
        Me.lblChestEase.AutoSize = True
        Me.lblChestEase.Location = New System.Drawing.Point(12, 46)
        Me.lblChestEase.Name = "lblChestEase"
        Me.lblChestEase.Text = "Chest Ease:"
        '
        'lblWaistEase
        '
        Me.lblWaistEase.AutoSize = True
        Me.lblWaistEase.Location = New System.Drawing.Point(296, 46)
        Me.lblWaistEase.Name = "lblWaistEase"
        Me.lblWaistEase.Text = "Waist Ease:"
        '
        'lblHipEase
        '
        Me.lblHipEase.AutoSize = True
        Me.lblHipEase.Location = New System.Drawing.Point(580, 46)
        Me.lblHipEase.Name = "lblHipEase"
        Me.lblHipEase.Text = "Hip Ease:"
        '
        'lblCrotchEase
        '
        Me.lblCrotchEase.AutoSize = True
        Me.lblCrotchEase.Location = New System.Drawing.Point(12, 76)
        Me.lblCrotchEase.Name = "lblCrotchEase"
        Me.lblCrotchEase.Text = "Crotch Ease:"
        '
        'lblSideArmPoint
        '
        Me.lblSideArmPoint.AutoSize = True
        Me.lblSideArmPoint.Location = New System.Drawing.Point(296, 76)
        Me.lblSideArmPoint.Name = "lblSideArmPoint"
        Me.lblSideArmPoint.Text = "Side/Arm Point:"
        '
        'lblSideWaistPoint
        '
        Me.lblSideWaistPoint.AutoSize = True
        Me.lblSideWaistPoint.Location = New System.Drawing.Point(580, 76)
        Me.lblSideWaistPoint.Name = "lblSideWaistPoint"
        Me.lblSideWaistPoint.Text = "Side/Waist Point:"
        '
        'lblSideHipPoint
        '
        Me.lblSideHipPoint.AutoSize = True
        Me.lblSideHipPoint.Location = New System.Drawing.Point(12, 106)
        Me.lblSideHipPoint.Name = "lblSideHipPoint"
        Me.lblSideHipPoint.Text = "Side/Hip Point:"
        '
        'lblArmhole
        '
        Me.lblArmhole.AutoSize = True
        Me.lblArmhole.Location = New System.Drawing.Point(296, 106)
        Me.lblArmhole.Name = "lblArmhole"
        Me.lblArmhole.Text = "Arm Drop:"
        '
        'lblShoulderHeight
        '
        Me.lblShoulderHeight.AutoSize = True
        Me.lblShoulderHeight.Location = New System.Drawing.Point(580, 106)
        Me.lblShoulderHeight.Name = "lblShoulderHeight"
        Me.lblShoulderHeight.Text = "Shoulder Height:"
        '
        'lblShoulderLength
        '
        Me.lblShoulderLength.AutoSize = True
        Me.lblShoulderLength.Location = New System.Drawing.Point(12, 136)
        Me.lblShoulderLength.Name = "lblShoulderLength"
        Me.lblShoulderLength.Text = "Shoulder Length:"
        '
        'lblShoulderPoint
        '
        Me.lblShoulderPoint.AutoSize = True
        Me.lblShoulderPoint.Location = New System.Drawing.Point(296, 136)
        Me.lblShoulderPoint.Name = "lblShoulderPoint"
        Me.lblShoulderPoint.Text = "Shoulder Point:"
        '
        'lblTummyAdj
        '
        Me.lblTummyAdj.AutoSize = True
        Me.lblTummyAdj.Location = New System.Drawing.Point(580, 136)
        Me.lblTummyAdj.Name = "lblTummyAdj"
        Me.lblTummyAdj.Text = "Tummy Adj.:"
        '
        'lblFNeckDepth
        '
        Me.lblFNeckDepth.AutoSize = True
        Me.lblFNeckDepth.Location = New System.Drawing.Point(12, 166)
        Me.lblFNeckDepth.Name = "lblFNeckDepth"
        Me.lblFNeckDepth.Text = "Front Neck Depth:"
        '
        'lblBNeckDepth
        '
        Me.lblBNeckDepth.AutoSize = True
        Me.lblBNeckDepth.Location = New System.Drawing.Point(296, 166)
        Me.lblBNeckDepth.Name = "lblBNeckDepth"
        Me.lblBNeckDepth.Text = "Back Neck Depth:"
        '
        'lblNeckWidth
        '
        Me.lblNeckWidth.AutoSize = True
        Me.lblNeckWidth.Location = New System.Drawing.Point(580, 166)
        Me.lblNeckWidth.Name = "lblNeckWidth"
        Me.lblNeckWidth.Text = "Neck Width:"
        '
        'lblNeckPoint
        '
        Me.lblNeckPoint.AutoSize = True
        Me.lblNeckPoint.Location = New System.Drawing.Point(12, 196)
        Me.lblNeckPoint.Name = "lblNeckPoint"
        Me.lblNeckPoint.Text = "Neck Point:"
        '
        'lblDartOverride
        '
        Me.lblDartOverride.AutoSize = True
        Me.lblDartOverride.Location = New System.Drawing.Point(296, 196)
        Me.lblDartOverride.Name = "lblDartOverride"
        Me.lblDartOverride.Text = "Dart Override:"
        '
        'lblSsMove
        '
        Me.lblSsMove.AutoSize = True
        Me.lblSsMove.Location = New System.Drawing.Point(580, 196)
        Me.lblSsMove.Name = "lblSsMove"
        Me.lblSsMove.Text = "Sideseam Move:"
        '
        'lblPantHemMove
        '
        Me.lblPantHemMove.AutoSize = True
        Me.lblPantHemMove.Location = New System.Drawing.Point(12, 226)
        Me.lblPantHemMove.Name = "lblPantHemMove"
        Me.lblPantHemMove.Text = "Pant Hem Move:"
        '
        'lblCfDrop
        '
        Me.lblCfDrop.AutoSize = True
        Me.lblCfDrop.Location = New System.Drawing.Point(296, 226)
        Me.lblCfDrop.Name = "lblCfDrop"
        Me.lblCfDrop.Text = "Cf/Waist Drop:"
        '
        'lblCbDrop
        '
        Me.lblCbDrop.AutoSize = True
        Me.lblCbDrop.Location = New System.Drawing.Point(580, 226)
        Me.lblCbDrop.Name = "lblCbDrop"
        Me.lblCbDrop.Text = "Cb/Waist Drop:"
        '
        'lblSsDrop
        '
        Me.lblSsDrop.AutoSize = True
        Me.lblSsDrop.Location = New System.Drawing.Point(12, 256)
        Me.lblSsDrop.Name = "lblSsDrop"
        Me.lblSsDrop.Text = "Side/Waist Drop:"
        '
        'lblFCrotchExt
        '
        Me.lblFCrotchExt.AutoSize = True
        Me.lblFCrotchExt.Location = New System.Drawing.Point(296, 256)
        Me.lblFCrotchExt.Name = "lblFCrotchExt"
        Me.lblFCrotchExt.Text = "Front Crotch Ext:"
        '
        'lblBCrotchExt
        '
        Me.lblBCrotchExt.AutoSize = True
        Me.lblBCrotchExt.Location = New System.Drawing.Point(580, 256)
        Me.lblBCrotchExt.Name = "lblBCrotchExt"
        Me.lblBCrotchExt.Text = "Back Crotch Ext:"
        '
        'lblLowWaist
        '
        Me.lblLowWaist.AutoSize = True
        Me.lblLowWaist.Location = New System.Drawing.Point(12, 286)
        Me.lblLowWaist.Name = "lblLowWaist"
        Me.lblLowWaist.Text = "Low Waist:"
        '
        'lblHipShape
        '
        Me.lblHipShape.AutoSize = True
        Me.lblHipShape.Location = New System.Drawing.Point(296, 286)
        Me.lblHipShape.Name = "lblHipShape"
        Me.lblHipShape.Text = "Hip Shape:"
        '
        'lblHipDepth
        '
        Me.lblHipDepth.AutoSize = True
        Me.lblHipDepth.Location = New System.Drawing.Point(580, 286)
        Me.lblHipDepth.Name = "lblHipDepth"
        Me.lblHipDepth.Text = "Hip Depth:"
        '
        'lblseFArmUpDown
        '
        Me.lblseFArmUpDown.AutoSize = True
        Me.lblseFArmUpDown.Location = New System.Drawing.Point(12, 346)
        Me.lblseFArmUpDown.Name = "lblseFArmUpDown"
        Me.lblseFArmUpDown.Text = "Front Chest Level:"
        '
        'lblseFArmLeftRight
        '
        Me.lblseFArmLeftRight.AutoSize = True
        Me.lblseFArmLeftRight.Location = New System.Drawing.Point(296, 346)
        Me.lblseFArmLeftRight.Name = "lblseFArmLeftRight"
        Me.lblseFArmLeftRight.Text = "Front Chest Width:"
        '
        'lblseBArmUpDown
        '
        Me.lblseBArmUpDown.AutoSize = True
        Me.lblseBArmUpDown.Location = New System.Drawing.Point(580, 346)
        Me.lblseBArmUpDown.Name = "lblseBArmUpDown"
        Me.lblseBArmUpDown.Text = "Back Chest Level:"
        '
        'lblseBArmLeftRight
        '
        Me.lblseBArmLeftRight.AutoSize = True
        Me.lblseBArmLeftRight.Location = New System.Drawing.Point(12, 376)
        Me.lblseBArmLeftRight.Name = "lblseBArmLeftRight"
        Me.lblseBArmLeftRight.Text = "Back Chest Width:"
        '
        'lblseFPantUpDown
        '
        Me.lblseFPantUpDown.AutoSize = True
        Me.lblseFPantUpDown.Location = New System.Drawing.Point(296, 376)
        Me.lblseFPantUpDown.Name = "lblseFPantUpDown"
        Me.lblseFPantUpDown.Text = "Front Crotch Height:"
        '
        'lblseFPantLeftRight
        '
        Me.lblseFPantLeftRight.AutoSize = True
        Me.lblseFPantLeftRight.Location = New System.Drawing.Point(580, 376)
        Me.lblseFPantLeftRight.Name = "lblseFPantLeftRight"
        Me.lblseFPantLeftRight.Text = "Front Crotch Width:"
        '
        'lblseBPantUpDown
        '
        Me.lblseBPantUpDown.AutoSize = True
        Me.lblseBPantUpDown.Location = New System.Drawing.Point(12, 406)
        Me.lblseBPantUpDown.Name = "lblseBPantUpDown"
        Me.lblseBPantUpDown.Text = "Back Crotch Height:"
        '
        'lblseBPantLeftRight
        '
        Me.lblseBPantLeftRight.AutoSize = True
        Me.lblseBPantLeftRight.Location = New System.Drawing.Point(296, 406)
        Me.lblseBPantLeftRight.Name = "lblseBPantLeftRight"
        Me.lblseBPantLeftRight.Text = "Back Crotch Width:"
        '
        'lblShellLength
        '
        Me.lblShellLength.AutoSize = True
        Me.lblShellLength.Location = New System.Drawing.Point(580, 406)
        Me.lblShellLength.Name = "lblShellLength"
        Me.lblShellLength.Text = "Shell Cb/Hem Length:"
        '
        'lblShellSleeveLength
        '
        Me.lblShellSleeveLength.AutoSize = True
        Me.lblShellSleeveLength.Location = New System.Drawing.Point(12, 436)
        Me.lblShellSleeveLength.Name = "lblShellSleeveLength"
        Me.lblShellSleeveLength.Text = "Shell Sleeve Length:"
        '
        'lblShellSleeveHemCir
        '
        Me.lblShellSleeveHemCir.AutoSize = True
        Me.lblShellSleeveHemCir.Location = New System.Drawing.Point(296, 436)
        Me.lblShellSleeveHemCir.Name = "lblShellSleeveHemCir"
        Me.lblShellSleeveHemCir.Text = "Shell Sleeve Hem Circum:"
        '
        'lblShellKneeWidth
        '
        Me.lblShellKneeWidth.AutoSize = True
        Me.lblShellKneeWidth.Location = New System.Drawing.Point(580, 436)
        Me.lblShellKneeWidth.Name = "lblShellKneeWidth"
        Me.lblShellKneeWidth.Text = "Shell Knee Width:"
        '
        'lblShellKneeDepth
        '
        Me.lblShellKneeDepth.AutoSize = True
        Me.lblShellKneeDepth.Location = New System.Drawing.Point(12, 466)
        Me.lblShellKneeDepth.Name = "lblShellKneeDepth"
        Me.lblShellKneeDepth.Text = "Shell Knee Depth:"
        '
        'lblShellPantLength
        '
        Me.lblShellPantLength.AutoSize = True
        Me.lblShellPantLength.Location = New System.Drawing.Point(296, 466)
        Me.lblShellPantLength.Name = "lblShellPantLength"
        Me.lblShellPantLength.Text = "Shell Pant Length:"
        '
        'lblShellPantHemCir
        '
        Me.lblShellPantHemCir.AutoSize = True
        Me.lblShellPantHemCir.Location = New System.Drawing.Point(580, 466)
        Me.lblShellPantHemCir.Name = "lblShellPantHemCir"
        Me.lblShellPantHemCir.Text = "Shell Pant Hem Circum:"
        '
        'lblSeams
        '
        Me.lblSeams.AutoSize = True
        Me.lblSeams.Location = New System.Drawing.Point(12, 496)
        Me.lblSeams.Name = "lblSeams"
        Me.lblSeams.Text = "Seams:"
        '
        'lblHem
        '
        Me.lblHem.AutoSize = True
        Me.lblHem.Location = New System.Drawing.Point(296, 496)
        Me.lblHem.Name = "lblHem"
        Me.lblHem.Text = "Hem Width:"
        '
        'lblCfExtension
        '
        Me.lblCfExtension.AutoSize = True
        Me.lblCfExtension.Location = New System.Drawing.Point(580, 496)
        Me.lblCfExtension.Name = "lblCfExtension"
        Me.lblCfExtension.Text = "Cf Extension:"
        '
        'lblCbExtension
        '
        Me.lblCbExtension.AutoSize = True
        Me.lblCbExtension.Location = New System.Drawing.Point(12, 526)
        Me.lblCbExtension.Name = "lblCbExtension"
        Me.lblCbExtension.Text = "Cb Extension:"
        '
        'lblKneeDepth
        '
        Me.lblKneeDepth.AutoSize = True
        Me.lblKneeDepth.Location = New System.Drawing.Point(296, 526)
        Me.lblKneeDepth.Name = "lblKneeDepth"
        Me.lblKneeDepth.Text = "Knee Depth:"
        '
        'lblKneeWidth
        '
        Me.lblKneeWidth.AutoSize = True
        Me.lblKneeWidth.Location = New System.Drawing.Point(580, 526)
        Me.lblKneeWidth.Name = "lblKneeWidth"
        Me.lblKneeWidth.Text = "Knee Width:"
        '
        'lblPantFlare
        '
        Me.lblPantFlare.AutoSize = True
        Me.lblPantFlare.Location = New System.Drawing.Point(12, 556)
        Me.lblPantFlare.Name = "lblPantFlare"
        Me.lblPantFlare.Text = "Pant Flare:"
        '
        'lblSleeveCapHeight
        '
        Me.lblSleeveCapHeight.AutoSize = True
        Me.lblSleeveCapHeight.Location = New System.Drawing.Point(296, 556)
        Me.lblSleeveCapHeight.Name = "lblSleeveCapHeight"
        Me.lblSleeveCapHeight.Text = "Sleeve Cap Height:"
        '
        'lblSleeveCuffLength
        '
        Me.lblSleeveCuffLength.AutoSize = True
        Me.lblSleeveCuffLength.Location = New System.Drawing.Point(580, 556)
        Me.lblSleeveCuffLength.Name = "lblSleeveCuffLength"
        Me.lblSleeveCuffLength.Text = "Sleeve Cuff Length:"
        '
        'lblSleeveCuffWidth
        '
        Me.lblSleeveCuffWidth.AutoSize = True
        Me.lblSleeveCuffWidth.Location = New System.Drawing.Point(12, 586)
        Me.lblSleeveCuffWidth.Name = "lblSleeveCuffWidth"
        Me.lblSleeveCuffWidth.Text = "Sleeve Cuff Width:"
        '
        'lblSleeveElbowCir
        '
        Me.lblSleeveElbowCir.AutoSize = True
        Me.lblSleeveElbowCir.Location = New System.Drawing.Point(296, 586)
        Me.lblSleeveElbowCir.Name = "lblSleeveElbowCir"
        Me.lblSleeveElbowCir.Text = "Sleeve Elbow Circum:"
        '
        'lblSleeveElbowDepth
        '
        Me.lblSleeveElbowDepth.AutoSize = True
        Me.lblSleeveElbowDepth.Location = New System.Drawing.Point(580, 586)
        Me.lblSleeveElbowDepth.Name = "lblSleeveElbowDepth"
        Me.lblSleeveElbowDepth.Text = "Sleeve Elbow Depth:"
        '
        'lblSleeveHemWidth
        '
        Me.lblSleeveHemWidth.AutoSize = True
        Me.lblSleeveHemWidth.Location = New System.Drawing.Point(12, 616)
        Me.lblSleeveHemWidth.Name = "lblSleeveHemWidth"
        Me.lblSleeveHemWidth.Text = "Sleeve Hem Width:"
        '
        'lblCollar
        '
        Me.lblCollar.AutoSize = True
        Me.lblCollar.Location = New System.Drawing.Point(296, 616)
        Me.lblCollar.Name = "lblCollar"
        Me.lblCollar.Text = "Collar Width:"
        '
        'lblPktOpen
        '
        Me.lblPktOpen.AutoSize = True
        Me.lblPktOpen.Location = New System.Drawing.Point(580, 616)
        Me.lblPktOpen.Name = "lblPktOpen"
        Me.lblPktOpen.Text = "Pocket Opening:"
        '
        'lblPktDepth
        '
        Me.lblPktDepth.AutoSize = True
        Me.lblPktDepth.Location = New System.Drawing.Point(12, 646)
        Me.lblPktDepth.Name = "lblPktDepth"
        Me.lblPktDepth.Text = "Pocket Depth:"
        '
        'lblPktBag
        '
        Me.lblPktBag.AutoSize = True
        Me.lblPktBag.Location = New System.Drawing.Point(296, 646)
        Me.lblPktBag.Name = "lblPktBag"
        Me.lblPktBag.Text = "Pocket Bag Depth:"
        '
        'lblBraHeight
        '
        Me.lblBraHeight.AutoSize = True
        Me.lblBraHeight.Location = New System.Drawing.Point(580, 646)
        Me.lblBraHeight.Name = "lblBraHeight"
        Me.lblBraHeight.Text = "Bra Height:"
        '
        'lblUnderarmHeight
        '
        Me.lblUnderarmHeight.AutoSize = True
        Me.lblUnderarmHeight.Location = New System.Drawing.Point(12, 676)
        Me.lblUnderarmHeight.Name = "lblUnderarmHeight"
        Me.lblUnderarmHeight.Text = "Bra Underarm Height:"
        '
        'lblCfHeight
        '
        Me.lblCfHeight.AutoSize = True
        Me.lblCfHeight.Location = New System.Drawing.Point(296, 676)
        Me.lblCfHeight.Name = "lblCfHeight"
        Me.lblCfHeight.Text = "Bra Cf Height:"
        '
        'lblCfWidth
        '
        Me.lblCfWidth.AutoSize = True
        Me.lblCfWidth.Location = New System.Drawing.Point(580, 676)
        Me.lblCfWidth.Name = "lblCfWidth"
        Me.lblCfWidth.Text = "Bra Cf Width:"
        '
        'lblCbHeight
        '
        Me.lblCbHeight.AutoSize = True
        Me.lblCbHeight.Location = New System.Drawing.Point(12, 706)
        Me.lblCbHeight.Name = "lblCbHeight"
        Me.lblCbHeight.Text = "Bra Cb Height:"
        '
        'lblBraBand
        '
        Me.lblBraBand.AutoSize = True
        Me.lblBraBand.Location = New System.Drawing.Point(296, 706)
        Me.lblBraBand.Name = "lblBraBand"
        Me.lblBraBand.Text = "Bra Band:"
        '
        'lblFStrapOffset
        '
        Me.lblFStrapOffset.AutoSize = True
        Me.lblFStrapOffset.Location = New System.Drawing.Point(580, 706)
        Me.lblFStrapOffset.Name = "lblFStrapOffset"
        Me.lblFStrapOffset.Text = "Front Strap Offset:"
        '
        'lblBStrapOffset
        '
        Me.lblBStrapOffset.AutoSize = True
        Me.lblBStrapOffset.Location = New System.Drawing.Point(12, 736)
        Me.lblBStrapOffset.Name = "lblBStrapOffset"
        Me.lblBStrapOffset.Text = "Back Strap Offset:"
        '
        'lblStrapWidth
        '
        Me.lblStrapWidth.AutoSize = True
        Me.lblStrapWidth.Location = New System.Drawing.Point(296, 736)
        Me.lblStrapWidth.Name = "lblStrapWidth"
        Me.lblStrapWidth.Text = "Strap Width:"
        '
        'lblCrotchWidth
        '
        Me.lblCrotchWidth.AutoSize = True
        Me.lblCrotchWidth.Location = New System.Drawing.Point(580, 736)
        Me.lblCrotchWidth.Name = "lblCrotchWidth"
        Me.lblCrotchWidth.Text = "Crotch Width:"
        '
        'lblSheathBlouse
        '
        Me.lblSheathBlouse.AutoSize = True
        Me.lblSheathBlouse.Location = New System.Drawing.Point(12, 766)
        Me.lblSheathBlouse.Name = "lblSheathBlouse"
        Me.lblSheathBlouse.Text = "Sheath Blouse Length:"
        '
        'lblSheathMini
        '
        Me.lblSheathMini.AutoSize = True
        Me.lblSheathMini.Location = New System.Drawing.Point(296, 766)
        Me.lblSheathMini.Name = "lblSheathMini"
        Me.lblSheathMini.Text = "Sheath Mini Length:"
        '
        'lblSheathKnee
        '
        Me.lblSheathKnee.AutoSize = True
        Me.lblSheathKnee.Location = New System.Drawing.Point(580, 766)
        Me.lblSheathKnee.Name = "lblSheathKnee"
        Me.lblSheathKnee.Text = "Sheath Knee Length:"
        '
        'lblSheathMidi
        '
        Me.lblSheathMidi.AutoSize = True
        Me.lblSheathMidi.Location = New System.Drawing.Point(12, 796)
        Me.lblSheathMidi.Name = "lblSheathMidi"
        Me.lblSheathMidi.Text = "Sheath Midi Length:"
        '
        'lblSheathMaxi
        '
        Me.lblSheathMaxi.AutoSize = True
        Me.lblSheathMaxi.Location = New System.Drawing.Point(296, 796)
        Me.lblSheathMaxi.Name = "lblSheathMaxi"
        Me.lblSheathMaxi.Text = "Sheath Maxi Length:"
        '
        'lblSheathFloor
        '
        Me.lblSheathFloor.AutoSize = True
        Me.lblSheathFloor.Location = New System.Drawing.Point(580, 796)
        Me.lblSheathFloor.Name = "lblSheathFloor"
        Me.lblSheathFloor.Text = "Sheath Floor Length:"
        '
        'lblSkirtMini
        '
        Me.lblSkirtMini.AutoSize = True
        Me.lblSkirtMini.Location = New System.Drawing.Point(12, 826)
        Me.lblSkirtMini.Name = "lblSkirtMini"
        Me.lblSkirtMini.Text = "Skirt Mini Length:"
        '
        'lblSkirtKnee
        '
        Me.lblSkirtKnee.AutoSize = True
        Me.lblSkirtKnee.Location = New System.Drawing.Point(296, 826)
        Me.lblSkirtKnee.Name = "lblSkirtKnee"
        Me.lblSkirtKnee.Text = "Skirt Knee Length:"
        '
        'lblSkirtMidi
        '
        Me.lblSkirtMidi.AutoSize = True
        Me.lblSkirtMidi.Location = New System.Drawing.Point(580, 826)
        Me.lblSkirtMidi.Name = "lblSkirtMidi"
        Me.lblSkirtMidi.Text = "Skirt Midi Length:"
        '
        'lblSkirtMaxi
        '
        Me.lblSkirtMaxi.AutoSize = True
        Me.lblSkirtMaxi.Location = New System.Drawing.Point(12, 856)
        Me.lblSkirtMaxi.Name = "lblSkirtMaxi"
        Me.lblSkirtMaxi.Text = "Skirt Maxi Length:"
        '
        'lblSkirtFloor
        '
        Me.lblSkirtFloor.AutoSize = True
        Me.lblSkirtFloor.Location = New System.Drawing.Point(296, 856)
        Me.lblSkirtFloor.Name = "lblSkirtFloor"
        Me.lblSkirtFloor.Text = "Skirt Floor Length:"
        '
        'lblSleeveShortLen
        '
        Me.lblSleeveShortLen.AutoSize = True
        Me.lblSleeveShortLen.Location = New System.Drawing.Point(580, 856)
        Me.lblSleeveShortLen.Name = "lblSleeveShortLen"
        Me.lblSleeveShortLen.Text = "Sleeve Short Length:"
        '
        'lblSleeveShortHem
        '
        Me.lblSleeveShortHem.AutoSize = True
        Me.lblSleeveShortHem.Location = New System.Drawing.Point(12, 886)
        Me.lblSleeveShortHem.Name = "lblSleeveShortHem"
        Me.lblSleeveShortHem.Text = "Sleeve Short Hem:"
        '
        'lblSleeveElbowLen
        '
        Me.lblSleeveElbowLen.AutoSize = True
        Me.lblSleeveElbowLen.Location = New System.Drawing.Point(296, 886)
        Me.lblSleeveElbowLen.Name = "lblSleeveElbowLen"
        Me.lblSleeveElbowLen.Text = "Sleeve Elbow Length:"
        '
        'lblSleeveElbowHem
        '
        Me.lblSleeveElbowHem.AutoSize = True
        Me.lblSleeveElbowHem.Location = New System.Drawing.Point(580, 886)
        Me.lblSleeveElbowHem.Name = "lblSleeveElbowHem"
        Me.lblSleeveElbowHem.Text = "Sleeve Elbow Hem:"
        '
        'lblSleeveThreeQtrLen
        '
        Me.lblSleeveThreeQtrLen.AutoSize = True
        Me.lblSleeveThreeQtrLen.Location = New System.Drawing.Point(12, 916)
        Me.lblSleeveThreeQtrLen.Name = "lblSleeveThreeQtrLen"
        Me.lblSleeveThreeQtrLen.Text = "Sleeve Three Qtr Length:"
        '
        'lblSleeveThreeHem
        '
        Me.lblSleeveThreeHem.AutoSize = True
        Me.lblSleeveThreeHem.Location = New System.Drawing.Point(296, 916)
        Me.lblSleeveThreeHem.Name = "lblSleeveThreeHem"
        Me.lblSleeveThreeHem.Text = "Sleeve Three Qtr Hem:"
        '
        'lblSleeveWristLen
        '
        Me.lblSleeveWristLen.AutoSize = True
        Me.lblSleeveWristLen.Location = New System.Drawing.Point(580, 916)
        Me.lblSleeveWristLen.Name = "lblSleeveWristLen"
        Me.lblSleeveWristLen.Text = "Sleeve Wrist Length:"
        '
        'lblSleeveWristHem
        '
        Me.lblSleeveWristHem.AutoSize = True
        Me.lblSleeveWristHem.Location = New System.Drawing.Point(12, 946)
        Me.lblSleeveWristHem.Name = "lblSleeveWristHem"
        Me.lblSleeveWristHem.Text = "Sleeve Wrist Hem:"
        '
        'lblPantShorts
        '
        Me.lblPantShorts.AutoSize = True
        Me.lblPantShorts.Location = New System.Drawing.Point(296, 946)
        Me.lblPantShorts.Name = "lblPantShorts"
        Me.lblPantShorts.Text = "Pant Shorts Length:"
        '
        'lblPantShortsHem
        '
        Me.lblPantShortsHem.AutoSize = True
        Me.lblPantShortsHem.Location = New System.Drawing.Point(580, 946)
        Me.lblPantShortsHem.Name = "lblPantShortsHem"
        Me.lblPantShortsHem.Text = "Pant Shorts Hem:"
        '
        'lblPantBermuda
        '
        Me.lblPantBermuda.AutoSize = True
        Me.lblPantBermuda.Location = New System.Drawing.Point(12, 976)
        Me.lblPantBermuda.Name = "lblPantBermuda"
        Me.lblPantBermuda.Text = "Pant Bermuda Length:"
        '
        'lblPantBermudaHem
        '
        Me.lblPantBermudaHem.AutoSize = True
        Me.lblPantBermudaHem.Location = New System.Drawing.Point(296, 976)
        Me.lblPantBermudaHem.Name = "lblPantBermudaHem"
        Me.lblPantBermudaHem.Text = "Pant Bermuda Hem:"
        '
        'lblPantKnee
        '
        Me.lblPantKnee.AutoSize = True
        Me.lblPantKnee.Location = New System.Drawing.Point(580, 976)
        Me.lblPantKnee.Name = "lblPantKnee"
        Me.lblPantKnee.Text = "Pant Knee Length:"
        '
        'lblPantKneeHem
        '
        Me.lblPantKneeHem.AutoSize = True
        Me.lblPantKneeHem.Location = New System.Drawing.Point(12, 1006)
        Me.lblPantKneeHem.Name = "lblPantKneeHem"
        Me.lblPantKneeHem.Text = "Pant Knee Hem:"
        '
        'lblPantCapri
        '
        Me.lblPantCapri.AutoSize = True
        Me.lblPantCapri.Location = New System.Drawing.Point(296, 1006)
        Me.lblPantCapri.Name = "lblPantCapri"
        Me.lblPantCapri.Text = "Pant Capri Length:"
        '
        'lblPantCapriHem
        '
        Me.lblPantCapriHem.AutoSize = True
        Me.lblPantCapriHem.Location = New System.Drawing.Point(580, 1006)
        Me.lblPantCapriHem.Name = "lblPantCapriHem"
        Me.lblPantCapriHem.Text = "Pant Capri Hem:"
        '
        'lblPantAnkle
        '
        Me.lblPantAnkle.AutoSize = True
        Me.lblPantAnkle.Location = New System.Drawing.Point(12, 1036)
        Me.lblPantAnkle.Name = "lblPantAnkle"
        Me.lblPantAnkle.Text = "Pant Ankle Length:"
        '
        'lblPantAnkleHem
        '
        Me.lblPantAnkleHem.AutoSize = True
        Me.lblPantAnkleHem.Location = New System.Drawing.Point(296, 1036)
        Me.lblPantAnkleHem.Name = "lblPantAnkleHem"
        Me.lblPantAnkleHem.Text = "Pant Ankle Hem:"
        '
        'lblWaistFit1
        '
        Me.lblWaistFit1.AutoSize = True
        Me.lblWaistFit1.Location = New System.Drawing.Point(12, 1066)
        Me.lblWaistFit1.Name = "lblWaistFit1"
        Me.lblWaistFit1.Text = "Waist Fit:"
        '
        'lblBraShape0
        '
        Me.lblBraShape0.AutoSize = True
        Me.lblBraShape0.Location = New System.Drawing.Point(12, 1096)
        Me.lblBraShape0.Name = "lblBraShape0"
        Me.lblBraShape0.Text = "Bra Cup Shape:"
        '
        'lblSheathLength1
        '
        Me.lblSheathLength1.AutoSize = True
        Me.lblSheathLength1.Location = New System.Drawing.Point(12, 1126)
        Me.lblSheathLength1.Name = "lblSheathLength1"
        Me.lblSheathLength1.Text = "Sheath Length:"
        '
        'lblSkirtLength1
        '
        Me.lblSkirtLength1.AutoSize = True
        Me.lblSkirtLength1.Location = New System.Drawing.Point(12, 1156)
        Me.lblSkirtLength1.Name = "lblSkirtLength1"
        Me.lblSkirtLength1.Text = "Skirt Length:"
        '
        'lblSlvLength1
        '
        Me.lblSlvLength1.AutoSize = True
        Me.lblSlvLength1.Location = New System.Drawing.Point(12, 1186)
        Me.lblSlvLength1.Name = "lblSlvLength1"
        Me.lblSlvLength1.Text = "Sleeve Length:"
        '
        'lblPantLength1
        '
        Me.lblPantLength1.AutoSize = True
        Me.lblPantLength1.Location = New System.Drawing.Point(12, 1216)
        Me.lblPantLength1.Name = "lblPantLength1"
        Me.lblPantLength1.Text = "Pant Length:"
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Location = New System.Drawing.Point(12, 1246)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Text = "Fit Notes:"
        '
        'lblEdit
        '
        Me.lblEdit.AutoSize = True
        Me.lblEdit.Location = New System.Drawing.Point(12, 1334)
        Me.lblEdit.Name = "lblEdit"
        Me.lblEdit.Text = "Design Notes:"
        '
        'frmDefaults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.lblEdit)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblPantLength1)
        Me.Controls.Add(Me.lblSlvLength1)
        Me.Controls.Add(Me.lblSkirtLength1)
        Me.Controls.Add(Me.lblSheathLength1)
        Me.Controls.Add(Me.lblBraShape0)
        Me.Controls.Add(Me.lblWaistFit1)
        Me.Controls.Add(Me.lblPantAnkleHem)
        Me.Controls.Add(Me.lblPantAnkle)
        Me.Controls.Add(Me.lblPantCapriHem)
        Me.Controls.Add(Me.lblPantCapri)
        Me.Controls.Add(Me.lblPantKneeHem)
        Me.Controls.Add(Me.lblPantKnee)
        Me.Controls.Add(Me.lblPantBermudaHem)
        Me.Controls.Add(Me.lblPantBermuda)
        Me.Controls.Add(Me.lblPantShortsHem)
        Me.Controls.Add(Me.lblPantShorts)
        Me.Controls.Add(Me.lblSleeveWristHem)
        Me.Controls.Add(Me.lblSleeveWristLen)
        Me.Controls.Add(Me.lblSleeveThreeHem)
        Me.Controls.Add(Me.lblSleeveThreeQtrLen)
        Me.Controls.Add(Me.lblSleeveElbowHem)
        Me.Controls.Add(Me.lblSleeveElbowLen)
        Me.Controls.Add(Me.lblSleeveShortHem)
        Me.Controls.Add(Me.lblSleeveShortLen)
        Me.Controls.Add(Me.lblSkirtFloor)
        Me.Controls.Add(Me.lblSkirtMaxi)
        Me.Controls.Add(Me.lblSkirtMidi)
        Me.Controls.Add(Me.lblSkirtKnee)
        Me.Controls.Add(Me.lblSkirtMini)
        Me.Controls.Add(Me.lblSheathFloor)
        Me.Controls.Add(Me.lblSheathMaxi)
        Me.Controls.Add(Me.lblSheathMidi)
        Me.Controls.Add(Me.lblSheathKnee)
        Me.Controls.Add(Me.lblSheathMini)
        Me.Controls.Add(Me.lblSheathBlouse)
        Me.Controls.Add(Me.lblCrotchWidth)
        Me.Controls.Add(Me.lblStrapWidth)
        Me.Controls.Add(Me.lblBStrapOffset)
        Me.Controls.Add(Me.lblFStrapOffset)
        Me.Controls.Add(Me.lblBraBand)
        Me.Controls.Add(Me.lblCbHeight)
        Me.Controls.Add(Me.lblCfWidth)
        Me.Controls.Add(Me.lblCfHeight)
        Me.Controls.Add(Me.lblUnderarmHeight)
        Me.Controls.Add(Me.lblBraHeight)
        Me.Controls.Add(Me.lblPktBag)
        Me.Controls.Add(Me.lblPktDepth)
        Me.Controls.Add(Me.lblPktOpen)
        Me.Controls.Add(Me.lblCollar)
        Me.Controls.Add(Me.lblSleeveHemWidth)
        Me.Controls.Add(Me.lblSleeveElbowDepth)
        Me.Controls.Add(Me.lblSleeveElbowCir)
        Me.Controls.Add(Me.lblSleeveCuffWidth)
        Me.Controls.Add(Me.lblSleeveCuffLength)
        Me.Controls.Add(Me.lblSleeveCapHeight)
        Me.Controls.Add(Me.lblPantFlare)
        Me.Controls.Add(Me.lblKneeWidth)
        Me.Controls.Add(Me.lblKneeDepth)
        Me.Controls.Add(Me.lblCbExtension)
        Me.Controls.Add(Me.lblCfExtension)
        Me.Controls.Add(Me.lblHem)
        Me.Controls.Add(Me.lblSeams)
        Me.Controls.Add(Me.lblShellPantHemCir)
        Me.Controls.Add(Me.lblShellPantLength)
        Me.Controls.Add(Me.lblShellKneeDepth)
        Me.Controls.Add(Me.lblShellKneeWidth)
        Me.Controls.Add(Me.lblShellSleeveHemCir)
        Me.Controls.Add(Me.lblShellSleeveLength)
        Me.Controls.Add(Me.lblShellLength)
        Me.Controls.Add(Me.lblseBPantLeftRight)
        Me.Controls.Add(Me.lblseBPantUpDown)
        Me.Controls.Add(Me.lblseFPantLeftRight)
        Me.Controls.Add(Me.lblseFPantUpDown)
        Me.Controls.Add(Me.lblseBArmLeftRight)
        Me.Controls.Add(Me.lblseBArmUpDown)
        Me.Controls.Add(Me.lblseFArmLeftRight)
        Me.Controls.Add(Me.lblseFArmUpDown)
        Me.Controls.Add(Me.lblHipDepth)
        Me.Controls.Add(Me.lblHipShape)
        Me.Controls.Add(Me.lblLowWaist)
        Me.Controls.Add(Me.lblBCrotchExt)
        Me.Controls.Add(Me.lblFCrotchExt)
        Me.Controls.Add(Me.lblSsDrop)
        Me.Controls.Add(Me.lblCbDrop)
        Me.Controls.Add(Me.lblCfDrop)
        Me.Controls.Add(Me.lblPantHemMove)
        Me.Controls.Add(Me.lblSsMove)
        Me.Controls.Add(Me.lblDartOverride)
        Me.Controls.Add(Me.lblNeckPoint)
        Me.Controls.Add(Me.lblNeckWidth)
        Me.Controls.Add(Me.lblBNeckDepth)
        Me.Controls.Add(Me.lblFNeckDepth)
        Me.Controls.Add(Me.lblTummyAdj)
        Me.Controls.Add(Me.lblShoulderPoint)
        Me.Controls.Add(Me.lblShoulderLength)
        Me.Controls.Add(Me.lblShoulderHeight)
        Me.Controls.Add(Me.lblArmhole)
        Me.Controls.Add(Me.lblSideHipPoint)
        Me.Controls.Add(Me.lblSideWaistPoint)
        Me.Controls.Add(Me.lblSideArmPoint)
        Me.Controls.Add(Me.lblCrotchEase)
        Me.Controls.Add(Me.lblHipEase)
        Me.Controls.Add(Me.lblWaistEase)
        Me.Controls.Add(Me.lblChestEase)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.seFPantUpDown)
        Me.Controls.Add(Me.seFPantLeftRight)
        Me.Controls.Add(Me.seFArmUpDown)
        Me.Controls.Add(Me.seFArmLeftRight)
        Me.Controls.Add(Me.seBPantUpDown)
        Me.Controls.Add(Me.seBPantLeftRight)
        Me.Controls.Add(Me.seBArmUpDown)
        Me.Controls.Add(Me.seBArmLeftRight)
        Me.Controls.Add(Me.rtfNotes)
        Me.Controls.Add(Me.rtfEdit)
        Me.Controls.Add(Me.optWaistFit3)
        Me.Controls.Add(Me.optWaistFit2)
        Me.Controls.Add(Me.optWaistFit1)
        Me.Controls.Add(Me.optSlvLength4)
        Me.Controls.Add(Me.optSlvLength3)
        Me.Controls.Add(Me.optSlvLength2)
        Me.Controls.Add(Me.optSlvLength1)
        Me.Controls.Add(Me.optSkirtLength5)
        Me.Controls.Add(Me.optSkirtLength4)
        Me.Controls.Add(Me.optSkirtLength3)
        Me.Controls.Add(Me.optSkirtLength2)
        Me.Controls.Add(Me.optSkirtLength1)
        Me.Controls.Add(Me.optSheathLength6)
        Me.Controls.Add(Me.optSheathLength5)
        Me.Controls.Add(Me.optSheathLength4)
        Me.Controls.Add(Me.optSheathLength3)
        Me.Controls.Add(Me.optSheathLength2)
        Me.Controls.Add(Me.optSheathLength1)
        Me.Controls.Add(Me.optPantLength5)
        Me.Controls.Add(Me.optPantLength4)
        Me.Controls.Add(Me.optPantLength3)
        Me.Controls.Add(Me.optPantLength2)
        Me.Controls.Add(Me.optPantLength1)
        Me.Controls.Add(Me.optBraShape4)
        Me.Controls.Add(Me.optBraShape3)
        Me.Controls.Add(Me.optBraShape2)
        Me.Controls.Add(Me.optBraShape1)
        Me.Controls.Add(Me.optBraShape0)
        Me.Controls.Add(Me.cmbWaistEase)
        Me.Controls.Add(Me.cmbUnderarmHeight)
        Me.Controls.Add(Me.cmbTummyAdj)
        Me.Controls.Add(Me.cmbStrapWidth)
        Me.Controls.Add(Me.cmbSsMove)
        Me.Controls.Add(Me.cmbSsDrop)
        Me.Controls.Add(Me.cmbSleeveWristLen)
        Me.Controls.Add(Me.cmbSleeveWristHem)
        Me.Controls.Add(Me.cmbSleeveThreeQtrLen)
        Me.Controls.Add(Me.cmbSleeveThreeHem)
        Me.Controls.Add(Me.cmbSleeveShortLen)
        Me.Controls.Add(Me.cmbSleeveShortHem)
        Me.Controls.Add(Me.cmbSleeveHemWidth)
        Me.Controls.Add(Me.cmbSleeveElbowLen)
        Me.Controls.Add(Me.cmbSleeveElbowHem)
        Me.Controls.Add(Me.cmbSleeveElbowDepth)
        Me.Controls.Add(Me.cmbSleeveElbowCir)
        Me.Controls.Add(Me.cmbSleeveCuffWidth)
        Me.Controls.Add(Me.cmbSleeveCuffLength)
        Me.Controls.Add(Me.cmbSleeveCapHeight)
        Me.Controls.Add(Me.cmbSkirtMini)
        Me.Controls.Add(Me.cmbSkirtMidi)
        Me.Controls.Add(Me.cmbSkirtMaxi)
        Me.Controls.Add(Me.cmbSkirtKnee)
        Me.Controls.Add(Me.cmbSkirtFloor)
        Me.Controls.Add(Me.cmbSideWaistPoint)
        Me.Controls.Add(Me.cmbSideHipPoint)
        Me.Controls.Add(Me.cmbSideArmPoint)
        Me.Controls.Add(Me.cmbShoulderPoint)
        Me.Controls.Add(Me.cmbShoulderLength)
        Me.Controls.Add(Me.cmbShoulderHeight)
        Me.Controls.Add(Me.cmbShellSleeveLength)
        Me.Controls.Add(Me.cmbShellSleeveHemCir)
        Me.Controls.Add(Me.cmbShellPantLength)
        Me.Controls.Add(Me.cmbShellPantHemCir)
        Me.Controls.Add(Me.cmbShellLength)
        Me.Controls.Add(Me.cmbShellKneeWidth)
        Me.Controls.Add(Me.cmbShellKneeDepth)
        Me.Controls.Add(Me.cmbSheathMini)
        Me.Controls.Add(Me.cmbSheathMidi)
        Me.Controls.Add(Me.cmbSheathMaxi)
        Me.Controls.Add(Me.cmbSheathKnee)
        Me.Controls.Add(Me.cmbSheathFloor)
        Me.Controls.Add(Me.cmbSheathBlouse)
        Me.Controls.Add(Me.cmbSeams)
        Me.Controls.Add(Me.cmbPktOpen)
        Me.Controls.Add(Me.cmbPktDepth)
        Me.Controls.Add(Me.cmbPktBag)
        Me.Controls.Add(Me.cmbPantShortsHem)
        Me.Controls.Add(Me.cmbPantShorts)
        Me.Controls.Add(Me.cmbPantKneeHem)
        Me.Controls.Add(Me.cmbPantKnee)
        Me.Controls.Add(Me.cmbPantHemMove)
        Me.Controls.Add(Me.cmbPantFlare)
        Me.Controls.Add(Me.cmbPantCapriHem)
        Me.Controls.Add(Me.cmbPantCapri)
        Me.Controls.Add(Me.cmbPantBermudaHem)
        Me.Controls.Add(Me.cmbPantBermuda)
        Me.Controls.Add(Me.cmbPantAnkleHem)
        Me.Controls.Add(Me.cmbPantAnkle)
        Me.Controls.Add(Me.cmbNeckWidth)
        Me.Controls.Add(Me.cmbNeckPoint)
        Me.Controls.Add(Me.cmbLowWaist)
        Me.Controls.Add(Me.cmbKneeWidth)
        Me.Controls.Add(Me.cmbKneeDepth)
        Me.Controls.Add(Me.cmbHipShape)
        Me.Controls.Add(Me.cmbHipEase)
        Me.Controls.Add(Me.cmbHipDepth)
        Me.Controls.Add(Me.cmbHem)
        Me.Controls.Add(Me.cmbFStrapOffset)
        Me.Controls.Add(Me.cmbFNeckDepth)
        Me.Controls.Add(Me.cmbFCrotchExt)
        Me.Controls.Add(Me.cmbDartOverride)
        Me.Controls.Add(Me.cmbCrotchWidth)
        Me.Controls.Add(Me.cmbCrotchEase)
        Me.Controls.Add(Me.cmbCollar)
        Me.Controls.Add(Me.cmbChestEase)
        Me.Controls.Add(Me.cmbCfWidth)
        Me.Controls.Add(Me.cmbCfHeight)
        Me.Controls.Add(Me.cmbCfExtension)
        Me.Controls.Add(Me.cmbCfDrop)
        Me.Controls.Add(Me.cmbCbHeight)
        Me.Controls.Add(Me.cmbCbExtension)
        Me.Controls.Add(Me.cmbCbDrop)
        Me.Controls.Add(Me.cmbBraHeight)
        Me.Controls.Add(Me.cmbBraBand)
        Me.Controls.Add(Me.cmbBStrapOffset)
        Me.Controls.Add(Me.cmbBNeckDepth)
        Me.Controls.Add(Me.cmbBCrotchExt)
        Me.Controls.Add(Me.cmbArmhole)
        Me.Controls.Add(Me.chkZeroEase)
        Me.Controls.Add(Me.chkWildCut)
        Me.Name = "frmDefaults"
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents chkWildCut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkZeroEase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBStrapOffset As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBraBand As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBraHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbChestEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbDartOverride As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFStrapOffset As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantAnkle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantAnkleHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantBermuda As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantBermudaHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantCapri As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantCapriHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantKneeHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantShorts As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantShortsHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktBag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktOpen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathBlouse As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathMaxi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathMidi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathMini As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellPantHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellPantLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellSleeveHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShellSleeveLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSideHipPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSideWaistPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtMaxi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtMidi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtMini As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCapHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveHemWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveShortHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveShortLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveThreeHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveThreeQtrLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveWristHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveWristLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSsDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSsMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbStrapWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbTummyAdj As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbUnderarmHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optBraShape0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBraShape1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBraShape2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBraShape3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBraShape4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSlvLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaistFit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaistFit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optWaistFit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblChestEase As System.Windows.Forms.Label
    Friend WithEvents lblWaistEase As System.Windows.Forms.Label
    Friend WithEvents lblHipEase As System.Windows.Forms.Label
    Friend WithEvents lblCrotchEase As System.Windows.Forms.Label
    Friend WithEvents lblSideArmPoint As System.Windows.Forms.Label
    Friend WithEvents lblSideWaistPoint As System.Windows.Forms.Label
    Friend WithEvents lblSideHipPoint As System.Windows.Forms.Label
    Friend WithEvents lblArmhole As System.Windows.Forms.Label
    Friend WithEvents lblShoulderHeight As System.Windows.Forms.Label
    Friend WithEvents lblShoulderLength As System.Windows.Forms.Label
    Friend WithEvents lblShoulderPoint As System.Windows.Forms.Label
    Friend WithEvents lblTummyAdj As System.Windows.Forms.Label
    Friend WithEvents lblFNeckDepth As System.Windows.Forms.Label
    Friend WithEvents lblBNeckDepth As System.Windows.Forms.Label
    Friend WithEvents lblNeckWidth As System.Windows.Forms.Label
    Friend WithEvents lblNeckPoint As System.Windows.Forms.Label
    Friend WithEvents lblDartOverride As System.Windows.Forms.Label
    Friend WithEvents lblSsMove As System.Windows.Forms.Label
    Friend WithEvents lblPantHemMove As System.Windows.Forms.Label
    Friend WithEvents lblCfDrop As System.Windows.Forms.Label
    Friend WithEvents lblCbDrop As System.Windows.Forms.Label
    Friend WithEvents lblSsDrop As System.Windows.Forms.Label
    Friend WithEvents lblFCrotchExt As System.Windows.Forms.Label
    Friend WithEvents lblBCrotchExt As System.Windows.Forms.Label
    Friend WithEvents lblLowWaist As System.Windows.Forms.Label
    Friend WithEvents lblHipShape As System.Windows.Forms.Label
    Friend WithEvents lblHipDepth As System.Windows.Forms.Label
    Friend WithEvents lblseFArmUpDown As System.Windows.Forms.Label
    Friend WithEvents lblseFArmLeftRight As System.Windows.Forms.Label
    Friend WithEvents lblseBArmUpDown As System.Windows.Forms.Label
    Friend WithEvents lblseBArmLeftRight As System.Windows.Forms.Label
    Friend WithEvents lblseFPantUpDown As System.Windows.Forms.Label
    Friend WithEvents lblseFPantLeftRight As System.Windows.Forms.Label
    Friend WithEvents lblseBPantUpDown As System.Windows.Forms.Label
    Friend WithEvents lblseBPantLeftRight As System.Windows.Forms.Label
    Friend WithEvents lblShellLength As System.Windows.Forms.Label
    Friend WithEvents lblShellSleeveLength As System.Windows.Forms.Label
    Friend WithEvents lblShellSleeveHemCir As System.Windows.Forms.Label
    Friend WithEvents lblShellKneeWidth As System.Windows.Forms.Label
    Friend WithEvents lblShellKneeDepth As System.Windows.Forms.Label
    Friend WithEvents lblShellPantLength As System.Windows.Forms.Label
    Friend WithEvents lblShellPantHemCir As System.Windows.Forms.Label
    Friend WithEvents lblSeams As System.Windows.Forms.Label
    Friend WithEvents lblHem As System.Windows.Forms.Label
    Friend WithEvents lblCfExtension As System.Windows.Forms.Label
    Friend WithEvents lblCbExtension As System.Windows.Forms.Label
    Friend WithEvents lblKneeDepth As System.Windows.Forms.Label
    Friend WithEvents lblKneeWidth As System.Windows.Forms.Label
    Friend WithEvents lblPantFlare As System.Windows.Forms.Label
    Friend WithEvents lblSleeveCapHeight As System.Windows.Forms.Label
    Friend WithEvents lblSleeveCuffLength As System.Windows.Forms.Label
    Friend WithEvents lblSleeveCuffWidth As System.Windows.Forms.Label
    Friend WithEvents lblSleeveElbowCir As System.Windows.Forms.Label
    Friend WithEvents lblSleeveElbowDepth As System.Windows.Forms.Label
    Friend WithEvents lblSleeveHemWidth As System.Windows.Forms.Label
    Friend WithEvents lblCollar As System.Windows.Forms.Label
    Friend WithEvents lblPktOpen As System.Windows.Forms.Label
    Friend WithEvents lblPktDepth As System.Windows.Forms.Label
    Friend WithEvents lblPktBag As System.Windows.Forms.Label
    Friend WithEvents lblBraHeight As System.Windows.Forms.Label
    Friend WithEvents lblUnderarmHeight As System.Windows.Forms.Label
    Friend WithEvents lblCfHeight As System.Windows.Forms.Label
    Friend WithEvents lblCfWidth As System.Windows.Forms.Label
    Friend WithEvents lblCbHeight As System.Windows.Forms.Label
    Friend WithEvents lblBraBand As System.Windows.Forms.Label
    Friend WithEvents lblFStrapOffset As System.Windows.Forms.Label
    Friend WithEvents lblBStrapOffset As System.Windows.Forms.Label
    Friend WithEvents lblStrapWidth As System.Windows.Forms.Label
    Friend WithEvents lblCrotchWidth As System.Windows.Forms.Label
    Friend WithEvents lblSheathBlouse As System.Windows.Forms.Label
    Friend WithEvents lblSheathMini As System.Windows.Forms.Label
    Friend WithEvents lblSheathKnee As System.Windows.Forms.Label
    Friend WithEvents lblSheathMidi As System.Windows.Forms.Label
    Friend WithEvents lblSheathMaxi As System.Windows.Forms.Label
    Friend WithEvents lblSheathFloor As System.Windows.Forms.Label
    Friend WithEvents lblSkirtMini As System.Windows.Forms.Label
    Friend WithEvents lblSkirtKnee As System.Windows.Forms.Label
    Friend WithEvents lblSkirtMidi As System.Windows.Forms.Label
    Friend WithEvents lblSkirtMaxi As System.Windows.Forms.Label
    Friend WithEvents lblSkirtFloor As System.Windows.Forms.Label
    Friend WithEvents lblSleeveShortLen As System.Windows.Forms.Label
    Friend WithEvents lblSleeveShortHem As System.Windows.Forms.Label
    Friend WithEvents lblSleeveElbowLen As System.Windows.Forms.Label
    Friend WithEvents lblSleeveElbowHem As System.Windows.Forms.Label
    Friend WithEvents lblSleeveThreeQtrLen As System.Windows.Forms.Label
    Friend WithEvents lblSleeveThreeHem As System.Windows.Forms.Label
    Friend WithEvents lblSleeveWristLen As System.Windows.Forms.Label
    Friend WithEvents lblSleeveWristHem As System.Windows.Forms.Label
    Friend WithEvents lblPantShorts As System.Windows.Forms.Label
    Friend WithEvents lblPantShortsHem As System.Windows.Forms.Label
    Friend WithEvents lblPantBermuda As System.Windows.Forms.Label
    Friend WithEvents lblPantBermudaHem As System.Windows.Forms.Label
    Friend WithEvents lblPantKnee As System.Windows.Forms.Label
    Friend WithEvents lblPantKneeHem As System.Windows.Forms.Label
    Friend WithEvents lblPantCapri As System.Windows.Forms.Label
    Friend WithEvents lblPantCapriHem As System.Windows.Forms.Label
    Friend WithEvents lblPantAnkle As System.Windows.Forms.Label
    Friend WithEvents lblPantAnkleHem As System.Windows.Forms.Label
    Friend WithEvents lblWaistFit1 As System.Windows.Forms.Label
    Friend WithEvents lblBraShape0 As System.Windows.Forms.Label
    Friend WithEvents lblSheathLength1 As System.Windows.Forms.Label
    Friend WithEvents lblSkirtLength1 As System.Windows.Forms.Label
    Friend WithEvents lblSlvLength1 As System.Windows.Forms.Label
    Friend WithEvents lblPantLength1 As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblEdit As System.Windows.Forms.Label

End Class
