' Fills in starting garment settings for a set of historic and period styles, choosing the branch
' by the exact text of udtStyleText.UStyle. Each branch writes fixed numbers, or values taken from
' udtDefault, udtMeas or other udtSetting fields, into the shared udtSetting record (and, for two
' styles, udtAccess). It then mirrors each value into its form control after multiplying by
' udtGlobal.dUnits, so the controls show scaled values while the records keep unscaled ones. Only
' TrainLength and RaiseWaist keep a nonzero value already present; every other field a branch
' touches is overwritten. Any exception is handed to GeneralError with the method name.
Partial Module modHistoricInitialOptions
    ''' <summary>
    ''' Reads udtMeas, udtDefault and udtGlobal as they stand at call time, so those must already
    ''' hold the current measurements, defaults and unit factor. It returns nothing and works only
    ''' through the shared records and the controls. Settings that a branch does not name keep
    ''' whatever they held before, so the result also depends on what earlier setup left in
    ''' udtSetting.
    ''' </summary>
    Friend Sub InitialHistoricPMB02Settings()
        '*************************************
        'set up the details for historic patterns
        '*************************************
        Try
            ' The Case labels are compared as whole strings. A style name with no matching label,
            ' including one with a spelling or spacing difference, skips every branch and leaves
            ' all settings and controls unchanged without raising an error.
            Select Case udtStyleText.UStyle
                Case "18th Chemise Reine" 'comes from a pattern book
                    ' TrainLength is only defaulted when it is zero, so a train length already
                    ' entered, or kept from a previous style, survives. With dUnits at 2.5, the
                    ' default of 8 shows as 20.
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    ' CInt rounds to a whole number using round-half-to-even, so a scaled product
                    ' of 2.5 displays as 2 and 3.5 as 4. The stored setting itself is not rounded.
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    ' FinLength is overwritten with the sheath default every time, unlike
                    ' TrainLength, so a bodice length set earlier is replaced when this style is
                    ' applied.
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    ' The bodice length box shows udtMeas.Cb plus FinLength, while
                    ' udtSetting.FinLength keeps only the amount added to Cb. For Cb 16 and
                    ' FinLength 40 with dUnits 1, the box reads 56.
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                ' Sets flare, neck shape, sleeve hem, elbow values and bodice length; the elbow
                ' depth and circumference reuse the short-sleeve defaults.
                Case "16th Early Gown"
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 25
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 5
                    udtSetting.BNeckDepth = 5
                    udtSetting.NeckWidth = 3
                    ' Neck values are scaled but not rounded, so the box can show a fraction:
                    ' NeckWidth 3 with dUnits 2.5 shows 7.5. Most other fields pass through CInt
                    ' or Math.Round.
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 40
                    ' Math.Round keeps udtGlobal.RoundUnits decimal places and also rounds halves
                    ' to even, so with two places 1.125 displays as 1.12.
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveElbowDepth = udtDefault.SleeveShortLen
                    cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveElbowCir = udtDefault.SleeveShortHem
                    cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                ' Unlike the neighbouring gown styles, this one sets skirt length rather than
                ' bodice length and leaves flare and both neck depths as they were.
                Case "16th Empire Gown"
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 3
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 8
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    ' Skirt length is shown as just the scaled SkirtFinLength, with no measurement
                    ' added, unlike the bodice length box.
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                ' Uses the same neck and sleeve values as the early gown, but with a wider flare
                ' of 40 and a skirt length in place of the bodice length. TrainLength is handled
                ' last here, which changes nothing because no line in the branch reads it.
                Case "16th Mid Gown"
                    udtSetting.HemFlare = 40
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 5
                    udtSetting.BNeckDepth = 5
                    udtSetting.NeckWidth = 3
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 40
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveElbowDepth = udtDefault.SleeveShortLen
                    cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveElbowCir = udtDefault.SleeveShortHem
                    cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                ' Replaces the elbow settings with a collar and a cuff width, and uses the wrist
                ' defaults for both sleeve length and sleeve hem.
                Case "16th Late Gown"
                    udtSetting.CollarWidth = 3
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 5
                    udtSetting.BNeckDepth = 5
                    udtSetting.NeckWidth = 3
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Cuff width is shown through CInt, so a fractional scaled value loses its
                    ' decimals in the box.
                    udtSetting.SleeveCuffWidth = 2
                    cmbSleeveCuffWidth.Text = CInt(udtSetting.SleeveCuffWidth * udtGlobal.dUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                Case "17th Early Gown 1"
                    udtSetting.SleeveGathers = 2
                    cmbSleeveGathers.Text = CInt((udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString
                    ' SleeveElbowDepth is computed from SleeveLength before the lines below
                    ' replace SleeveLength with udtDefault.SleeveWristLen, so it uses the value
                    ' held on entry. A SleeveLength of 23 gives 23 / 2 + 1 = 12.5, which CInt
                    ' turns into 12. Moving this line after the SleeveLength assignment would
                    ' change the result.
                    udtSetting.SleeveElbowDepth = CInt((udtSetting.SleeveLength / 2 + 1))
                    cmbSleeveElbowDepth.Text = CInt((udtSetting.SleeveElbowDepth * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 6
                    ' This collar value is shown unrounded, whereas every other branch that sets a
                    ' collar passes it through CInt.
                    cmbCollar.Text = (udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.25
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                Case "17th Early Gown 2"
                    ' A flare of 4 is well below the 10 to 40 used by the other styles here, and
                    ' the sleeves take the elbow length and elbow hem defaults.
                    udtSetting.HemFlare = 4
                    cmbFlare.Text = CInt((udtSetting.HemFlare * udtGlobal.dUnits)).ToString
                    udtSetting.CollarWidth = 6
                    cmbCollar.Text = CInt((udtSetting.CollarWidth * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    ' Bodice length follows udtSetting.HipDepth rather than a default, so HipDepth
                    ' must already be set before this runs. If it is zero, the bodice box shows
                    ' only Cb scaled.
                    udtSetting.FinLength = udtSetting.HipDepth
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                ' Sets skirt length, elbow-length sleeves with gathers, a neckline of 4, 4 and 1,
                ' and the train default, leaving bodice length and flare untouched.
                Case "17th Mid Gown"
                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    cmbSkirtLength.Text = CInt((udtSetting.SkirtFinLength * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveGathers = 2
                    cmbSleeveGathers.Text = CInt((udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString
                    udtSetting.FNeckDepth = 4
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 4
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                Case "17th Mantua"
                    'load up defaults
                    udtSetting.SleeveCuffLength = udtDefault.SleeveShortHem
                    cmbSleeveCuffLength.Text = (udtSetting.SleeveCuffLength * udtGlobal.dUnits).ToString
                    ' SleeveCapHeight is stored as -1 with no matching control update, so only
                    ' code that reads udtSetting sees it.
                    udtSetting.SleeveCapHeight = -1
                    udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                    ' Sleeve length is shown through CInt here rather than Math.Round, so a
                    ' fractional scaled default loses its decimals in the box.
                    txtSleeveLength.Text = CInt((udtSetting.SleeveLength * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveGathers = 2
                    cmbSleeveGathers.Text = CInt((udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    ' SkirtFinLength takes the same sheath default as FinLength, but it is stored
                    ' without a matching cmbSkirtLength update in this branch.
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    udtSetting.FNeckDepth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 3
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.CfWaistDepth = 5
                    cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                    ' Accessory length is derived from the measurement rather than fixed: a
                    ' udtMeas.Cf of 15 gives 12, shown as CInt(12 * dUnits). udtAccess.Width below
                    ' is a fixed 12.
                    udtAccess.Length = udtMeas.Cf - 3
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                ' Shares the accessory sizing with the mantua and sets a front neck depth of 8
                ' against a back depth of 2.
                Case "18th Early Gown"
                    udtSetting.SleeveGathers = 2
                    cmbSleeveGathers.Text = CInt((udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FNeckDepth = 8
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 3
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtAccess.Length = udtMeas.Cf - 3
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                ' Uses the same neckline, bodice length and train as the early 18th gown, but with
                ' wrist-length sleeves and no accessory values. Sleeve length is displayed through
                ' CInt here.
                Case "18th Late Gown"
                    udtSetting.FNeckDepth = 8
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 3
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = CInt(udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                ' Sets gathers for sleeve, bodice and skirt, a raised waist and several sleeve
                ' values. SleeveLength takes the elbow default, while SleeveHemCir takes the wrist
                ' default.
                Case "19th Early Gown"
                    udtSetting.CollarWidth = 2
                    cmbCollar.Text = CInt((udtSetting.CollarWidth * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveGathers = 2
                    cmbSleeveGathers.Text = CInt((udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveCuffLength = udtDefault.SleeveShortHem
                    cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.BodiceGathers = 5
                    ' Bodice and skirt gathers are shown with Math.Round, while the sleeve gathers
                    ' above use CInt, so the same scaled amount can display differently in the two
                    ' boxes.
                    cmbBodiceGathers.Text = Math.Round(udtSetting.BodiceGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SkirtGathers = 2
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    ' RaiseWaist follows the same keep-if-nonzero rule as TrainLength: a value
                    ' already present is kept, and only zero becomes 3.
                    If udtSetting.RaiseWaist = 0 Then udtSetting.RaiseWaist = 3
                    cmbRaiseWaistline.Text = CInt(udtSetting.RaiseWaist * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    ' TorsoCir is derived from the waist measurement plus 3 and has no control to
                    ' show it; a WaistCir of 26 stores 29.
                    udtSetting.TorsoCir = udtMeas.WaistCir + 3
                    udtSetting.FNeckDepth = 4
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 4
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    ' NeckWidth is tied to the measurement and forced to a whole number before
                    ' scaling: a ShLth of 5.5 gives 4.5, which CInt rounds half-to-even to 4.
                    udtSetting.NeckWidth = CInt(udtMeas.ShLth - 1)
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                ' The two mid gown styles differ only in collar width, 8 here against 2 below.
                ' Both store SkirtFinLength from the sheath default instead of the skirt default.
                Case "19th Mid Gown 1"
                    udtSetting.CollarWidth = 8
                    cmbCollar.Text = CInt((udtSetting.CollarWidth * udtGlobal.dUnits)).ToString
                    udtSetting.SkirtGathers = 2
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                Case "19th Mid Gown 2"
                    udtSetting.CollarWidth = 2
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.SkirtGathers = 2
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                ' Sets both front and back waist depths to 3, along with flare, collar, neck and
                ' train; bodice length is left as it was.
                Case "19th Late Gown"
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 2
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 15
                    cmbFlare.Text = CInt((udtSetting.HemFlare * udtGlobal.dUnits)).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 2
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.CfWaistDepth = 3
                    cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                    udtSetting.CbWaistDepth = 3
                    cmbCbWaistDepth.Text = (udtSetting.CbWaistDepth * udtGlobal.dUnits).ToString
                ' Cloak uses the elbow sleeve length with the wrist hem, and ties neck width to
                ' udtMeas.ShLth the same way as the early 19th gown.
                Case "Cloak"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 1
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = CInt(udtMeas.ShLth - 1)
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                ' The two surcote styles differ only in flare (10 against 20) and collar width (2
                ' against 5). Neither sets a front neck depth or neck width, so those keep their
                ' earlier values.
                Case "Surcote 3"
                    udtSetting.HemFlare = 10
                    cmbFlare.Text = CInt((udtSetting.HemFlare * udtGlobal.dUnits)).ToString
                    udtSetting.BNeckDepth = 1.5
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 2
                    cmbCollar.Text = CInt((udtSetting.CollarWidth * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = 8
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                Case "Surcote 4"
                    udtSetting.HemFlare = 20
                    cmbFlare.Text = CInt((udtSetting.HemFlare * udtGlobal.dUnits)).ToString
                    udtSetting.BNeckDepth = 1.5
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 5
                    cmbCollar.Text = CInt((udtSetting.CollarWidth * udtGlobal.dUnits)).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = 8
                    txtSleeveHemCir.Text = Math.Round((udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select
        Catch ex As Exception
            ' GetCurrentMethod.Name supplies this method's name for the error report. Steps
            ' completed before the failing line stay in place, so a failure leaves settings and
            ' controls partly updated. CInt raises an OverflowException when a scaled value falls
            ' outside the Integer range.
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

End Module
