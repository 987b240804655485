Imports DevExpress.XtraTab
Imports DevExpress.Utils.Animation
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivewear))
        Dim SlideFadeTransition8 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.XtraScrollableControl35.SuspendLayout()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBUDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFUDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUBDarts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUBDarts.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUFDarts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUFDarts.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.optFDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSleeve.SuspendLayout()
        CType(Me.grpSlvCap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvCap.SuspendLayout()
        Me.XtraScrollableControl25.SuspendLayout()
        CType(Me.cmbSleeveGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveCapHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSleeve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSleeve.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optSleeve40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvCuff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvCuff.SuspendLayout()
        Me.XtraScrollableControl17.SuspendLayout()
        CType(Me.optSlvCuff19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveCuffWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveCuffLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvCuff1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvSettings.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.cmbSleevePleatWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveFlare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveElbow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveElbowDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveHemWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveHemCir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvGodet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvGodet.SuspendLayout()
        Me.XtraScrollableControl21.SuspendLayout()
        CType(Me.optSleeveGodet3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveGodet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveGodet1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvLength.SuspendLayout()
        Me.XtraScrollableControl19.SuspendLayout()
        CType(Me.chkDetachable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvLength4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvLength3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSlvLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvHemShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvHemShape.SuspendLayout()
        Me.XtraScrollableControl18.SuspendLayout()
        CType(Me.optSleeveHemShape7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeveHemShape1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvUnderarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvUnderarm.SuspendLayout()
        Me.XtraScrollableControl14.SuspendLayout()
        CType(Me.optUnderarmSeam6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSleeveGusset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCollar.SuspendLayout()
        CType(Me.GroupControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl22.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.optCollarLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollarLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollarLine3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCollar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCollar.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.optCollar25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar41.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCollarStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCollarStyle.SuspendLayout()
        Me.XtraScrollableControl31.SuspendLayout()
        CType(Me.cmbCollarBandWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarBandHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCollarBand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarSpread.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarPoints.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollar32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPocket.SuspendLayout()
        CType(Me.optLPocket9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.XtraScrollableControl30.SuspendLayout()
        CType(Me.cmbPktWidth1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLPocketWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl33.SuspendLayout()
        Me.XtraScrollableControl32.SuspendLayout()
        CType(Me.optLPocket8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLPocketHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktBag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktOpen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPants.SuspendLayout()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        Me.XtraScrollableControl28.SuspendLayout()
        CType(Me.optSkirtLength5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl39.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optHem0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.optSkirt7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbPointDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.cmbCuffWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGodetWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGodetHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPantHemMove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.cmbBCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.chkPantGusset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.XtraScrollableControl59.SuspendLayout()
        CType(Me.optPantLength5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLegCut1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegCut1.SuspendLayout()
        Me.grpLegCut.SuspendLayout()
        CType(Me.optLegCut5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl40.SuspendLayout()
        Me.XtraScrollableControl39.SuspendLayout()
        CType(Me.optGodetStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl49.SuspendLayout()
        CType(Me.cmbSkirtLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPantFlare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKneeDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKneeWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHemCir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPantLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.XtraScrollableControl27.SuspendLayout()
        CType(Me.seBNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl45.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.cmbSideHipPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideWaistPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl21.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cmbStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl44.SuspendLayout()
        Me.XtraScrollableControl43.SuspendLayout()
        CType(Me.cmbCrotchEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbHem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl46.SuspendLayout()
        Me.XtraScrollableControl45.SuspendLayout()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRaiseWaistline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.41592!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.58408!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl50, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1676, 994)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseBackColor = True
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl50, 2)
        Me.LabelControl50.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl50.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(1670, 2)
        Me.LabelControl50.TabIndex = 18
        '
        'tabPatterns
        '
        Me.tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(788, 968)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition2
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(786, 924)
        Me.tabPatt.Text = "Patterns"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.07692!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.92308!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(786, 924)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(780, 558)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(776, 554)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(396, 567)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(387, 354)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(383, 350)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 567)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(387, 354)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(383, 350)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(786, 924)
        Me.tabSummary.Text = "Style Summary"
        '
        'GroupControl51
        '
        Me.GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.Appearance.Options.UseFont = True
        Me.GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.webSummary)
        Me.GroupControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl51.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New System.Drawing.Size(786, 924)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(782, 900)
        Me.webSummary.TabIndex = 1
        '
        'webPrint
        '
        Me.webPrint.Location = New System.Drawing.Point(1053, 61)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'tabDefaults
        '
        Me.tabDefaults.Controls.Add(Me.GroupControl17)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(786, 924)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.webFitDefaults)
        Me.GroupControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(786, 924)
        Me.GroupControl17.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(782, 900)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl19)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(786, 924)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl19
        '
        Me.GroupControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl19.Appearance.Options.UseBackColor = True
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.webDimensions)
        Me.GroupControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl19.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(786, 924)
        Me.GroupControl19.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(782, 900)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(797, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(876, 968)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(857, 771)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabPants, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition8
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpBClosure)
        Me.tabStyle.Controls.Add(Me.optClosure4)
        Me.tabStyle.Controls.Add(Me.GroupControl24)
        Me.tabStyle.Controls.Add(Me.GroupControl23)
        Me.tabStyle.Controls.Add(Me.GroupControl15)
        Me.tabStyle.Controls.Add(Me.optLeotardLegCut6)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.GroupControl7)
        Me.tabStyle.Controls.Add(Me.GroupControl4)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.GroupControl41)
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.GroupControl18)
        Me.tabStyle.Controls.Add(Me.GroupControl20)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.grpHemSweep)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(855, 725)
        Me.tabStyle.Text = "Style"
        '
        'grpBClosure
        '
        Me.grpBClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBClosure.Appearance.Options.UseBackColor = True
        Me.grpBClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBClosure.AppearanceCaption.Options.UseFont = True
        Me.grpBClosure.Controls.Add(Me.XtraScrollableControl34)
        Me.grpBClosure.Location = New System.Drawing.Point(648, 207)
        Me.grpBClosure.Name = "grpBClosure"
        Me.grpBClosure.Size = New System.Drawing.Size(164, 174)
        Me.grpBClosure.TabIndex = 54
        Me.grpBClosure.Text = "Back Closure"
        Me.grpBClosure.Visible = False
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.optBClosure0)
        Me.XtraScrollableControl34.Controls.Add(Me.optBClosure2)
        Me.XtraScrollableControl34.Controls.Add(Me.optBClosure1)
        Me.XtraScrollableControl34.Controls.Add(Me.optBClosure5)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(160, 150)
        Me.XtraScrollableControl34.TabIndex = 0
        '
        'optBClosure0
        '
        Me.optBClosure0.EditValue = True
        Me.optBClosure0.Location = New System.Drawing.Point(15, 10)
        Me.optBClosure0.Name = "optBClosure0"
        Me.optBClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure0.Properties.Appearance.Options.UseFont = True
        Me.optBClosure0.Properties.Caption = "No Closure"
        Me.optBClosure0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure0.Properties.RadioGroupIndex = 1
        Me.optBClosure0.Size = New System.Drawing.Size(129, 19)
        Me.optBClosure0.TabIndex = 1
        Me.optBClosure0.Tag = "0"
        '
        'optBClosure2
        '
        Me.optBClosure2.Location = New System.Drawing.Point(15, 71)
        Me.optBClosure2.Name = "optBClosure2"
        Me.optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure2.Properties.Appearance.Options.UseFont = True
        Me.optBClosure2.Properties.Caption = "Back Gusset"
        Me.optBClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure2.Properties.RadioGroupIndex = 1
        Me.optBClosure2.Size = New System.Drawing.Size(127, 19)
        Me.optBClosure2.TabIndex = 0
        Me.optBClosure2.TabStop = False
        Me.optBClosure2.Tag = "2"
        '
        'optBClosure1
        '
        Me.optBClosure1.Location = New System.Drawing.Point(15, 41)
        Me.optBClosure1.Name = "optBClosure1"
        Me.optBClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure1.Properties.Appearance.Options.UseFont = True
        Me.optBClosure1.Properties.Caption = "Back Zipper"
        Me.optBClosure1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure1.Properties.RadioGroupIndex = 1
        Me.optBClosure1.Size = New System.Drawing.Size(127, 19)
        Me.optBClosure1.TabIndex = 0
        Me.optBClosure1.TabStop = False
        Me.optBClosure1.Tag = "1"
    End Sub

End Class
