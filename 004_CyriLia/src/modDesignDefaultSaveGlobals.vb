''' <summary>
''' Turns the defaults form's entries into stored design defaults in three stages, run in this
''' order: read each box into udtDefault, apply the result to the current design through
''' SetNewDesignGlobals, then write rows. Box text becomes a number by implicit conversion, so an
''' empty or non-numeric entry throws and no later box is read. Every row is written from the same
''' udtDefault contents, with only GarmentType changed before each write: 0 for the temporary row
''' and a gt constant for each garment row. The gbSave flags choose which rows are written.
''' </summary>
Module modDesignDefaultSaveGlobals

    ''' <summary>
    ''' Reads the design boxes of the defaults form into udtDefault, each entry divided by dUnits
    ''' (the length options and the waist fit are read by the form's option handlers), applies them
    ''' to the current design, then writes the temporary row and one Defaults row for each garment
    ''' type whose save flag is set. Any exception goes to GeneralError and skips every later step.
    ''' </summary>
    Friend Sub SaveDesignDefaultGlobals()

        Try
            'Package
            Dim pkgval As Double

            'SeamAll
            Select Case udtGlobal.iUnits
                ' With iUnits 0 the seam text is stored as entered, without the division by dUnits
                ' that every other box below gets.
                Case 0
                    udtDefault.SeamAll = frmDefaults.cmbSeams.Text
                ' The metric seam choices map to fixed inch fractions. Any other entry leaves
                ' SeamAll at its previous value.
                Case 1
                    ' The text is parsed into a Double first, and each Case compares exact values.
                    ' So "0.60" still matches 0.6, while "0.5" matches none and leaves SeamAll
                    ' unchanged. An iUnits other than 0 or 1 also leaves SeamAll unchanged.
                    pkgval = frmDefaults.cmbSeams.Text
                    Select Case pkgval
                        Case 0
                            udtDefault.SeamAll = 0
                        ' For example, an entry of 1.6 stores 5/8, that is 0.625, whatever dUnits
                        ' holds.
                        Case 0.3
                            udtDefault.SeamAll = 1 / 8
                        Case 0.6
                            udtDefault.SeamAll = 1 / 4
                        Case 1
                            udtDefault.SeamAll = 3 / 8
                        Case 1.3
                            udtDefault.SeamAll = 1 / 2
                        Case 1.6
                            udtDefault.SeamAll = 5 / 8
                        Case 2
                            udtDefault.SeamAll = 3 / 4
                        Case 2.5
                            udtDefault.SeamAll = 7 / 8
                        Case 3
                            udtDefault.SeamAll = 1
                    End Select
            End Select

            'HemWidth
            udtDefault.HemWidth = frmDefaults.cmbHem.Text / udtGlobal.dUnits

            'Sleeve, Collar, Pant and Pocket settings
            udtDefault.SleeveHemWidth = frmDefaults.cmbSleeveHemWidth.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowDepth = frmDefaults.cmbSleeveElbowDepth.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowCir = frmDefaults.cmbSleeveElbowCir.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffWidth = frmDefaults.cmbSleeveCuffWidth.Text / udtGlobal.dUnits
            udtDefault.SleeveCuffLength = frmDefaults.cmbSleeveCuffLength.Text / udtGlobal.dUnits
            udtDefault.SleeveCapHeight = frmDefaults.cmbSleeveCapHeight.Text / udtGlobal.dUnits
            udtDefault.CollarWidth = frmDefaults.cmbCollar.Text / udtGlobal.dUnits
            udtDefault.PantKneeWidth = frmDefaults.cmbKneeWidth.Text / udtGlobal.dUnits
            udtDefault.PantKneeDepth = frmDefaults.cmbKneeDepth.Text / udtGlobal.dUnits
            ' CInt rounds the entry to a whole number before dividing, with halves going to the
            ' even neighbour: "2.5" becomes 2 and "3.5" becomes 4. The pant and skirt lengths
            ' below are rounded the same way.
            udtDefault.PantFlare = CInt(frmDefaults.cmbPantFlare.Text) / udtGlobal.dUnits
            udtDefault.CfExtension = frmDefaults.cmbCfExtension.Text / udtGlobal.dUnits
            udtDefault.CbExtension = frmDefaults.cmbCbExtension.Text / udtGlobal.dUnits
            udtDefault.PktOpen = frmDefaults.cmbPktOpen.Text / udtGlobal.dUnits
            udtDefault.PktDepth = frmDefaults.cmbPktDepth.Text / udtGlobal.dUnits
            udtDefault.BagDepth = frmDefaults.cmbPktBag.Text / udtGlobal.dUnits

            'Pant and Short Lengths
            udtDefault.PantAnkleLen = CInt(frmDefaults.cmbPantAnkle.Text) / udtGlobal.dUnits
            ' Only the lengths pass through CInt; the hem widths keep their fractions. With dUnits
            ' 1, a length of "32.5" stores 32, while a hem of "1.5" stores 1.5.
            udtDefault.PantAnkleHem = frmDefaults.cmbPantAnkleHem.Text / udtGlobal.dUnits
            udtDefault.PantBermudaLen = CInt(frmDefaults.cmbPantBermuda.Text) / udtGlobal.dUnits
            udtDefault.PantBermudaHem = frmDefaults.cmbPantBermudaHem.Text / udtGlobal.dUnits
            udtDefault.PantCapriLen = CInt(frmDefaults.cmbPantCapri.Text) / udtGlobal.dUnits
            udtDefault.PantCapriHem = frmDefaults.cmbPantCapriHem.Text / udtGlobal.dUnits
            udtDefault.PantKneeLen = CInt(frmDefaults.cmbPantKnee.Text) / udtGlobal.dUnits
            udtDefault.PantKneeHem = frmDefaults.cmbPantKneeHem.Text / udtGlobal.dUnits
            udtDefault.PantShortsLen = CInt(frmDefaults.cmbPantShorts.Text) / udtGlobal.dUnits
            udtDefault.PantShortsHem = frmDefaults.cmbPantShortsHem.Text / udtGlobal.dUnits

            'Sleeve Lengths
            udtDefault.SleeveShortLen = frmDefaults.cmbSleeveShortLen.Text / udtGlobal.dUnits
            udtDefault.SleeveShortHem = frmDefaults.cmbSleeveShortHem.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowLen = frmDefaults.cmbSleeveElbowLen.Text / udtGlobal.dUnits
            udtDefault.SleeveElbowHem = frmDefaults.cmbSleeveElbowHem.Text / udtGlobal.dUnits
            ' The three-quarter hem is read from cmbSleeveThreeHem, whose name breaks the Len/Hem
            ' pairing of its neighbours. Like the other sleeve lengths, neither value is rounded
            ' by CInt.
            udtDefault.SleeveThreeQtrLen = frmDefaults.cmbSleeveThreeQtrLen.Text / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrHem = frmDefaults.cmbSleeveThreeHem.Text / udtGlobal.dUnits
            udtDefault.SleeveWristLen = frmDefaults.cmbSleeveWristLen.Text / udtGlobal.dUnits
            udtDefault.SleeveWristHem = frmDefaults.cmbSleeveWristHem.Text / udtGlobal.dUnits

            'Skirt Lengths
            udtDefault.SkirtMiniLen = CInt(frmDefaults.cmbSkirtMini.Text) / udtGlobal.dUnits
            ' The skirt lengths are rounded by CInt before the division, as the pant lengths are.
            udtDefault.SkirtKneeLen = CInt(frmDefaults.cmbSkirtKnee.Text) / udtGlobal.dUnits
            udtDefault.SkirtMidiLen = CInt(frmDefaults.cmbSkirtMidi.Text) / udtGlobal.dUnits
            udtDefault.SkirtMaxiLen = CInt(frmDefaults.cmbSkirtMaxi.Text) / udtGlobal.dUnits
            udtDefault.SkirtFloorLen = CInt(frmDefaults.cmbSkirtFloor.Text) / udtGlobal.dUnits

            'Sheath Lengths: the boxes show the length from the centre back neck
            udtDefault.SheathShortLen = frmDefaults.cmbSheathBlouse.Text / udtGlobal.dUnits - udtMeas.Cb
            ' The division happens before the subtraction. With dUnits 1 and udtMeas.Cb 16, an
            ' entry of 34 stores 18, and an entry below Cb stores a negative length.
            udtDefault.SheathMiniLen = frmDefaults.cmbSheathMini.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathKneeLen = frmDefaults.cmbSheathKnee.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathMidiLen = frmDefaults.cmbSheathMidi.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathMaxiLen = frmDefaults.cmbSheathMaxi.Text / udtGlobal.dUnits - udtMeas.Cb
            udtDefault.SheathFloorLen = frmDefaults.cmbSheathFloor.Text / udtGlobal.dUnits - udtMeas.Cb

            'Save to Current Design Settings in GLOBALS
            SetNewDesignGlobals()

            'Save Defaults based on User selections
            If gbSaveDefaults Then
                ' GarmentType is set before each check and write. When the sub ends, it holds the
                ' value from the last block that ran, or its earlier value if no flag was set.
                udtDefault.GarmentType = 0
                If CheckforTempDesignDefaultsRecord() Then UpdateTempDesignDefaults() Else SaveTempDesignDefaults()
            End If
            ' The flags are tested independently, so any mix of garment rows can be written in one
            ' call. The rows are always written in the order sloper, foundation, activewear,
            ' pants, skirt, swimwear.
            If gbSaveSlopers Then
                udtDefault.GarmentType = gtSloper
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveFoundation Then
                udtDefault.GarmentType = gtFoundation
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveActivewear Then
                udtDefault.GarmentType = gtActivewear
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSavePants Then
                udtDefault.GarmentType = gtPants
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSkirts Then
                udtDefault.GarmentType = gtSkirt
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSwimwear Then
                udtDefault.GarmentType = gtSwimwear
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If

        Catch ex As Exception
            ' GetCurrentMethod names this Sub, so the error is reported under
            ' SaveDesignDefaultGlobals whichever step failed.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
