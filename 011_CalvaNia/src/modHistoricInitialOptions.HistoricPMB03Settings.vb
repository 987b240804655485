' Fills in the starting pattern settings for one historic garment style, chosen by
' udtStyleText.UStyle. Each default is written into the shared udtSetting, udtAccess or udtStyle
' records and copied into the matching form control. Stored values are in internal units, and each
' displayed value is that value times udtGlobal.dUnits, shown through CInt, rounded to
' udtGlobal.RoundUnits decimals, or shown as is. Some branches call ChangeHistoricFinishedLength
' or ChangeHistoricFinishedSheathLength, and the corset branches also set closure choices and
' check their buttons. When gbLoadStyle is True, the corset branches leave their numeric defaults
' alone so that loaded values are kept.
Option Explicit On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Reflection

Partial Module modHistoricInitialOptions
#Region "Pre1800"
    ''' <summary>
    ''' Run this only after udtStyleText.UStyle, udtMeas, udtDefault and udtGlobal hold current
    ''' values, because the branches read them. A style name that matches no Case changes nothing
    ''' beyond the two assignments before the Try.
    ''' </summary>
    Friend Sub InitialHistoricPMB03Settings()
        ' These two lines sit outside the Try, so the sloper control is enabled and the bust cup
        ' adjustment is cleared for every style, including one that matches no case or whose
        ' branch later throws.
        tbSloper.Enabled = True
        udtSetting.BustCupAdj = 0
        ' An exception inside a branch skips the rest of that branch's assignments. Settings and
        ' controls can then be left partly updated when the handler below reports the error.
        Try

            ' Matching uses the exact style text. Each Case sets only the fields it names, and
            ' every other field keeps whatever an earlier style or load left in it.
            Select Case udtStyleText.UStyle
                Case "Classic Chemise"
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    ' The bodice length box shows Cb plus the finished length. With Cb 16,
                    ' SheathMaxiLen 40 and dUnits 1 it reads 56. CInt rounds halves to the even
                    ' integer, so 56.5 would also show 56.
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 10
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    ' Sleeve length is rounded to udtGlobal.RoundUnits decimals rather than to a
                    ' whole number, unlike the flare and bodice length above it.
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FNeckDepth = 2
                    ' Neck sizes are shown without rounding, so any fractional product of the
                    ' value and dUnits appears in full.
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 2
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                Case "Dolman Chemise"
                    ' The dolman branch differs from the classic one by a chest ease of 12, a midi
                    ' finished length, and a sleeve hem circumference taken from the wrist hem
                    ' default.
                    udtSetting.ChestEase = 12
                    cmbChestEase.Text = CInt(udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMidiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 10
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FNeckDepth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 2
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                Case "Yoked Chemise"
                    ' The yoked and raglan branches add a cuff: its length defaults to the wrist
                    ' hem size and its width to 1, and both are shown rounded to RoundUnits
                    ' decimals.
                    udtSetting.HemFlare = 7
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 2
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.SleeveCuffLength = udtDefault.SleeveWristHem
                    cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveCuffWidth = 1
                    cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Raglan Chemise"
                    ' The raglan branch uses a chest ease of 6, the same as the shift below, and
                    ' leaves chest ease unchanged for the yoked style.
                    udtSetting.ChestEase = 6
                    cmbChestEase.Text = CInt(udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 7
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 2
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    ' The raglan branch uses a fixed sleeve hem of 24, where the dolman branch
                    ' takes udtDefault.SleeveWristHem.
                    udtSetting.SleeveHemCir = 24
                    txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMaxiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.SleeveCuffLength = udtDefault.SleeveWristHem
                    cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveCuffWidth = 1
                    cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Shift"
                    udtSetting.ChestEase = 6
                    cmbChestEase.Text = CInt(udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.FinLength = udtDefault.SheathMidiLen
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 8
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.BNeckDepth = 2
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    udtSetting.NeckWidth = 3
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    ' Shift sleeves run 4 units past the wrist length default, so a SleeveWristLen
                    ' of 23 gives 27.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen + 4
                    txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.SleeveGathers = 2
                    ' The gather value goes through CInt after scaling. With dUnits 2.25 the
                    ' product is 4.5, which rounds to even and shows as 4.
                    cmbSleeveGathers.Text = CInt(udtSetting.SleeveGathers * udtGlobal.dUnits).ToString
                Case "Chemisette"
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    udtSetting.CollarWidth = 2
                    cmbCollar.Text = CInt(udtSetting.CollarWidth * udtGlobal.dUnits).ToString
                    ' The finished length is stored before the call, so it is already in
                    ' udtSetting when ChangeHistoricFinishedLength runs.
                    udtSetting.FinLength = 2
                    ChangeHistoricFinishedLength()
                Case "Partlet"
                    ' The three partlet cases set the same half-unit neck values and then call
                    ' ChangeHistoricFinishedLength without setting FinLength. FinLength therefore
                    ' keeps its previously stored value when that call runs.
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    ChangeHistoricFinishedLength()
                Case "Sleeveless Partlet"
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    ChangeHistoricFinishedLength()
                Case "Gathered Partlet"
                    udtSetting.FNeckDepth = 0.5
                    udtSetting.BNeckDepth = 0.5
                    udtSetting.NeckWidth = 0.5
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                    ChangeHistoricFinishedLength()
                Case "Bliaut Corset"
                    ' This call runs first, so the FinLength and bodice length text set on the
                    ' next lines replace anything the call puts there.
                    ChangeHistoricFinishedLength()
                    udtSetting.FinLength = CInt(udtDefault.HipDepth)
                    ' Only 30 percent of Cb is counted here. With Cb 16 and HipDepth 8, FinLength
                    ' is 8 and the box shows 4.8 + 8 = 12.8, which is 13 at dUnits 1.
                    cmbBodiceLength.Text = CInt((udtMeas.Cb * 0.3 + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    ' All three eases are set to zero. Their displays need no rounding because
                    ' zero times dUnits stays zero.
                    udtSetting.ChestEase = 0
                    cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.WaistEase = 0
                    cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    udtSetting.HipEase = 0
                    cmbHipEase.Text = (udtSetting.HipEase * udtGlobal.dUnits).ToString
                Case "Renaissance Stay"
                    udtSetting.CfWaistDepth = 5
                    cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                    udtSetting.ChestEase = 0
                    cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.WaistEase = 0
                    cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    ' CInt rounds the two-thirds front length to a whole unit: Cf 15 gives 10.05,
                    ' which is stored as 10.
                    udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                    cmbCfLength.Text = (udtSetting.CfLength * udtGlobal.dUnits).ToString
                Case "Waist Cincher"
                    ' The sheath-length helper receives 3 as its argument. The eases set after it
                    ' are written only once it returns.
                    ChangeHistoricFinishedSheathLength(3)
                    udtSetting.ChestEase = 0
                    cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                    udtSetting.WaistEase = 0
                    cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    udtSetting.HipEase = 0
                    cmbHipEase.Text = (udtSetting.HipEase * udtGlobal.dUnits).ToString
                Case "Wheel Farthingale"
                    ' The farthingale circumference is two and a half times the waist, so WaistCir
                    ' 28 gives 70. It is shown rounded to RoundUnits decimals.
                    udtAccess.Circum = udtMeas.WaistCir * 2.5
                    cmbACircum.Text = Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtAccess.Width = 8
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Panier"
                    ' The panier and hoop skirt branches both set a waist ease of 10. The panier
                    ' takes the general udtDefault.FinLength, and the hoop skirt takes the knee
                    ' length.
                    udtSetting.SkirtFinLength = udtDefault.FinLength
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.WaistEase = 10
                    cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Hoop Skirt"
                    udtSetting.SkirtFinLength = udtDefault.SheathKneeLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.WaistEase = 10
                    cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Pocket Hoop"
                    ' The pocket hoop uses a fixed skirt length of 20 and leaves waist ease
                    ' unchanged.
                    udtSetting.SkirtFinLength = 20
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Crinoline"
                    ' The crinoline, petticoat and dirndl branches each set only a knee-length
                    ' skirt.
                    udtSetting.SkirtFinLength = udtDefault.SheathKneeLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Petticoat"
                    udtSetting.SkirtFinLength = udtDefault.SheathKneeLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Dirndl"
                    udtSetting.SkirtFinLength = udtDefault.SheathKneeLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Petticoat Bustle"
                    ' Bustle skirt gathers are rounded to RoundUnits decimals, while ruffle
                    ' gathers are shown without rounding, so at dUnits 1 the ruffle box reads 2.5.
                    udtSetting.SkirtGathers = 2
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.RuffleWidth = 6
                    cmbRuffleWidth.Text = CInt(udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    udtSetting.RuffleGathers = 2.5
                    cmbRuffleGathers.Text = (udtSetting.RuffleGathers * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 15
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Ruffled Bustle"
                    udtSetting.RuffleWidth = 2
                    cmbRuffleWidth.Text = CInt(udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    udtSetting.RuffleGathers = 2.5
                    cmbRuffleGathers.Text = (udtSetting.RuffleGathers * udtGlobal.dUnits).ToString
                    ' Skirt length is one and a half hip depths, rounded by CInt: HipDepth 8 gives
                    ' 12, and HipDepth 7 gives 10.5, which rounds to even as 10. The value comes
                    ' from udtSetting.HipDepth, which must already be set.
                    udtSetting.SkirtFinLength = CInt(udtSetting.HipDepth + (udtSetting.HipDepth / 2))
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Ruched Bustle"
                    ' This uses the same length rule as the ruffled bustle, here computed before
                    ' the ruffle values.
                    udtSetting.SkirtFinLength = CInt(udtSetting.HipDepth + (udtSetting.HipDepth / 2))
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                    udtSetting.RuffleWidth = 2
                    cmbRuffleWidth.Text = CInt(udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    udtSetting.RuffleGathers = 2.5
                    cmbRuffleGathers.Text = (udtSetting.RuffleGathers * udtGlobal.dUnits).ToString
                Case "Half Bustle"
                    ' The half bustle has lighter skirt gathers of 1.5, a ruffle width of 3 and a
                    ' hem flare of 12, with the same maxi skirt length as the petticoat bustle.
                    udtSetting.SkirtGathers = 1.5
                    cmbSkirtGathers.Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.RuffleWidth = 3
                    cmbRuffleWidth.Text = CInt(udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                    udtSetting.RuffleGathers = 2.5
                    cmbRuffleGathers.Text = (udtSetting.RuffleGathers * udtGlobal.dUnits).ToString
                    udtSetting.HemFlare = 12
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                    udtSetting.SkirtFinLength = udtDefault.SheathMaxiLen
                    cmbSkirtLength.Text = CInt(udtSetting.SkirtFinLength * udtGlobal.dUnits).ToString
                Case "Drawers"
                    ' PantHemCir is stored without any control update. The pant length is shown in
                    ' the skirt length box.
                    udtSetting.PantHemCir = 16
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    cmbSkirtLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                Case "Combination"
                    udtSetting.PantHemCir = 20
                    ' The combination branch sets two front torso darts and two front waist darts.
                    ' Its dart length is one less than the stored hip depth, and its length is the
                    ' ankle default shortened by 5.
                    udtStyle.NumFTorsoDarts = 2
                    udtStyle.NumFWaistDarts = 2
                    udtSetting.LFDartLength = udtSetting.HipDepth - 1
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen - 5
                    cmbSkirtLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    udtSetting.FNeckDepth = 2
                    udtSetting.BNeckDepth = 2
                    udtSetting.NeckWidth = 2
                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                    cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                    cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
                Case "Triangle Stomacher"
                    ' All six stomacher cases set the same values: a length 4 short of the Cf
                    ' measurement and a width of 12, so Cf 15 gives a length of 11.
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Square Stomacher"
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Shaped Stomacher"
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Arrow Stomacher"
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Tabbed Stomacher"
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Butterfly Stomacher"
                    udtAccess.Length = udtMeas.Cf - 4
                    cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                    udtAccess.Width = 12
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 1"
                    ' Pad 1 keeps the fractional three-quarter hip value, while Roll Pad rounds it
                    ' with CInt before storing. HipCir 38 gives 28.5 here but 28 for the roll pad.
                    udtAccess.Circum = udtMeas.HipCir * 0.75
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 2"
                    ' Pads 2 to 6 use fixed circumference and width values, whatever the
                    ' measurements are.
                    udtAccess.Circum = 8
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 6
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 3"
                    udtAccess.Circum = 22
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 4"
                    udtAccess.Circum = 24
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 6
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 5"
                    udtAccess.Circum = 22
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 6
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Pad 6"
                    udtAccess.Circum = 8
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 2
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "Roll Pad"
                    udtAccess.Circum = CInt(udtMeas.HipCir * 0.75)
                    cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                    udtAccess.Width = 4
                    cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                Case "16th Early Corset 1", "16th Early Corset 2"
                    ' Both early corset variants share this branch. For each closure, the number,
                    ' its text and the checked button in UClosureBtns or BClosureBtns are set
                    ' together.
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    ' The button index is read from udtStyle.UClosure, so the assignment two lines
                    ' earlier must come first. The same applies to BClosure and BClosureBtns
                    ' below.
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    ' Front neck depth is rounded to RoundUnits decimals here. StrapWidth, set
                    ' next, has no control update.
                    udtSetting.FNeckDepth = 5
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.StrapWidth = 0.5

                    ' These controls are enabled whether or not a style is loading, so the user
                    ' can edit them either way.
                    cmbDartOverride.Enabled = True

                    cmbCfLength.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    ' Defaults are written only when gbLoadStyle is False, so a style being loaded
                    ' keeps its own front length, waist depths and eases.
                    If gbLoadStyle = False Then
                        ' The front length is two thirds of Cf rounded by CInt, so Cf 14 gives
                        ' 9.38, which is stored as 9.
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        cmbCfLength.Text = (udtSetting.CfLength * udtGlobal.dUnits).ToString
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If
                Case "16th Late Corset"
                    ' The late corset sets its armhole, neckline and torso dart choices by number.
                    ' Unlike the closures, these choices have no button update here.
                    udtStyle.ArmholeType = 1
                    udtStyle.FNeckline = 1
                    udtStyle.BNeckline = 6
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    ' These neck values are stored outside the gbLoadStyle check and without
                    ' updating the combos. When no style is loading, the block below sets
                    ' FNeckDepth to 5 and shows all three values.
                    udtSetting.FNeckDepth = 0
                    udtSetting.BNeckDepth = 7
                    udtSetting.NeckWidth = 4

                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If gbLoadStyle = False Then
                        udtSetting.FNeckDepth = 5
                        ' Inside the corset branches, neck values are rounded to RoundUnits
                        ' decimals, unlike the unrounded neck displays of the earlier styles.
                        cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.BNeckDepth = 7
                        cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.NeckWidth = 4
                        cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.CfWaistDepth = 5
                        ' This CfWaistDepth display is unrounded, whereas the early corset passes
                        ' the same field through CInt.
                        cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If
                Case "17th Corset 1"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    ' The 17th Corset 1 branch enables the front length and waist controls
                    ' whatever the load state, then fills them only when no style is loading.
                    cmbCfWaistDepth.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If gbLoadStyle = False Then
                        ' The front waist depth of 3 is shown through CInt, so a scaled value such
                        ' as 7.5 would display as 8.
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString

                        cmbCfLength.Enabled = True
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        cmbCfLength.Text = (udtSetting.CfLength * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If
                Case "17th Corset 2"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    ' The front neckline text is set directly together with its number, and the
                    ' front and back neckline numbers are both set to 2. No button is checked for
                    ' either.
                    udtStyleText.FNeckline = "Scoop Neck"
                    udtStyle.FNeckline = 2
                    udtStyle.BNeckline = 2

                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If gbLoadStyle = False Then
                        ' FDarts changes only when no style is loading, so a loaded style keeps
                        ' its own front dart choice.
                        udtStyle.FDarts = 9
                        udtSetting.FNeckDepth = 4
                        cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.NeckWidth = 1
                        cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.BNeckDepth = 5
                        cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If
                ' The 18th Corset branch is the only one here that also enables and fills the back
                ' waist depth, giving it the same default of 3 as the front.
                Case "18th Corset"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    cmbDartOverride.Enabled = True

                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True

                    cmbCfLength.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If gbLoadStyle = False Then
                        ' StrapWidth is set to 0.5 only when no style is loading. The early corset
                        ' branch sets it regardless of the load state.
                        udtSetting.StrapWidth = 0.5
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        cmbCfLength.Text = (udtSetting.CfLength * udtGlobal.dUnits).ToString
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.CbWaistDepth = 3
                        cmbCbWaistDepth.Text = CInt(udtSetting.CbWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If
            End Select
        Catch ex As Exception
            ' The current method's name is passed to GeneralError together with the exception, so
            ' the report identifies this routine.
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub
#End Region

End Module
