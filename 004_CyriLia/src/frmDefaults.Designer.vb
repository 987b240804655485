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
        Me.SuspendLayout()
        '
        'chkWildCut
        '
        Me.chkWildCut.Location = New System.Drawing.Point(12, 12)
        Me.chkWildCut.Name = "chkWildCut"
        Me.chkWildCut.Size = New System.Drawing.Size(140, 22)
        '
        'chkZeroEase
        '
        Me.chkZeroEase.Location = New System.Drawing.Point(164, 12)
        Me.chkZeroEase.Name = "chkZeroEase"
        Me.chkZeroEase.Size = New System.Drawing.Size(140, 22)
        '
        'cmbArmhole
        '
        Me.cmbArmhole.Location = New System.Drawing.Point(316, 12)
        Me.cmbArmhole.Name = "cmbArmhole"
        Me.cmbArmhole.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBCrotchExt
        '
        Me.cmbBCrotchExt.Location = New System.Drawing.Point(468, 12)
        Me.cmbBCrotchExt.Name = "cmbBCrotchExt"
        Me.cmbBCrotchExt.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(620, 12)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBStrapOffset
        '
        Me.cmbBStrapOffset.Location = New System.Drawing.Point(772, 12)
        Me.cmbBStrapOffset.Name = "cmbBStrapOffset"
        Me.cmbBStrapOffset.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBraBand
        '
        Me.cmbBraBand.Location = New System.Drawing.Point(12, 224)
        Me.cmbBraBand.Name = "cmbBraBand"
        Me.cmbBraBand.Size = New System.Drawing.Size(140, 22)
        '
        'cmbBraHeight
        '
        Me.cmbBraHeight.Location = New System.Drawing.Point(164, 224)
        Me.cmbBraHeight.Name = "cmbBraHeight"
        Me.cmbBraHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCbDrop
        '
        Me.cmbCbDrop.Location = New System.Drawing.Point(316, 224)
        Me.cmbCbDrop.Name = "cmbCbDrop"
        Me.cmbCbDrop.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCbExtension
        '
        Me.cmbCbExtension.Location = New System.Drawing.Point(468, 224)
        Me.cmbCbExtension.Name = "cmbCbExtension"
        Me.cmbCbExtension.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCbHeight
        '
        Me.cmbCbHeight.Location = New System.Drawing.Point(620, 224)
        Me.cmbCbHeight.Name = "cmbCbHeight"
        Me.cmbCbHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCfDrop
        '
        Me.cmbCfDrop.Location = New System.Drawing.Point(772, 224)
        Me.cmbCfDrop.Name = "cmbCfDrop"
        Me.cmbCfDrop.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCfExtension
        '
        Me.cmbCfExtension.Location = New System.Drawing.Point(12, 436)
        Me.cmbCfExtension.Name = "cmbCfExtension"
        Me.cmbCfExtension.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCfHeight
        '
        Me.cmbCfHeight.Location = New System.Drawing.Point(164, 436)
        Me.cmbCfHeight.Name = "cmbCfHeight"
        Me.cmbCfHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCfWidth
        '
        Me.cmbCfWidth.Location = New System.Drawing.Point(316, 436)
        Me.cmbCfWidth.Name = "cmbCfWidth"
        Me.cmbCfWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbChestEase
        '
        Me.cmbChestEase.Location = New System.Drawing.Point(468, 436)
        Me.cmbChestEase.Name = "cmbChestEase"
        Me.cmbChestEase.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(620, 436)
        Me.cmbCollar.Name = "cmbCollar"
        Me.cmbCollar.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCrotchEase
        '
        Me.cmbCrotchEase.Location = New System.Drawing.Point(772, 436)
        Me.cmbCrotchEase.Name = "cmbCrotchEase"
        Me.cmbCrotchEase.Size = New System.Drawing.Size(140, 22)
        '
        'cmbCrotchWidth
        '
        Me.cmbCrotchWidth.Location = New System.Drawing.Point(12, 648)
        Me.cmbCrotchWidth.Name = "cmbCrotchWidth"
        Me.cmbCrotchWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbDartOverride
        '
        Me.cmbDartOverride.Location = New System.Drawing.Point(164, 648)
        Me.cmbDartOverride.Name = "cmbDartOverride"
        Me.cmbDartOverride.Size = New System.Drawing.Size(140, 22)
        '
        'cmbFCrotchExt
        '
        Me.cmbFCrotchExt.Location = New System.Drawing.Point(316, 648)
        Me.cmbFCrotchExt.Name = "cmbFCrotchExt"
        Me.cmbFCrotchExt.Size = New System.Drawing.Size(140, 22)
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(468, 648)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbFStrapOffset
        '
        Me.cmbFStrapOffset.Location = New System.Drawing.Point(620, 648)
        Me.cmbFStrapOffset.Name = "cmbFStrapOffset"
        Me.cmbFStrapOffset.Size = New System.Drawing.Size(140, 22)
        '
        'cmbHem
        '
        Me.cmbHem.Location = New System.Drawing.Point(772, 648)
        Me.cmbHem.Name = "cmbHem"
        Me.cmbHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbHipDepth
        '
        Me.cmbHipDepth.Location = New System.Drawing.Point(12, 860)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbHipEase
        '
        Me.cmbHipEase.Location = New System.Drawing.Point(164, 860)
        Me.cmbHipEase.Name = "cmbHipEase"
        Me.cmbHipEase.Size = New System.Drawing.Size(140, 22)
        '
        'cmbHipShape
        '
        Me.cmbHipShape.Location = New System.Drawing.Point(316, 860)
        Me.cmbHipShape.Name = "cmbHipShape"
        Me.cmbHipShape.Size = New System.Drawing.Size(140, 22)
        '
        'cmbKneeDepth
        '
        Me.cmbKneeDepth.Location = New System.Drawing.Point(468, 860)
        Me.cmbKneeDepth.Name = "cmbKneeDepth"
        Me.cmbKneeDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbKneeWidth
        '
        Me.cmbKneeWidth.Location = New System.Drawing.Point(620, 860)
        Me.cmbKneeWidth.Name = "cmbKneeWidth"
        Me.cmbKneeWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbLowWaist
        '
        Me.cmbLowWaist.Location = New System.Drawing.Point(772, 860)
        Me.cmbLowWaist.Name = "cmbLowWaist"
        Me.cmbLowWaist.Size = New System.Drawing.Size(140, 22)
        '
        'cmbNeckPoint
        '
        Me.cmbNeckPoint.Location = New System.Drawing.Point(12, 1072)
        Me.cmbNeckPoint.Name = "cmbNeckPoint"
        Me.cmbNeckPoint.Size = New System.Drawing.Size(140, 22)
        '
        'cmbNeckWidth
        '
        Me.cmbNeckWidth.Location = New System.Drawing.Point(164, 1072)
        Me.cmbNeckWidth.Name = "cmbNeckWidth"
        Me.cmbNeckWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantAnkle
        '
        Me.cmbPantAnkle.Location = New System.Drawing.Point(316, 1072)
        Me.cmbPantAnkle.Name = "cmbPantAnkle"
        Me.cmbPantAnkle.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantAnkleHem
        '
        Me.cmbPantAnkleHem.Location = New System.Drawing.Point(468, 1072)
        Me.cmbPantAnkleHem.Name = "cmbPantAnkleHem"
        Me.cmbPantAnkleHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantBermuda
        '
        Me.cmbPantBermuda.Location = New System.Drawing.Point(620, 1072)
        Me.cmbPantBermuda.Name = "cmbPantBermuda"
        Me.cmbPantBermuda.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantBermudaHem
        '
        Me.cmbPantBermudaHem.Location = New System.Drawing.Point(772, 1072)
        Me.cmbPantBermudaHem.Name = "cmbPantBermudaHem"
        Me.cmbPantBermudaHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantCapri
        '
        Me.cmbPantCapri.Location = New System.Drawing.Point(12, 1284)
        Me.cmbPantCapri.Name = "cmbPantCapri"
        Me.cmbPantCapri.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantCapriHem
        '
        Me.cmbPantCapriHem.Location = New System.Drawing.Point(164, 1284)
        Me.cmbPantCapriHem.Name = "cmbPantCapriHem"
        Me.cmbPantCapriHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantFlare
        '
        Me.cmbPantFlare.Location = New System.Drawing.Point(316, 1284)
        Me.cmbPantFlare.Name = "cmbPantFlare"
        Me.cmbPantFlare.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantHemMove
        '
        Me.cmbPantHemMove.Location = New System.Drawing.Point(468, 1284)
        Me.cmbPantHemMove.Name = "cmbPantHemMove"
        Me.cmbPantHemMove.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantKnee
        '
        Me.cmbPantKnee.Location = New System.Drawing.Point(620, 1284)
        Me.cmbPantKnee.Name = "cmbPantKnee"
        Me.cmbPantKnee.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantKneeHem
        '
        Me.cmbPantKneeHem.Location = New System.Drawing.Point(772, 1284)
        Me.cmbPantKneeHem.Name = "cmbPantKneeHem"
        Me.cmbPantKneeHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantShorts
        '
        Me.cmbPantShorts.Location = New System.Drawing.Point(12, 1496)
        Me.cmbPantShorts.Name = "cmbPantShorts"
        Me.cmbPantShorts.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPantShortsHem
        '
        Me.cmbPantShortsHem.Location = New System.Drawing.Point(164, 1496)
        Me.cmbPantShortsHem.Name = "cmbPantShortsHem"
        Me.cmbPantShortsHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktBag
        '
        Me.cmbPktBag.Location = New System.Drawing.Point(316, 1496)
        Me.cmbPktBag.Name = "cmbPktBag"
        Me.cmbPktBag.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktDepth
        '
        Me.cmbPktDepth.Location = New System.Drawing.Point(468, 1496)
        Me.cmbPktDepth.Name = "cmbPktDepth"
        Me.cmbPktDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbPktOpen
        '
        Me.cmbPktOpen.Location = New System.Drawing.Point(620, 1496)
        Me.cmbPktOpen.Name = "cmbPktOpen"
        Me.cmbPktOpen.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(772, 1496)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathBlouse
        '
        Me.cmbSheathBlouse.Location = New System.Drawing.Point(12, 1708)
        Me.cmbSheathBlouse.Name = "cmbSheathBlouse"
        Me.cmbSheathBlouse.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathFloor
        '
        Me.cmbSheathFloor.Location = New System.Drawing.Point(164, 1708)
        Me.cmbSheathFloor.Name = "cmbSheathFloor"
        Me.cmbSheathFloor.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathKnee
        '
        Me.cmbSheathKnee.Location = New System.Drawing.Point(316, 1708)
        Me.cmbSheathKnee.Name = "cmbSheathKnee"
        Me.cmbSheathKnee.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathMaxi
        '
        Me.cmbSheathMaxi.Location = New System.Drawing.Point(468, 1708)
        Me.cmbSheathMaxi.Name = "cmbSheathMaxi"
        Me.cmbSheathMaxi.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathMidi
        '
        Me.cmbSheathMidi.Location = New System.Drawing.Point(620, 1708)
        Me.cmbSheathMidi.Name = "cmbSheathMidi"
        Me.cmbSheathMidi.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSheathMini
        '
        Me.cmbSheathMini.Location = New System.Drawing.Point(772, 1708)
        Me.cmbSheathMini.Name = "cmbSheathMini"
        Me.cmbSheathMini.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellKneeDepth
        '
        Me.cmbShellKneeDepth.Location = New System.Drawing.Point(12, 1920)
        Me.cmbShellKneeDepth.Name = "cmbShellKneeDepth"
        Me.cmbShellKneeDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellKneeWidth
        '
        Me.cmbShellKneeWidth.Location = New System.Drawing.Point(164, 1920)
        Me.cmbShellKneeWidth.Name = "cmbShellKneeWidth"
        Me.cmbShellKneeWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellLength
        '
        Me.cmbShellLength.Location = New System.Drawing.Point(316, 1920)
        Me.cmbShellLength.Name = "cmbShellLength"
        Me.cmbShellLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellPantHemCir
        '
        Me.cmbShellPantHemCir.Location = New System.Drawing.Point(468, 1920)
        Me.cmbShellPantHemCir.Name = "cmbShellPantHemCir"
        Me.cmbShellPantHemCir.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellPantLength
        '
        Me.cmbShellPantLength.Location = New System.Drawing.Point(620, 1920)
        Me.cmbShellPantLength.Name = "cmbShellPantLength"
        Me.cmbShellPantLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellSleeveHemCir
        '
        Me.cmbShellSleeveHemCir.Location = New System.Drawing.Point(772, 1920)
        Me.cmbShellSleeveHemCir.Name = "cmbShellSleeveHemCir"
        Me.cmbShellSleeveHemCir.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShellSleeveLength
        '
        Me.cmbShellSleeveLength.Location = New System.Drawing.Point(12, 2132)
        Me.cmbShellSleeveLength.Name = "cmbShellSleeveLength"
        Me.cmbShellSleeveLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShoulderHeight
        '
        Me.cmbShoulderHeight.Location = New System.Drawing.Point(164, 2132)
        Me.cmbShoulderHeight.Name = "cmbShoulderHeight"
        Me.cmbShoulderHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShoulderLength
        '
        Me.cmbShoulderLength.Location = New System.Drawing.Point(316, 2132)
        Me.cmbShoulderLength.Name = "cmbShoulderLength"
        Me.cmbShoulderLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbShoulderPoint
        '
        Me.cmbShoulderPoint.Location = New System.Drawing.Point(468, 2132)
        Me.cmbShoulderPoint.Name = "cmbShoulderPoint"
        Me.cmbShoulderPoint.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSideArmPoint
        '
        Me.cmbSideArmPoint.Location = New System.Drawing.Point(620, 2132)
        Me.cmbSideArmPoint.Name = "cmbSideArmPoint"
        Me.cmbSideArmPoint.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSideHipPoint
        '
        Me.cmbSideHipPoint.Location = New System.Drawing.Point(772, 2132)
        Me.cmbSideHipPoint.Name = "cmbSideHipPoint"
        Me.cmbSideHipPoint.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSideWaistPoint
        '
        Me.cmbSideWaistPoint.Location = New System.Drawing.Point(12, 2344)
        Me.cmbSideWaistPoint.Name = "cmbSideWaistPoint"
        Me.cmbSideWaistPoint.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSkirtFloor
        '
        Me.cmbSkirtFloor.Location = New System.Drawing.Point(164, 2344)
        Me.cmbSkirtFloor.Name = "cmbSkirtFloor"
        Me.cmbSkirtFloor.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSkirtKnee
        '
        Me.cmbSkirtKnee.Location = New System.Drawing.Point(316, 2344)
        Me.cmbSkirtKnee.Name = "cmbSkirtKnee"
        Me.cmbSkirtKnee.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSkirtMaxi
        '
        Me.cmbSkirtMaxi.Location = New System.Drawing.Point(468, 2344)
        Me.cmbSkirtMaxi.Name = "cmbSkirtMaxi"
        Me.cmbSkirtMaxi.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSkirtMidi
        '
        Me.cmbSkirtMidi.Location = New System.Drawing.Point(620, 2344)
        Me.cmbSkirtMidi.Name = "cmbSkirtMidi"
        Me.cmbSkirtMidi.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSkirtMini
        '
        Me.cmbSkirtMini.Location = New System.Drawing.Point(772, 2344)
        Me.cmbSkirtMini.Name = "cmbSkirtMini"
        Me.cmbSkirtMini.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(12, 2556)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveCuffLength
        '
        Me.cmbSleeveCuffLength.Location = New System.Drawing.Point(164, 2556)
        Me.cmbSleeveCuffLength.Name = "cmbSleeveCuffLength"
        Me.cmbSleeveCuffLength.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveCuffWidth
        '
        Me.cmbSleeveCuffWidth.Location = New System.Drawing.Point(316, 2556)
        Me.cmbSleeveCuffWidth.Name = "cmbSleeveCuffWidth"
        Me.cmbSleeveCuffWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveElbowCir
        '
        Me.cmbSleeveElbowCir.Location = New System.Drawing.Point(468, 2556)
        Me.cmbSleeveElbowCir.Name = "cmbSleeveElbowCir"
        Me.cmbSleeveElbowCir.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveElbowDepth
        '
        Me.cmbSleeveElbowDepth.Location = New System.Drawing.Point(620, 2556)
        Me.cmbSleeveElbowDepth.Name = "cmbSleeveElbowDepth"
        Me.cmbSleeveElbowDepth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveElbowHem
        '
        Me.cmbSleeveElbowHem.Location = New System.Drawing.Point(772, 2556)
        Me.cmbSleeveElbowHem.Name = "cmbSleeveElbowHem"
        Me.cmbSleeveElbowHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveElbowLen
        '
        Me.cmbSleeveElbowLen.Location = New System.Drawing.Point(12, 2768)
        Me.cmbSleeveElbowLen.Name = "cmbSleeveElbowLen"
        Me.cmbSleeveElbowLen.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveHemWidth
        '
        Me.cmbSleeveHemWidth.Location = New System.Drawing.Point(164, 2768)
        Me.cmbSleeveHemWidth.Name = "cmbSleeveHemWidth"
        Me.cmbSleeveHemWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveShortHem
        '
        Me.cmbSleeveShortHem.Location = New System.Drawing.Point(316, 2768)
        Me.cmbSleeveShortHem.Name = "cmbSleeveShortHem"
        Me.cmbSleeveShortHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveShortLen
        '
        Me.cmbSleeveShortLen.Location = New System.Drawing.Point(468, 2768)
        Me.cmbSleeveShortLen.Name = "cmbSleeveShortLen"
        Me.cmbSleeveShortLen.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveThreeHem
        '
        Me.cmbSleeveThreeHem.Location = New System.Drawing.Point(620, 2768)
        Me.cmbSleeveThreeHem.Name = "cmbSleeveThreeHem"
        Me.cmbSleeveThreeHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveThreeQtrLen
        '
        Me.cmbSleeveThreeQtrLen.Location = New System.Drawing.Point(772, 2768)
        Me.cmbSleeveThreeQtrLen.Name = "cmbSleeveThreeQtrLen"
        Me.cmbSleeveThreeQtrLen.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveWristHem
        '
        Me.cmbSleeveWristHem.Location = New System.Drawing.Point(12, 2980)
        Me.cmbSleeveWristHem.Name = "cmbSleeveWristHem"
        Me.cmbSleeveWristHem.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSleeveWristLen
        '
        Me.cmbSleeveWristLen.Location = New System.Drawing.Point(164, 2980)
        Me.cmbSleeveWristLen.Name = "cmbSleeveWristLen"
        Me.cmbSleeveWristLen.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSsDrop
        '
        Me.cmbSsDrop.Location = New System.Drawing.Point(316, 2980)
        Me.cmbSsDrop.Name = "cmbSsDrop"
        Me.cmbSsDrop.Size = New System.Drawing.Size(140, 22)
        '
        'cmbSsMove
        '
        Me.cmbSsMove.Location = New System.Drawing.Point(468, 2980)
        Me.cmbSsMove.Name = "cmbSsMove"
        Me.cmbSsMove.Size = New System.Drawing.Size(140, 22)
        '
        'cmbStrapWidth
        '
        Me.cmbStrapWidth.Location = New System.Drawing.Point(620, 2980)
        Me.cmbStrapWidth.Name = "cmbStrapWidth"
        Me.cmbStrapWidth.Size = New System.Drawing.Size(140, 22)
        '
        'cmbTummyAdj
        '
        Me.cmbTummyAdj.Location = New System.Drawing.Point(772, 2980)
        Me.cmbTummyAdj.Name = "cmbTummyAdj"
        Me.cmbTummyAdj.Size = New System.Drawing.Size(140, 22)
        '
        'cmbUnderarmHeight
        '
        Me.cmbUnderarmHeight.Location = New System.Drawing.Point(12, 3192)
        Me.cmbUnderarmHeight.Name = "cmbUnderarmHeight"
        Me.cmbUnderarmHeight.Size = New System.Drawing.Size(140, 22)
        '
        'cmbWaistEase
        '
        Me.cmbWaistEase.Location = New System.Drawing.Point(164, 3192)
        Me.cmbWaistEase.Name = "cmbWaistEase"
        Me.cmbWaistEase.Size = New System.Drawing.Size(140, 22)
        '
        'optBraShape0
        '
        Me.optBraShape0.Location = New System.Drawing.Point(316, 3192)
        Me.optBraShape0.Name = "optBraShape0"
        Me.optBraShape0.Size = New System.Drawing.Size(140, 22)
        '
        'optBraShape1
        '
        Me.optBraShape1.Location = New System.Drawing.Point(468, 3192)
        Me.optBraShape1.Name = "optBraShape1"
        Me.optBraShape1.Size = New System.Drawing.Size(140, 22)
        '
        'optBraShape2
        '
        Me.optBraShape2.Location = New System.Drawing.Point(620, 3192)
        Me.optBraShape2.Name = "optBraShape2"
        Me.optBraShape2.Size = New System.Drawing.Size(140, 22)
        '
        'optBraShape3
        '
        Me.optBraShape3.Location = New System.Drawing.Point(772, 3192)
        Me.optBraShape3.Name = "optBraShape3"
        Me.optBraShape3.Size = New System.Drawing.Size(140, 22)
        '
        'optBraShape4
        '
        Me.optBraShape4.Location = New System.Drawing.Point(12, 3404)
        Me.optBraShape4.Name = "optBraShape4"
        Me.optBraShape4.Size = New System.Drawing.Size(140, 22)
        '
        'optPantLength1
        '
        Me.optPantLength1.Location = New System.Drawing.Point(164, 3404)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Size = New System.Drawing.Size(140, 22)
        '
        'optPantLength2
        '
        Me.optPantLength2.Location = New System.Drawing.Point(316, 3404)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Size = New System.Drawing.Size(140, 22)
        '
        'optPantLength3
        '
        Me.optPantLength3.Location = New System.Drawing.Point(468, 3404)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Size = New System.Drawing.Size(140, 22)
        '
        'optPantLength4
        '
        Me.optPantLength4.Location = New System.Drawing.Point(620, 3404)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Size = New System.Drawing.Size(140, 22)
        '
        'optPantLength5
        '
        Me.optPantLength5.Location = New System.Drawing.Point(772, 3404)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength1
        '
        Me.optSheathLength1.Location = New System.Drawing.Point(12, 3616)
        Me.optSheathLength1.Name = "optSheathLength1"
        Me.optSheathLength1.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(164, 3616)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(316, 3616)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(468, 3616)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(620, 3616)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Size = New System.Drawing.Size(140, 22)
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(772, 3616)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Size = New System.Drawing.Size(140, 22)
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.Location = New System.Drawing.Point(12, 3828)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Size = New System.Drawing.Size(140, 22)
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(164, 3828)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Size = New System.Drawing.Size(140, 22)
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(316, 3828)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Size = New System.Drawing.Size(140, 22)
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(468, 3828)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Size = New System.Drawing.Size(140, 22)
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(620, 3828)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Size = New System.Drawing.Size(140, 22)
        '
        'optSlvLength1
        '
        Me.optSlvLength1.Location = New System.Drawing.Point(772, 3828)
        Me.optSlvLength1.Name = "optSlvLength1"
        Me.optSlvLength1.Size = New System.Drawing.Size(140, 22)
        '
        'optSlvLength2
        '
        Me.optSlvLength2.Location = New System.Drawing.Point(12, 4040)
        Me.optSlvLength2.Name = "optSlvLength2"
        Me.optSlvLength2.Size = New System.Drawing.Size(140, 22)
        '
        'optSlvLength3
        '
        Me.optSlvLength3.Location = New System.Drawing.Point(164, 4040)
        Me.optSlvLength3.Name = "optSlvLength3"
        Me.optSlvLength3.Size = New System.Drawing.Size(140, 22)
        '
        'optSlvLength4
        '
        Me.optSlvLength4.Location = New System.Drawing.Point(316, 4040)
        Me.optSlvLength4.Name = "optSlvLength4"
        Me.optSlvLength4.Size = New System.Drawing.Size(140, 22)
        '
        'optWaistFit1
        '
        Me.optWaistFit1.Location = New System.Drawing.Point(468, 4040)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Size = New System.Drawing.Size(140, 22)
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(620, 4040)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Size = New System.Drawing.Size(140, 22)
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(772, 4040)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Size = New System.Drawing.Size(140, 22)
        '
        'rtfEdit
        '
        Me.rtfEdit.Location = New System.Drawing.Point(12, 4252)
        Me.rtfEdit.Name = "rtfEdit"
        Me.rtfEdit.Size = New System.Drawing.Size(300, 200)
        '
        'rtfNotes
        '
        Me.rtfNotes.Location = New System.Drawing.Point(324, 4252)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(300, 200)
        '
        'seBArmLeftRight
        '
        Me.seBArmLeftRight.Location = New System.Drawing.Point(636, 4252)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Size = New System.Drawing.Size(140, 22)
        '
        'seBArmUpDown
        '
        Me.seBArmUpDown.Location = New System.Drawing.Point(788, 4252)
        Me.seBArmUpDown.Name = "seBArmUpDown"
        Me.seBArmUpDown.Size = New System.Drawing.Size(140, 22)
        '
        'seBPantLeftRight
        '
        Me.seBPantLeftRight.Location = New System.Drawing.Point(12, 4464)
        Me.seBPantLeftRight.Name = "seBPantLeftRight"
        Me.seBPantLeftRight.Size = New System.Drawing.Size(140, 22)
        '
        'seBPantUpDown
        '
        Me.seBPantUpDown.Location = New System.Drawing.Point(164, 4464)
        Me.seBPantUpDown.Name = "seBPantUpDown"
        Me.seBPantUpDown.Size = New System.Drawing.Size(140, 22)
        '
        'seFArmLeftRight
        '
        Me.seFArmLeftRight.Location = New System.Drawing.Point(316, 4464)
        Me.seFArmLeftRight.Name = "seFArmLeftRight"
        Me.seFArmLeftRight.Size = New System.Drawing.Size(140, 22)
        '
        'seFArmUpDown
        '
        Me.seFArmUpDown.Location = New System.Drawing.Point(468, 4464)
        Me.seFArmUpDown.Name = "seFArmUpDown"
        Me.seFArmUpDown.Size = New System.Drawing.Size(140, 22)
        '
        'seFPantLeftRight
        '
        Me.seFPantLeftRight.Location = New System.Drawing.Point(620, 4464)
        Me.seFPantLeftRight.Name = "seFPantLeftRight"
        Me.seFPantLeftRight.Size = New System.Drawing.Size(140, 22)
        '
        'seFPantUpDown
        '
        Me.seFPantUpDown.Location = New System.Drawing.Point(772, 4464)
        Me.seFPantUpDown.Name = "seFPantUpDown"
        Me.seFPantUpDown.Size = New System.Drawing.Size(140, 22)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(960, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 23)
        Me.btnSave.Text = "Save"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(960, 42)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(90, 23)
        Me.btnDone.Text = "Done"
        '
        'frmDefaults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 4916)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDone)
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

End Class
