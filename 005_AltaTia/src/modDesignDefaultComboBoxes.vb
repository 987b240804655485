' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDesignDefaultComboBoxes

    'Design default settings combo boxes.
    Friend Sub LoadDefaultSleevePantSettings()

        ' Fills the pant and sleeve length designer boxes. dBaseValue and dValue are declared
        ' outside the Try but are used only inside it.
        Dim dBaseValue As Double = 0, dValue As Double = 0
        Try
            'Set default settings for the pant and sleeve length designer.
            '_______________________________________________________________________________________

            dBaseValue = (modStructures.udtMeas.HipCir + modStructures.udtSetting.HipEase) / 4 * 0.25
            'Waist to ankle length combo box.
            modControlArrays.DcmbPantAnkleLen.Properties.Items.Clear()
            ' dBaseValue is a quarter of the quarter hip. For example, HipCir 38 and HipEase 2
            ' give 40 / 4 * 0.25 = 2.5, and CInt(2.5) = 2 because CInt rounds halves to even. With
            ' giInseam 30 the Imperial list then runs 2 to 34, which is 33 items.
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = CInt(dBaseValue)
                    ' All five pant length boxes share this range and differ only in the default
                    ' shown.
                    Do While dValue <= giInseam + 4
                        modControlArrays.DcmbPantAnkleLen.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantAnkleLen.Text =
                        modDefaultsStructures.udtDefault.PantAnkleLen.ToString
                Case modEnumerators.eUnits.Metric
                    ' The Metric start and end are converted before CInt, and the list steps by 3.
                    dValue = CInt(dBaseValue * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt((giInseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantAnkleLen.Properties.Items.Add(dValue)
                        dValue = dValue + 3
                    Loop
                    modControlArrays.DcmbPantAnkleLen.Text =
                        CInt(modDefaultsStructures.udtDefault.PantAnkleLen * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Waist to ankle hem circumference combo box.
            modControlArrays.DcmbPantAnkleHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 10
                    ' The hem list has a fixed start of 10 and ends at CInt(gdThighCir + 3). For
                    ' example, gdThighCir 22.5 gives CInt(25.5) = 26, so the list runs 10 to 26,
                    ' which is 17 items. This applies to all four hem boxes.
                    Do While dValue <= CInt(gdThighCir + 3)
                        modControlArrays.DcmbPantAnkleHem.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    ' The Imperial hem text goes through CInt, so a fractional default shows as a
                    ' whole number: 14.5 shows as 14 and 15.5 shows as 16, since halves round to
                    ' even. The length boxes above show their defaults unrounded.
                    modControlArrays.DcmbPantAnkleHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantAnkleHem).ToString
                Case modEnumerators.eUnits.Metric
                    ' The Metric hem list has a fixed start of 24 and steps by 2 up to the
                    ' converted thigh bound.
                    dValue = 24
                    Do While dValue <= CInt((gdThighCir + 3) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantAnkleHem.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.DcmbPantAnkleHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantAnkleHem * modStructures.udtGlobal.dUnits).ToString
            End Select

            'Waist to bermuda length combo box.
            modControlArrays.DcmbPantBermudaLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = CInt(dBaseValue)
                    Do While dValue <= giInseam + 4
                        modControlArrays.DcmbPantBermudaLen.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantBermudaLen.Text = modDefaultsStructures.udtDefault.PantBermudaLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = CInt(dBaseValue * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt((giInseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantBermudaLen.Properties.Items.Add(dValue)
                        dValue = dValue + 3
                    Loop
                    modControlArrays.DcmbPantBermudaLen.Text =
                        CInt(modDefaultsStructures.udtDefault.PantBermudaLen * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Waist to bermuda hem circumference combo box.
            modControlArrays.DcmbPantBermudaHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 10
                    Do While dValue <= CInt(gdThighCir + 3)
                        modControlArrays.DcmbPantBermudaHem.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantBermudaHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantBermudaHem).ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 24
                    Do While dValue <= CInt((gdThighCir + 3) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantBermudaHem.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.DcmbPantBermudaHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantBermudaHem * modStructures.udtGlobal.dUnits).ToString
            End Select

            'Waist to capri length combo box.
            modControlArrays.DcmbPantCapriLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = CInt(dBaseValue)
                    Do While dValue <= giInseam + 4
                        modControlArrays.DcmbPantCapriLen.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantCapriLen.Text = modDefaultsStructures.udtDefault.PantCapriLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = CInt(dBaseValue * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt((giInseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantCapriLen.Properties.Items.Add(dValue)
                        dValue = dValue + 3
                    Loop
                    modControlArrays.DcmbPantCapriLen.Text =
                        CInt(modDefaultsStructures.udtDefault.PantCapriLen * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Waist to capri hem circumference combo box.
            modControlArrays.DcmbPantCapriHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 10
                    Do While dValue <= CInt(gdThighCir + 3)
                        modControlArrays.DcmbPantCapriHem.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantCapriHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantCapriHem).ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 24
                    Do While dValue <= CInt((gdThighCir + 3) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantCapriHem.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.DcmbPantCapriHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantCapriHem * modStructures.udtGlobal.dUnits).ToString
            End Select

            'Waist to knee length combo box.
            modControlArrays.DcmbPantKneeLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = CInt(dBaseValue)
                    Do While dValue <= giInseam + 4
                        modControlArrays.DcmbPantKneeLen.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantKneeLen.Text = modDefaultsStructures.udtDefault.PantKneeLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = CInt(dBaseValue * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt((giInseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantKneeLen.Properties.Items.Add(dValue)
                        dValue = dValue + 3
                    Loop
                    modControlArrays.DcmbPantKneeLen.Text =
                        CInt(modDefaultsStructures.udtDefault.PantKneeLen * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Waist to knee hem circumference combo box.
            modControlArrays.DcmbPantKneeHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 10
                    Do While dValue <= CInt(gdThighCir + 3)
                        modControlArrays.DcmbPantKneeHem.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantKneeHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantKneeHem).ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 24
                    Do While dValue <= CInt((gdThighCir + 3) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantKneeHem.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.DcmbPantKneeHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantKneeHem * modStructures.udtGlobal.dUnits).ToString
            End Select

            'Waist to shorts length combo box.
            modControlArrays.DcmbPantShortsLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = CInt(dBaseValue)
                    Do While dValue <= giInseam + 4
                        modControlArrays.DcmbPantShortsLen.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantShortsLen.Text = modDefaultsStructures.udtDefault.PantShortsLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = CInt(dBaseValue * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt((giInseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantShortsLen.Properties.Items.Add(dValue)
                        dValue = dValue + 3
                    Loop
                    modControlArrays.DcmbPantShortsLen.Text =
                        CInt(modDefaultsStructures.udtDefault.PantShortsLen * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Waist to shorts hem circumference combo box.
            modControlArrays.DcmbPantShortsHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 10
                    Do While dValue <= CInt(gdThighCir + 3)
                        modControlArrays.DcmbPantShortsHem.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.DcmbPantShortsHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantShortsHem).ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 24
                    Do While dValue <= CInt((gdThighCir + 3) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbPantShortsHem.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.DcmbPantShortsHem.Text =
                        CInt(modDefaultsStructures.udtDefault.PantShortsHem * modStructures.udtGlobal.dUnits).ToString
            End Select

            'Set default settings for the sleeve length designer.
            '_______________________________________________________________________________________
            'Shoulder to shortsleeve length combo box.
            modControlArrays.DcmbSleeveShortLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 2
                    ' gdShWrist 23 gives 2 to 25 by halves, which is 47 items. The short, elbow
                    ' and three-quarter boxes share this range.
                    Do While dValue <= gdShWrist + 2
                        modControlArrays.DcmbSleeveShortLen.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveShortLen.Text = modDefaultsStructures.udtDefault.SleeveShortLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 5
                    Do While dValue <= Math.Round((gdShWrist + 2) * modStructures.udtGlobal.dUnits,
                                                  modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveShortLen.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveShortLen.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveShortLen * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Shoulder to shortsleeve hem circumference combo box.
            modControlArrays.DcmbSleeveShortHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 4
                    ' Even in Imperial the hem bound is rounded to RoundUnits places, which can
                    ' move it past a half step.
                    Do While dValue <= Math.Round(modStructures.udtMeas.Bicep + 5, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveShortHem.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveShortHem.Text =
                        modDefaultsStructures.udtDefault.SleeveShortHem.ToString
                Case modEnumerators.eUnits.Metric
                    ' The Metric start is 4 converted and rounded to RoundUnits, and the list
                    ' steps by 1.25.
                    dValue = Math.Round(4 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <=
                            Math.Round((modStructures.udtMeas.Bicep + 5) * modStructures.udtGlobal.dUnits,
                                       modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveShortHem.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveShortHem.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveShortHem * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select



            'Shoulder to elbowsleeve length combo box.
            modControlArrays.DcmbSleeveElbowLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 2
                    Do While dValue <= gdShWrist + 2
                        modControlArrays.DcmbSleeveElbowLen.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveElbowLen.Text = modDefaultsStructures.udtDefault.SleeveElbowLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 5
                    Do While dValue <= Math.Round((gdShWrist + 2) * modStructures.udtGlobal.dUnits,
                                                  modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveElbowLen.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveElbowLen.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveElbowLen * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Shoulder to elbowsleeve hem circumference combo box.
            modControlArrays.DcmbSleeveElbowHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 4
                    Do While _
                        dValue <= Math.Round(modStructures.udtMeas.Bicep + 5, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveElbowHem.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveElbowHem.Text =
                        modDefaultsStructures.udtDefault.SleeveElbowHem.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = Math.Round(4 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <=
                            Math.Round((modStructures.udtMeas.Bicep + 5) * modStructures.udtGlobal.dUnits,
                                       modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveElbowHem.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveElbowHem.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveElbowHem * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select


            'Shoulder to threequarter sleeve length combo box.
            modControlArrays.DcmbSleeveThreeQtrLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 2
                    Do While dValue <= gdShWrist + 2
                        modControlArrays.DcmbSleeveThreeQtrLen.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveThreeQtrLen.Text =
                        modDefaultsStructures.udtDefault.SleeveThreeQtrLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 5
                    Do While dValue <= Math.Round((gdShWrist + 2) * modStructures.udtGlobal.dUnits,
                                                  modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveThreeQtrLen.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveThreeQtrLen.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveThreeQtrLen * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Shoulder to threequarter sleeve hem circumference combo box.
            modControlArrays.DcmbSleeveThreeQtrHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 4
                    Do While _
                        dValue <= Math.Round(modStructures.udtMeas.Bicep + 5, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveThreeQtrHem.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveThreeQtrHem.Text =
                        modDefaultsStructures.udtDefault.SleeveThreeQtrHem.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = Math.Round(4 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <=
                            Math.Round((modStructures.udtMeas.Bicep + 5) * modStructures.udtGlobal.dUnits,
                                       modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveThreeQtrHem.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveThreeQtrHem.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveThreeQtrHem * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Shoulder to wristsleeve length combo box.
            modControlArrays.DcmbSleeveWristLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 2
                    ' The wrist length ends at gdShWrist less 3, where the other sleeve lengths
                    ' end at gdShWrist plus 2. gdShWrist 23 gives 2 to 20, which is 37 items.
                    Do While dValue <= gdShWrist - 3
                        modControlArrays.DcmbSleeveWristLen.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveWristLen.Text = modDefaultsStructures.udtDefault.SleeveWristLen.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = 5
                    Do While dValue <= Math.Round((gdShWrist - 3) * modStructures.udtGlobal.dUnits,
                                                  modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveWristLen.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveWristLen.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveWristLen * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Shoulder to wristsleeve hem circumference combo box.
            modControlArrays.DcmbSleeveWristHem.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 4
                    Do While _
                        dValue <= Math.Round(modStructures.udtMeas.Bicep + 5, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveWristHem.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.DcmbSleeveWristHem.Text = modDefaultsStructures.udtDefault.SleeveWristHem.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = Math.Round(4 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <=
                            Math.Round((modStructures.udtMeas.Bicep + 5) * modStructures.udtGlobal.dUnits,
                                       modStructures.udtGlobal.RoundUnits)
                        modControlArrays.DcmbSleeveWristHem.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.DcmbSleeveWristHem.Text =
                        Math.Round(modDefaultsStructures.udtDefault.SleeveWristHem * modStructures.udtGlobal.dUnits,
                                   modStructures.udtGlobal.RoundUnits).ToString
            End Select


        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    'Design default combo boxes.
    Friend Sub LoadDesignDefaultEaseComboBoxes()
        ' Fills the seam, hem width and facing width boxes. Any exception goes to GeneralError,
        ' and the boxes after the failing step are left as they were.
        Try
            ' Every loop below sets dValue before it starts, so no box depends on where the
            ' previous loop stopped.
            Dim dValue As Double
            'Bodice seam ease combo box.
            modControlArrays.cmbSeams.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    ' 0 to 1.25 in steps of 0.125 gives 11 items. Halves, quarters and eighths are
                    ' exact in binary, so the repeated additions reach 1.25 exactly and the last
                    ' item is kept. A step such as 0.1 would drift and could drop the final value.
                    ' The same holds for every stepped loop in this module.
                    Do While dValue <= 1.25
                        modControlArrays.cmbSeams.Properties.Items.Add(dValue)
                        dValue = dValue + 0.125
                    Loop
                    modControlArrays.cmbSeams.Text = modDefaultsStructures.udtDefault.SeamAll.ToString
                Case modEnumerators.eUnits.Metric
                    modControlArrays.cmbSeams.Properties.Items.Add(0)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.3)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.6)
                    modControlArrays.cmbSeams.Properties.Items.Add(1)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.3)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.6)
                    modControlArrays.cmbSeams.Properties.Items.Add(2)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.5)
                    modControlArrays.cmbSeams.Properties.Items.Add(3)
                    With modDefaultsStructures.udtDefault.SeamAll
                        ' Metric seam text comes from a fixed lookup on the saved inch value, not
                        ' from dUnits. Each branch pairs one inch value with one entry of the list
                        ' above, for example 0.375 shows as 1.0. The match is an exact Equals, so
                        ' a SeamAll outside these nine values, or off by any rounding, sets no
                        ' text here.
                        If .Equals(0) Then
                            modControlArrays.cmbSeams.Text = 0.ToString()
                        ElseIf .Equals(0.125) Then
                            modControlArrays.cmbSeams.Text = 0.3.ToString()
                        ElseIf .Equals(0.25) Then
                            modControlArrays.cmbSeams.Text = 0.6.ToString()
                        ElseIf .Equals(0.375) Then
                            modControlArrays.cmbSeams.Text = 1.0.ToString()
                        ElseIf .Equals(0.5) Then
                            modControlArrays.cmbSeams.Text = 1.3.ToString()
                        ' Both 0.64 and 0.625 map to 1.6, so either stored form selects the same
                        ' metric entry. Removing one of them would leave that stored value with no
                        ' text.
                        ElseIf .Equals(0.64) Or .Equals(0.625) Then
                            modControlArrays.cmbSeams.Text = 1.6.ToString()
                        ElseIf .Equals(0.75) Then
                            modControlArrays.cmbSeams.Text = 2.0.ToString()
                        ElseIf .Equals(0.875) Then
                            modControlArrays.cmbSeams.Text = 2.5.ToString()
                        ElseIf .Equals(1.0) Then
                            modControlArrays.cmbSeams.Text = 3.ToString()
                        End If
                    End With
            End Select


            'Bodice hem width combo box.
            modControlArrays.cmbHemWidth.Properties.Items.Clear()
            ' A zero hem width is replaced with 2 in the shared defaults before it is shown, so
            ' the box never displays 0 and later code reads 2 as well.
            If modDefaultsStructures.udtDefault.HemWidth = 0 Then modDefaultsStructures.udtDefault.HemWidth = 2
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0.5
                    Do While dValue <= 3
                        modControlArrays.cmbHemWidth.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbHemWidth.Text = modDefaultsStructures.udtDefault.HemWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 1.25
                    ' 1.25 to 7.5 in quarter steps gives 26 items, against 6 in the Imperial list.
                    Do While dValue <= 7.5
                        modControlArrays.cmbHemWidth.Properties.Items.Add(dValue)
                        dValue = dValue + 0.25
                    Loop
                    ' The Metric text is the saved inch value converted with dUnits and rounded to
                    ' RoundUnits places, so it can differ from the nearest list item.
                    modControlArrays.cmbHemWidth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.HemWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Bodice facing width combo box.
            modControlArrays.cmbFacings.Properties.Items.Clear()
            ' The facing width gets the same zero-to-2 fallback as the hem width, also written
            ' back to udtDefault.
            If modDefaultsStructures.udtDefault.FacingWidth = 0 Then _
                                                                modDefaultsStructures.udtDefault.FacingWidth = 2
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 1.5
                    Do While dValue <= 6
                        modControlArrays.cmbFacings.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbFacings.Text = modDefaultsStructures.udtDefault.FacingWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 3.75
                    ' 3.75 to 15 in quarter steps gives 46 items, against 10 in the Imperial list.
                    Do While dValue <= 15
                        modControlArrays.cmbFacings.Properties.Items.Add(dValue)
                        dValue = dValue + 0.25
                    Loop
                    modControlArrays.cmbFacings.Text =
                                Math.Round(modDefaultsStructures.udtDefault.FacingWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select
        Catch ex As Exception
            ' The method name is read at run time, so the error report still names the right
            ' routine if it is renamed.
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    'Design default combo boxes.
    Friend Sub LoadDesignDefaultComboBoxes()
        ' Fills the length option buttons and the extension, collar, flare, pant, pocket and
        ' sleeve boxes. The option fallbacks, the button checks and the boxes share one Try, so a
        ' failure in any step skips all the steps after it.
        Try
            ' The zero fallbacks that follow write back into udtDefault, not into a local copy.
            ' Every later reader therefore sees, for example, PantLengthOption 5 instead of 0.
            ' They must stay ahead of the button checks so that a never-set option still checks a
            ' button.
            Dim dValue As Double
            'Pant length defaults.
            If modDefaultsStructures.udtDefault.PantLengthOption = 0 Then modDefaultsStructures.udtDefault.PantLengthOption = 5
            'Pant crotch cut.
            If modDefaultsStructures.udtDefault.PantCrotchCut = 0 Then modDefaultsStructures.udtDefault.PantCrotchCut = 1
            'Sleeve length defaults.
            If modDefaultsStructures.udtDefault.SleeveLengthOption = 0 Then modDefaultsStructures.udtDefault.SleeveLengthOption = 4
            'Skirt length defaults.
            If modDefaultsStructures.udtDefault.SkirtLenOption = 0 Then modDefaultsStructures.udtDefault.SkirtLenOption = 2
            'Sheath length defaults.
            If modDefaultsStructures.udtDefault.SheathLenOption = 0 Then modDefaultsStructures.udtDefault.SheathLenOption = 3
            'Waist fit defaults.
            If modDefaultsStructures.udtDefault.WaistFit = 0 Then modDefaultsStructures.udtDefault.WaistFit = 1

            'Check the saved length buttons.
            If Not (modControlArrays.DTopLengthBtns(modDefaultsStructures.udtDefault.TopLenOption)) Is Nothing _
                    Then modControlArrays.DTopLengthBtns(modDefaultsStructures.udtDefault.TopLenOption).Checked = True
            ' Each button check skips a slot that holds Nothing. An index the array cannot take
            ' still throws, and the Catch then ends the routine before any combo box below is
            ' filled. TopLenOption, checked just above, gets no zero fallback, so a stored 0 is
            ' used as the index unchanged.
            If Not (modControlArrays.DSkirtLengthBtns(modDefaultsStructures.udtDefault.SkirtLenOption)) Is Nothing _
                    Then modControlArrays.DSkirtLengthBtns(modDefaultsStructures.udtDefault.SkirtLenOption).Checked _
                                                                  = True
            If Not (modControlArrays.DSheathLengthBtns(modDefaultsStructures.udtDefault.SheathLenOption)) Is Nothing _
                    Then _
                modControlArrays.DSheathLengthBtns(modDefaultsStructures.udtDefault.SheathLenOption).Checked = True

            If Not (modControlArrays.DPantLengthBtns(modDefaultsStructures.udtDefault.PantLengthOption)) Is Nothing _
                    Then _
                modControlArrays.DPantLengthBtns(modDefaultsStructures.udtDefault.PantLengthOption).Checked = True
            If Not _
                    (modControlArrays.DSleeveLengthBtns(modDefaultsStructures.udtDefault.SleeveLengthOption)) _
                    Is Nothing Then _
                modControlArrays.DSleeveLengthBtns(modDefaultsStructures.udtDefault.SleeveLengthOption).Checked() =
                True
            If Not (modControlArrays.DCrotchCutBtns(modDefaultsStructures.udtDefault.PantCrotchCut)) Is Nothing Then _
                modControlArrays.DCrotchCutBtns(modDefaultsStructures.udtDefault.PantCrotchCut).Checked = True

            'Center front extension width combo box.
            modControlArrays.cmbCfExtension.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    ' 0 to 3 by halves gives 7 items, the same count as the Metric list.
                    Do While dValue <= 3
                        modControlArrays.cmbCfExtension.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbCfExtension.Text = modDefaultsStructures.udtDefault.CfExtension.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 0
                    Do While dValue <= 7.5
                        ' Only the added item is rounded, so dValue keeps the exact multiple of
                        ' 1.25 and no error builds up. Math.Round rounds halves to even, so the
                        ' list reads 0, 1.2, 2.5, 3.8, 5, 6.2, 7.5.
                        modControlArrays.cmbCfExtension.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbCfExtension.Text =
                                Math.Round(modDefaultsStructures.udtDefault.CfExtension * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Center back extension width combo box.
            modControlArrays.cmbCbExtension.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    Do While dValue <= 3
                        modControlArrays.cmbCbExtension.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbCbExtension.Text = modDefaultsStructures.udtDefault.CbExtension.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 0
                    Do While dValue <= 7.5
                        modControlArrays.cmbCbExtension.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbCbExtension.Text =
                                Math.Round(modDefaultsStructures.udtDefault.CbExtension * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select


            'Bodice collar width combo box.
            modControlArrays.cmbCollar.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0.5
                    Do While dValue <= 6
                        modControlArrays.cmbCollar.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbCollar.Text = modDefaultsStructures.udtDefault.CollarWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 1.25
                    Do While dValue <= 15
                        ' 1.25 to 15 in steps of 1.25 gives 12 items, the same count as the
                        ' Imperial list.
                        modControlArrays.cmbCollar.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbCollar.Text =
                                Math.Round(modDefaultsStructures.udtDefault.CollarWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Bodice hemline flare combo box.
            modControlArrays.cmbFlare.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    Do While dValue <= 15
                        modControlArrays.cmbFlare.Properties.Items.Add(dValue)
                        dValue += 1
                    Loop
                    modControlArrays.cmbFlare.Text = modDefaultsStructures.udtDefault.HemFlare.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 0
                    ' CInt sets a whole-number bound and rounds halves to even, so a converted
                    ' 37.5 gives 38 and 36.5 gives 36.
                    Do While dValue <= CInt(15 * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbFlare.Properties.Items.Add(dValue)
                        dValue += 1.0
                    Loop
                    ' The Metric flare text goes through CInt and shows a whole number, where most
                    ' other Metric boxes round to RoundUnits.
                    modControlArrays.cmbFlare.Text = CInt(modDefaultsStructures.udtDefault.HemFlare * _
                                                      modStructures.udtGlobal.dUnits).ToString

            End Select
            'Bodice hemline flare depth combo box.
            modControlArrays.cmbFlareDepth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    ' Both unit branches use gdSideseam as the bound and a step of 1. The Metric
                    ' bound and the shown default are converted with dUnits.
                    Do While dValue <= gdSideseam
                        modControlArrays.cmbFlareDepth.Properties.Items.Add(dValue)
                        dValue += 1
                    Loop
                    modControlArrays.cmbFlareDepth.Text = modDefaultsStructures.udtDefault.FlareDepth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 0
                    Do While dValue <= CInt(gdSideseam * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbFlareDepth.Properties.Items.Add(dValue)
                        dValue += 1
                    Loop
                    modControlArrays.cmbFlareDepth.Text =
                        modUtilties.RoundQtr(modDefaultsStructures.udtDefault.FlareDepth * modStructures.udtGlobal.dUnits).
                            ToString()
            End Select

            'Pant knee depth combo box.
            modControlArrays.cmbKneeDepth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    ' The knee depth range runs from a third to two thirds of gdSideseam, with
                    ' each end rounded to a whole number. For example, gdSideseam 40 gives 13 to
                    ' 27 by halves, which is 29 items.
                    dValue = CInt(gdSideseam / 3)
                    Do While dValue <= CInt(gdSideseam / 1.5)
                        modControlArrays.cmbKneeDepth.Properties.Items.Add(dValue)
                        dValue += 0.5
                    Loop
                    modControlArrays.cmbKneeDepth.Text = modDefaultsStructures.udtDefault.PantKneeDepth.ToString()
                Case modEnumerators.eUnits.Metric
                    ' The Metric ends are converted with dUnits before CInt, so they are whole
                    ' numbers in the displayed unit. The list then steps by 1.
                    dValue = CInt(gdSideseam / 3 * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt(gdSideseam / 1.5 * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbKneeDepth.Properties.Items.Add(dValue)
                        dValue += 1.0
                    Loop
                    modControlArrays.cmbKneeDepth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.PantKneeDepth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Pant knee width combo box.
            modControlArrays.cmbKneeWidth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0
                    ' 0 to 5 in quarter steps gives 21 items.
                    Do While dValue <= 5
                        modControlArrays.cmbKneeWidth.Properties.Items.Add(dValue)
                        dValue = dValue + 0.25
                    Loop
                    modControlArrays.cmbKneeWidth.Text = modDefaultsStructures.udtDefault.PantKneeWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 0
                    ' 0 to 12.5 in steps of 0.625 gives 21 items, matching the Imperial count.
                    ' 0.625 shows as 0.6 and 1.875 as 1.9.
                    Do While dValue <= 12.5
                        modControlArrays.cmbKneeWidth.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 0.625
                    Loop
                    modControlArrays.cmbKneeWidth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.PantKneeWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Pant waistband width combo box.
            modControlArrays.cmbWaistband.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0.5
                    Do While dValue <= 3
                        modControlArrays.cmbWaistband.Properties.Items.Add(dValue)
                        dValue = dValue + 0.25
                    Loop
                    modControlArrays.cmbWaistband.Text = modDefaultsStructures.udtDefault.WaistbandWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 1.25
                    ' The Metric bound is 3 converted and rounded to RoundUnits. The list starts
                    ' at 1.25 and steps by 1.25.
                    Do While dValue <= Math.Round(3 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbWaistband.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbWaistband.Text =
                                Math.Round(modDefaultsStructures.udtDefault.WaistbandWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Pant flare combo box.
            modControlArrays.cmbPantFlare.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 3
                    Do While dValue <= 10
                        modControlArrays.cmbPantFlare.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.cmbPantFlare.Text = modDefaultsStructures.udtDefault.PantFlare.ToString()
                Case modEnumerators.eUnits.Metric
                    ' Both ends are rounded to whole numbers, and the list steps by 2 from the
                    ' start, so a converted default can fall between items.
                    dValue = CInt(3 * modStructures.udtGlobal.dUnits)
                    Do While dValue <= CInt(10 * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbPantFlare.Properties.Items.Add(dValue)
                        dValue = dValue + 2
                    Loop
                    modControlArrays.cmbPantFlare.Text =
                                CInt(modDefaultsStructures.udtDefault.PantFlare * modStructures.udtGlobal.dUnits).ToString()
            End Select

            'Pocket opening combo box.
            modControlArrays.cmbPktOpen.Properties.Items.Clear()
            ' All three pocket boxes are cleared together because one Select below fills all
            ' three.
            modControlArrays.cmbPktDepth.Properties.Items.Clear()
            modControlArrays.cmbPktBag.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 1
                    ' The Imperial opening list is bounded by an eighth of hip plus ease, less 1.
                    ' For example, HipCir 38 and HipEase 2 give 40 / 8 - 1 = 4, so the list is 1
                    ' to 4 by halves, which is 7 items. A bound below 1 leaves the list empty.
                    Do While dValue <= (modStructures.udtMeas.HipCir + modDefaultsStructures.udtDefault.HipEase) / 8 - 1
                        modControlArrays.cmbPktOpen.Properties.Items.Add(Math.Round(dValue, 2))
                        dValue = dValue + 0.5
                    Loop
                    'Pocket depth combo box.
                    dValue = CInt(modStructures.udtSetting.HipDepth) / 4
                    ' CInt(HipDepth) / 4 is a Double division, so quarters survive. For example,
                    ' HipDepth 8.6 rounds to 9 and gives a start of 2.25 and an end of 8.5, which
                    ' is 26 items. This range reads udtSetting.HipDepth, while the Metric depth
                    ' and both bag ranges read udtDefault.HipDepth.
                    Do While dValue <= CInt(modStructures.udtSetting.HipDepth) - 0.5
                        modControlArrays.cmbPktDepth.Properties.Items.Add(Math.Round(dValue, 2))
                        dValue = dValue + 0.25
                    Loop
                    'Pocket bag combo box.
                    dValue = 1
                    ' The bag list runs from 1 to CInt(14 - HipDepth) in quarter steps. For
                    ' example, HipDepth 8 gives 1 to 6, which is 21 items. From HipDepth 13.5
                    ' upward the bound rounds to 0 or less, the loop never runs and the list is
                    ' empty, but the text below is still set.
                    Do While dValue <= CInt(14 - modDefaultsStructures.udtDefault.HipDepth)
                        modControlArrays.cmbPktBag.Properties.Items.Add(Math.Round(dValue, 2))
                        dValue = dValue + 0.25
                    Loop

                    ' The pocket texts are set only after all three lists are built. The Imperial
                    ' texts show the saved values unrounded.
                    modControlArrays.cmbPktOpen.Text = modDefaultsStructures.udtDefault.PktOpen.ToString()
                    modControlArrays.cmbPktDepth.Text = modDefaultsStructures.udtDefault.PktDepth.ToString()
                    modControlArrays.cmbPktBag.Text = modDefaultsStructures.udtDefault.BagDepth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 2.5
                    ' The Metric opening list is fixed at 2.5, 3.8, 5, 6.2 and 7.5, and does not
                    ' follow hip size the way the Imperial list does.
                    Do While dValue <= 7.5
                        modControlArrays.cmbPktOpen.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    'Pocket depth combo box.
                    dValue = Math.Round(modDefaultsStructures.udtDefault.HipDepth / 3 * modStructures.udtGlobal.dUnits,
                                        modStructures.udtGlobal.RoundUnits)
                    ' The Metric depth runs from a third of udtDefault.HipDepth to HipDepth less
                    ' 1, both converted and rounded to RoundUnits, in steps of 1.
                    Do While dValue <=
                            Math.Round((modDefaultsStructures.udtDefault.HipDepth - 1) * modStructures.udtGlobal.dUnits,
                                        modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbPktDepth.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1
                    Loop
                    'Pocket bag combo box.
                    dValue = 2
                    ' The Metric bag bound converts 14 - HipDepth before rounding. The list starts
                    ' at 2 and steps by 0.5.
                    Do While dValue <= CInt((14 - modDefaultsStructures.udtDefault.HipDepth) * modStructures.udtGlobal.dUnits)
                        modControlArrays.cmbPktBag.Properties.Items.Add(Math.Round(dValue, 2))
                        dValue = dValue + 0.5
                    Loop

                    modControlArrays.cmbPktOpen.Text =
                                Math.Round(modDefaultsStructures.udtDefault.PktOpen * modStructures.udtGlobal.dUnits,
                                           modStructures.udtGlobal.RoundUnits).ToString()
                    modControlArrays.cmbPktDepth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.PktDepth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString()
                    modControlArrays.cmbPktBag.Text =
                                Math.Round(modDefaultsStructures.udtDefault.BagDepth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString()
            End Select


            'Sleeve circumference at elbow combo box.
            modControlArrays.cmbSleeveElbowCir.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    ' CInt rounds half the bicep to even. Bicep 11 gives 6, and Bicep 13 also
                    ' gives 6. With Bicep 11 the list runs from 6 to 14 by halves, which is 17
                    ' items.
                    dValue = CInt(modStructures.udtMeas.Bicep / 2)
                    Do While dValue <= modStructures.udtMeas.Bicep + 3
                        modControlArrays.cmbSleeveElbowCir.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbSleeveElbowCir.Text = modDefaultsStructures.udtDefault.SleeveElbowCir.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = Math.Round(modStructures.udtMeas.Bicep / 2 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <= Math.Round((modStructures.udtMeas.Bicep + 3) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbSleeveElbowCir.Properties.Items.Add(modUtilties.RoundQtr(dValue))
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbSleeveElbowCir.Text =
                                modUtilties.RoundQtr(modDefaultsStructures.udtDefault.SleeveElbowCir * modStructures.udtGlobal.dUnits).
                                    ToString()
            End Select

            'Sleeve elbow depth combo box.
            modControlArrays.cmbSleeveElbowDepth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 3
                    ' gdShWrist 23 gives 3 to 13, which is 11 items. At gdShWrist 12.5 or below
                    ' the bound rounds to under 3 and the list is empty.
                    Do While dValue <= CInt(gdShWrist - 10)
                        modControlArrays.cmbSleeveElbowDepth.Properties.Items.Add(dValue)
                        dValue = dValue + 1
                    Loop
                    modControlArrays.cmbSleeveElbowDepth.Text = modDefaultsStructures.udtDefault.SleeveElbowDepth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 7
                    Do While dValue <= Math.Round(CInt(gdShWrist - 10) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbSleeveElbowDepth.Properties.Items.Add(modUtilties.RoundQtr(dValue))
                        dValue = dValue + 1
                    Loop
                    ' The Metric elbow depth text goes through CInt, so it shows a whole number.
                    modControlArrays.cmbSleeveElbowDepth.Text = CInt(modDefaultsStructures.udtDefault.SleeveElbowDepth * _
                                                         modStructures.udtGlobal.dUnits).ToString
            End Select

            'Sleeve hem width combo box.
            modControlArrays.cmbSleeveHemWidth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0.5
                    Do While dValue <= 3
                        modControlArrays.cmbSleeveHemWidth.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbSleeveHemWidth.Text = modDefaultsStructures.udtDefault.SleeveHemWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    ' Both ends are converted and rounded to RoundUnits, and the list then steps
                    ' by 1.
                    dValue = Math.Round(0.5 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <= Math.Round(3 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbSleeveHemWidth.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.0
                    Loop
                    modControlArrays.cmbSleeveHemWidth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.SleeveHemWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select


            'Sleeve cap height combo box.
            modControlArrays.cmbSleeveCapHeight.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = -3
                    ' The cap height list starts below zero. -3 to 1.5 in quarter steps gives 19
                    ' items.
                    Do While dValue <= 1.5
                        modControlArrays.cmbSleeveCapHeight.Properties.Items.Add(dValue)
                        dValue = dValue + 0.25
                    Loop
                    modControlArrays.cmbSleeveCapHeight.Text = modDefaultsStructures.udtDefault.SleeveCapHeight.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = -7.5
                    ' -7.5 to 3.75 in steps of 0.625 gives 19 items, the same count as Imperial.
                    ' The rounded items include -6.9 for -6.875 and 0.6 for 0.625.
                    Do While dValue <= 3.75
                        modControlArrays.cmbSleeveCapHeight.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 0.625
                    Loop
                    modControlArrays.cmbSleeveCapHeight.Text =
                                Math.Round(modDefaultsStructures.udtDefault.SleeveCapHeight * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Sleeve cuff width combo box.
            modControlArrays.cmbSleeveCuffWidth.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    dValue = 0.5
                    ' 0.5 to 5 by halves gives 10 items.
                    Do While dValue <= 5
                        modControlArrays.cmbSleeveCuffWidth.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbSleeveCuffWidth.Text = modDefaultsStructures.udtDefault.SleeveCuffWidth.ToString()
                Case modEnumerators.eUnits.Metric
                    dValue = 1.25
                    ' 1.25 to 12.5 in steps of 1.25 gives 10 items, matching the Imperial count.
                    Do While dValue <= 12.5
                        modControlArrays.cmbSleeveCuffWidth.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbSleeveCuffWidth.Text =
                                Math.Round(modDefaultsStructures.udtDefault.SleeveCuffWidth * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

            'Sleeve cuff Length combo box.
            modControlArrays.cmbSleeveCuffLength.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    ' The list starts at gdWristCir unrounded, so every item keeps its fraction.
                    ' For example, 6.3 with Bicep 11 gives 6.3, 6.8 and so on up to 13.8, which is
                    ' 16 items.
                    dValue = gdWristCir
                    Do While dValue <= modStructures.udtMeas.Bicep + 3
                        modControlArrays.cmbSleeveCuffLength.Properties.Items.Add(dValue)
                        dValue = dValue + 0.5
                    Loop
                    modControlArrays.cmbSleeveCuffLength.Text =
                        modDefaultsStructures.udtDefault.SleeveCuffLength.ToString
                Case modEnumerators.eUnits.Metric
                    dValue = Math.Round(gdWristCir * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                    Do While dValue <=
                            Math.Round((modStructures.udtMeas.Bicep + 3) * modStructures.udtGlobal.dUnits,
                                        modStructures.udtGlobal.RoundUnits)
                        modControlArrays.cmbSleeveCuffLength.Properties.Items.Add(Math.Round(dValue, 1))
                        dValue = dValue + 1.25
                    Loop
                    modControlArrays.cmbSleeveCuffLength.Text =
                                Math.Round(modDefaultsStructures.udtDefault.SleeveCuffLength * modStructures.udtGlobal.dUnits,
                                            modStructures.udtGlobal.RoundUnits).ToString
            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the skirt and sheath length boxes. iValue is an Integer, so every item is a whole
    ''' number. Imperial lists step by 1 and Metric lists by 3.
    ''' </summary>
    Friend Sub LoadDefaultSheathSkirtSettings()
        Dim iValue As Integer = 0
        Try
            'Waist to mini skirt length.
            modControlArrays.DcmbSkirtMiniLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    ' All five skirt boxes share this range and differ only in the default shown.
                    ' For example, HipDepth 8.5 rounds to 8 and gdSideseam 40 gives 44, so the
                    ' list runs 8 to 44, which is 37 items.
                    iValue = CInt(modStructures.udtSetting.HipDepth)
                    Do While iValue <= CInt(gdSideseam + 4)
                        modControlArrays.DcmbSkirtMiniLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSkirtMiniLen.Text = modDefaultsStructures.udtDefault.SkirtMiniLen.ToString
                Case modEnumerators.eUnits.Metric
                    ' HipDepth is converted before CInt, so the Metric start is a whole number in
                    ' the displayed unit.
                    iValue = CInt(modStructures.udtSetting.HipDepth * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSkirtMiniLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    ' CStr(CInt(...)) shows the converted default as a whole number, which lines
                    ' up with the whole-number items.
                    modControlArrays.DcmbSkirtMiniLen.Text = _
                        CStr(CInt(modDefaultsStructures.udtDefault.SkirtMiniLen * modStructures.udtGlobal.dUnits))
            End Select

            'Waist to skirt knee length.
            modControlArrays.DcmbSkirtKneeLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(modStructures.udtSetting.HipDepth)
                    Do While iValue <= CInt(gdSideseam + 4)
                        modControlArrays.DcmbSkirtKneeLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSkirtKneeLen.Text = modDefaultsStructures.udtDefault.SkirtKneeLen.ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt(modStructures.udtSetting.HipDepth * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSkirtKneeLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSkirtKneeLen.Text = _
                        CStr(CInt(modDefaultsStructures.udtDefault.SkirtKneeLen * modStructures.udtGlobal.dUnits))
            End Select

            'Waist to midi skirt length.
            modControlArrays.DcmbSkirtMidiLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(modStructures.udtSetting.HipDepth)
                    Do While iValue <= CInt(gdSideseam + 4)
                        modControlArrays.DcmbSkirtMidiLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSkirtMidiLen.Text = modDefaultsStructures.udtDefault.SkirtMidiLen.ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt(modStructures.udtSetting.HipDepth * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSkirtMidiLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSkirtMidiLen.Text = _
                        CStr(CInt(modDefaultsStructures.udtDefault.SkirtMidiLen * modStructures.udtGlobal.dUnits))
            End Select

            'Waist to maxi skirt length.
            modControlArrays.DcmbSkirtMaxiLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(modStructures.udtSetting.HipDepth)
                    Do While iValue <= CInt(gdSideseam + 4)
                        modControlArrays.DcmbSkirtMaxiLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSkirtMaxiLen.Text = modDefaultsStructures.udtDefault.SkirtMaxiLen.ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt(modStructures.udtSetting.HipDepth * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSkirtMaxiLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSkirtMaxiLen.Text = _
                        CStr(CInt(modDefaultsStructures.udtDefault.SkirtMaxiLen * modStructures.udtGlobal.dUnits))
            End Select

            'Waist to floor skirt length.
            modControlArrays.DcmbSkirtFloorLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(modStructures.udtSetting.HipDepth)
                    Do While iValue <= CInt(gdSideseam + 4)
                        modControlArrays.DcmbSkirtFloorLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSkirtFloorLen.Text = modDefaultsStructures.udtDefault.SkirtFloorLen.ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt(modStructures.udtSetting.HipDepth * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSkirtFloorLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSkirtFloorLen.Text = _
                        CStr(CInt(modDefaultsStructures.udtDefault.SkirtFloorLen * modStructures.udtGlobal.dUnits))
            End Select

            'Waist to sheath blouse length combo box.
            modControlArrays.DcmbSheathBlouseLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    ' Cb is rounded before the third of HipDepth is added. For example, Cb 16.4
                    ' and HipDepth 8 give CInt(16 + 2.67) = 19. With gdSideseam 40 the list ends
                    ' at 60, which is 42 items.
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathBlouseLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    ' Saved sheath lengths do not include Cb. The box shows Cb plus the saved
                    ' value, and the list above also starts from Cb, so both are measured the same
                    ' way. For example, Cb 16.4 with SheathShortLen 20 shows CInt(36.4) = 36.
                    modControlArrays.DcmbSheathBlouseLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathShortLen).ToString
                Case modEnumerators.eUnits.Metric
                    ' Cb and the third of HipDepth are added before conversion, and the sum is
                    ' then rounded once.
                    iValue = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathBlouseLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathBlouseLen.Text =
                        CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathShortLen) * _
                                    modStructures.udtGlobal.dUnits).ToString
            End Select

            'Waist to sheath mini length combo box.
            modControlArrays.DcmbSheathMiniLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathMiniLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSheathMiniLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMiniLen).ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathMiniLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathMiniLen.Text = _
                        CStr(
                            CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMiniLen) * _
                                       modStructures.udtGlobal.dUnits))
            End Select

            'Waist to sheath knee length combo box.
            modControlArrays.DcmbSheathKneeLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathKneeLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSheathKneeLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathKneeLen).ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathKneeLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathKneeLen.Text = _
                        CStr(
                            CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathKneeLen) * _
                                       modStructures.udtGlobal.dUnits))
            End Select

            'Waist to sheath midi length combo box.
            modControlArrays.DcmbSheathMidiLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathMidiLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSheathMidiLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMidiLen).ToString
                Case modEnumerators.eUnits.Metric
                    ' Here Cb is rounded to a whole number before it is converted, unlike the
                    ' other sheath boxes, so this list can start one step away from them.
                    iValue = CInt((CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathMidiLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathMidiLen.Text = _
                        CStr(
                            CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMidiLen) * _
                                       modStructures.udtGlobal.dUnits))
            End Select

            'Waist to sheath maxi length combo box.
            modControlArrays.DcmbSheathMaxiLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathMaxiLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSheathMaxiLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMaxiLen).ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathMaxiLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathMaxiLen.Text = _
                        CStr(
                            CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathMaxiLen) * _
                                       modStructures.udtGlobal.dUnits))
            End Select

            'Waist to sheath floor length combo box.
            modControlArrays.DcmbSheathFloorLen.Properties.Items.Clear()
            Select Case modStructures.udtGlobal.iUnits
                Case modEnumerators.eUnits.Imperial
                    iValue = CInt(CInt(modStructures.udtMeas.Cb) + modStructures.udtSetting.HipDepth / 3)
                    Do While iValue <= CInt(CInt(modStructures.udtMeas.Cb) + gdSideseam + 4)
                        modControlArrays.DcmbSheathFloorLen.Properties.Items.Add(iValue)
                        iValue += 1
                    Loop
                    modControlArrays.DcmbSheathFloorLen.Text =
                        CInt(modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathFloorLen).ToString
                Case modEnumerators.eUnits.Metric
                    iValue = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.HipDepth / 3) * modStructures.udtGlobal.dUnits)
                    Do While iValue <= CInt((modStructures.udtMeas.Cb + gdSideseam + 4) * modStructures.udtGlobal.dUnits)
                        modControlArrays.DcmbSheathFloorLen.Properties.Items.Add(iValue)
                        iValue += 3
                    Loop
                    modControlArrays.DcmbSheathFloorLen.Text = _
                        CStr(
                            CInt((modStructures.udtMeas.Cb + modDefaultsStructures.udtDefault.SheathFloorLen) * _
                                       modStructures.udtGlobal.dUnits))
            End Select
            'Check which length button was selected.
            modControlArrays.DSheathLengthBtns(modDefaultsStructures.udtDefault.SheathLenOption).Checked() = True
            ' This line and the one above index the button arrays with no Nothing test, and this
            ' routine gives a zero option no fallback. A missing button throws into the Catch.
            ' Because these are the last statements, every combo box above is already filled when
            ' that happens.
            modControlArrays.DSkirtLengthBtns(modDefaultsStructures.udtDefault.SkirtLenOption).Checked() = True
        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

End Module
