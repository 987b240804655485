' Holds module-wide references to the style panel's DevExpress editors, so that other modules can
' read and set them without a form reference. Each array is declared by its upper bound, so
' FNeckBtns(40) has 41 slots indexed 0 to 40. Every slot and every single field stays Nothing
' until something assigns it. modComboSettings writes Text and Enabled on cmbNeckPoint, on the
' three drop combos and on the extension combos, so those references must be filled before its
' routines run. Otherwise the first property access throws.
Option Strict Off
Option Explicit On
Imports CADEngine.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraNavBar
Imports FocusedTextBox
Imports AxWMPLib
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Ribbon
Imports AltaTia.modConstants
Imports System.Drawing.Printing
Imports DevExpress.XtraBars.Navigation

Module modControlArrays

    Friend cmbFTorsoDartPosition As ComboBoxEdit

    Friend FNeckBtns(40) As CheckEdit

    Friend BNeckBtns(20) As CheckEdit

    Friend UClosureBtns(25) As CheckEdit

    Friend BClosureBtns(25) As CheckEdit

    Friend LClosureBtns(25) As CheckEdit

    Friend UFDartBtns(16) As CheckEdit

    Friend UBDartBtns(12) As CheckEdit

    Friend YokeStyleBtns(4) As CheckEdit

    Friend YokeSeamBtns(5) As CheckEdit

    Friend HemSweepBtns(5) As CheckEdit

    Friend DressSkirtBtns(25) As CheckEdit

    Friend FWaistShapeBtns(3) As CheckEdit

    Friend BWaistShapeBtns(3) As CheckEdit

    Friend LiningBtns(2) As CheckEdit

    Friend SkirtYokeBtns(7) As CheckEdit

    Friend SkirtFlounceBtns(5) As CheckEdit

    Friend InsetBtns(2) As CheckEdit

    Friend TierBtns(3) As CheckEdit

    Friend GoreBtns(2) As CheckEdit

    ''' <summary>
    ''' Slots run 0 to 6. Slot 0 is the Straight wrap shape, the index that modConstants names
    ''' STRAIGHT.
    ''' </summary>
    Friend WrapShapeBtns(6) As CheckEdit

    Friend WaistBtns(12) As CheckEdit

    Friend SleeveBtns(50) As CheckEdit

    Friend SleeveSeamBtns(10) As CheckEdit

    Friend SleeveHemShapeBtns(10) As CheckEdit

    Friend SleeveLengthBtns(4) As CheckEdit

    Friend SleeveCuffBtns(25) As CheckEdit

    Friend SleeveRaglanBtns(3) As CheckEdit

    Friend SleeveGodetBtns(3) As CheckEdit

    Friend SleevePlacketBtns(3) As CheckEdit

    Friend CollarBtns(46) As CheckEdit

    Friend CollarStyleBtns(23) As CheckEdit

    Friend CollarShawlBtns(4) As CheckEdit

    Friend CollarShawlNotchBtns(3) As CheckEdit

    Friend CollarRollBtns(4) As CheckEdit

    Friend LPockets(12) As CheckEdit

    Friend FTorsoDartBtns(5) As CheckEdit

    Friend BTorsoDartBtns(5) As CheckEdit

    Friend HemBtns(10) As CheckEdit

    Friend HemShapeBtns(10) As CheckEdit

    Friend GodetStyleBtns(3) As CheckEdit

    Friend TrainStyleBtns(3) As CheckEdit

    Friend TrainHemBtns(3) As CheckEdit

    Friend TrainWaistBtns(3) As CheckEdit

    Friend seBNeckLeftRight As SpinEdit

    Friend seBNeckUpDown As SpinEdit

    Friend seFNeckLeftRight As SpinEdit

    Friend seFNeckUpDown As SpinEdit

    Friend btnFNeckReset As SimpleButton

    Friend btnBNeckReset As SimpleButton

    Friend cmbFNeckDepth As ComboBoxEdit

    Friend cmbBNeckDepth As ComboBoxEdit

    ''' <summary>
    ''' SetComboNeckPoint converts this text with CDbl and takes only its sign from it, so the text
    ''' must hold a number. The amount comes from udtSetting.NeckPoint. ResetNeckPoint writes that
    ''' setting times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits. For example, NeckPoint 0.5
    ''' with dUnits 1 shows "0.5", which is positive, so FNeckPoint becomes -0.5 and BNeckPoint
    ''' becomes 0.5.
    ''' </summary>
    Friend cmbNeckPoint As ComboBoxEdit

    Friend cmbNeckWidth As ComboBoxEdit

    Friend cmbButton As ComboBoxEdit

    Friend cmbShoulderDartPos As ComboBoxEdit

    Friend cmbFLDartLength As ComboBoxEdit

    Friend cmbBLDartLength As ComboBoxEdit

    Friend cmbFUDartLength As ComboBoxEdit

    Friend cmbBUDartLength As ComboBoxEdit

    Friend cmbFDartPosition As ComboBoxEdit

    Friend cmbBDartPosition As ComboBoxEdit

    Friend cmbBTorsoDartPosition As ComboBoxEdit

    Friend cmbShoulderLength As ComboBoxEdit

    Friend cmbFYokeDepth As ComboBoxEdit

    Friend cmbBYokeDepth As ComboBoxEdit

    Friend cmbLYokeDepth As ComboBoxEdit

    Friend cmbCfWaistDepth As ComboBoxEdit

    Friend cmbCbWaistDepth As ComboBoxEdit

    Friend cmbHipDepth As ComboBoxEdit

    Friend cmbKickPleat As ComboBoxEdit

    Friend cmbSleeveHemCir As ComboBoxEdit

    Friend cmbSleeveCuffWidth As ComboBoxEdit

    Friend cmbSleeveCuffLength As ComboBoxEdit

    Friend cmbSleeveLength As ComboBoxEdit

    Friend cmbSleeveHemWidth As ComboBoxEdit

    Friend cmbSleeveGathers As ComboBoxEdit

    Friend cmbSleeveFlare As ComboBoxEdit

    Friend cmbSleeveElbowCir As ComboBoxEdit

    Friend cmbSleeveElbowDepth As ComboBoxEdit

    Friend cmbSleevePleatWidth As ComboBoxEdit

    Friend cmbCollarBandWidth As ComboBoxEdit

    Friend cmbCollarBandHeight As ComboBoxEdit

    Friend cmbCollar As ComboBoxEdit

    Friend cmbCollarPoints As ComboBoxEdit

    Friend cmbCollarSpread As ComboBoxEdit

    Friend cmbNotchWidth As ComboBoxEdit

    Friend cmbNotchDepth As ComboBoxEdit

    Friend cmbSsMove As ComboBoxEdit

    ''' <summary>
    ''' ResetWaistDropCombos fills this combo and the next two in one pass from its three drop
    ''' arguments. Each value is stored in udtSetting first, then shown scaled by udtGlobal.dUnits
    ''' and rounded.
    ''' </summary>
    Friend cmbCfDrop As ComboBoxEdit

    Friend cmbCbDrop As ComboBoxEdit

    Friend cmbSsDrop As ComboBoxEdit

    Friend cmbLowWaist As ComboBoxEdit

    Friend cmbPleatWidth As ComboBoxEdit

    Friend cmbSkirtGathers As ComboBoxEdit

    Friend cmbGodetHeight As ComboBoxEdit

    Friend cmbGodetWidth As ComboBoxEdit

    Friend cmbRuffleWidth As ComboBoxEdit

    Friend cmbRuffleGathers As ComboBoxEdit

    Friend cmbTrainLength As ComboBoxEdit

    Friend cmbFHemDepth As ComboBoxEdit

    Friend cmbHipEase As ComboBoxEdit

    Friend cmbYokeGathers As ComboBoxEdit

    ''' <summary>
    ''' Single check boxes are separate fields rather than array slots, so code reaches each one by
    ''' name instead of by index.
    ''' </summary>
    Friend chkDetachableSleeve As CheckEdit

    Friend chkSleeveGusset As CheckEdit

    Friend chkShoulderPlacket As CheckEdit

    Friend chkCfBoxPleat As CheckEdit

    Friend chkCbBoxPleat As CheckEdit

    Friend chkSfBoxPleat As CheckEdit

    Friend chkFKickPleat As CheckEdit

    Friend chkBKickPleat As CheckEdit

    Friend cmbHemWidth As ComboBoxEdit

    Friend chkFYoke As CheckEdit

    Friend chkBYoke As CheckEdit

    Friend chkCollarBand As CheckEdit

    Friend chkFWaistPleats As CheckEdit

    Friend chkBWaistPleats As CheckEdit

    Friend cmdCapReset As SimpleButton

    Friend cmdCapUp As SimpleButton

    Friend cmdCapDown As SimpleButton

End Module
