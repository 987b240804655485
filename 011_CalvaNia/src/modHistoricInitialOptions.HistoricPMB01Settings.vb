' Applies the preset garment measurements for one historic pattern-book style, chosen by the style
' name in udtStyleText.UStyle. It writes each value to the shared settings record and then echoes
' it into the matching on-screen combo or text box. Values are kept in the settings record in base
' units and multiplied by udtGlobal.dUnits only for display. The style name must be set and
' udtMeas/udtDefault filled before the call, because several presets are built from body
' measurements or default lengths. Any exception is passed to GeneralError, so a failure partway
' through a case leaves the settings assigned before it in place.
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices

Partial Module modHistoricInitialOptions


#Region "Historic Initial Options - Pattern Making Book 01"

    ''' <summary>
    ''' Called once a historic style has been picked, to overwrite the relevant settings with that
    ''' style's presets. It returns nothing: all of its effect is on the shared udtSetting/udtStyle
    ''' records and the form controls. Settings that a case does not name keep whatever value they
    ''' already had, so results depend on the previous style or user edits.
    ''' </summary>
    Friend Sub InitialHistoricPMB01Settings()
        ' The handler covers the whole Select, so an error in any case stops that case at the
        ' failing line and logs it instead of propagating.
        Try

            ' Matching is exact and case-sensitive on the stored style text; a name that matches
            ' no Case falls through with nothing changed, as there is no Case Else.
            Select Case udtStyleText.UStyle
                ' The only case that also changes the sleeve-length option and hemline sweep, in
                ' both the enum fields and their display text.
                Case "Egyptian Sheath"
                    udtSetting.CollarWidth = 4

                    ' Display pattern used throughout: base value times dUnits, then CInt to a
                    ' whole number. CInt rounds halves to even, so a product of 10.5 shows 10 and
                    ' 11.5 shows 12.
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString

                    ' The enum and the sleeve length below are set together so the chosen option
                    ' and the length stay consistent.
                    udtStyle.SleeveLenOption = ClsStyle.SleevesLen.ShortSleeve

                    udtSetting.SleeveLength = udtDefault.SleeveShortLen

                    ' Sleeve lengths use Math.Round to udtGlobal.RoundUnits decimals instead of
                    ' CInt, so they can show fractional values.
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtStyle.HemlineSweep = ClsStyle.HemSweep.Flare

                    udtStyleText.HemlineSweep = "Flared"

                    ' The HemSweep enum value is used directly as the index into HemSweepBtns, so
                    ' each enum value must match the position of its radio button; checking it
                    ' makes the form show the same sweep as udtStyle.
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                    udtSetting.HemFlare = 3

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    ' FinLength holds only the part below the measurement Cb; the displayed bodice
                    ' length adds Cb back in.
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    ' The box shows Cb plus FinLength; for example Cb 16 with FinLength 40 and
                    ' dUnits 1 displays 56.
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    ' This style forces no train, replacing any train length set earlier.
                    udtSetting.TrainLength = 0

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                ' Roman Dalmatic sets a fixed sleeve-hem circumference instead of deriving it from
                ' a length.
                Case "Roman Dalmatic"
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    ' Fixed value 30 in base units; the text shows 30 × dUnits rounded to
                    ' RoundUnits decimals.
                    udtSetting.SleeveHemCir = 30

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.TrainLength = 0

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    ' Set after the train so the bodice length box is the last control updated for
                    ' this style.
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Only flare and length are preset here; sleeve, neck and train settings keep
                ' their current values.
                Case "Romanesque Gown"
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Same pattern as Roman Dalmatic but with a narrower sleeve hem of 25.
                Case "Byzantine Stola"
                    udtSetting.HemFlare = 7
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 25
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.TrainLength = 0
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Uses the midi default rather than the maxi default used by most other gowns.
                Case "11th Tunic"

                    udtSetting.FinLength = udtDefault.SheathMidiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 25
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.TrainLength = 0
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    ' FinLength and the bodice box are written again with the same midi value as
                    ' at the start of this case, so the result is unchanged.
                    udtSetting.FinLength = udtDefault.SheathMidiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Sleeve hem takes the wrist default instead of a fixed number.
                Case "11th Gown"
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' The first two Bliaut presets share sleeve gathers, sleeve length, wide sleeve
                ' hem and front neck depth, and differ in skirt, flare and train.
                Case "12th Bliaut 1"
                    ' Called before this case's assignments, so any of the fields below that it
                    ' writes are replaced by the values set here.
                    ChangeHistoricFinishedLength()
                    udtSetting.SleeveGathers = 2

                    cmbSleeveGathers.Text = (CInt(udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen

                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' The sleeve hem circumference is derived from a length: twice (maxi sheath
                    ' length + Cb). For example maxi 40 and Cb 16 gives (40 + 16) × 2 = 112.
                    udtSetting.SleeveHemCir = (udtDefault.SheathMaxiLen + udtMeas.Cb) * 2
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.FNeckDepth = 8

                    ' Neck values are shown as the raw product with no CInt or rounding, so a
                    ' non-whole dUnits can produce a long decimal string.
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString

                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen

                    ' Skirt length here is rounded to RoundUnits decimals; the 15th Gown case
                    ' shows the same setting through CInt instead.
                    cmbSkirtLength.Text = Math.Round(udtSetting.SkirtFinLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' Bodice length ends at the hip depth setting, converted by CInt, so a hip
                    ' depth of 8.5 becomes 8 and 9.5 becomes 10.
                    udtSetting.FinLength = CInt(udtSetting.HipDepth)

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString


                ' Unlike Bliaut 1, this version has a full-length body with a large flare and a
                ' train, and presets no skirt length.
                Case "12th Bliaut 2"
                    ChangeHistoricFinishedLength()
                    udtSetting.SleeveGathers = 2

                    cmbSleeveGathers.Text = (CInt(udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen

                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.SleeveHemCir = (udtDefault.SheathMaxiLen + udtMeas.Cb) * 2

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.FNeckDepth = 8
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    ' Uses the skirt maxi default, not the sheath maxi default, as the length
                    ' below Cb.
                    udtSetting.FinLength = udtDefault.SkirtMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    ' Flare 15 and a forced train of 8 apply whatever the current train value is.
                    udtSetting.HemFlare = 15

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                ' Does not call ChangeHistoricFinishedLength and leaves sleeve length and neck
                ' depth untouched.
                Case "12th Bliaut 3"
                    udtSetting.SleeveGathers = 2

                    cmbSleeveGathers.Text = (CInt(udtSetting.SleeveGathers * udtGlobal.dUnits)).ToString

                    udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 15

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    ' Same derived sleeve hem as the other Bliauts: twice the sum of the maxi
                    ' sheath length and Cb.
                    udtSetting.SleeveHemCir = (udtDefault.SheathMaxiLen + udtMeas.Cb) * 2

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' The corsage stops at hip depth and has no train; its helpers are called only
                ' after every field is set.
                Case "12th Bliaut Corsage"
                    udtSetting.FNeckDepth = 8

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = CInt(udtSetting.HipDepth)
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.TrainLength = 0

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    ' Run after the settings and boxes above are filled, so these helpers work
                    ' from the corsage values; the finished-length helper is called both before
                    ' and after the front-neck helper.
                    ChangeHistoricFinishedLength()
                    ChangeHistoricFrontNeckDepth()
                    ChangeHistoricFinishedLength()

                ' Sleeve hem here is derived from the knee length: (SheathKneeLen + Cb) × 2.
                Case "12th Early Gown"
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen

                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' For example knee length 24 and Cb 16 gives (24 + 16) × 2 = 80.
                    udtSetting.SleeveHemCir = (udtDefault.SheathKneeLen + udtMeas.Cb) * 2

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' Keeps a train the user already set; only a zero train is replaced by the
                    ' default of 8. Cases that assign 8 without this test always overwrite it.
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Same as 12th Early Gown except for a wrist-default sleeve hem and a wider flare
                ' of 18.
                Case "12th Late Gown"
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' Flare is preset to 18 and shown through CInt like the other flares.
                    udtSetting.HemFlare = 18

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Presets are identical to 12th Late Gown.
                Case "13th Gown"
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.HemFlare = 18
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Large flare of 40 with a small, even neckline; train and sleeves are left as
                ' they are.
                Case "14th Cotehardie"

                    udtSetting.HemFlare = 40

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    ' All three neck values are set before any box is updated, so the three
                    ' displays always agree with the record.
                    udtSetting.FNeckDepth = 3
                    udtSetting.BNeckDepth = 3
                    udtSetting.NeckWidth = 3

                    ' Shown unrounded, like the other neck values.
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                ' Presets are identical to 14th Cotehardie.
                Case "14th Kirtle"
                    udtSetting.HemFlare = 40

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    udtSetting.FNeckDepth = 3
                    udtSetting.BNeckDepth = 3
                    udtSetting.NeckWidth = 3
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                ' Narrow neckline of 2 on all sides, a forced train of 8 and flare 25.
                Case "14th Side Lace Gown"

                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                    udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' Keeps a non-zero train; only length, train and flare are preset, with no
                ' neckline change.
                Case "14th Sideless Gown 1"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    ' A zero train becomes 8; any other train is kept and redisplayed.
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                ' Adds a deeper front neck of 5 to the Sideless Gown 1 presets; back depth and
                ' width keep their current values.
                Case "14th Sideless Gown 2"
                    udtSetting.FNeckDepth = 5

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                ' The only case that changes the sleeve style, setting the enum and its display
                ' string together so they stay in step.
                Case "15th Houppelande"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    udtSetting.CollarWidth = 2

                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString

                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 30

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    ' Only the stored style changes here; no sleeve-style control on the form is
                    ' updated in this case.
                    udtStyle.SleeveStyle = ClsStyle.SleevesType.Houppelande

                    udtStyleText.SleeveStyle = "Houppelande"
                    ' Wide fixed sleeve hem of 40, shown to RoundUnits decimals.
                    udtSetting.SleeveHemCir = 40

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                ' Sets a collar, neckline, skirt length and train, but no flare, so the current
                ' flare is kept.
                Case "15th Gown"
                    udtSetting.CollarWidth = 2

                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8

                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 5

                    udtSetting.NeckWidth = 3

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                    udtSetting.SkirtFinLength = udtDefault.SkirtMaxiLen
                    ' Skirt length is shown through CInt here, so it is always a whole number,
                    ' unlike the Math.Round display in the Bliaut cases.
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    ' RaiseWaist is reset to 0 in the record only; no control is updated for it in
                    ' this case.
                    udtSetting.RaiseWaist = 0
                ' Neckline 5/5/3, flare 25, and a default train of 8 only when none is set.
                Case "15th Kirtle"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 5
                    udtSetting.BNeckDepth = 5
                    udtSetting.NeckWidth = 3

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                ' Neck width follows the wearer's shoulder measure, with a flared and lengthened
                ' sleeve.
                Case "15th Late Gown"
                    udtSetting.FNeckDepth = 5
                    udtSetting.BNeckDepth = 5
                    ' Half of ShLth through CInt, which rounds halves to even: ShLth 13 gives 6.5
                    ' → 6, ShLth 15 gives 7.5 → 8.
                    udtSetting.NeckWidth = CInt(udtMeas.ShLth / 2)

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                    udtSetting.SleeveFlare = 25

                    ' CInt runs before Math.Round, so the value is already whole and the box shows
                    ' an integer whatever RoundUnits is.
                    cmbSleeveFlare.Text = Math.Round(CInt(udtSetting.SleeveFlare * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    ' Sleeve is 10 base units longer than the wrist default; its display goes
                    ' through CInt first, so it is also a whole number.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen + 10

                    txtSleeveLength.Text = Math.Round(CInt(udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                ' Only train, flare and length are preset; sleeve and neck settings carry over.
                Case "Cyclas"
                    If udtSetting.TrainLength = 0 Then udtSetting.TrainLength = 8
                    txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 25

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString

                ' From here through Surcote 2, the bodice box shows FinLength × dUnits alone,
                ' without adding Cb as the other cases do.
                Case "Kalasiris"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    ' For example FinLength 40 with dUnits 1 shows 40, where the earlier cases
                    ' would show Cb + 40.
                    cmbBodiceLength.Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString

                ' Narrow collar of 1 and a maxi length; neckline and sleeves are left unchanged.
                Case "Mantle 1"
                    udtSetting.CollarWidth = 1

                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString

                ' Wide neckline tied to the shoulder measure, with a shallower back than front.
                Case "Mantle 2"
                    udtSetting.FNeckDepth = 2
                    ' A fractional preset, so the back-depth box can show a decimal even when
                    ' dUnits is 1.
                    udtSetting.BNeckDepth = 1.5
                    ' One unit less than ShLth, rounded by CInt: ShLth 12.5 gives 11.5 → 12.
                    udtSetting.NeckWidth = CInt(udtMeas.ShLth - 1)

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 1

                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString

                ' Sleeve hem is derived from the knee length, as in 12th Early Gown, and the
                ' bodice box omits Cb.
                Case "Surcote 1"
                    udtSetting.HemFlare = 10

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                    udtSetting.SleeveHemCir = (udtDefault.SheathKneeLen + udtMeas.Cb) * 2

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString

                ' The first of two styles that also preset the armhole drop.
                Case "Surcote 2"
                    ' Armhole drop is 2 base units, shown to RoundUnits decimals.
                    udtSetting.ArmDropSetting = 2

                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SleeveHemCir = 20

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen

                    cmbBodiceLength.Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString

                ' Short, knee-length garment: small neckline, dropped armhole, wrist-length sleeve
                ' and a modest flare.
                Case "Pellison 1"
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.ArmDropSetting = 2

                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = 30

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen

                    ' CInt is applied before Math.Round, so this sleeve length displays as a whole
                    ' number, unlike Pellison 2, which rounds only to RoundUnits.
                    txtSleeveLength.Text = Math.Round(CInt(udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    ' The knee default is used here, and the bodice box adds Cb back in, unlike
                    ' the Surcote cases above.
                    udtSetting.FinLength = udtDefault.SheathKneeLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                ' Same as Pellison 1 but with a three-quarter sleeve and no armhole change.
                Case "Pellison 2"
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

                    ' Three-quarter default length, shown to RoundUnits decimals.
                    udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen

                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = 30

                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.HemFlare = 7

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathKneeLen

                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select
        Catch ex As Exception

            ' Built only on failure: the current method's name is fetched by reflection and passed
            ' with the exception to the shared error handler.
            Dim sProcName As String

            ' Reflection returns the name of this method, so the error report names the settings
            ' routine even though the name is not hard-coded.
            sProcName = MethodBase.GetCurrentMethod().Name

            ' The error is handled here and not rethrown, so the caller continues with whatever
            ' settings were assigned before the failure.
            GeneralError(sProcName, ex)

        End Try
    End Sub

#End Region


End Module
