' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modFitDefaultComboBoxes

    ' This subroutine will load up default information for the
    ' fitting garment combo boxes...
    Friend Sub LoadFitGarmentDefaultComboBoxes()

        ' This assures that the fitting garment pant flags match the setting...
        Try

            ' dTemp is the counter for every loop below. It is also used once to hold the minimum
            ' pant length before that loop. The fix-ups that follow write into udtDefault, so they
            ' persist after this call. They run before the dart counts are used to pick radio
            ' buttons. A zero is taken as a setting that was never stored; any non-zero value is
            ' kept.
            Dim dTemp As Double = 0.0R

            ' Check the PantLengthOption...
            If udtDefault.PantLengthOption = 0 Then udtDefault.PantLengthOption = 5
            If udtDefault.PantCrotchCut = 0 Then udtDefault.PantCrotchCut = 1

            ' Check the Sleeve Length option...
            If udtDefault.SleeveLengthOption = 0 Then udtDefault.SleeveLengthOption = 4

            ' Legacy check of the skirt length option...
            If udtDefault.SkirtLenOption = 0 Then udtDefault.SkirtLenOption = 2

            ' Legacy check of the sheath dress length option...
            If udtDefault.SheathLenOption = 0 Then udtDefault.SheathLenOption = 3

            ' Legacy check of the waist fit option...
            If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1

            ' check the Back darts override to catch legacy errors
            '   in greater than 4 back darts...
            If udtDefault.BDarts > 4 Then udtDefault.BDarts = 1

            ' external chest torso darts...
            If DFTorsoDartBtns(udtDefault.NumFTorsoDarts) IsNot Nothing Then DFTorsoDartBtns(udtDefault.NumFTorsoDarts).Checked = True

            ' back chest torso darts...
            If DBTorsoDartBtns(udtDefault.NumBTorsoDarts) IsNot Nothing Then DBTorsoDartBtns(udtDefault.NumBTorsoDarts).Checked = True

            ' front waist darts...
            If DFWaistDartBtns(udtDefault.NumFWaistDarts) IsNot Nothing Then DFWaistDartBtns(udtDefault.NumFWaistDarts).Checked = True

            ' back waist darts...
            If DBWaistDartBtns(udtDefault.NumBWaistDarts) IsNot Nothing Then DBWaistDartBtns(udtDefault.NumBWaistDarts).Checked = True

            ' dart options button group...
            If DBDartBtns(udtDefault.BDarts) IsNot Nothing Then DBDartBtns(udtDefault.BDarts).Checked = True

            ' chest ease combo box...
            cmbChestEase.Properties.Items.Clear()

            ' waist ease combo box...
            cmbWaistEase.Properties.Items.Clear()

            ' hip ease combo box...
            cmbHipEase.Properties.Items.Clear()

            ' Only Inches and Centimeters are handled. For any other iUnits value the lists stay
            ' empty after the Clear calls and their Text is not set. The same holds for every
            ' Select Case below.
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' Every step in this routine is an exact binary fraction (0.125, 0.25, 0.5,
                    ' 0.625, 1.25, 1, 2, 3). Adding one repeatedly to a Double therefore lands
                    ' exactly on a matching limit, and the last value is included: 0 to 10 by 0.5
                    ' gives 21 entries. A step such as 0.1 would drift and could drop the final
                    ' entry.
                    For dTemp = 0 To 10.0# Step 0.5
                        cmbChestEase.Properties.Items.Add(dTemp)
                        cmbHipEase.Properties.Items.Add(dTemp)
                    Next dTemp

                    ' The waist list is half the chest and hip range at half the step: 0 to 5 by
                    ' 0.25, also 21 entries.
                    For dTemp = 0 To 5.0# Step 0.25
                        cmbWaistEase.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbChestEase.Text = udtDefault.ChestEase.ToString
                    cmbWaistEase.Text = udtDefault.WaistEase.ToString
                    cmbHipEase.Text = udtDefault.HipEase.ToString
                Case eUnits.Centimeters
                    ' chest ease combo box...
                    For dTemp = 0 To Math.Round(10.0# * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        ' Math.Round rounds halves to even, so 1.25 shows as 1.2 and 3.75 as 3.8,
                        ' while 0.625 shows as 0.6 and 1.875 as 1.9. The list holds these rounded
                        ' values, not exact multiples of the step.
                        cmbChestEase.Properties.Items.Add(Math.Round(dTemp, 1))
                        cmbHipEase.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp

                    ' waist ease combo box...
                    For dTemp = 0 To 12.5 Step 0.625
                        cmbWaistEase.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    ' Stored ease values are in inches. Here they are multiplied by dUnits and
                    ' rounded to RoundUnits places for display only, and nothing is written back.
                    ' Text is set directly, so it may hold a value that is not one of the list
                    ' entries.
                    cmbChestEase.Text = Math.Round(udtDefault.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbWaistEase.Text = Math.Round(udtDefault.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbHipEase.Text = Math.Round(udtDefault.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the existing pant hem move combo box
            cmbPantHemMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0# To 2.0# Step 0.25
                        cmbPantHemMove.Properties.Items.Add(dTemp)
                    Next dTemp
                    ' PantHemMove is read from udtSetting, unlike the udtDefault values shown in
                    ' most lists here.
                    cmbPantHemMove.Text = udtSetting.PantHemMove.ToString
                Case eUnits.Centimeters
                    ' The hard-coded centimetre ranges and steps are the inch ones times 2.5. For
                    ' example, -2 to 2 by 0.25 in becomes -5 to 5 by 0.625 cm, 17 entries in both.
                    ' Only the shown default is scaled by dUnits.
                    For dTemp = -5.0# To 5.0# Step 0.625
                        cmbPantHemMove.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbPantHemMove.Text = Math.Round((udtSetting.PantHemMove * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' remove any current entries from the front and back neck depth combo boxes...
            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()

            ' reload neck combo boxes, the FNeckCrv and FNeckDepth have different ranges...
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -0.5 To 1.5# Step 0.125
                        cmbFNeckDepth.Properties.Items.Add(dTemp)
                        cmbBNeckDepth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFNeckDepth.Text = udtDefault.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtDefault.BNeckDepth.ToString
                Case eUnits.Centimeters
                    ' The start and end are rounded centimetre values, but the step stays at
                    ' 0.125.
                    For dTemp = Math.Round(-0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round(udtGlobal.dUnits * 1.5, udtGlobal.RoundUnits) Step 0.125
                        ' Entries are added as strings here, while the inch branch adds Doubles.
                        ' Code that reads an item back must accept both types. The neck width and
                        ' neck point lists do the same.
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(dTemp, udtGlobal.RoundUnits).ToString)
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(dTemp, udtGlobal.RoundUnits).ToString)
                    Next dTemp
                    cmbFNeckDepth.Text = Math.Round(udtDefault.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBNeckDepth.Text = Math.Round(udtDefault.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' neck split...
            cmbNeckSplit.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0 To 1.0 Step 0.125
                        cmbNeckSplit.Properties.Items.Add(dTemp)
                    Next dTemp
                    ' NeckSplit, like PantHemMove, comes from udtSetting rather than udtDefault.
                    cmbNeckSplit.Text = udtSetting.NeckSplit.ToString
                Case eUnits.Centimeters
                    For dTemp = Math.Round(-1.0# * udtGlobal.dUnits, udtGlobal.RoundUnits) To (Math.Round(1.0# * udtGlobal.dUnits, udtGlobal.RoundUnits)) Step 0.625
                        cmbNeckSplit.Properties.Items.Add(Math.Round(dTemp, udtGlobal.RoundUnits))
                    Next dTemp
                    cmbNeckSplit.Text = Math.Round((udtSetting.NeckSplit * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select


            ' neck width...
            ' remove any current entries in the combo box options...
            cmbNeckWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -0.75 To 2.0 Step 0.125
                        cmbNeckWidth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbNeckWidth.Text = udtDefault.NeckWidth.ToString
                Case eUnits.Centimeters
                    ' reload neck width units
                    For dTemp = Math.Round(-0.75# * udtGlobal.dUnits, udtGlobal.RoundUnits) To 5.0 Step 0.625
                        cmbNeckWidth.Properties.Items.Add(Math.Round(dTemp, udtGlobal.RoundUnits).ToString)
                    Next dTemp
                    cmbNeckWidth.Text = Math.Round(udtDefault.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' neck point...
            ' remove any current entries in the combo box options...
            cmbNeckPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0# To 1.0# Step 0.125
                        cmbNeckPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbNeckPoint.Text = udtDefault.NeckPoint.ToString
                Case eUnits.Centimeters
                    For dTemp = -2.5 To 2.5 Step 0.625
                        cmbNeckPoint.Properties.Items.Add(Math.Round(dTemp, udtGlobal.RoundUnits).ToString)
                    Next dTemp
                    cmbNeckPoint.Text = Math.Round(udtDefault.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' reload the front/back upper arm movements...
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            ' These controls get the stored values with no units branch. They show the same number
            ' in both unit modes.
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString

            ' reload the front/back left/right arm movements...
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString

            ' reload the front/back pant up/down and left/right movements...
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString

            ' reload the tummy adjustment...
            cmbTummyAdj.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' reload the tummy option
                    cmbTummyAdj.Properties.Items.Clear()
                    For dTemp = 0 To 15.0# Step 0.5
                        cmbTummyAdj.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbTummyAdj.Text = udtDefault.TummyAdj.ToString
                Case eUnits.Centimeters
                    cmbTummyAdj.Properties.Items.Clear()
                    ' These entries are not rounded, so the list shows values such as 0.625 and
                    ' 1.875. 0 to 40 by 0.625 gives 65 entries, against 31 for 0 to 15 by 0.5 in
                    ' inches.
                    For dTemp = 0 To 40.0# Step 0.625
                        cmbTummyAdj.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbTummyAdj.Text = Math.Round(udtDefault.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' reload the armhole movement combo box entries...
            cmbArmhole.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 4.0# Step 0.25
                        cmbArmhole.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbArmhole.Text = udtDefault.ArmDrop.ToString
                Case eUnits.Centimeters
                    cmbArmhole.Properties.Items.Clear()
                    For dTemp = -5.0 To 10.0# Step 0.625
                        cmbArmhole.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbArmhole.Text = Math.Round(udtDefault.ArmDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' the back shoulder dart lengths...
            cmbBShoulderDartLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' reload the shoulder dart length
                    For dTemp = 2.0 To 5.0# Step 0.25
                        cmbBShoulderDartLen.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbBShoulderDartLen.Text = udtDefault.BShoulderDartLength.ToString
                Case eUnits.Centimeters
                    For dTemp = 5.0# To 12.5 Step 0.625
                        cmbBShoulderDartLen.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbBShoulderDartLen.Text = Math.Round(udtDefault.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' the back dart override...
            cmbDartOverride.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0 To 1.0 Step 0.125
                        cmbDartOverride.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbDartOverride.Text = udtDefault.DartOverride.ToString
                Case eUnits.Centimeters
                    cmbDartOverride.Properties.Items.Clear()
                    For dTemp = -2.5 To 2.5 Step 0.625
                        cmbDartOverride.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbDartOverride.Text = Math.Round(udtDefault.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' front and back dart position...
            cmbFDartPosition.Properties.Items.Clear()
            cmbBDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 1.0 To 8.0# Step 0.25
                        cmbFDartPosition.Properties.Items.Add(dTemp)
                        cmbBDartPosition.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFDartPosition.Text = udtDefault.FDartPosition.ToString
                    cmbBDartPosition.Text = udtDefault.BDartPosition.ToString
                Case eUnits.Centimeters
                    For dTemp = 2.5 To 20.0 Step 0.625
                        cmbFDartPosition.Properties.Items.Add(Math.Round(dTemp, 1))
                        cmbBDartPosition.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbFDartPosition.Text = Math.Round(udtDefault.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBDartPosition.Text = Math.Round(udtDefault.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' front and back torso dart position...
            cmbFTorsoDartPosition.Properties.Items.Clear()
            cmbBTorsoDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 1.0 To 8.0# Step 0.25
                        cmbFTorsoDartPosition.Properties.Items.Add(dTemp)
                        cmbBTorsoDartPosition.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFTorsoDartPosition.Text = udtDefault.FTorsoDartPosition.ToString
                    cmbBTorsoDartPosition.Text = udtDefault.BTorsoDartPosition.ToString
                Case eUnits.Centimeters
                    For dTemp = 2.5 To 20.0 Step 0.625
                        cmbFTorsoDartPosition.Properties.Items.Add(Math.Round(dTemp, 1))
                        cmbBTorsoDartPosition.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbFTorsoDartPosition.Text = Math.Round(udtDefault.FTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBTorsoDartPosition.Text = Math.Round(udtDefault.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' the front and back lower dart length...
            cmbFLDartLength.Properties.Items.Clear()
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' reload the lower dart length
                    For dTemp = 2.0 To udtSetting.HipDepth Step 0.25
                        cmbFLDartLength.Properties.Items.Add(dTemp)
                        cmbBLDartLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFLDartLength.Text = udtDefault.LFDartLength.ToString
                    cmbBLDartLength.Text = udtDefault.LBDartLength.ToString

                    ' reload the upper dart length...
                    For dTemp = 0 To 2.0# Step 0.25
                        cmbFUDartLength.Properties.Items.Add(dTemp)
                        cmbBUDartLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFUDartLength.Text = udtDefault.UFDartLength.ToString
                    cmbBUDartLength.Text = udtDefault.UBDartLength.ToString
                Case eUnits.Centimeters
                    ' reload the lower dart length
                    For dTemp = 5.0 To Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 0.625
                        cmbFLDartLength.Properties.Items.Add(Math.Round(dTemp, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbFLDartLength.Text = Math.Round(udtDefault.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBLDartLength.Text = Math.Round(udtDefault.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' reload the upper dart length...
                    For dTemp = 0 To 5.0# Step 0.625
                        cmbFUDartLength.Properties.Items.Add(Math.Round(dTemp, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbFUDartLength.Text = Math.Round(udtDefault.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBUDartLength.Text = Math.Round(udtDefault.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' forced dart point vert...
            cmbDartPtVert.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 6.0 To 15.0 Step 0.25
                        cmbDartPtVert.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbDartPtVert.Text = udtDefault.ShldBust.ToString
                Case eUnits.Centimeters
                    For dTemp = 15.0 To 38.0 Step 1
                        cmbDartPtVert.Properties.Items.Add(dTemp)
                    Next dTemp
                    ' CInt rounds halves to even and yields a whole number to match the whole-unit
                    ' list: 36.5 becomes 36 and 37.5 becomes 38. The inch branch shows ShldBust as
                    ' stored.
                    cmbDartPtVert.Text = CInt(udtDefault.ShldBust * udtGlobal.dUnits).ToString
            End Select

            ' forced dart point horz...
            cmbDartPtHorz.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 2.0 To 8.0 Step 0.25
                        cmbDartPtHorz.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbDartPtHorz.Text = udtDefault.BustApex.ToString
                Case eUnits.Centimeters
                    For dTemp = 5.0 To 20.0 Step 1
                        cmbDartPtHorz.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbDartPtHorz.Text = CInt(udtDefault.BustApex * udtGlobal.dUnits).ToString
            End Select

            ' hip depth...
            cmbHipDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' reload the hip depth
                    For dTemp = 2.0 To gdCrotchDepth Step 0.25
                        cmbHipDepth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbHipDepth.Text = RoundQtr(udtDefault.HipDepth).ToString
                Case eUnits.Centimeters
                    ' reload the hip depth
                    For dTemp = 5.0 To gdCrotchDepth * udtGlobal.dUnits Step 2.0#
                        cmbHipDepth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbHipDepth.Text = RoundQtr(udtDefault.HipDepth * udtGlobal.dUnits).ToString
            End Select

            ' clear the shoulder height combo box...
            cmbShoulderHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0 To 1.0 Step 0.125
                        cmbShoulderHeight.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShoulderHeight.Text = udtDefault.ShoulderHeight.ToString
                Case eUnits.Centimeters
                    For dTemp = -2.5 To 2.5 Step 0.625
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbShoulderHeight.Text = Math.Round(udtDefault.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the shoulder length combo box...
            cmbShoulderLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 2.0 Step 0.125
                        cmbShoulderLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShoulderLength.Text = udtDefault.ShoulderLength.ToString
                Case eUnits.Centimeters
                    For dTemp = -5.0 To 5.0 Step 0.625
                        cmbShoulderLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShoulderLength.Text = Math.Round(udtDefault.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the shoulder point combo box...
            cmbShoulderPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 2.0 Step 0.125
                        cmbShoulderPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShoulderPoint.Text = udtDefault.ShoulderPoint.ToString
                Case eUnits.Centimeters
                    ' The step is 0.5 here, not 0.625. The centimetre list has 21 entries against
                    ' 33 in inches.
                    For dTemp = -5.0 To 5.0 Step 0.5
                        cmbShoulderPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShoulderPoint.Text = Math.Round(udtDefault.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Low Waist point...
            cmbLowWaist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' The range is centred on the waist measurement. A WaistCir of 30 gives 20 to
                    ' 40 by 0.25, 81 entries. A WaistCir below 10 makes the list start below zero.
                    For dTemp = udtMeas.WaistCir - 10.0 To udtMeas.WaistCir + 10.0 Step 0.25
                        cmbLowWaist.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbLowWaist.Text = udtDefault.LowWaist.ToString
                Case eUnits.Centimeters
                    For dTemp = Math.Round((udtMeas.WaistCir - 10.0) * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.WaistCir + 10.0) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1
                        cmbLowWaist.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbLowWaist.Text = Math.Round(udtDefault.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Hip shape...
            cmbHipShape.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 0.0# To 10.0# Step 0.25
                        cmbHipShape.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbHipShape.Text = udtDefault.HipShape.ToString
                Case eUnits.Centimeters
                    ' No Step is given, so the step is 1: 26 whole values from 0 to 25.
                    For dTemp = 0.0# To 25.0#
                        cmbHipShape.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbHipShape.Text = Math.Round(udtDefault.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the SsMove combo box...
            cmbSsMove.Properties.Items.Clear()

            ' reload the combo box entries...
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0# To 2.0# Step 0.125
                        cmbSsMove.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbSsMove.Text = udtDefault.SSMove.ToString
                Case eUnits.Centimeters
                    For dTemp = -5.0# To 5.0# Step 0.5
                        cmbSsMove.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbSsMove.Text = Math.Round((udtDefault.SSMove * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' Front Crotch depth drop...
            cmbCfDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' The upper limit is gdCrotchDepth / 1.5. A crotch depth of 10.5 gives -3 to 7
                    ' by 0.25, 41 entries. cmbCbDrop and cmbSsDrop use the same range.
                    For dTemp = -3.0 To gdCrotchDepth / 1.5 Step 0.25
                        cmbCfDrop.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbCfDrop.Text = udtDefault.CfDrop.ToString
                Case eUnits.Centimeters
                    ' The centimetre list starts at -7 and moves in whole centimetres up to the
                    ' converted limit.
                    For dTemp = -7.0# To Math.Round((gdCrotchDepth / 1.5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.0#
                        cmbCfDrop.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbCfDrop.Text = Math.Round(udtDefault.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Back Crotch depth drop...
            cmbCbDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -3.0 To gdCrotchDepth / 1.5 Step 0.25
                        cmbCbDrop.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbCbDrop.Text = udtDefault.CbDrop.ToString
                Case eUnits.Centimeters
                    For dTemp = -7.0# To Math.Round((gdCrotchDepth / 1.5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.0#
                        cmbCbDrop.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbCbDrop.Text = Math.Round(udtDefault.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' shadow side crotch adjustment...
            cmbSsDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -3.0 To gdCrotchDepth / 1.5 Step 0.25
                        cmbSsDrop.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbSsDrop.Text = udtDefault.SsDrop.ToString
                Case eUnits.Centimeters
                    For dTemp = -7.0# To Math.Round((gdCrotchDepth / 1.5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.0#
                        cmbSsDrop.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbSsDrop.Text = Math.Round(udtDefault.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the front & back crotch extension combo boxes
            cmbFCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0 To 3.0 Step 0.25
                        cmbFCrotchExt.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbFCrotchExt.Text = udtDefault.FCrotchExt.ToString
                Case eUnits.Centimeters
                    For dTemp = -2.5 To 7.5 Step 0.5
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbFCrotchExt.Text = Math.Round(udtDefault.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the front & back crotch extension combo boxes
            cmbBCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -1.0 To 3.0 Step 0.25
                        cmbBCrotchExt.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbBCrotchExt.Text = udtDefault.BCrotchExt.ToString
                Case eUnits.Centimeters
                    For dTemp = -2.5 To 7.5 Step 0.5
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbBCrotchExt.Text = Math.Round(udtDefault.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' wild cut check
            chkWildCut.Checked = udtDefault.WildCut

            ' side arm point...
            cmbSideArmPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 2.0 Step 0.25
                        cmbSideArmPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbSideArmPoint.Text = udtDefault.SideArmPoint.ToString
                Case eUnits.Centimeters
                    For dTemp = -5.0 To 5.0 Step 0.625
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbSideArmPoint.Text = Math.Round(udtDefault.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' side waist point...
            cmbSideWaistPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 2.0 Step 0.25
                        cmbSideWaistPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbSideWaistPoint.Text = udtDefault.SideWaistPoint.ToString
                Case eUnits.Centimeters
                    For dTemp = -5.0 To 5.0 Step 0.625
                        cmbSideWaistPoint.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbSideWaistPoint.Text = Math.Round(udtDefault.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' side hip point...
            cmbSideHipPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = -2.0 To 2.0 Step 0.25
                        cmbSideHipPoint.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbSideHipPoint.Text = udtDefault.SideHipPoint.ToString
                Case eUnits.Centimeters
                    For dTemp = -5.0 To 5.0 Step 0.625
                        cmbSideHipPoint.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbSideHipPoint.Text = Math.Round(udtDefault.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' clear the crotch ease combo box...
            cmbCrotchEase.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 0.0 To 2.0 Step 0.25
                        cmbCrotchEase.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbCrotchEase.Text = udtDefault.CrotchEase.ToString
                Case eUnits.Centimeters
                    For dTemp = 0.0 To 5.0 Step 0.625
                        cmbCrotchEase.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbCrotchEase.Text = Math.Round(udtDefault.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Change the default shell length display...
            cmbShellLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' reload the shell length combo box
                    For dTemp = CInt(Math.Round(udtMeas.Cb) + (udtSetting.HipDepth / 3)) To CInt(CInt(Math.Round(udtMeas.Cb)) + gdSideseam + 4) Step 1
                        cmbShellLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellLength.Text = CInt(Math.Round(udtMeas.Cb + udtDefault.ShellFinLength)).ToString
                Case eUnits.Centimeters
                    ' reload the shell length combo box
                    For dTemp = CInt(Math.Round((udtMeas.Cb + (udtSetting.HipDepth / 3)) * udtGlobal.dUnits)) To CInt(Math.Round((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)) Step 3
                        cmbShellLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellLength.Text = CInt(Math.Round(((udtMeas.Cb + udtDefault.ShellFinLength) * udtGlobal.dUnits))).ToString
            End Select

            ' change the knee depth display...
            cmbShellKneeDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' change the knee depth display...
                    For dTemp = CInt(Math.Round(gdSideseam / 3)) To CInt(Math.Round(gdSideseam / 1.5)) Step 0.5
                        cmbShellKneeDepth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellKneeDepth.Text = udtDefault.ShellKneeDepth.ToString
                Case eUnits.Centimeters
                    ' change the knee depth display...
                    For dTemp = CInt(Math.Round((gdSideseam / 3) * udtGlobal.dUnits)) To CInt(Math.Round((gdSideseam / 1.5) * udtGlobal.dUnits)) Step 1
                        cmbShellKneeDepth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellKneeDepth.Text = Math.Round(udtDefault.ShellKneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' change the knee width...
            cmbShellKneeWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    For dTemp = 0.0 To 5.0 Step 0.25
                        cmbShellKneeWidth.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellKneeWidth.Text = udtDefault.ShellKneeWidth.ToString
                Case eUnits.Centimeters
                    For dTemp = 0.0 To 12.5 Step 0.625
                        cmbShellKneeWidth.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbShellKneeWidth.Text = Math.Round(udtDefault.ShellKneeWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' *** Minimum Pant Length... Often this is
            '       the same as the thigh circumerence.
            dTemp = (((udtMeas.HipCir + udtSetting.HipEase) / 4) * 0.25)
            cmbShellPantLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' The start expression reads dTemp before the loop assigns to it, so the
                    ' minimum computed just above becomes the first entry. With HipCir 40 and
                    ' HipEase 2, (42 / 4) * 0.25 = 2.625, which rounds to 3. A giInseam of 30 then
                    ' gives 3 to 34, 32 entries. The minimum uses udtSetting.HipEase, not the
                    ' udtDefault.HipEase shown in cmbHipEase.
                    For dTemp = CInt(Math.Round(dTemp)) To CInt((giInseam + 4)) Step 1
                        cmbShellPantLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellPantLength.Text = udtDefault.ShellPantLength.ToString
                Case eUnits.Centimeters
                    ' The same minimum is converted with dUnits, and the list steps by 3.
                    For dTemp = CInt(Math.Round(dTemp * udtGlobal.dUnits)) To CInt(Math.Round(((giInseam + 4) * udtGlobal.dUnits))) Step 3
                        cmbShellPantLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellPantLength.Text = CInt(Math.Round(udtDefault.ShellPantLength * udtGlobal.dUnits)).ToString
            End Select

            ' change the pant hem circumference...
            cmbShellPantHemCir.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' The list starts at 10 and ends at gdThighCir + 3, rounded. A thigh of 22
                    ' gives 10 to 25, 16 entries. If gdThighCir + 3 rounds below 10, the list is
                    ' empty.
                    For dTemp = 10.0 To CInt(Math.Round(gdThighCir + 3)) Step 1
                        cmbShellPantHemCir.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellPantHemCir.Text = CInt(Math.Round(udtDefault.ShellPantHemCir)).ToString
                Case eUnits.Centimeters
                    For dTemp = 24.0 To CInt(Math.Round((gdThighCir + 3) * udtGlobal.dUnits)) Step 2.0#
                        cmbShellPantHemCir.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellPantHemCir.Text = CInt(Math.Round(udtDefault.ShellPantHemCir * udtGlobal.dUnits)).ToString
            End Select

            ' change the sleeve length combo box...
            cmbShellSleeveLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' remember that gdShWrist points to ShWrist. thus it is
                    '   the actual shoulder-wrist length measurement...
                    For dTemp = 2.0 To gdShWrist - 3 Step 0.5
                        cmbShellSleeveLength.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellSleeveLength.Text = udtDefault.ShellSleeveLength.ToString
                Case eUnits.Centimeters
                    ' remember that gdShWrist points to ShWrist. thus it is
                    '   the actual shoulder-wrist length measurement...
                    For dTemp = 5.0 To Math.Round((gdShWrist - 3) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        cmbShellSleeveLength.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbShellSleeveLength.Text = Math.Round(udtDefault.ShellSleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' change the sleeve hem circumference...
            cmbShellSleeveHemCir.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case eUnits.Inches
                    ' remember the udtMeas.Bicep is stored as a quarter of the circumference.
                    '   default to the average wrist size for a woman for the smallest size, ~7 in
                    '   the normal persons bicep + 5 in should cover the high end...
                    For dTemp = 4.0 To Math.Round((udtMeas.Bicep + 5.0#), udtGlobal.RoundUnits) Step 0.5
                        cmbShellSleeveHemCir.Properties.Items.Add(dTemp)
                    Next dTemp
                    cmbShellSleeveHemCir.Text = udtDefault.ShellSleeveHemCir.ToString
                Case eUnits.Centimeters
                    ' remember the udtMeas.Bicep is stored as a quarter of the circumference.
                    '   default to the average wrist size for a woman for the smallest size, ~7 in
                    '   the normal persons bicep + 5 in should cover the high end...
                    For dTemp = Math.Round(4.0 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.Bicep + 5.0#) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                        cmbShellSleeveHemCir.Properties.Items.Add(Math.Round(dTemp, 1))
                    Next dTemp
                    cmbShellSleeveHemCir.Text = Math.Round((udtDefault.ShellSleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            Exit Sub
        Catch ex As Exception
            ' Any exception ends the routine here. Lists handled before the failing step are
            ' already rebuilt. The failing list may be left cleared or part filled. Later lists
            ' keep their old items and Text. The udtDefault fix-ups at the top stay applied. The
            ' handler gets this method's name by reflection.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
