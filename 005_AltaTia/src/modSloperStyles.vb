' Builds the pattern pieces for bodices, sleeves, skirts, pants, toddler variants and leotards as
' lines and arcs on CAD layers 195 to 199, using the body measurements in udtMeas and the
' adjustments in udtShell. Intermediate points and lengths are kept in module-level fields, so the
' routines pass results to each other through shared state and overwrite each other's scratch
' values such as dpP0, dpP1, LegLength and P0. GetSloperArmDrop measures the armholes and lowers
' them until the sleeve is wide enough, then draws both bodice pieces. SleeveSloper then reads the
' armhole lengths and cap increment that step leaves behind. Each front routine for skirts, pants
' and leotards draws its piece and then calls the matching back routine, which reads values the
' front has just stored, such as dPantSsLength and SloperFShLth. Dimension helpers work out waist,
' hip, dart and crotch values, and they write some defaults back into udtShell.
Option Strict Off
Option Explicit On
Module modSloperStyles
    Dim BWDart As Double
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    Private lReturnVal As Long
    ''' <summary>
    ''' Front pants side-seam length, from the start point below the hip to the hem corner Ss.
    ''' PantsSloperFront and ToddlerPantsSloperFront store it, and the matching back routines lay
    ''' the back side seam off at the same length. The back routines therefore depend on the front
    ''' having run first.
    ''' </summary>
    Dim dPantSsLength As Double
    Dim WaistLen1 As Double
    Dim WaistLen2 As Double
    Dim WaistLen3 As Double
    Dim WaistLen4 As Double
    ''' <summary>
    ''' Front side-seam length measured in BodiceSloperFrontArmhole and passed to
    ''' CalcSloperBackArmDepth. That routine moves the back armhole depth point to this distance
    ''' from a fixed back waist point, so the front and back side seams match in length.
    ''' </summary>
    Dim dSloperFSideseamLength As Double
    ''' <summary>
    ''' Front shoulder length, rounded to two places in BodiceSloperFront and used there as the
    ''' hypotenuse when the front neck point is placed.
    ''' </summary>
    Dim dSloperShlth As Double

    ''' <summary>
    ''' Top point of the armhole curve. Each armhole routine recomputes it. BodiceSloperBackArmhole
    ''' passes the value built by the front to CalcSloperBackArmDepth and only then replaces it with
    ''' the back value.
    ''' </summary>
    Dim ArmscyeTop As Point2d

    Dim dDartOverrideAngle As Double

    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d

    Dim CfWaistPt As Point2d
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Waist seam lengths measured before any centre or side drop is applied. The dimension helpers
    ''' compare them with the lengths after the drop to decide whether the darts need resizing.
    ''' </summary>
    Dim FWaistLenBefore As Double
    Dim BWaistLenBefore As Double

    Dim FUDartPoint As Point2d

    Dim SideDartAngle As Double
    Dim SideLength As Double

    Dim BArmDepth As Point2d
    Dim NewBShldArm As Point2d
    Dim UarmMid As Point2d
    Dim LArmMid As Point2d
    Dim SloperLeftDt As Point2d
    Dim SloperRightDt As Point2d
    Dim SloperBShoulderDtPt As Point2d

    Dim BWaistLen As Double
    Dim BCrotchPt As Point2d
    Dim CbDartPt As Point2d

    Dim SideHip As Point2d

    Dim CbAtNeck As Double
    Dim CfAtNeck As Double

    Dim MidDart2 As Point2d
    Dim MidDart3 As Point2d
    Dim CenterWaist As Point2d
    Dim RDartLen As Double
    Dim LDartLen As Double
    Dim SloperFShoulderPt As Point2d
    Dim FCrotchPt As Point2d

    ''' <summary>
    ''' Hem corners of a pants leg: Ss is on the side-seam side and Inseam on the inseam side. The
    ''' pants routines find them by intersection and then snap their X values to the hem edges.
    ''' </summary>
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Dim LegLength As Double
    Dim ArcLength As Double

    ''' <summary>
    ''' Scratch points for intersections in the pants routines and in CalcSloperBackArmDepth. That
    ''' routine also overwrites P0 and P1, so callers cannot rely on them keeping their values
    ''' afterwards.
    ''' </summary>
    Dim P0 As Point2d
    Dim CrotchInt As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d

    Dim MidCrotch As Point2d
    Dim MidHip As Point2d
    Dim BXDiff As Double
    Dim BYDiff As Double

    Dim SideBustAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d

    Dim WaistDartAngle As Double

    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d
    Dim Cb As Double
    Dim Fb As Double
    Dim Bsw As Double
    Dim Blade As Double
    Dim Neck As Double
    Dim BWaist As Double
    Dim Chestlvl As Double

    Dim BladeLevel As Double
    Dim BladeLevel2 As Double
    Dim BShHt As Double
    Dim BShLth As Double

    Dim ShldNeck As Point2d
    Dim SloperBShoulderPt As Point2d

    Dim MidShlth As Point2d
    Dim DartLength As Double

    Dim FSideWaist As Point2d

    Dim Distance As Double
    Dim RightLen As Double
    Dim dAngle As Double

    Dim Int1 As Point2d
    Dim BShldDiff As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim BChest As Double
    Dim ChestDiff As Double

    Dim DartAngle As Double
    Dim SloperBNeckPt As Point2d

    ''' <summary>
    ''' Scratch points reused by almost every drawing routine for the ends and control points of the
    ''' next line or arc. A value holds only until the next routine assigns it.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    Dim ArmShelf As Double
    Dim FShHt As Double
    Dim FChest As Double
    Dim Cwd As Double
    Dim Ff As Double
    Dim FSw As Double
    Dim Depth As Double

    Dim Chest As Double
    Dim FWaist As Double
    Dim RiseA As Double
    Dim RiseB As Double
    Dim FShRise As Double
    Dim FWaistToSide As Double

    Dim SideToBustPt As Double
    Dim DartEnd As Point2d
    Dim BustPt As Point2d
    Dim DartPoint As Point2d
    Dim MidPoint As Point2d
    Dim OldPoint As Point2d
    Dim FWaistLen As Double

    Dim SideAtArm As Point2d
    Dim BWaistDart As Double
    Dim TopSideLen As Double
    Dim MidChest As Point2d
    Dim TopLeg As Point2d
    Dim BotLeg As Point2d

    Dim NewDartPt As Point2d

    Dim FNeck2 As Double
    Dim BustCup As Double
    Dim BustAdj As Double
    Dim SloperFNeckPt As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim FArmDepth As Point2d

    Dim NtData As Integer
    ''' <summary>
    ''' Handle of the CAD entity added last, and the integer stored with it as extended data.
    ''' Routines that tag a waist or centre line read the handle through gActiveCAD.Last straight
    ''' after drawing that line.
    ''' </summary>
    Dim LastEntity As Long
    Dim ReturnVal As Boolean
    Dim nSloperFDartLength As Double
    Dim SloperFShLth As Double

    ''' <summary>
    ''' Amount taken off the 0.7 sleeve-cap factor. GetSloperArmDrop resets it to zero, and each
    ''' CalcSloperDropArmhole call adds 0.01 after using it. SleeveSloper reads the final value, so
    ''' the sleeve factor is 0.01 below the first factor used in the last test.
    ''' </summary>
    Dim gdSloperCapIncrement As Double
    ''' <summary>
    ''' Mirrors udtShell.ArmDrop during the drop search. GetSloperArmDrop sets it to zero first and
    ''' then copies each lowered drop into it.
    ''' </summary>
    Dim SloperArmDrop As Double
    Dim CbWaistPt As Point2d
    ''' <summary>
    ''' Side-seam dart uptake from the most recent dart-uptake calculation. The dimension helpers
    ''' use it to pull each side waist point in from the hip line.
    ''' </summary>
    Dim SDart As Double
    ''' <summary>
    ''' Distance of the first front and back waist darts from the centre lines. The skirt helpers
    ''' set these from the dart positions; the pants helper sets them from the hip minus the
    ''' grain-line offset.
    ''' </summary>
    Dim FCwd As Double
    Dim BCwd As Double

    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim Crotch As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double

    Dim MidDart1 As Point2d
    Dim RDart1 As Point2d
    Dim LDart1 As Point2d
    Dim DartPt1 As Point2d

    Dim RDart2 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt2 As Point2d

    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    Dim DartPt3 As Point2d
    ''' <summary>
    ''' Intake of a single front dart and a single back dart. The dimension helpers fill these, and
    ''' the dart-drawing routines read them.
    ''' </summary>
    Dim FDart As Double
    Dim BDart As Double
    Dim CbDart As Double

    ''' <summary>
    ''' Searches for the armhole drop that makes the sleeve wide enough, then draws both bodice
    ''' pieces with that drop. Starting from ArmDropSetting, it measures the front and back
    ''' armholes, asks CalcSloperDropArmhole whether the resulting sleeve is too narrow, and lowers
    ''' the armhole while it is. The drawing comes after the search because it reads
    ''' udtShell.ArmDrop. SleeveSloper has to run after this routine because it reads the armhole
    ''' lengths and the cap increment left here.
    ''' </summary>
    Friend Sub GetSloperArmDrop()
        Dim Done As Boolean

        Done = False
        ' The running drop and the cap increment both restart from zero on every call, so the same
        ' measurements give the same result each time.
        SloperArmDrop = 0
        gdSloperCapIncrement = 0
        ' The first measurement uses the user setting alone. The loop adds to udtShell.ArmDrop,
        ' not to SloperArmDrop.
        udtShell.ArmDrop = SloperArmDrop + udtShell.ArmDropSetting

        ' Measures once before the loop so that Done reflects the starting drop; if the sleeve
        ' already fits, the loop body does not run.
        Call BodiceSloperFrontArmhole()
        Call CalcSloperDropArmhole(Done)
        ' The loop runs only while CalcSloperDropArmhole reports a short elbow level (Done True)
        ' and ArmDrop is at most 4. Each pass lowers the armhole by 0.125 and, through
        ' CalcSloperDropArmhole, shrinks the cap factor by another 0.01. A drop above 4 ends
        ' the search.
        Do Until Done = False Or udtShell.ArmDrop > 4
            ' With ArmDropSetting 0.5 the tested drops are 0.5, 0.625, 0.75 and so on. The limit
            ' is checked before each pass, so the last pass can measure at 4.125, and the bodice
            ' is then drawn with that drop.
            udtShell.ArmDrop = udtShell.ArmDrop + 0.125
            SloperArmDrop = udtShell.ArmDrop
            Call BodiceSloperFrontArmhole()
            Call CalcSloperDropArmhole(Done)
        Loop

        ' Drawing reads the final udtShell.ArmDrop. These calls replace the arm lengths measured
        ' during the search with lengths taken from the drawn curves, and SleeveSloper reads
        ' those.
        Call BodiceSloperFront()
        ' The back must come after the front, because BodiceSloperBack lays its shoulder off at
        ' SloperFShLth and compares against FChest, both of which the front stores.
        Call BodiceSloperBack()
    End Sub

    ''' <summary>
    ''' Tests whether a sleeve built from the current armhole lengths would be too narrow at the
    ''' elbow level. The cap height is a fraction of the armhole length. Each half-width is the
    ''' horizontal leg of a right triangle whose hypotenuse is that armhole half and whose vertical
    ''' leg is the cap height. The flag comes back True when the derived level is below Bicep plus
    ''' 0.75, which tells GetSloperArmDrop to drop the armhole further.
    ''' </summary>
    Friend Sub CalcSloperDropArmhole(ByRef SloperDropArmHole As Boolean)

        Dim BicepLength As Double
        Dim FlxBicepLength As Double
        Dim BArmElbowLength As Double
        Dim FArmElbowLength As Double
        Dim dArmElbowLength As Double
        Dim dCapIncrease As Double

        Dim FlxArmElbowLength As Double

        Dim dBicepLength As Double
        Dim dExtraBicepLength As Double
        Dim dSleeveElbowLevel As Double
        Dim HDSleeveBack As Double
        Dim HDSleeveFront As Double
        Dim HDSleeveCircum As Double
        Dim SHDSleeveCircum As Double
        Dim SSleeveElbowLvl As Double
        Dim dCapHeight As Double

        Try

            BArmElbowLength = gdSloperBArmLength
            FArmElbowLength = gdSloperFArmLength
            ' The cap factor starts at 0.7 less the increment. When both armhole halves are equal,
            ' the cap height is their average times this factor.
            dCapHeight = 0.7 - gdSloperCapIncrement

            dCapIncrease = ((BArmElbowLength + FArmElbowLength) / 2) * dCapHeight

            ' The factor is lowered a second time before the unequal cases, so when one half is
            ' longer the cap height is that longer length times (0.7 minus twice the increment).
            ' Example: back 9, front 8, increment 0. The average gives 8.5 x 0.7 = 5.95; the back
            ' is longer, so the cap becomes 9 x 0.7 = 6.3.
            dCapHeight = dCapHeight - gdSloperCapIncrement
            If BArmElbowLength > FArmElbowLength Then
                dCapIncrease = BArmElbowLength * dCapHeight
            End If

            If FArmElbowLength > BArmElbowLength Then
                dCapIncrease = FArmElbowLength * dCapHeight
            End If

            ' Assume Finished Sleeve Eblow Circum = Armhole Circum + 2"
            HDSleeveBack = Math.Sqrt((BArmElbowLength ^ 2) - (dCapIncrease ^ 2))
            ' Continuing the example, the back half-width is sqrt(81 - 39.69) = 6.43 and the front
            ' is sqrt(64 - 39.69) = 4.93, giving a width of 11.36. If the cap height exceeds a
            ' half, Math.Sqrt returns NaN. Every comparison with NaN is false, so the flag then
            ' comes back False and the search stops.
            HDSleeveFront = Math.Sqrt((FArmElbowLength ^ 2) - (dCapIncrease ^ 2))
            HDSleeveCircum = (HDSleeveBack + HDSleeveFront)

            ' The narrow width is capped at SleeveHemCir when the sleeve is wider than that
            ' setting; otherwise it is 2 less than the sleeve width.
            If HDSleeveCircum > udtSetting.SleeveHemCir Then
                SHDSleeveCircum = udtSetting.SleeveHemCir
            Else
                SHDSleeveCircum = HDSleeveCircum - 2
            End If

            ' The tested level lies a fifth of the way from the full width toward the narrow
            ' width. With width 11.36 and SleeveHemCir 9 it is 11.36 - 2.36 / 5 = 10.89. Against a
            ' bicep of 11 the limit is 11.75, so the flag is set and the armhole drops again.
            SSleeveElbowLvl = HDSleeveCircum - ((HDSleeveCircum - SHDSleeveCircum) / 5)

            ' Raised on every call, before the result is decided, so both the next search pass and
            ' SleeveSloper see a smaller cap factor.
            gdSloperCapIncrement = gdSloperCapIncrement + 0.01
            If SSleeveElbowLvl < (udtMeas.Bicep + 0.75) Then
                SloperDropArmHole = True
            Else
                SloperDropArmHole = False
            End If

        Catch ex As Exception

            ' On any exception the error is reported under this method's name. The flag keeps the
            ' value it had on entry, so a True value passed in stays True.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ' Used to calculate armhole depth for sleeve slopers
    Friend Sub BodiceSloperFrontArmhole()


        ' Measures the front armhole for the current drop without drawing anything. It places the
        ' shoulder point, the armhole depth and the curve control points, stores the two arc
        ' lengths in the gdSloperFArm globals, records the front side-seam length, and finally
        ' measures the back.
        Ff = udtMeas.Cf + 2.75 + udtShell.FNeckPoint                    ' height of front
        FSw = udtMeas.FWidth / 2                  ' shoulder width
        Chest = FSw - (0.25) + udtShell.FChestWidth             ' positions the back center
        Depth = udtMeas.Cb * 0.44
        ' Shoulder height, with the FSlope measurement as the hypotenuse over half the front
        ' width. FSlope must be at least FSw, or the square root gives NaN.
        FShHt = Math.Sqrt(udtMeas.FSlope ^ 2 - FSw ^ 2)                   ' height of Fshoulder point
        RiseA = Ff - FShHt
        ' RiseA is how far the front height sits above the shoulder point. RiseB is the squared
        ' horizontal leg when ShLth is the hypotenuse, and FShRise is half the width minus that
        ' leg.
        RiseB = udtMeas.ShLth ^ 2 - RiseA ^ 2
        FShRise = FSw - (Math.Sqrt(RiseB))

        ' Adds any chest excess on top of the quarter chest. Example: chest 36, underbust 30 and
        ' ease 2 give BChest 9 and a quarter chest of 9.5, so ChestDiff is 0.5 and FChest is 10
        ' before SideArmPoint. A negative difference is clamped to 0.
        BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
        ChestDiff = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest
        If ChestDiff < 0 Then ChestDiff = 0
        FChest = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) + ChestDiff

        FChest = FChest + udtShell.SideArmPoint                         ' set at centerfront in BuildBase

        ' The lower armhole curve keeps a shelf of 15 percent of the gap between the chest width
        ' and the Chest position, with a minimum of 0.25. With FChest 10 and Chest 6.75 the shelf
        ' is 0.49.
        ArmShelf = Math.Abs((FChest - Chest) * 0.15)
        If ArmShelf < 0.25 Then ArmShelf = 0.25

        FArmDepth.X = -FChest
        ' Armhole depth height, as BodiceSloperFront sets it, so each search pass uses the
        ' current drop.
        FArmDepth.Y = udtMeas.Cf - Depth - udtShell.ArmDrop
        SloperFShoulderPt.X = -FSw
        SloperFShoulderPt.Y = FShHt

        ' The middle point of the upper curve sits 0.125 in from the shoulder point and 0.75 below
        ' it.
        UarmMid.X = SloperFShoulderPt.X + 0.125
        UarmMid.Y = SloperFShoulderPt.Y - 0.75

        ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
        ' The curve top starts halfway between shoulder height and armhole depth and is moved by
        ' the chest width and level settings. Because the depth already includes ArmDrop, this
        ' point falls by half of ArmDrop plus the full ArmDropSetting.
        ArmscyeTop.Y = SloperFShoulderPt.Y - ((SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel - udtShell.ArmDropSetting

        ' The lower curve passes through a point on the depth line, ArmShelf in from the depth
        ' point.
        LArmMid.X = FArmDepth.X + ArmShelf
        LArmMid.Y = FArmDepth.Y

        ' The front armhole length is the sum of the upper and lower arcs; CalcSloperDropArmhole
        ' reads the total through gdSloperFArmLength.
        gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
        gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot

        ' Reads SideTop, SideBottom and FSideWaist as they stand when this routine runs. The sum
        ' is the length that CalcSloperBackArmDepth later matches on the back.
        LegLength = LINELENGTH(FArmDepth, SideTop)
        dSloperFSideseamLength = LegLength + LINELENGTH(SideBottom, FSideWaist)

        ' The back has to be measured while the front's ArmscyeTop and side-seam length are still
        ' in the module fields, which is why this call comes last.
        Call BodiceSloperBackArmhole()

    End Sub

    ' Used to calculate armhole depth for sleeve slopers
    Friend Sub BodiceSloperBackArmhole()

        ' Used to calculate armhole depth for sleeve slopers
        Call gActiveCAD.SetLayer(-1, 196)
        Call gActiveCAD.SetColor(-1, colSloper)

        Cwd = 3

        Depth = udtMeas.Cb * 0.44

        Dim CbHeight As Double
        CbHeight = Depth + 1 - (udtMeas.Cb / 2)                 ' height of back out line

        ' The back chest starts from the same underbust quarter the front uses. The chest excess
        ' computed next is not added to it here.
        BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
        ChestDiff = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest
        If ChestDiff < 0 Then ChestDiff = 0


        BWaist = ((udtMeas.WaistCir + udtShell.WaistEase) / 4)

        ' Both branches give BChest minus SideArmPoint. A SideArmPoint of -0.5 widens the back by
        ' 0.5, which mirrors the front, where SideArmPoint is added.
        If udtShell.SideArmPoint > 0 Then
            BChest = BChest - udtShell.SideArmPoint                    ' Set at sideseam in BuildBase
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        End If

        Cb = udtMeas.Cb                          ' full back length at centerback
        Fb = Cb + 1 + udtShell.BNeckPoint        ' height of back out neck

        Bsw = udtMeas.BWidth / 2                  ' half of the back body width

        ' Example: a neck of 14 gives ((14 + 1) / 2 - 1) / 2 = 3.25.
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2        ' back out neck point
        BShHt = Math.Sqrt(udtMeas.BSlope ^ 2 - Bsw ^ 2)   ' height of Back shoulder point

        ' Back points are measured from x = -gdSloperBodyWidth, the centre-back line, so a larger
        ' distance moves a point toward the side seam.
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)   ' locates back shoulder point for other calcs
        SloperBShoulderPt.Y = BShHt                   ' Length from back neck point to shoulder point

        BArmDepth.X = -(gdSloperBodyWidth - BChest)     ' sets the back armhole depth
        ' Depth is only the starting height; CalcSloperBackArmDepth replaces this point below.
        BArmDepth.Y = Depth

        Dim BSide As Double

        ' BWaistDart and BHip are module fields, read as earlier routines left them. This side
        ' waist point is the reference CalcSloperBackArmDepth works from.
        BSideWaist.X = -(gdSloperBodyWidth - BWaistDart - BWaist)            ' calculates the + or - point for the back waist
        BSideWaist.Y = Depth + 1 - (udtMeas.Cb / 2)

        BSideHip.X = -(gdSloperBodyWidth - BHip)                ' back cross section point
        BSideHip.Y = -(udtShell.HipDepth)

        ' Moves BArmDepth so that it lies dSloperFSideseamLength from a fixed back waist point,
        ' using the front ArmscyeTop to set the turn.
        Call CalcSloperBackArmDepth(dSloperFSideseamLength, BSideWaist, ArmscyeTop, BArmDepth)

        ' Only the height found by CalcSloperBackArmDepth is kept. The X is reset to the chest
        ' width, so the depth point moves up or down but not sideways.
        BArmDepth.X = -(gdSloperBodyWidth - BChest)     ' sets the back armhole depth
        ' The side waist is reset to 0.75 inside the back hip at waist level, measured from
        ' gdBodyWidth, for the routines that run later.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))   ' locates back cross section waist point for sleeve slopers
        BSideWaist.Y = 0
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75

        ' The back curve top is built the same way as the front one: halfway down, shifted by
        ' BChestWidth and BChestLevel, and lowered by ArmDropSetting.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - ((SloperBShoulderPt.Y - BArmDepth.Y) / 2) + udtShell.BChestLevel - udtShell.ArmDropSetting

        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        ' The lower back arc reuses LArmMid as BodiceSloperFrontArmhole left it, so this routine
        ' must run after the front measurement.
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

    End Sub

    ' Completes Front Sloper
    Friend Sub BodiceSloperFront()
        ' Draws the front bodice on layer 195 using the final ArmDrop: centre front, neck,
        ' shoulder, two armhole arcs, side seam and waist line. It adds a hip line except for
        ' garment type 5 and for some lengths of types 3 and 14. FHipZeroDepth stays 0 for types 3
        ' and 14 with a ULength other than 0, 4 or 5, so the side line then ends at waist level.
        ' The shoulder and armhole lengths stored here are read later by BodiceSloperBack and
        ' SleeveSloper.
        Dim FHipZeroDepth As Double

        Call gActiveCAD.SetLayer(-1, 195)
        Call gActiveCAD.SetColor(-1, colSloper)

        Select Case giGarmentType
            Case 3, 14
                Select Case udtStyle.ULength
                    Case 0, 4, 5
                        FHipZeroDepth = -udtShell.HipDepth
                    Case Else
                        ' hip depth level is on cross section
                End Select
            Case Else
                FHipZeroDepth = -udtShell.HipDepth                     ' level of hip cross section
        End Select
        ' Example: a front width of 14 and a neck of 14 give (14 - 4.456) / 2 - 0.625 = 4.147,
        ' which rounds to 4.15.
        dSloperShlth = Math.Round((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2 - 0.625, 2)

        FChest = ((udtMeas.ChestCir + udtShell.ChestEase) / 4)
        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        ' Single-line If: whichever of the chest and hip quarters is larger overwrites the other,
        ' so both end up equal to the larger value.
        If FHip > FChest Then FChest = FHip Else If FChest > FHip Then FHip = FChest

        Depth = udtMeas.Cb * 0.44
        ' This front height is Cf plus 1.5, whereas BodiceSloperFrontArmhole uses Cf plus 2.75.
        ' Changing one does not change the other.
        Ff = udtMeas.Cf + 1.5 + udtShell.FNeckPoint                    ' height of front
        FSw = udtMeas.FWidth / 2                  ' shoulder width
        ' Uses the global gdFSlope as the hypotenuse, so it must be at least FSw.
        FShHt = Math.Sqrt(gdFSlope ^ 2 - FSw ^ 2)                   ' height of Fshoulder point
        RiseA = Ff - FShHt
        ' RiseB uses the rounded shoulder length from above. If RiseA is longer than that, the
        ' square root gives NaN and the neck point's X becomes NaN.
        RiseB = dSloperShlth ^ 2 - RiseA ^ 2
        FShRise = FSw - (Math.Sqrt(RiseB))

        FArmDepth.X = -FChest
        ' The same expression as in the armhole measurement, so the drawn depth matches the depth
        ' the search tested.
        FArmDepth.Y = udtMeas.Cf - Depth - udtShell.ArmDrop                          ' armhole scye depth with ease
        SloperFNeckPt.X = -FShRise
        SloperFNeckPt.Y = Ff
        SloperFShoulderPt.X = -FSw
        SloperFShoulderPt.Y = FShHt

        ' Moves the neck point NeckWidth along the neck-to-shoulder line, which changes the
        ' neckline width while keeping the point on the shoulder line.
        Call Locate(SloperFNeckPt, SloperFShoulderPt, udtShell.NeckWidth, SloperFNeckPt)
        ' The centre-front neck height is Cf lowered by FNeckDepth. The centre-front line runs
        ' from the waist at y = 0 up to this height.
        CfAtNeck = udtMeas.Cf - udtShell.FNeckDepth

        'Draw front center
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = CfAtNeck

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = FArmDepth.Y
        Call AddLineBP(dpP0, FArmDepth)

        'Draw neck curve
        dpP0.X = 0
        dpP0.Y = CfAtNeck
        dpP1.X = -0.25 + udtShell.FNeckWidth
        dpP1.Y = CfAtNeck
        ' Neck arc from the centre-front neck point, through a control point at the same height
        ' 0.25 in (shifted by FNeckWidth), to the moved neck point.
        Call AddArcBP(dpP0, dpP1, SloperFNeckPt)

        ' Shoulder
        Call AddLineBP(SloperFNeckPt, SloperFShoulderPt)

        ' Stored so that the back shoulder can be laid off at the same length and so that
        ' SloperBackShoulderDarts can compare the two shoulders.
        SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)

        UarmMid.X = SloperFShoulderPt.X + 0.125
        UarmMid.Y = SloperFShoulderPt.Y - 0.75

        ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
        ' Unlike the measurement routine, this curve top does not subtract ArmDropSetting, and the
        ' lower control point sits 0.25 under the top. The drawn arc lengths stored below can
        ' therefore differ from the lengths the search used.
        ArmscyeTop.Y = SloperFShoulderPt.Y - ((SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        ' Used to calculate armhole depth for sleeve slopers
        Call AddArcBP(SloperFShoulderPt, UarmMid, ArmscyeTop)
        gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)

        Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot

        ' The side line runs straight from the hip corner (or from waist level when FHipZeroDepth
        ' is 0) up to the armhole depth.
        dpP0.X = -FHip
        dpP0.Y = FHipZeroDepth
        Call AddLineBP(dpP0, FArmDepth)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -FWaist
        dpP1.Y = 0
        ' Waist line from centre front out to the quarter waist with ease.
        Call AddLineBP(dpP0, dpP1)

        ' Garment type 5 draws no hip lines. Types 3 and 14 draw the centre-front extension and
        ' the hip line only for ULength 0, 4 or 5, and every other type draws both.
        Select Case giGarmentType
            Case 3, 14
                Select Case udtStyle.ULength
                    Case 0, 4, 5
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = FHipZeroDepth
                        Call AddLineBP(dpP0, dpP1)
                        dpP0.X = -FHip
                        dpP0.Y = FHipZeroDepth
                        dpP1.X = 0
                        dpP1.Y = FHipZeroDepth
                        Call AddLineBP(dpP0, dpP1)
                    Case Else
                End Select
            Case 5
            Case Else
                ' Draw front side seam
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = FHipZeroDepth
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = -FHip
                dpP0.Y = FHipZeroDepth
                dpP1.X = 0
                dpP1.Y = FHipZeroDepth
                Call AddLineBP(dpP0, dpP1)
        End Select

    End Sub

    ' Completes Back Sloper
    Friend Sub BodiceSloperBack()

        ' Draws the back bodice on layer 196, mirrored from the centre-back line at x =
        ' -gdSloperBodyWidth, and then shifts the layer sideways. It depends on BodiceSloperFront
        ' having run, because the back shoulder is laid off at SloperFShLth and the chest test
        ' reads FChest.
        Dim BHipZeroDepth As Double

        Call gActiveCAD.SetLayer(-1, 196)
        Call gActiveCAD.SetColorRGB(-1, colSloper)

        Select Case giGarmentType
            Case 3, 14
                Select Case udtStyle.ULength
                    Case 0, 4, 5
                        BHipZeroDepth = -udtShell.HipDepth
                    Case Else
                        ' hip depth level is on cross section
                End Select
            Case Else
                BHipZeroDepth = -udtShell.HipDepth                     ' level of hip cross section
        End Select

        BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        ' Raises the back chest to the hip quarter when the hip is larger. Otherwise the test
        ' compares FChest, the value BodiceSloperFront left, with BHip.
        If BHip > BChest Then BChest = BHip Else If FChest > BHip Then BHip = BChest

        Cb = udtMeas.Cb                          ' full back length at centerback
        Fb = Cb + 0.5 + udtShell.BNeckPoint        ' height of back out neck

        Depth = udtMeas.Cb * 0.44
        Bsw = udtMeas.BWidth / 2                  ' half of the back body width
        ' Uses gdBSlope as the hypotenuse over half the back width, so gdBSlope must be at least
        ' BWidth / 2.
        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2)   ' height of Back shoulder point

        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2        ' back out neck point

        BArmDepth.X = -(gdSloperBodyWidth - BChest)     ' sets the back armhole depth
        ' The same height expression as the front, so both side seams start at the armhole at the
        ' same level.
        BArmDepth.Y = udtMeas.Cf - Depth - udtShell.ArmDrop

        BSideWaist.X = -(gdSloperBodyWidth - BChest)    ' left side waist point
        BSideWaist.Y = 0

        SloperBNeckPt.X = -(gdSloperBodyWidth - Neck)     ' back out left
        SloperBNeckPt.Y = Fb

        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)   ' locates back shoulder point for other calcs
        SloperBShoulderPt.Y = BShHt                   ' Length from back neck point to shoulder point


        ' As on the front, the neck point is moved NeckWidth along the line toward the shoulder.
        Call Locate(SloperBNeckPt, SloperBShoulderPt, udtShell.NeckWidth, SloperBNeckPt)

        ' The centre-back neck height is Cb lowered by BNeckDepth, and the centre-back line runs
        ' from the waist up to it.
        CbAtNeck = Cb - udtShell.BNeckDepth

        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = 0

        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = CbAtNeck
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = CbAtNeck
        dpP1.X = -(gdSloperBodyWidth - 0.5)
        dpP1.Y = CbAtNeck
        ' Back neck arc from the centre-back neck point, through a control point 0.5 in at the
        ' same height, to the moved neck point.
        Call AddArcBP(dpP0, dpP1, SloperBNeckPt)
        ' Moves the shoulder point to lie SloperFShLth from the neck along the same line, so the
        ' back shoulder has the front shoulder's length.
        Call Locate(SloperBNeckPt, SloperBShoulderPt, SloperFShLth, SloperBShoulderPt)

        ' draw shoulder line
        Call AddLineBP(SloperBNeckPt, SloperBShoulderPt)

        ' BChestWidth and BChestLevel shift both control points. ArmscyeTop.X ends up at the
        ' shoulder X minus 0.375 plus twice BChestWidth.
        UarmMid.X = SloperBShoulderPt.X - 0.125 + udtShell.BChestWidth
        UarmMid.Y = SloperBShoulderPt.Y - 0.75 + udtShell.BChestLevel

        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - ((SloperBShoulderPt.Y - BArmDepth.Y) / 2) + udtShell.BChestLevel

        Call AddArcBP(SloperBShoulderPt, UarmMid, ArmscyeTop)
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25

        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' Stored in the globals that SleeveSloper reads for the back half of the cap.
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

        ' side line 
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        Call AddLineBP(dpP0, BArmDepth)

        ' The side line runs from the armhole depth down to the back hip corner, or to waist level
        ' when BHipZeroDepth is 0.
        dpP0.X = -(gdSloperBodyWidth - BHip)
        dpP0.Y = BHipZeroDepth
        Call AddLineBP(BArmDepth, dpP0)

        'waist cross section line
        dpP0.X = -(gdSloperBodyWidth - BWaist)
        dpP0.Y = 0
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        ' The same garment-type rules as the front decide whether the centre-back extension and
        ' the hip line are drawn.
        Select Case giGarmentType
            Case 3, 14
                Select Case udtStyle.ULength
                    Case 0, 4, 5
                        dpP0.X = -gdSloperBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = BHipZeroDepth
                        Call AddLineBP(dpP0, dpP1)
                        dpP0.X = -(gdSloperBodyWidth - BHip)
                        dpP0.Y = BHipZeroDepth
                        dpP1.X = -gdSloperBodyWidth
                        dpP1.Y = BHipZeroDepth
                        Call AddLineBP(dpP0, dpP1)
                    Case Else
                End Select
            Case 5
            Case Else
                ' Draw back side seam
                dpP0.X = -gdSloperBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdSloperBodyWidth
                dpP1.Y = BHipZeroDepth
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdSloperBodyWidth - BHip)
                dpP0.Y = BHipZeroDepth
                dpP1.X = -gdSloperBodyWidth
                dpP1.Y = BHipZeroDepth
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' Separate pieces
        dpP0.X = gdSloperXOffset
        dpP0.Y = 0
        ' SeparatePieces is given layer 196 and an offset of gdSloperXOffset in X and 0 in Y.
        Call SeparatePieces(196, dpP0)

    End Sub

    Friend Sub SleeveSloper()

        ' Draws a sleeve on layer 199 from the armhole lengths and cap increment left by
        ' GetSloperArmDrop and the bodice drawing, so it must run after them. The back half is on
        ' negative X, the front half on positive X, and the cap top at x = 0. The hem is at y = 0
        ' until the final move. Each half-width is found by Pythagoras from its armhole length and
        ' the cap height.
        Dim BicepLength As Double
        Dim FlxBicepLength As Double
        Dim TopElbow As Point2d
        Dim TopFront As Point2d
        Dim BottomBack As Point2d
        Dim BottomFront As Point2d
        Dim BArmElbowLength As Double
        Dim FArmElbowLength As Double
        Dim dCapIncrease As Double
        Dim dTopArmEase As Double

        Dim FlxArmElbowLength As Double
        Dim FPntBack As Point2d
        Dim FPntFront As Point2d
        Dim BPntBack As Point2d
        Dim BPntFront As Point2d
        Dim EPntBack As Double
        Dim EPntFront As Double

        Dim BUpperArm As Point2d
        Dim BLowerArm As Point2d
        Dim BCapPt As Point2d
        Dim FUpperArm As Point2d
        Dim FCapPt As Point2d
        Dim BHemPt As Point2d
        Dim FHemPt As Point2d

        Dim dBicepLength As Double
        Dim SBicepLength As Double
        Dim dBicepLevel As Double
        Dim dSleeveElbowLevel As Double
        Dim HDSleeveBack As Double
        Dim HDSleeveFront As Double
        Dim HDSleeveCircum As Double
        Dim SHDSleeveCircum As Double
        Dim SSleeveElbowLvl As Double
        Dim dCapHeight As Double

        Try

            Call gActiveCAD.SetLayer(-1, 199)
            Call gActiveCAD.SetColor(-1, colSloper)

            ' Zero values fall back to the wrist defaults and are written back into udtShell, so
            ' later routines see them as well.
            If udtShell.SleeveLength = 0 Then udtShell.SleeveLength = udtDefault.SleeveWristLen
            If udtShell.SleeveHem = 0 Then udtShell.SleeveHem = udtDefault.SleeveWristHem

            BArmElbowLength = gdSloperBArmLength
            FArmElbowLength = gdSloperFArmLength
            ' Only the average-based cap height is used here; the longer-half rule from
            ' CalcSloperDropArmhole does not apply. Example: back 9, front 8 and increment 0.01
            ' give a cap of 8.5 x 0.69 = 5.865, half-widths of sqrt(81 - 34.40) = 6.83 and sqrt(64
            ' - 34.40) = 5.44, and a total of 12.27.
            dCapHeight = 0.7 - gdSloperCapIncrement

            dCapIncrease = ((BArmElbowLength + FArmElbowLength) / 2) * dCapHeight
            ' Cap top height: the bicep line sits SleeveLength above the hem, and the cap rises
            ' dCapIncrease above that line.
            dSleeveElbowLevel = dCapIncrease + udtShell.SleeveLength
            HDSleeveBack = Math.Sqrt((BArmElbowLength ^ 2) - (dCapIncrease ^ 2))     ' HalfElbowSide
            HDSleeveFront = Math.Sqrt((FArmElbowLength ^ 2) - (dCapIncrease ^ 2))    ' HalfElbowFront
            HDSleeveCircum = (HDSleeveBack + HDSleeveFront)

            ' The bicep width is the measured bicep less 0.125 when the sleeve is wider than the
            ' bicep, otherwise the sleeve width less 0.25. With a bicep of 11 and a width of 12.27
            ' it is 10.875.
            If HDSleeveCircum > udtMeas.Bicep Then
                SBicepLength = udtMeas.Bicep - 0.125
            Else
                SBicepLength = HDSleeveCircum - 0.25
            End If

            FlxBicepLength = (SBicepLength / 2)
            dBicepLength = (SBicepLength / 2)
            dBicepLevel = udtShell.SleeveLength
            ' Horizontal offset of the sleeve centre from x = 0: half the total width minus the
            ' back half-width. It is -0.69 in the example and is used again below to centre the
            ' hem.
            dTopArmEase = -(HDSleeveBack - (HDSleeveCircum / 2))
            SSleeveElbowLvl = (dBicepLevel / 2) + 1
            SHDSleeveCircum = udtShell.SleeveHem / 2

            ' Back sleeve cap points
            dpP0.X = -(HDSleeveBack - (HDSleeveBack / 8))
            dpP0.Y = dBicepLevel
            dpP1.X = -(HDSleeveCircum / 8)
            dpP1.Y = dSleeveElbowLevel

            Distance = HDSleeveBack / 8
            ' BUpperArm lies an eighth of the back half-width along the line from the point 7/8
            ' across the back at bicep level toward the cap point an eighth of the total width
            ' from centre.
            Call Locate(dpP0, dpP1, Distance, BUpperArm)

            BottomBack.X = -(HDSleeveBack - (HDSleeveBack / 2))
            BottomBack.Y = dBicepLevel

            BottomFront.X = -(SBicepLength / 4)
            BottomFront.Y = SSleeveElbowLvl

            TopElbow.X = -(HDSleeveCircum / 8)
            TopElbow.Y = dSleeveElbowLevel

            TopFront.X = -(HDSleeveBack - (HDSleeveBack / 8))
            TopFront.Y = dBicepLevel

            Call FindInt(BottomBack, BottomFront, TopElbow, TopFront, BLowerArm)
            Call Locate(BLowerArm, BottomBack, -0.25, BLowerArm)

            dpP0.X = -(HDSleeveCircum / 8)
            dpP0.Y = dSleeveElbowLevel
            dpP1.X = -(HDSleeveBack - (HDSleeveBack / 8))
            dpP1.Y = dBicepLevel

            Distance = HDSleeveCircum / 8
            ' BCapPt lies an eighth of the total width down the same line from its cap end, so
            ' each side of the cap is drawn as an arc, a straight line and then another arc.
            Call Locate(dpP0, dpP1, Distance, BCapPt)

            ' Front sleeve cap points
            dpP0.X = (HDSleeveFront / 2) + (HDSleeveFront / 4)
            dpP0.Y = dBicepLevel
            dpP1.X = HDSleeveCircum / 8
            dpP1.Y = dSleeveElbowLevel

            Distance = HDSleeveFront / 4
            ' The front uses three quarters of its half-width for the start point and a quarter of
            ' its half-width for the distance, so its underarm point lies further in than the
            ' back's.
            Call Locate(dpP0, dpP1, Distance, FUpperArm)

            dpP0.X = HDSleeveCircum / 8
            dpP0.Y = dSleeveElbowLevel
            dpP1.X = (HDSleeveFront / 2) + (HDSleeveFront / 4)
            dpP1.Y = dBicepLevel

            Distance = HDSleeveCircum / 8
            Call Locate(dpP0, dpP1, Distance, FCapPt)

            FPntBack.X = -HDSleeveBack
            FPntBack.Y = dBicepLevel

            BPntBack.X = -dBicepLength
            BPntBack.Y = SSleeveElbowLvl

            FPntFront.X = HDSleeveFront
            FPntFront.Y = dBicepLevel

            BPntFront.X = FlxBicepLength
            BPntFront.Y = SSleeveElbowLvl

            ' Draw back armhole curve
            dpP1.X = FPntBack.X + 0.25
            dpP1.Y = FPntBack.Y

            ' Back underarm curve from the back bicep corner, through a control point 0.25 in, to
            ' BUpperArm; a straight line then continues to BCapPt.
            Call AddArcBP(FPntBack, dpP1, BUpperArm)
            Call AddLineBP(BUpperArm, BCapPt)

            ' Draw top of back
            dpP0.X = 0
            dpP0.Y = dSleeveElbowLevel
            dpP1.X = -0.25
            dpP1.Y = dSleeveElbowLevel

            ' The cap crown arcs start at (0, cap top), with control points 0.25 to either side,
            ' and end at BCapPt on the back and FCapPt on the front.
            Call AddArcBP(dpP0, dpP1, BCapPt)

            ' Draw top of front
            dpP0.X = 0
            dpP0.Y = dSleeveElbowLevel

            dpP1.X = 0.25
            dpP1.Y = dSleeveElbowLevel

            Call AddArcBP(dpP0, dpP1, FCapPt)
            Call AddLineBP(FUpperArm, FCapPt)

            ' Draw front armhole curve
            dpP1.X = FPntFront.X - 0.25
            dpP1.Y = FPntFront.Y

            Call AddArcBP(FUpperArm, dpP1, FPntFront)

            ' Draw sleeve width lines
            dTopArmEase = -(HDSleeveBack - (HDSleeveCircum / 2))
            ' The hem ends start at y = 0, centred on dTopArmEase, with half the hem on each side.
            BHemPt.X = dTopArmEase - SHDSleeveCircum
            BHemPt.Y = 0

            FHemPt.X = dTopArmEase + SHDSleeveCircum
            FHemPt.Y = 0

            ' Each underarm seam is laid off at exactly SleeveLength from its bicep corner toward
            ' its hem end. The front end is then levelled with the back end so that the hem line
            ' is horizontal.
            Call Locate(FPntBack, BHemPt, udtShell.SleeveLength, BHemPt)
            Call Locate(FPntFront, FHemPt, udtShell.SleeveLength, FHemPt)
            FHemPt.Y = BHemPt.Y

            Call AddLineBP(FPntBack, BHemPt)
            Call AddLineBP(FPntFront, FHemPt)
            Call AddLineBP(BHemPt, FHemPt)

            dpP0.X = 0
            dpP0.Y = dSleeveElbowLevel
            dpP1.X = 0
            dpP1.Y = gdSleeveSloperYOffset

            ' MoveSelectedPiece shifts layer 199 so that the cap top moves from dSleeveElbowLevel
            ' to the height gdSleeveSloperYOffset.
            Call MoveSelectedPiece(199, dpP0, dpP1)

        Catch ex As Exception

            ' Errors are reported under this method's name, and anything already drawn on layer
            ' 199 stays.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub SkirtSloperFront()


        Try

            ' Draws the front skirt on layer 197 and then calls SkirtSloperBack. Garment type 8
            ' takes its points from GetSkirtSloperDimensions and all other types from
            ' GetDressSkirtSloperDimensions. The two helpers take their arguments in different
            ' orders, so each call must keep its own order. The waist sits at CfWaistPt.Y and the
            ' lower cross line at y = 0.
            Call gActiveCAD.SetLayer(-1, 197)
            Call gActiveCAD.SetColor(-1, colSloper)

            Select Case giGarmentType
                Case 8

                    Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

                Case Else

                    Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)

            End Select

            ' The dart routines draw the waist seam from centre front to the side along with the
            ' darts. A dart count other than 1, 2 or 3 leaves the waist seam undrawn here.
            If udtShell.NumFWaistDarts = 1 Then

                Call DrawSloperOneFrontSkirtDarts()

            ElseIf udtShell.NumFWaistDarts = 2 Then

                Call DrawSloperTwoFrontSkirtDarts()

            ElseIf udtShell.NumFWaistDarts = 3 Then

                Call DrawSloperThreeFrontSkirtDarts()

            End If


            'waistline
            dpP0.X = 0
            dpP0.Y = 0
            ' Centre-front line from the origin up to the centre-front waist point.
            Call AddLineBP(dpP0, CfWaistPt)

            'side line
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            ' Side curve from the side waist to the hip point, bowed by a control point 0.25 above
            ' the hip.
            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            'line to cross section
            dpP0.X = 0
            dpP0.Y = FSideHip.Y
            Call AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = 0
            Call AddLineBP(FSideHip, dpP1)

            'cross section line
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' Type 8, and type 3 with ULength 1 or 2, shift the layer by SkirtFinLength minus
            ' FinLength. All other cases shift it down by the centre-front waist height, so the
            ' waist lands at y = 0.
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.X = 0
                            dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                            Call SeparatePieces(197, dpP0)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                            Call SeparatePieces(197, dpP0)
                    End Select
                Case 8
                    dpP0.X = 0
                    dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                    Call SeparatePieces(197, dpP0)
                Case Else
                    dpP0.X = 0
                    dpP0.Y = -CfWaistPt.Y
                    Call SeparatePieces(197, dpP0)
            End Select

            Call SkirtSloperBack()

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub SkirtSloperBack()

        ' The back counterpart on layer 198, built around centre back at x = -gdBodyWidth. It
        ' recomputes the same dimensions, draws the back darts by count, and shifts the layer by
        ' gdSloperXOffset as well as by the same vertical rule as the front.
        Call gActiveCAD.SetLayer(-1, 198)
        Call gActiveCAD.SetColor(-1, colSloper)

        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        Select Case udtShell.NumBWaistDarts
            Case 1
                Call DrawSloperBackSkirtOneDart()
            Case 2
                Call DrawSloperBackSkirtTwoDarts()
            Case 3
                Call DrawSloperBackSkirtThreeDarts()
        End Select

        'waistline
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        ' Centre-back line from the waist point down to y = 0.
        Call AddLineBP(CbWaistPt, dpP1)

        'side line
        dpP0.X = -gdSloperBodyWidth
        ' Horizontal line at hip height from x = -gdSloperBodyWidth to the back hip point.
        dpP0.Y = BSideHip.Y

        Call AddLineBP(dpP0, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25

        Call AddArcBP(BSideWaist, dpP1, BSideHip)

        'line to cross section
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        Call AddLineBP(BSideHip, dpP1)

        'cross section line
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                        Call SeparatePieces(198, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -CbWaistPt.Y
                        Call SeparatePieces(198, dpP0)
                End Select
            Case 8
                dpP0.X = gdSloperXOffset
                dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                Call SeparatePieces(198, dpP0)
            Case Else
                dpP0.X = gdSloperXOffset
                dpP0.Y = -CbWaistPt.Y
                Call SeparatePieces(198, dpP0)
        End Select

    End Sub

    Friend Sub ToddlerSkirtSloperFront()

        Try

            ' The toddler front picks its helper by the style text instead of the garment type. It
            ' draws a straight waist from centre front to the side with no darts, then calls
            ' ToddlerSkirtSloperBack.
            Call gActiveCAD.SetLayer(-1, 197)
            Call gActiveCAD.SetColor(-1, colSloper)

            Select Case udtStyleText.UStyle
                Case "Skirt"
                    Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                Case Else
                    Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            End Select

            Call AddLineBP(CfWaistPt, FSideWaist)

            'waistline
            dpP0.X = 0
            dpP0.Y = 0
            Call AddLineBP(dpP0, CfWaistPt)

            'side line
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            'line to cross section
            dpP0.X = 0
            dpP0.Y = FSideHip.Y
            Call AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = 0
            Call AddLineBP(FSideHip, dpP1)

            'cross section line
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' The style "Skirt" shifts by SkirtFinLength minus FinLength. Other styles use
            ' udtSetting.FinLength for ULength 1 or 2, and otherwise move the waist to y = 0.
            Select Case udtStyleText.UStyle
                Case "Skirt"
                    dpP0.X = 0
                    dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                    Call SeparatePieces(197, dpP0)
                Case Else
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.X = 0
                            dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                            Call SeparatePieces(197, dpP0)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                            Call SeparatePieces(197, dpP0)
                    End Select
            End Select

            Call ToddlerSkirtSloperBack()

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub ToddlerSkirtSloperBack()

        ' Mirror of the toddler front on layer 198: the same helper choice, a straight back waist,
        ' and the same vertical shift plus gdSloperXOffset in X.
        Call gActiveCAD.SetLayer(-1, 198)
        Call gActiveCAD.SetColor(-1, colSloper)

        Select Case udtStyleText.UStyle
            Case "Skirt"
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        Call AddLineBP(CbWaistPt, BSideWaist)

        'waistline
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        Call AddLineBP(CbWaistPt, dpP1)

        'side line
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = BSideHip.Y

        Call AddLineBP(dpP0, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25

        Call AddArcBP(BSideWaist, dpP1, BSideHip)

        'line to cross section
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        Call AddLineBP(BSideHip, dpP1)

        'cross section line
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        Select Case udtStyleText.UStyle
            Case "Skirt"
                dpP0.X = gdSloperXOffset
                dpP0.Y = udtSetting.SkirtFinLength - udtShell.FinLength
                Call SeparatePieces(198, dpP0)
            Case Else
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                        Call SeparatePieces(198, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -CbWaistPt.Y
                        Call SeparatePieces(198, dpP0)
                End Select
        End Select

    End Sub

    Friend Sub PantsSloperFront()

        Dim dHipExt As Double

        Try

            ' Draws the front pants leg on layer 197 and then calls PantsSloperBack, which needs
            ' the dPantSsLength stored here. Type 6 draws waist darts by count; other types draw a
            ' straight waist with the side point 0.75 inside the hip. The hem is FHem wide and
            ' centred on the grain line at FSideHip.X + FGrain. The knee line at dHipExt is
            ' KneeWidth wider on each side.
            Call gActiveCAD.SetLayer(-1, 197)
            Call gActiveCAD.SetColor(-1, colSloper)

            Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            Select Case giGarmentType
                Case 6
                    If udtShell.NumFWaistDarts = 1 Then
                        Call DrawSloperOneFrontPantDart()
                    ElseIf udtShell.NumFWaistDarts = 2 Then
                        Call DrawSloperTwoFrontPantDarts()
                    ElseIf udtShell.NumFWaistDarts = 3 Then
                        Call DrawSloperThreeFrontPantDarts()
                    End If
                Case Else
                    FSideWaist.X = FSideHip.X + 0.75
                    Call AddLineBP(CfWaistPt, FSideWaist)
            End Select


            ' Draw inseam
            dpP0.X = FCrotchExt - 0.75
            ' Inseam start point: FCrotchExt below the crotch point, with X set to the crotch
            ' extension less 0.75.
            dpP0.Y = FCrotchPt.Y - FCrotchExt

            dpP1.X = FSideHip.X + FGrain + (FHem / 2)
            dpP1.Y = 0

            ' Inseam is laid off from that start toward the inseam hem corner at y = 0, at
            ' PantsFinLength less the crotch extension. This fixes the hem height.
            Call Locate(dpP0, dpP1, udtShell.PantsFinLength - FCrotchExt, Inseam)

            ' P2 is 20 to the left at the same height, which gives a horizontal line through
            ' Inseam to intersect with.
            P2.X = Inseam.X - 20
            P2.Y = Inseam.Y

            P0.X = FSideHip.X
            ' P0 is the side-seam start, one unit below hip depth from the side waist and raised
            ' by SsDrop. The side seam runs from it to the side hem corner P1.
            P0.Y = FSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop

            P1.X = FSideHip.X + FGrain - (FHem / 2)
            P1.Y = 0

            ' Ss is where the side seam meets that horizontal, so both hem corners share one
            ' height. Both X values are then snapped to the hem edges, FHem apart.
            Call FindInt(Inseam, P2, P0, P1, Ss)
            Inseam.X = FSideHip.X + FGrain + (FHem / 2)
            Ss.X = FSideHip.X + FGrain - (FHem / 2)
            ' Stored for the back routine, which lays the back side seam off at this same length.
            dPantSsLength = LINELENGTH(P0, Ss)

            ' Knee height: KneeDepth below the side waist, raised by SsDrop.
            dHipExt = FSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

            ' side line
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            ' line to cross section
            dpP0.X = FMidHip.X
            dpP0.Y = FSideHip.Y
            Call AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)

            Call AddLineBP(FSideHip, dpP1)

            ' Crotch curve from the mid-hip point, through the mid-crotch control point, to the
            ' front crotch point.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            Call AddLineBP(CfWaistPt, FMidHip)

            ' The side seam runs from the low-hip point to the outer knee corner, and then
            ' straight to the side hem corner.
            dpP0.X = FSideHip.X
            dpP0.Y = (FSideHip.Y - (1 + udtShell.LowHipDepth))
            dpP1.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP1.Y = dHipExt
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP0.Y = dHipExt
            Call AddLineBP(dpP0, Ss)

            dpP1.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
            dpP1.Y = dHipExt + 0.25

            dpP2.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP2.Y = dHipExt

            ' The inseam curves from the crotch point to the inner knee corner, bowed by a control
            ' point 0.25 above that corner.
            Call AddArcBP(FCrotchPt, dpP1, dpP2)

            ' Inseam
            dpP0.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP0.Y = dHipExt
            Call AddLineBP(dpP0, Inseam)

            dpP0.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP0.Y = dHipExt
            dpP1.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP1.Y = dHipExt
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(Inseam, Ss)

            ' Only garment types 5 and 6 shift the front layer. Type 5 moves it by
            ' gdSloperYOffset, downward for the style "Bodysuit". Type 6 moves it only for the
            ' listed lower styles, using SideLength built from the finished length, crotch depth,
            ' crotch ease and twice the waistband width.
            Select Case giGarmentType
                Case 5
                    Select Case udtStyleText.UStyle
                        Case "Bodysuit"
                            dpP0.X = 0
                            dpP0.Y = -gdSloperYOffset
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = gdSloperYOffset
                    End Select
                    Call SeparatePieces(197, dpP0)


                Case 6
                    Select Case udtStyleText.LStyle
                        Case "Sweat Pants", "Work Out"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
                            dpP0.X = 0
                            dpP0.Y = -(CFront - SideLength)
                            Call SeparatePieces(197, dpP0)
                        Case "Tap Shorts"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
                            dpP0.X = 0
                            dpP0.Y = -(SideLength - gdSloperYOffset)
                            Call SeparatePieces(197, dpP0)
                    End Select
            End Select

            Call PantsSloperBack()

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub PantsSloperBack()

        Dim BHipExt As Double

        ' Draws the back leg on layer 198. Ss is laid off dPantSsLength from the back side-seam
        ' start toward the side hem corner, which is why the front must run first. A horizontal
        ' through Ss meets the line from the back crotch extension to the inner hem corner to give
        ' Inseam. Both points are then snapped to the hem edges, BHem apart, around the grain line
        ' at BSideHip.X - BGrain.
        Call gActiveCAD.SetLayer(-1, 198)
        Call gActiveCAD.SetColor(-1, colSloper)

        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'calc inseam
        dpP0.X = BSideHip.X
        dpP0.Y = BSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
        dpP1.X = BSideHip.X - BGrain + (BHem / 2)
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, dPantSsLength, Ss)
        P2.X = Ss.X + 20
        P2.Y = Ss.Y

        ' Back crotch extension point, at crotch height and BCrotchExt beyond centre back.
        P0.X = -(gdBodyWidth + BCrotchExt)
        P0.Y = BCrotchPt.Y
        P1.X = BSideHip.X - BGrain - (BHem / 2)
        P1.Y = 0
        Call FindInt(Ss, P2, P0, P1, Inseam)
        Inseam.X = BSideHip.X - BGrain - (BHem / 2)
        Ss.X = BSideHip.X - BGrain + (BHem / 2)

        BHipExt = BSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

        ' Type 6 draws waist darts, using the wild-cut routines when WildCut is set. Those
        ' routines turn the waist points, including CbWaistPt, about the back hip, and the
        ' centre-back line drawn below uses the turned point. Other types draw a straight waist
        ' 0.75 inside the hip.
        Select Case giGarmentType
            Case 6

                Select Case udtShell.NumBWaistDarts
                    Case 1
                        If udtShell.WildCut = True Then
                            Call DrawSloperWildCutOneBackPantDart()
                        Else
                            Call DrawSloperOneBackPantDart()
                        End If
                    Case 2
                        If udtShell.WildCut = True Then
                            Call DrawSloperWildCutTwoBackPantDarts()
                        Else
                            Call DrawSloperTwoBackPantDarts()
                        End If
                    Case 3
                        If udtShell.WildCut = True Then
                            Call DrawSloperWildCutThreeBackPantDarts()
                        Else
                            Call DrawSloperThreeBackPantDarts()
                        End If
                End Select

            Case Else
                BSideWaist.X = BSideHip.X - 0.75
                Call AddLineBP(CbWaistPt, BSideWaist)
        End Select

        ' Raises a hip depth of 4 or less to 5 in udtShell. The points for this piece were already
        ' computed, so only later calls use the new depth.
        If udtShell.HipDepth <= 4 Then udtShell.HipDepth = 5

        ' side line
        If giGarmentType = 6 Then
            ' With the wild cut, the side above the hip is a straight line; otherwise it is the
            ' usual curve with a control point 0.25 above the hip.
            If udtShell.WildCut = True Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End If
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
        End If

        ' line to cross section
        dpP0.X = BMidHip.X
        dpP0.Y = BSideHip.Y
        Call AddLineBP(dpP0, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)

        Call AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X
        dpP0.Y = (BSideHip.Y - (1 + udtShell.LowHipDepth))
        dpP1.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP1.Y = BHipExt
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP0.Y = BHipExt
        Call AddLineBP(dpP0, Ss)

        dpP0.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP0.Y = BHipExt
        dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
        dpP1.Y = BHipExt + 0.25
        ' Inseam curve from the inner knee corner, through a control point 0.25 above it, to the
        ' back crotch point.
        Call AddArcBP(dpP0, dpP1, BCrotchPt)
        dpP1.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP1.Y = BHipExt
        Call AddLineBP(Inseam, dpP1)

        dpP0.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP0.Y = BHipExt
        dpP1.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP1.Y = BHipExt
        Call AddLineBP(dpP0, dpP1)
        Call AddLineBP(Ss, Inseam)

        ' Back crotch curve through the mid-crotch control point, then the centre-back line up to
        ' the waist point, which the wild-cut routines may have turned.
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)

        ' Type 6 styles other than the listed ones still shift the back by gdSloperXOffset. Types
        ' other than 5 and 6 leave the back layer where it is.
        Select Case giGarmentType
            Case 5
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -gdSloperYOffset
                    Case Else
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = gdSloperYOffset
                End Select
                Call SeparatePieces(198, dpP0)

            Case 6
                Select Case udtStyleText.LStyle
                    Case "Sweat Pants", "Work Out"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -(CFront - SideLength)
                        Call SeparatePieces(198, dpP0)
                    Case "Tap Shorts"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = -(SideLength - gdSloperYOffset)
                        Call SeparatePieces(198, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset
                        dpP0.Y = 0
                        Call SeparatePieces(198, dpP0)
                End Select
        End Select

    End Sub

    Friend Sub ToddlerPantsSloperFront()

        Dim dHipExt As Double

        Try

            ' The toddler front uses the same hem and inseam construction as PantsSloperFront, but
            ' with no darts and the side waist at 0.75 inside the hip. For "Playsuit", "Overalls",
            ' "Sleeper" and "Bib Top" the waist, upper side curve and centre-front line are left
            ' out. Both style branches move the layer by gdSloperYOffset.
            Call gActiveCAD.SetLayer(-1, 197)
            Call gActiveCAD.SetColor(-1, colSloper)

            Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            FSideWaist.X = FSideHip.X + 0.75

            ' Draw inseam
            dpP0.X = FCrotchExt - 0.75
            dpP0.Y = FCrotchPt.Y - FCrotchExt

            dpP1.X = FSideHip.X + FGrain + (FHem / 2)
            dpP1.Y = 0

            Call Locate(dpP0, dpP1, udtShell.PantsFinLength - FCrotchExt, Inseam)

            P2.X = Inseam.X - 20
            P2.Y = Inseam.Y

            P0.X = FSideHip.X
            P0.Y = FSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop

            P1.X = FSideHip.X + FGrain - (FHem / 2)
            P1.Y = 0

            Call FindInt(Inseam, P2, P0, P1, Ss)
            Inseam.X = FSideHip.X + FGrain + (FHem / 2)
            Ss.X = FSideHip.X + FGrain - (FHem / 2)
            ' Stored for ToddlerPantsSloperBack, which lays its side seam off at this length.
            dPantSsLength = LINELENGTH(P0, Ss)

            dHipExt = FSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

            Select Case udtStyleText.UStyle
                Case "Playsuit", "Overalls", "Sleeper", "Bib Top"
                Case Else
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    ' side line
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select

            dpP0.X = FMidHip.X
            dpP0.Y = FSideHip.Y
            Call AddLineBP(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)

            Call AddLineBP(FSideHip, dpP1)

            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            dpP0.X = FSideHip.X
            dpP0.Y = (FSideHip.Y - (1 + udtShell.LowHipDepth))
            dpP1.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP1.Y = dHipExt
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP0.Y = dHipExt
            Call AddLineBP(dpP0, Ss)

            dpP1.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
            dpP1.Y = dHipExt + 0.25

            dpP2.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP2.Y = dHipExt

            Call AddArcBP(FCrotchPt, dpP1, dpP2)

            ' Inseam
            dpP0.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP0.Y = dHipExt
            Call AddLineBP(dpP0, Inseam)

            dpP0.X = (FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth)
            dpP0.Y = dHipExt
            dpP1.X = (FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth)
            dpP1.Y = dHipExt
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(Inseam, Ss)

            Select Case udtStyleText.UStyle
                Case "Playsuit", "Overalls", "Sleeper", "Bib Top"
                    dpP0.X = 0
                    dpP0.Y = gdSloperYOffset
                Case Else
                    dpP0.X = 0
                    dpP0.Y = gdSloperYOffset
            End Select
            Call SeparatePieces(197, dpP0)

            Call ToddlerPantsSloperBack()

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub ToddlerPantsSloperBack()

        Dim dHipExt As Double

        ' The toddler back lays Ss off at dPantSsLength, so it needs the toddler front first. The
        ' listed styles leave out the same upper lines. The vertical shift depends on the style,
        ' with "Sweat Pants" using the SideLength formula.
        Call gActiveCAD.SetLayer(-1, 198)
        Call gActiveCAD.SetColor(-1, colSloper)

        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'calc inseam
        dpP0.X = BSideHip.X
        dpP0.Y = BSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
        dpP1.X = BSideHip.X - BGrain + (BHem / 2)
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, dPantSsLength, Ss)
        P2.X = Ss.X + 20
        P2.Y = Ss.Y

        P0.X = -(gdBodyWidth + BCrotchExt)
        P0.Y = BCrotchPt.Y
        P1.X = BSideHip.X - BGrain - (BHem / 2)
        P1.Y = 0
        Call FindInt(Ss, P2, P0, P1, Inseam)
        Inseam.X = BSideHip.X - BGrain - (BHem / 2)
        Ss.X = BSideHip.X - BGrain + (BHem / 2)

        dHipExt = BSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

        BSideWaist.X = BSideHip.X - 0.75


        Select Case udtStyleText.UStyle
            Case "Playsuit", "Overalls", "Sleeper", "Bib Top"
            Case Else
                Call AddLineBP(CbWaistPt, BSideWaist)
                'side line
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                Call AddLineBP(BMidHip, CbWaistPt)
        End Select

        dpP0.X = BMidHip.X
        dpP0.Y = BSideHip.Y
        Call AddLineBP(dpP0, BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)

        Call AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X
        dpP0.Y = (BSideHip.Y - (1 + udtShell.LowHipDepth))
        dpP1.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP1.Y = dHipExt
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP0.Y = dHipExt
        Call AddLineBP(dpP0, Ss)

        dpP0.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP0.Y = dHipExt
        dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
        dpP1.Y = dHipExt + 0.25
        Call AddArcBP(dpP0, dpP1, BCrotchPt)

        dpP1.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP1.Y = dHipExt
        Call AddLineBP(Inseam, dpP1)

        dpP0.X = (BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth)
        dpP0.Y = dHipExt
        dpP1.X = (BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth)
        dpP1.Y = dHipExt
        Call AddLineBP(dpP0, dpP1)
        Call AddLineBP(Ss, Inseam)

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        Select Case udtStyleText.UStyle
            Case "Playsuit", "Overalls", "Sleeper", "Bib Top"
                dpP0.X = gdSloperXOffset
                dpP0.Y = gdSloperYOffset
            Case "Sweat Pants"
                SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
                dpP0.X = gdSloperXOffset
                dpP0.Y = -(CFront - SideLength)
            Case Else
                dpP0.X = gdSloperXOffset
                dpP0.Y = 0
        End Select
        Call SeparatePieces(198, dpP0)

    End Sub

    Friend Sub DrawSloperOneFrontPantDart()

        ' Draws the front waist seam with one dart. The dart opens FDartPosition in from the
        ' centre-front waist point and is FDart wide, and its apex sits at its middle,
        ' LFDartLength below the waist. Example: CfWaistPt.X -0.5, position 3 and FDart 0.5 put
        ' the legs at x = -3.5 and -4.0 and the apex at -3.75.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'draws darts and seamlines.
        CenterWaist.X = -(udtShell.FDartPosition + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        RDart1.X = CfWaistPt.X - udtShell.FDartPosition
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        ' The centre-front waist segment is tagged right after it is drawn: SetXData is called
        ' with 5 and 1 on the handle returned by gActiveCAD.Last.
        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05
        Call AddLineBP(LDart1, FSideWaist)

    End Sub

    Friend Sub DrawSloperTwoFrontPantDarts()

        ' The first dart is drawn as in the one-dart routine. The second is centred a third of the
        ' way from CenterWaist toward the side waist, with legs FDart/2 to either side along that
        ' line. Its apex is placed LFDartLength from the centre and then turned by -gdRAngle about
        ' the centre.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'draws darts and seamlines.

        CenterWaist.X = -(udtShell.FDartPosition + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Call Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Call Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        RDart1.X = CfWaistPt.X - udtShell.FDartPosition
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(LDart2, DartPt2)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05
        Call AddLineBP(LDart2, FSideWaist)


    End Sub


    Friend Sub DrawSloperThreeFrontPantDarts()

        ' Adds a third dart centred a third of the CenterWaist-to-side distance in from the side
        ' waist. All three darts share the intake FDart and the length LFDartLength.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'draws darts and seamlines.

        CenterWaist.X = -(udtShell.FDartPosition + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Call Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Call Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        Call Locate(FSideWaist, CenterWaist, LegLength, MidDart3)

        Call Locate(MidDart3, CenterWaist, (FDart / 2), RDart3)
        Call Locate(MidDart3, CenterWaist, -(FDart / 2), LDart3)
        Call Locate(MidDart3, CenterWaist, udtShell.LFDartLength, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtShell.LFDartLength, -gdRAngle, DartPt3)

        RDart1.X = CfWaistPt.X - udtShell.FDartPosition
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(LDart2, DartPt2)
        Call AddLineBP(LDart2, RDart3)
        Call AddLineBP(RDart3, DartPt3)
        Call AddLineBP(LDart3, DartPt3)
        Call AddLineBP(LDart3, FSideWaist)


    End Sub

    Friend Sub DrawSloperOneBackPantDart()

        ' One back dart, with legs BDartPosition and BDartPosition + BDart to the right of the
        ' centre-back waist point and the apex at their middle, LBDartLength below. The waist is
        ' drawn from centre back to the first leg, then the dart, then out to the side waist.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' back darts
        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        ' dart on sloper
        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        dpP1.X = CbWaistPt.X + udtShell.BDartPosition
        dpP1.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)

        Call AddLineBP(RDart1, BSideWaist)

    End Sub

    Friend Sub DrawSloperWildCutOneBackPantDart()

        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' back darts
        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        ' dart on sloper
        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        ' Wild cut: each waist point is turned about the back hip point by gdWildCutAngle degrees,
        ' converted to radians and negated for LinePt, while keeping its distance from the hip.
        ' CbWaistPt and BSideWaist are module fields, so their turned positions carry into
        ' PantsSloperBack.
        dAngle = DEG2RAD(gdWildCutAngle)

        dpP1.X = CbWaistPt.X + udtShell.BDartPosition
        dpP1.Y = CbWaistPt.Y
        LegLength = LINELENGTH(BSideHip, dpP1)
        ' CbDartPt is a turned copy of the first leg's original position, and the centre-back
        ' waist segment is drawn to it.
        Call LinePt(BSideHip, dpP1, LegLength, -dAngle, CbDartPt)

        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        Call LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        Call LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, RDart1)
        Call LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        Call AddLineBP(CbWaistPt, CbDartPt)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, BSideWaist)

    End Sub

    Friend Sub DrawSloperTwoBackPantDarts()

        ' Two back darts: the first at BDartPosition from centre back, the second centred a third
        ' of the way from CenterWaist toward the side, with its apex straight below its centre.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        ' Evens the legs of the second dart. Its apex is straight below its centre, but the waist
        ' line may slope, so the legs can differ. RDart2 is moved along its leg, away from the
        ' apex, by the difference. Example: legs of 4.03 and 4.01 give a move of 0.02, making both
        ' 4.03.
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)


        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, BSideWaist)

    End Sub

    Friend Sub DrawSloperWildCutTwoBackPantDarts()

        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

        ' After the legs are evened, every waist and dart point is turned about the back hip by
        ' the wild-cut angle, keeping its distance from the hip.
        dAngle = DEG2RAD(gdWildCutAngle)

        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        Call LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        Call LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, LDart2)
        Call LinePt(BSideHip, LDart2, LegLength, -dAngle, LDart2)

        LegLength = LINELENGTH(BSideHip, RDart1)
        Call LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, RDart2)
        Call LinePt(BSideHip, RDart2, LegLength, -dAngle, RDart2)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, DartPt2)
        Call LinePt(BSideHip, DartPt2, LegLength, -dAngle, DartPt2)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, BSideWaist)

    End Sub

    Friend Sub DrawSloperThreeBackPantDarts()

        ' Three back darts: the third is centred a third of the way in from the side waist, with
        ' its legs placed along the side-to-centre line. Only the second dart's legs are evened.
        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' back darts
        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Call Locate(BSideWaist, CenterWaist, LegLength, MidDart3)

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        Call Locate(MidDart3, BSideWaist, (-BDart / 2), LDart3)
        Call Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)


        ' dart on sloper
        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        DartPt3.X = MidDart3.X
        DartPt3.Y = CbWaistPt.Y - udtShell.LBDartLength

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)


        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)

        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, LDart3)
        Call AddLineBP(LDart3, DartPt3)
        Call AddLineBP(RDart3, DartPt3)

        Call AddLineBP(RDart3, BSideWaist)

    End Sub

    Friend Sub DrawSloperWildCutThreeBackPantDarts()

        Call GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' back darts
        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Call Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        Call Locate(MidDart3, BSideWaist, (-BDart / 2), LDart3)
        Call Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)


        ' dart on sloper
        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        DartPt3.X = MidDart3.X
        DartPt3.Y = CbWaistPt.Y - udtShell.LBDartLength

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)


        ' The same turn about the back hip, applied to all three darts and both waist ends after
        ' the second dart is evened.
        dAngle = DEG2RAD(gdWildCutAngle)

        LegLength = LINELENGTH(BSideHip, CbWaistPt)
        Call LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

        LegLength = LINELENGTH(BSideHip, LDart1)
        Call LinePt(BSideHip, LDart1, LegLength, -dAngle, LDart1)

        LegLength = LINELENGTH(BSideHip, LDart2)
        Call LinePt(BSideHip, LDart2, LegLength, -dAngle, LDart2)

        LegLength = LINELENGTH(BSideHip, LDart3)
        Call LinePt(BSideHip, LDart3, LegLength, -dAngle, LDart3)

        LegLength = LINELENGTH(BSideHip, RDart1)
        Call LinePt(BSideHip, RDart1, LegLength, -dAngle, RDart1)

        LegLength = LINELENGTH(BSideHip, RDart2)
        Call LinePt(BSideHip, RDart2, LegLength, -dAngle, RDart2)

        LegLength = LINELENGTH(BSideHip, RDart3)
        Call LinePt(BSideHip, RDart3, LegLength, -dAngle, RDart3)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(BSideHip, DartPt1, LegLength, -dAngle, DartPt1)

        LegLength = LINELENGTH(BSideHip, DartPt2)
        Call LinePt(BSideHip, DartPt2, LegLength, -dAngle, DartPt2)

        LegLength = LINELENGTH(BSideHip, DartPt3)
        Call LinePt(BSideHip, DartPt3, LegLength, -dAngle, DartPt3)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)

        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, LDart3)
        Call AddLineBP(LDart3, DartPt3)
        Call AddLineBP(RDart3, DartPt3)

        Call AddLineBP(RDart3, BSideWaist)

    End Sub


    Friend Sub DrawSloperOneFrontSkirtDarts()

        ' The front skirt dart routines recompute the dimensions with the same type-8 test as
        ' SkirtSloperFront, so they can also be called on their own. Darts are measured from x =
        ' 0, where the skirt centre-front waist sits.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        'draws darts and seamlines.
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Call LocateMid(RDart1, LDart1, MidDart1)

        ' Example: FCwd 3 and FDart 1 put the legs at -3 and -4 and the apex at -3.5, LFDartLength
        ' below the waist.
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)

        Call AddLineBP(LDart1, FSideWaist)

    End Sub

    Friend Sub DrawSloperTwoFrontSkirtDarts()

        ' Two front skirt darts: the first at FCwd, the second centred a third of the way from
        ' CenterWaist to the side, with its apex turned by -gdRAngle about its centre.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        'draws darts and seamlines.

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Call Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Call Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(LDart2, DartPt2)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05
        Call AddLineBP(LDart2, FSideWaist)


    End Sub


    Friend Sub DrawSloperThreeFrontSkirtDarts()

        ' Three front skirt darts: as the two-dart version, plus one centred a third of the
        ' CenterWaist-to-side distance in from the side.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        'draws darts and seamlines.

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Call Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Call Locate(MidDart2, CenterWaist, udtShell.LFDartLength, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)

        Call Locate(FSideWaist, CenterWaist, LegLength, MidDart3)

        Call Locate(MidDart3, CenterWaist, (FDart / 2), RDart3)
        Call Locate(MidDart3, CenterWaist, -(FDart / 2), LDart3)
        Call Locate(MidDart3, CenterWaist, udtShell.LFDartLength, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtShell.LFDartLength, -gdRAngle, DartPt3)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        Call AddLineBP(CfWaistPt, RDart1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(LDart2, DartPt2)
        Call AddLineBP(LDart2, RDart3)
        Call AddLineBP(RDart3, DartPt3)
        Call AddLineBP(LDart3, DartPt3)
        Call AddLineBP(LDart3, FSideWaist)


    End Sub

    Friend Sub DrawSloperBackSkirtOneDart()

        ' The first leg sits BCwd to the right of centre back, while the apex and second leg use
        ' BDartPosition. Both helpers set BCwd equal to BDartPosition, so the three points line
        ' up. The side waist is reached by an arc through a control point 0.25 to the right of the
        ' second leg and 0.01 below it.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        Call LocateMid(RDart1, LDart1, MidDart1)

        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)

        dpP0.X = RDart1.X + 0.25
        dpP0.Y = RDart1.Y - 0.01
        Call AddArcBP(RDart1, dpP0, BSideWaist)

    End Sub

    Friend Sub DrawSloperBackSkirtTwoDarts()

        ' Besides the two darts, this routine draws the centre-back line from y = 0 up to the
        ' waist and tags it with extended data before drawing the waist.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP0.X = CbWaistPt.X
        dpP0.Y = 0

        Call AddLineBP(dpP0, CbWaistPt)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)


        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)
        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, BSideWaist)

    End Sub

    Friend Sub DrawSloperBackSkirtThreeDarts()

        ' Three back skirt darts, placed as in the pants version: the second a third of the way
        ' from CenterWaist, the third a third of the way in from the side. Only the second dart's
        ' legs are evened.
        Select Case giGarmentType
            Case 8
                Call GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Call GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        CenterWaist.X = (CbWaistPt.X + (udtShell.BDartPosition + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Call Locate(BSideWaist, CenterWaist, LegLength, MidDart3)

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (-BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        Call Locate(MidDart3, BSideWaist, (-BDart / 2), LDart3)
        Call Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)

        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        DartPt3.X = MidDart3.X
        DartPt3.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        'switcheroo
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP0.X = CbWaistPt.X
        dpP0.Y = 0

        Call AddLineBP(dpP0, CbWaistPt)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)


        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)
        Call AddLineBP(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Call AddLineBP(LDart2, DartPt2)

        Call AddLineBP(RDart2, DartPt2)
        Call AddLineBP(RDart2, LDart3)
        Call AddLineBP(LDart3, DartPt3)
        Call AddLineBP(RDart3, DartPt3)

        Call AddLineBP(RDart3, BSideWaist)

    End Sub

    ''' <summary>
    ''' Fills the skirt waist, hip and dart values, and writes defaults back into udtShell:
    ''' FinLength from KneeDepth, LowWaist from WaistCir, dart positions of 3. When a drop changes
    ''' the waist length, the darts are recomputed with udtShell.LowWaist raised for that
    ''' recomputation only; the stored LowWaist is then put back.
    ''' </summary>
    Friend Sub GetSkirtSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)

        Dim WaistDartCalcs As WaistDartUptake

        ' FinLength defaults to KneeDepth and LowWaist to the measured waist. Both defaults are
        ' written back, so later calls keep them.
        If udtShell.FinLength = 0 Then udtShell.FinLength = udtShell.KneeDepth
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir

        Sideseam = udtShell.FinLength
        FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4

        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        ' Side-seam move: both non-zero branches add SsMove to the front and take it from the
        ' back, so the front-plus-back total stays fixed. An SsMove of 0.5 turns quarters of 8 and
        ' 8 into 8.5 and 7.5.
        If udtShell.SsMove = 0 Then

        ElseIf udtShell.SsMove > 0 Then               ' moving to front body
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist - udtShell.SsMove

        ElseIf udtShell.SsMove < 0 Then
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist + Math.Abs(udtShell.SsMove)

        End If

        If udtShell.SsMove = 0 Then

        ElseIf udtShell.SsMove > 0 Then               ' moving to front body

            FHip = FHip + udtShell.SsMove
            BHip = BHip - udtShell.SsMove

        ElseIf udtShell.SsMove < 0 Then
            FHip = FHip + udtShell.SsMove
            BHip = BHip + Math.Abs(udtShell.SsMove)

        End If

        CFront = udtShell.FinLength
        CBack = udtShell.FinLength

        Sideseam = udtShell.FinLength

        ' Dart positions default to 3 and are written back; FCwd and BCwd copy them.
        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        ' Dart intakes are computed from the low waist before any drop. SDart also pulls each side
        ' waist point in from the hip.
        Call CalcSloperSkirtDartUptake(FDart, BDart, SDart)

        ' The front is built with centre front at x = 0 and the back with centre back at x =
        ' -gdBodyWidth. The waist is FinLength above the lower line at y = 0.
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        ' waistline length before the drop
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Centre drops lower the centre waist points straight down, and only when they are
        ' positive. A side drop moves each side waist point toward its hip point along the side
        ' line.
        If udtShell.CfDrop > 0 Then

            CfWaistPt.X = 0
            CfWaistPt.Y = (CFront) - udtShell.CfDrop

        End If

        If udtShell.CbDrop > 0 Then

            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = (CBack) - udtShell.CbDrop

        End If

        If udtShell.SsDrop > 0 Then

            Call Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Call Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)

        End If

        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

        ' The comparison is exact, so any change from a drop, however small, triggers the
        ' recalculation.
        If FWaistLen = FWaistLenBefore And BWaistLen = BWaistLenBefore Then

        Else

            Dim dStoredLowWaist As Double = udtShell.LowWaist
            ' LowWaist is raised by twice the change in front-plus-back waist length, since each
            ' piece is a quarter. If the drops lengthen the two waistlines by 0.3 in total,
            ' LowWaist grows by 0.6 and the total dart intake falls by 0.3.
            udtShell.LowWaist = udtShell.LowWaist + (((FWaistLen) + (BWaistLen)) - ((FWaistLenBefore) + (BWaistLenBefore))) * 2
            Call CalcSloperSkirtDartUptake(FDart, BDart, SDart)
            udtShell.LowWaist = dStoredLowWaist

        End If

    End Sub

    Friend Sub GetDressSkirtSloperDimensions(ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FDart As Double, ByRef BDart As Double)

        ' Fills the dress-skirt points and darts from the measured waist and hip, with no
        ' side-seam move or drop. Centre front and centre back sit 0.125 below the side waist at
        ' FinLength. After placing the points, it measures the curved waist from the first dart to
        ' the side, adds the centre segment, subtracts the dart intakes, and puts any excess over
        ' the quarter waist into the darts.
        Sideseam = udtShell.FinLength

        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        ' Darts are computed only when both counts are positive. Otherwise FDart, BDart and SDart
        ' keep whatever the previous call left.
        If udtShell.NumFWaistDarts > 0 And udtShell.NumBWaistDarts > 0 Then
            Call CalcDressSkirtSloperDartUptake(FDart, BDart, SDart)
        End If

        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        Sideseam = udtShell.FinLength

        CfWaistPt.X = 0
        CfWaistPt.Y = udtShell.FinLength - 0.125

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtShell.FinLength - 0.125

        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = udtShell.FinLength

        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = udtShell.FinLength

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        ' Taken from FSideWaist.Y, which equals BSideWaist.Y here because both are FinLength.
        BSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        dpP0.X = -FCwd
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25)
        dpP1.Y = CfWaistPt.Y

        Dim NewWaistlen As Double

        ' Arc from the first dart, through a control point 0.25 further out, to the side waist.
        NewWaistlen = LENGTHOFARC(dpP0, dpP1, FSideWaist)

        ' Front counts other than 2 or 3 are treated as one dart.
        If udtShell.NumFWaistDarts = 3 Then
            NewWaistlen = NewWaistlen + FCwd - (FDart * 3)
        ElseIf udtShell.NumFWaistDarts = 2 Then
            NewWaistlen = NewWaistlen + FCwd - (FDart * 2)
        Else
            NewWaistlen = NewWaistlen + FCwd - (FDart)
        End If

        NewWaistlen = Math.Round(NewWaistlen, 3)

        ' Example with two darts: an arc of 7.0, FCwd 3 and darts of 0.6 give 7 + 3 - 1.2 = 8.8.
        ' Against an FWaist of 8.5, each dart grows by 0.15 to 0.75.
        If udtShell.NumFWaistDarts = 3 Then
            FDart = FDart + ((NewWaistlen - FWaist) / 3)
        ElseIf udtShell.NumFWaistDarts = 2 Then
            FDart = FDart + ((NewWaistlen - FWaist) / 2)
        Else
            FDart = FDart + (NewWaistlen - (FWaist))
        End If

        dpP0.X = -(gdBodyWidth - BCwd)
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -(gdBodyWidth - (BCwd + 0.25))
        dpP1.Y = CbWaistPt.Y

        NewWaistlen = LENGTHOFARC(dpP0, dpP1, BSideWaist)

        ' Back counts other than 1 or 2 are treated as three darts, unlike the front, which treats
        ' other counts as one dart.
        If udtShell.NumBWaistDarts = 1 Then
            NewWaistlen = NewWaistlen + BCwd - BDart
        ElseIf udtShell.NumBWaistDarts = 2 Then
            NewWaistlen = NewWaistlen + BCwd - (BDart * 2)
        Else
            NewWaistlen = NewWaistlen + BCwd - (BDart * 3)
        End If

        NewWaistlen = Math.Round(NewWaistlen, 3)

        If udtShell.NumBWaistDarts = 1 Then
            BDart = BDart + (NewWaistlen - (BWaist))
        ElseIf udtShell.NumBWaistDarts = 2 Then
            BDart = BDart + ((NewWaistlen - (BWaist)) / 2)
        Else
            BDart = BDart + ((NewWaistlen - (BWaist)) / 3)
        End If

    End Sub

    Friend Sub CalcDressSkirtSloperDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim FBWaistTotalDarts As Double

        ' Total darting for half the body is half the hip minus half the waist, each with ease.
        ' The side dart takes 34 percent of it, shared between two side seams. Example: hip 40
        ' with ease 2 and waist 30 with ease 1 give 21 - 15.5 = 5.5, so SDart is 0.935.
        FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)


        Dim FinalFrontWaist As Double
        Dim FinalBackWaist As Double

        Call GetWaist(FinalFrontWaist, FinalBackWaist)

        Dim ExpFinalFrontHip As Double
        Dim ExpFinalBackHip As Double

        Call GetHip(ExpFinalFrontHip, ExpFinalBackHip)

        ' The front and back darts take 33 percent of twice the hip-to-waist difference from
        ' GetHip and GetWaist, split over the darts. GetDressSkirtSloperDimensions calls this only
        ' when both counts are positive.
        FDart = (ExpFinalFrontHip - FinalFrontWaist) * 2 * 0.33 / udtShell.NumFWaistDarts
        BDart = (ExpFinalBackHip - FinalBackWaist) * 2 * 0.33 / udtShell.NumBWaistDarts
        SDart = (FBWaistTotalDarts * 0.34 / 2)
    End Sub

    Friend Sub GetPantSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        ' Computes the pants points, crotch extensions, grain positions, hem widths and darts.
        ' Garment type 5 uses the measured waist and returns before the crotch width and height
        ' offsets. Other types use LowWaist and SsMove, then resize the darts to fit the measured
        ' waist seam.
        Dim CrotchChange As Double
        Dim RemDiff As Double
        Dim FBWaistTotalDarts As Double

        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir

        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        Select Case giGarmentType
            Case 5
                FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
                BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

                FCwd = udtShell.FTorsoDartPosition
                BCwd = udtShell.BTorsoDartPosition

                Sideseam = gdSideseam
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25

            Case Else

                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4

                If udtShell.SsMove = 0 Then

                ElseIf udtShell.SsMove > 0 Then               ' moving to front body
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist - udtShell.SsMove

                ElseIf udtShell.SsMove < 0 Then
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist + Math.Abs(udtShell.SsMove)

                End If

                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

                If udtShell.SsMove = 0 Then

                ElseIf udtShell.SsMove > 0 Then               ' moving to front body

                    FHip = FHip + udtShell.SsMove
                    BHip = BHip - udtShell.SsMove

                ElseIf udtShell.SsMove < 0 Then
                    FHip = FHip + udtShell.SsMove
                    BHip = BHip + Math.Abs(udtShell.SsMove)

                End If

                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront

        End Select

        ' The crotch extensions scale with the quarter hips by gdFCrotch and gdBCrotch, plus the
        ' user adjustments; the back is reduced by 0.75.
        FCrotchExt = (FHip * gdFCrotch) + udtShell.FCrotchExt
        BCrotchExt = (BHip * gdBCrotch) - 0.75 + udtShell.BCrotchExt

        CrotchChange = FHip + BHip + (FCrotchExt + BCrotchExt)
        RemDiff = CrotchChange - (gdThighCir + 2.5)

        ' If the hips plus extensions fall short of thigh plus 2.5, half the shortfall goes to
        ' each extension. Example: hips of 10 and 10 with extensions 1.5 and 2.5 total 24; with a
        ' thigh of 23 the target is 25.5, so each extension grows by 0.75.
        If CrotchChange < gdThighCir + 2.5 Then
            FCrotchExt = FCrotchExt + Math.Abs(RemDiff / 2)
            BCrotchExt = BCrotchExt + Math.Abs(RemDiff / 2)
        End If

        ' The front grain is halfway between the side hip at -FHip and the crotch point at
        ' +FCrotchExt, measured from the side. The back formula reduces to (BHip + BCrotchExt) /
        ' 2, measured from the back side hip.
        FGrain = (FHip + FCrotchExt) / 2
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2

        ' FCwd and BCwd are recomputed here for every type, which replaces the torso positions set
        ' above for type 5.
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain
        ' The back hem is 0.5 wider than the front. SsMove moves half its value between them.
        FHem = udtShell.PantsHemCir / 2 - 0.25              ' Changing front hem so leg doesn't ride up
        BHem = udtShell.PantsHemCir / 2 + 0.25

        If udtShell.SsMove = 0 Then

        ElseIf udtShell.SsMove > 0 Then               ' moving to front body

            FHem = FHem + (udtShell.SsMove / 2)
            BHem = BHem - (udtShell.SsMove / 2)

        ElseIf udtShell.SsMove < 0 Then
            FHem = FHem + (udtShell.SsMove / 2)
            BHem = BHem + Math.Abs(udtShell.SsMove / 2)

        End If

        ' Darts are computed before the points because the centre waist points below are offset by
        ' FDart and BDart.
        Call CalcSloperPantDartUptake(FDart, BDart, SDart)

        Select Case giGarmentType
            Case 5
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = gdSideseam
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = gdSideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase
                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = gdSideseam - (udtShell.HipDepth / 2)

                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - (udtShell.HipDepth / 2)

            Case Else
                ' The centre-front waist moves in by FDart, the centre-back waist moves out by
                ' BDart, and both side waists move in by SDart.
                CfWaistPt.X = -FDart
                CfWaistPt.Y = CFront

                CbWaistPt.X = -(gdBodyWidth - BDart)
                CbWaistPt.Y = CBack

                FSideWaist.X = -(FHip - SDart)
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
                BSideWaist.Y = Sideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase
                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtShell.HipDepth
                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtShell.HipDepth

        End Select

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' DROP CF AND CB FOR HIGH WAIST PANTS
        If udtShell.CfDrop <> 0 Then Call Locate(CfWaistPt, FMidHip, udtShell.CfDrop, CfWaistPt)
        ' A non-zero drop of either sign moves the centre waist points toward the mid-hip points
        ' and the side waist points toward the hip points.
        If udtShell.CbDrop <> 0 Then Call Locate(CbWaistPt, BMidHip, udtShell.CbDrop, CbWaistPt)

        If udtShell.SsDrop <> 0 Then
            Call Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Call Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        Select Case giGarmentType
            Case 5
                Call Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Call Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
                ' Type 5 returns here, so the crotch width and height offsets at the end do not
                ' apply to it.
                Exit Sub
            Case Else
                FWaistLen = ShellCalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
                BWaistLen = ShellCalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

                Dim xxdart As Double
                Dim yydart As Double

                ' The dart-adjusted waist length is compared exactly with the target quarter, and
                ' any excess is spread over the darts. With no front darts, the whole excess
                ' becomes FDart and the centre-front waist point moves in by it. With no back
                ' darts, the back is left as it is.
                If FWaistLen = FWaist And BWaistLen = BWaist Then

                Else

                    If udtShell.NumFWaistDarts > 0 Then
                        FDart = FDart + ((FWaistLen - FWaist) / udtShell.NumFWaistDarts)
                    Else
                        FDart = (FWaistLen - FWaist)
                        CfWaistPt.X = CfWaistPt.X - FDart
                    End If

                    If udtShell.NumBWaistDarts > 0 Then
                        BDart = BDart + ((BWaistLen - BWaist) / udtShell.NumBWaistDarts)
                    End If

                End If

                ' FMidHip is re-placed FHip from the side hip toward its old position, which keeps
                ' it on the hip line at the centre end.
                Call Locate(FSideHip, FMidHip, FHip, FMidHip)

                ' FMidCrotch lies 0.25 beyond FMidHip on the line from the centre waist through
                ' the mid-hip point, and it serves as the crotch curve's control point.
                Call Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)

                Call Locate(BSideHip, BMidHip, BHip, BMidHip)
                Call Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

        End Select

        ' The user crotch offsets move the mid-hip and mid-crotch points by the same amount,
        ' shifting the start and control point of the crotch curve together.
        FMidHip.X = FMidHip.X + udtShell.FCrotchWidth
        FMidHip.Y = FMidHip.Y + udtShell.FCrotchHeight

        BMidHip.X = BMidHip.X + udtShell.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtShell.BCrotchHeight

        FMidCrotch.X = FMidCrotch.X + udtShell.FCrotchWidth
        FMidCrotch.Y = FMidCrotch.Y + udtShell.FCrotchHeight

        BMidCrotch.X = BMidCrotch.X + udtShell.BCrotchWidth
        BMidCrotch.Y = BMidCrotch.Y + udtShell.BCrotchHeight

    End Sub

    Friend Function ShellCalcFrontWaistLength(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FDart As Double) As Double

        ' Returns the front waist seam length without the dart intakes. It places the darts as the
        ' front pants dart routines do and sums the segments between them. Counts other than 0 to
        ' 3 return 0. It overwrites the module fields LegLength and WaistLen1 to WaistLen4.
        Dim FWaistLen As Double
        Dim FWaistLen1 As Double
        Dim FWaistLen2 As Double
        Dim r1Dart1 As Point2d
        Dim r1Dart2 As Point2d
        Dim r1Dart3 As Point2d

        Dim Jrdart1 As Point2d
        Dim Jldart1 As Point2d
        Dim Jrdart2 As Point2d
        Dim Jldart2 As Point2d
        Dim Jrdart3 As Point2d
        Dim Jldart3 As Point2d

        Dim pvtCFWaist As Point2d
        Dim pvtCF As Point2d

        With udtShell

            ' pvtCF is the outer leg of the first dart, from which the centres of the second and
            ' third darts are measured.
            pvtCF.X = (CfWaistPt.X - (.FDartPosition + FDart))
            pvtCF.Y = CfWaistPt.Y

            LegLength = LINELENGTH(pvtCF, FSideWaist) / 3

            Select Case .NumFWaistDarts

                Case 0
                    FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)

                Case 1

                    ' One-dart example: CfWaistPt at (-0.5, 10), position 3 and FDart 0.5 put the
                    ' legs at -3.5 and -4.0. The length is 3 plus the distance from -4.0 to the
                    ' side waist.
                    r1Dart1.X = CfWaistPt.X - .FDartPosition
                    r1Dart1.Y = CfWaistPt.Y
                    Jldart1.X = (CfWaistPt.X - (.FDartPosition + FDart))
                    Jldart1.Y = CfWaistPt.Y

                    WaistLen1 = LINELENGTH(CfWaistPt, r1Dart1)
                    WaistLen2 = LINELENGTH(Jldart1, FSideWaist)

                    FWaistLen = WaistLen1 + WaistLen2

                Case 2

                    r1Dart1.X = CfWaistPt.X - .FDartPosition
                    r1Dart1.Y = CfWaistPt.Y
                    Jldart1.X = (CfWaistPt.X - (.FDartPosition + FDart))
                    Jldart1.Y = CfWaistPt.Y

                    Call Locate(pvtCF, FSideWaist, LegLength, pvtCFWaist)
                    Call Locate(pvtCFWaist, pvtCF, (FDart / 2), r1Dart2)
                    Call Locate(pvtCFWaist, pvtCF, -(FDart / 2), Jldart2)

                    WaistLen1 = LINELENGTH(CfWaistPt, r1Dart1)
                    WaistLen2 = LINELENGTH(Jldart1, r1Dart2)
                    WaistLen3 = LINELENGTH(Jldart2, FSideWaist)

                    FWaistLen = WaistLen1 + WaistLen2 + WaistLen3

                Case 3

                    r1Dart1.X = CfWaistPt.X - .FDartPosition
                    r1Dart1.Y = CfWaistPt.Y
                    Jldart1.X = (CfWaistPt.X - (.FDartPosition + FDart))
                    Jldart1.Y = CfWaistPt.Y
                    Call Locate(pvtCF, FSideWaist, LegLength, pvtCFWaist)
                    Call Locate(pvtCFWaist, pvtCF, (FDart / 2), r1Dart2)
                    Call Locate(pvtCFWaist, pvtCF, -(FDart / 2), Jldart2)
                    ' The centre of the third dart is a third of the way in from the side waist,
                    ' as in the three-dart drawing.
                    Call Locate(FSideWaist, pvtCF, LegLength, r1Dart3)
                    Call Locate(r1Dart3, pvtCF, (FDart / 2), Jrdart3)
                    Call Locate(r1Dart3, pvtCF, -(FDart / 2), Jldart3)


                    WaistLen1 = LINELENGTH(CfWaistPt, r1Dart1)
                    WaistLen2 = LINELENGTH(Jldart1, r1Dart2)
                    WaistLen3 = LINELENGTH(Jldart2, Jrdart3)
                    WaistLen4 = LINELENGTH(Jldart3, FSideWaist)

                    FWaistLen = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

            End Select

        End With

        ShellCalcFrontWaistLength = FWaistLen

    End Function

    ''' <summary>
    ''' Back counterpart. With no back darts it returns the centre back to side waist length.
    ''' </summary>
    Friend Function ShellCalcBackWaistLength(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BDart As Double) As Double

        Dim BWaistLen As Double
        Dim dirangle As Double

        Dim Jrdart1 As Point2d
        Dim Jldart1 As Point2d
        Dim Jrdart2 As Point2d
        Dim Jldart2 As Point2d
        Dim Jrdart3 As Point2d
        Dim Jldart3 As Point2d
        Dim pvtMidDart3 As Point2d
        Dim pvtCBWaist As Point2d
        Dim pvtCB As Point2d

        Dim JBDart As Double
        Dim JBDart2 As Double
        Dim dirpoint As Point2d
        Dim RightLen As Double

        With udtShell

            ' pvtCB is the outer leg of the first back dart. The second dart is centred a third of
            ' the way from it toward the side, and the third a third of the way in from the side.
            pvtCB.X = CbWaistPt.X + (.BDartPosition + BDart)

            pvtCB.Y = CbWaistPt.Y

            LegLength = LINELENGTH(pvtCB, BSideWaist) / 3

            Select Case .NumBWaistDarts

                Case 0
                    BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

                Case 1

                    Jldart1.X = (CbWaistPt.X + .BDartPosition)
                    Jldart1.Y = CbWaistPt.Y
                    Jrdart1.X = (CbWaistPt.X + (.BDartPosition + BDart))
                    Jrdart1.Y = CbWaistPt.Y

                    WaistLen1 = LINELENGTH(CbWaistPt, Jldart1)
                    WaistLen2 = LINELENGTH(Jrdart1, BSideWaist)

                    BWaistLen = WaistLen1 + WaistLen2

                Case 2
                    Call Locate(pvtCB, BSideWaist, LegLength, pvtCBWaist)
                    Call Locate(pvtCBWaist, pvtCB, -(BDart / 2), Jrdart2)
                    Call Locate(pvtCBWaist, pvtCB, (BDart / 2), Jldart2)

                    ' The second dart's apex is straight below its centre, and its right leg is
                    ' moved away from the apex by the leg-length difference, as the drawing
                    ' routines do. The measured segment therefore ends where the drawn one does.
                    dirpoint.X = pvtCBWaist.X
                    dirpoint.Y = CbWaistPt.Y - udtShell.LBDartLength

                    JBDart = LINELENGTH(Jrdart2, dirpoint)
                    JBDart2 = LINELENGTH(Jldart2, dirpoint)

                    JBDart = JBDart2 - JBDart

                    Call Locate(Jrdart2, dirpoint, -JBDart, Jrdart2)


                    ' back darts and the seam line
                    Jldart1.X = (CbWaistPt.X + .BDartPosition)
                    Jldart1.Y = CbWaistPt.Y

                    Jrdart1.X = (CbWaistPt.X + (.BDartPosition + BDart))
                    Jrdart1.Y = CbWaistPt.Y

                    WaistLen1 = LINELENGTH(CbWaistPt, Jldart1)
                    WaistLen2 = LINELENGTH(Jrdart1, Jldart2)
                    WaistLen3 = LINELENGTH(Jrdart2, BSideWaist)

                    BWaistLen = WaistLen1 + WaistLen2 + WaistLen3

                Case 3

                    Call Locate(pvtCB, BSideWaist, LegLength, pvtCBWaist)
                    Call Locate(pvtCBWaist, pvtCB, -(BDart / 2), Jrdart2)
                    Call Locate(pvtCBWaist, pvtCB, (BDart / 2), Jldart2)

                    dirpoint.X = pvtCBWaist.X
                    dirpoint.Y = CbWaistPt.Y - udtShell.LBDartLength

                    JBDart = LINELENGTH(Jrdart2, dirpoint)
                    JBDart2 = LINELENGTH(Jldart2, dirpoint)

                    JBDart = JBDart2 - JBDart

                    Call Locate(Jrdart2, dirpoint, -JBDart, Jrdart2)

                    Call Locate(BSideWaist, pvtCB, LegLength, pvtMidDart3)
                    Call Locate(pvtMidDart3, BSideWaist, -(BDart / 2), Jldart3)
                    Call Locate(pvtMidDart3, BSideWaist, (BDart / 2), Jrdart3)

                    ' back darts and the seam line
                    Jldart1.X = (CbWaistPt.X + .BDartPosition)
                    Jldart1.Y = CbWaistPt.Y

                    Jrdart1.X = (CbWaistPt.X + (.BDartPosition + BDart))
                    Jrdart1.Y = CbWaistPt.Y

                    WaistLen1 = LINELENGTH(CbWaistPt, Jldart1)
                    WaistLen2 = LINELENGTH(Jrdart1, Jldart2)
                    ' The segments run centre back to dart 1, dart 1 to dart 2, dart 2 to dart 3,
                    ' and dart 3 to the side.
                    WaistLen3 = LINELENGTH(Jrdart2, Jldart3)
                    WaistLen4 = LINELENGTH(Jrdart3, BSideWaist)

                    BWaistLen = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

            End Select

        End With

        ShellCalcBackWaistLength = BWaistLen

    End Function

    Friend Sub CalcSloperPantDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim FBWaistTotalDarts As Double

        Dim FBWaistTotalDarts2 As Double

        Dim FWaistPercentage As Double
        Dim BWaistPercentage As Double
        Dim SWaistPercentage As Double


        ' The split is 30/30/40 for front, back and side with no side move, 40/20/40 when SsMove
        ' is negative, and 20/40/40 when it is positive.
        Select Case giGarmentType
            Case 5
                FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)
            Case Else
                FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtShell.LowWaist + udtShell.WaistEase) / 2)
        End Select

        If udtShell.SsMove = 0 Then         ' Determines percentage of dart uptake
            FWaistPercentage = 0.3
            BWaistPercentage = 0.3
            SWaistPercentage = 0.4
        ElseIf udtShell.SsMove < 0 Then
            FWaistPercentage = 0.4
            BWaistPercentage = 0.2
            SWaistPercentage = 0.4
        ElseIf udtShell.SsMove > 0 Then
            FWaistPercentage = 0.2
            BWaistPercentage = 0.4
            SWaistPercentage = 0.4
        End If

        ' Dividing by the count plus one means zero darts still divides by 1. Example: total 5, no
        ' side move and two front darts give 5 x 0.3 / 3 = 0.5 each, and SDart is 5 x 0.4 / 2 =
        ' 1.0.
        FDart = Math.Round(FBWaistTotalDarts * FWaistPercentage / (udtShell.NumFWaistDarts + 1), 3)
        BDart = Math.Round(FBWaistTotalDarts * BWaistPercentage / (udtShell.NumBWaistDarts + 1), 3)
        SDart = Math.Round(FBWaistTotalDarts * SWaistPercentage / 2, 3)

    End Sub

    Friend Sub SloperBackShoulderDarts()

        ' Builds a back shoulder dart from the amount by which the back shoulder exceeds the
        ' front, with 0.25 as the minimum intake. The flag is set in both branches. Only points
        ' are computed; nothing is drawn.
        Call LocateMid(SloperBNeckPt, SloperBShoulderPt, MidShlth)
        BShLth = LINELENGTH(SloperBNeckPt, SloperBShoulderPt)
        gdBShldDiff = BShLth - SloperFShLth

        If gdBShldDiff >= 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = True Then

            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            ' The apex lies 3 from the shoulder midpoint toward the point (-gdBodyWidth, 0).
            Call Locate(MidShlth, dpP0, 3, SloperBShoulderDtPt)
            Call Locate(MidShlth, SloperBNeckPt, gdBShldDiff / 2, SloperLeftDt)           ' Shoulder Dart width
            LegLength = LINELENGTH(SloperLeftDt, SloperBShoulderDtPt)
            Call Locate(MidShlth, SloperBShoulderPt, gdBShldDiff / 2, SloperRightDt)
            ' The right leg's end is re-laid on its own line at the left leg's length, so both
            ' legs start out equal.
            Call Locate(SloperBShoulderDtPt, SloperRightDt, LegLength, SloperRightDt)

            ' find angle for new back shoulder line
            dAngle = CalcAngle(SloperBShoulderDtPt, SloperRightDt, SloperLeftDt)

            ' new back shoulder line
            LegLength = LINELENGTH(SloperBShoulderDtPt, SloperBShoulderPt)
            ' The shoulder point is turned about the apex by the dart angle. The left leg's end
            ' moves to where the neck-to-turned-shoulder line crosses the left leg, and the right
            ' end is then set to the same length.
            Call LinePt(SloperBShoulderDtPt, SloperBShoulderPt, LegLength, dAngle, NewBShldArm)
            ' find new intersect armhole point
            Call FindInt(SloperBNeckPt, NewBShldArm, SloperLeftDt, SloperBShoulderDtPt, SloperLeftDt)
            ' re-locate the point on the shoulder so they are the same length
            LegLength = LINELENGTH(SloperBShoulderDtPt, SloperLeftDt)
            Call Locate(SloperBShoulderDtPt, SloperRightDt, LegLength, SloperRightDt)

        End If

    End Sub

    Friend Sub CalcSloperSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim FBWaistTotalDarts As Double

        Dim FBWaistTotalDarts2 As Double

        Dim FWaistPercentage As Double
        Dim BWaistPercentage As Double
        Dim SWaistPercentage As Double


        ' Uses the same percentage split as the pants uptake, chosen by the sign of SsMove.
        Select Case giGarmentType
            Case 5
                FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)
            Case Else
                FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtShell.LowWaist + udtShell.WaistEase) / 2)
        End Select

        If udtShell.SsMove = 0 Then         ' Determines percentage of dart uptake
            FWaistPercentage = 0.3
            BWaistPercentage = 0.3
            SWaistPercentage = 0.4
        ElseIf udtShell.SsMove < 0 Then
            FWaistPercentage = 0.4
            BWaistPercentage = 0.2
            SWaistPercentage = 0.4
        ElseIf udtShell.SsMove > 0 Then
            FWaistPercentage = 0.2
            BWaistPercentage = 0.4
            SWaistPercentage = 0.4
        End If

        ' Darts uptake fix for small waists
        FDart = Math.Round(FBWaistTotalDarts * FWaistPercentage / udtShell.NumFWaistDarts, 3)
        ' Divides by the dart count itself, unlike the pants version. Example: total 5, no side
        ' move and two front darts give 0.75 each. Double division by a zero count gives an
        ' infinite or NaN value rather than an error.
        BDart = Math.Round(FBWaistTotalDarts * BWaistPercentage / udtShell.NumBWaistDarts, 3)
        SDart = Math.Round(FBWaistTotalDarts * SWaistPercentage / 2, 3)

    End Sub

    Friend Sub CalcSloperDressSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim FBWaistTotalDarts As Double

        FBWaistTotalDarts = ((udtMeas.HipCir + udtShell.HipEase) / 2) - ((udtMeas.WaistCir + udtShell.WaistEase) / 2)

        Dim FinalFrontWaist As Double
        Dim FinalBackWaist As Double

        Call GetWaist(FinalFrontWaist, FinalBackWaist)

        Dim ExpFinalFrontHip As Double
        Dim ExpFinalBackHip As Double

        Call GetHip(ExpFinalFrontHip, ExpFinalBackHip)

        FDart = (ExpFinalFrontHip - FinalFrontWaist) * 2 * 0.33 / udtShell.NumFWaistDarts
        BDart = (ExpFinalBackHip - FinalBackWaist) * 2 * 0.33 / udtShell.NumBWaistDarts
        SDart = (FBWaistTotalDarts * 0.34 / 2)

        ' Final values: each dart gets 33 percent of half hip minus half waist, divided by its
        ' count, and SDart gets 34 percent shared over two side seams. With a total of 5.5 and two
        ' darts, each dart is 0.9075.
        FDart = (FBWaistTotalDarts * 0.33) / udtShell.NumFWaistDarts
        BDart = (FBWaistTotalDarts * 0.33) / udtShell.NumBWaistDarts
        SDart = (FBWaistTotalDarts * 0.34 / 2)

    End Sub

    Friend Sub CalcSloperBackArmDepth(ByVal dSloperFSideseamLength As Double, ByRef BSideWaist As Point2d, ByRef ArmscyeTop As Point2d, ByRef BArmDepth As Point2d)

        ' Moves BArmDepth so that its distance from a fixed back waist point, BHip - 0.75 in from
        ' centre back at y = 0, equals the front side-seam length. When the side waist is at or to
        ' the right of the depth point, the depth point slides along its current direction from
        ' that waist point. Otherwise it is first turned about ArmscyeTop by half an angle found
        ' at BSideWaist. This overwrites P0, P1, dpP0 to dpP2, LegLength and dAngle.
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        ' P1 is the depth point's direction from the side waist turned by gdRAngle. The line
        ' through P1 and BSideWaist is intersected with the waist line y = 0.
        Call LinePt(BSideWaist, BArmDepth, LegLength, gdRAngle, P1)
        dpP0.X = BSideWaist.X
        dpP0.Y = 0
        dpP1.X = -gdBodyWidth
        dpP1.Y = 0
        Call FindInt(dpP0, dpP1, P1, BSideWaist, P0)

        ' If the intersection falls to the left of -gdBodyWidth, P1 is raised by 0.1 and the
        ' intersection is redone once.
        If P0.X < dpP1.X Then
            P1.Y = P1.Y + 0.1
            Call FindInt(dpP0, dpP1, P1, BSideWaist, P0)
        End If

        ' Half of the angle at BSideWaist between ArmscyeTop and that intersection is the turn
        ' applied in the second branch.
        dAngle = CalcAngle(ArmscyeTop, BSideWaist, P0)
        dAngle = dAngle / 2

        ' In both branches the final distance is exactly dSloperFSideseamLength from the fixed
        ' waist point, and only the direction differs.
        If BSideWaist.X >= BArmDepth.X Then

            dpP2.X = BArmDepth.X
            dpP2.Y = BArmDepth.Y
            P0.X = -(gdBodyWidth - (BHip - 0.75))
            P0.Y = 0
            Call Locate(P0, dpP2, dSloperFSideseamLength, BArmDepth)

        Else

            dpP2.X = BArmDepth.X
            dpP2.Y = BArmDepth.Y
            LegLength = LINELENGTH(ArmscyeTop, dpP2)
            Call LinePt(ArmscyeTop, dpP2, LegLength, -dAngle, BArmDepth)
            P0.X = -(gdBodyWidth - (BHip - 0.75))
            P0.Y = 0
            Call Locate(P0, BArmDepth, dSloperFSideseamLength, BArmDepth)

        End If

    End Sub

    Friend Sub SloperLeotardFront()
        Dim BodyChange As Double
        Dim Add1 As Double
        Dim Add2 As Double

        Dim FHip123 As Double
        Dim FThigh123 As Double
        Dim FPySawLine As Point2d
        Dim FSawLine As Point2d


        Dim ThighCir As Double
        Dim CrotchWidth As Double
        Dim Cf As Double
        Dim BChange As Double
        Dim BThigh123 As Double
        Dim FrontCwd As Double
        Dim BThigh As Double
        Dim FChange As Double
        Dim FThigh As Double
        Dim DartLeg1 As Double
        Dim DartLeg2 As Double
        Dim dist As Double

        Dim PotentialArmDepth As Point2d
        Dim BPotentialArmDepth As Point2d


        Try


            ' Draws a leotard front on layer 195 with no ease. The waist is at y = 0, the armhole
            ' depth is Cb x 0.44 above it less ArmDrop, and the leg opening and crotch lie below.
            ' Example: a crotch length of 26 gives Crotch 11.75 and ThighCir 4.875, so the side
            ' curve ends at y = -4.75 and the crotch line sits at -11.75. It then calls
            ' SloperLeotardBack.
            Call gActiveCAD.SetLayer(-1, 195)
            Call gActiveCAD.SetColor(-1, colSloper)

            Depth = udtMeas.Cb * 0.44                 ' trace line for underArmhole depth
            FChest = udtMeas.ChestCir / 4
            FWaist = udtMeas.WaistCir / 4
            FHip = udtMeas.HipCir / 4

            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            Crotch = udtMeas.CrotchLength / 2 - 1.25
            ThighCir = Crotch / 2 - 1

            CrotchWidth = udtShell.CrotchWidth / 2
            Cf = udtMeas.Cf
            Ff = udtMeas.Cf + 1.5 + udtShell.FNeckPoint                    ' height of front
            FSw = udtMeas.FWidth / 2                  ' shoulder width
            FShHt = Math.Sqrt(gdFSlope ^ 2 - FSw ^ 2)                   ' height of Fshoulder point
            RiseA = Ff - FShHt
            RiseB = udtMeas.ShLth ^ 2 - RiseA ^ 2
            FShRise = FSw - (Math.Sqrt(RiseB))

            Chest = FSw - 0.25
            FArmDepth.X = -FChest
            ' Measured up from the waist at y = 0, unlike the bodice front, which subtracts the
            ' depth from Cf.
            FArmDepth.Y = (udtMeas.Cb * 0.44) - udtShell.ArmDrop                          ' armhole scye depth with ease
            SloperFNeckPt.X = -FShRise
            SloperFNeckPt.Y = Ff
            SloperFShoulderPt.X = -FSw
            SloperFShoulderPt.Y = FShHt
            Call Locate(SloperFNeckPt, SloperFShoulderPt, udtShell.NeckWidth, SloperFNeckPt)
            CfAtNeck = udtMeas.Cf - udtShell.FNeckDepth

            'Draw front center
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = CfAtNeck
            Call AddLineBP(dpP0, dpP1)

            ' set xdata
            Call gActiveCAD.Last(LastEntity)
            ' The centre-front line is made current, selected, and tagged with extended data.
            Call gActiveCAD.SetCurrentEntity(LastEntity)
            ReturnVal = gActiveCAD.SetSelected(LastEntity, True)
            NtData = 1
            ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

            'Draw neck curve
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = (-0.25) + udtShell.FNeckWidth
            dpP1.Y = CfAtNeck
            ' The neck is a short straight line from centre front, then an arc rising by
            ' FNeckHeight to the neck point.
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = (-0.25) + udtShell.FNeckWidth
            dpP0.Y = CfAtNeck
            dpP1.X = (-0.5) + udtShell.FNeckWidth
            dpP1.Y = CfAtNeck + udtShell.FNeckHeight
            Call AddArcBP(dpP0, dpP1, SloperFNeckPt)

            ' MidChest is first placed half the shoulder-to-depth drop along the shoulder-to-neck
            ' line and turned by -gdRAngle about the shoulder. Its X is then set 0.125 toward
            ' centre front, so only the turned height is kept.
            Call Locate(SloperFShoulderPt, SloperFNeckPt, (SloperFShoulderPt.Y - FArmDepth.Y) / 2, MidChest)
            Call LinePt(SloperFShoulderPt, MidChest, (SloperFShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, MidChest)
            MidChest.X = SloperFShoulderPt.X + 0.125
            'draw center line to waist
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            Call AddLineBP(dpP0, FArmDepth)
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(dpP0, FSideWaist)

            ' Draw shoulder and armhole
            Call AddLineBP(SloperFNeckPt, SloperFShoulderPt)
            Call AddArcBP(SloperFShoulderPt, MidChest, FArmDepth)
            ' A single arc forms the leotard armhole, and its length goes to the same global the
            ' bodice uses.
            gdSloperFArmLength = LENGTHOFARC(SloperFShoulderPt, MidChest, FArmDepth)

            SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)

            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The side line runs from the armhole depth to a point 1 up from the side waist. An
            ' arc joins that point to the points LocatePtArc finds at 0.75 and 1 on the
            ' waist-to-leg curve, and that curve then continues to the leg opening.
            Call Locate(dpP1, FArmDepth, 1, PotentialArmDepth)
            Call AddLineBP(FArmDepth, PotentialArmDepth)
            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(ThighCir - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(ThighCir - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, BPotentialArmDepth)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(PotentialArmDepth, dpP0, BPotentialArmDepth)
            dpP1.X = -FHip
            dpP1.Y = -(ThighCir - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(ThighCir - 0.125)
            Call AddArcBP(BPotentialArmDepth, dpP1, dpP2)

            ' Draw leg opening
            dpP0.X = -FHip
            ' The leg opening curves from the hip side down to the crotch width at crotch depth.
            dpP0.Y = -(ThighCir - 0.125)
            dpP1.X = -CrotchWidth
            dpP1.Y = -Crotch + 0.25
            dpP2.X = -CrotchWidth
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)

            ' Second piece
            ' Draw center line to waist
            dpP0.X = 0
            ' The crotch section continues the centre-front line from the waist to crotch depth,
            ' then runs across half of the shell crotch width.
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -Crotch
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = -Crotch
            dpP1.X = -CrotchWidth
            dpP1.Y = -Crotch
            Call AddLineBP(dpP0, dpP1)

            Call SloperLeotardBack()

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    Friend Sub SloperLeotardBack()
        Dim ChestDiff As Double
        Dim BodyChange As Double
        Dim Add1 As Double
        Dim Add2 As Double

        Dim BHip123 As Double
        Dim BThigh123 As Double
        Dim BSawLine As Point2d
        Dim BPySawLine As Point2d

        Dim BChange As Double
        Dim BThigh As Double
        Dim FChange As Double
        Dim FThigh As Double
        Dim DartLeg1 As Double
        Dim DartLeg2 As Double
        Dim ThighCir As Double
        Dim CrotchWidth As Double
        Dim BladeLevel As Double
        Dim PotentialArmDepth As Point2d
        Dim BPotentialArmDepth As Point2d


        ' Back counterpart on layer 196, mirrored from x = -gdSloperBodyWidth. It lays the
        ' shoulder off at SloperFShLth from the front and finishes by shifting the layer by
        ' gdSloperXOffset.
        Call gActiveCAD.SetLayer(-1, 196)
        Call gActiveCAD.SetColor(-1, colSloper)

        Depth = udtMeas.Cb * 0.44                               ' drawing depth of backarmhole
        BChest = udtMeas.ChestCir / 4
        BWaist = udtMeas.WaistCir / 4
        BHip = udtMeas.HipCir / 4

        Crotch = udtMeas.CrotchLength / 2 - 1.25
        ThighCir = Crotch / 2 - 1
        CrotchWidth = udtShell.CrotchWidth / 2

        ' The back neck height is Cb plus 0.5 plus BNeckPoint; the neck point is then moved along
        ' the shoulder line as on the front.
        Fb = udtMeas.Cb + 0.5 + udtShell.BNeckPoint        ' height of back out neck
        Bsw = udtMeas.BWidth / 2                  ' half of the back body width
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2        ' back out neck point
        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2)   ' height of Back shoulder point
        Blade = Bsw - 0.5 + udtShell.BChestWidth
        BladeLevel = BShHt - 3.5 + udtShell.BChestLevel     ' drop the yoke tome top of shoulder
        BladeLevel2 = (BShHt - ((BShHt - Depth) * 0.7)) + udtShell.BChestLevel       ' Locate height of top of back yoke with the CBDrop

        BArmDepth.X = -(gdSloperBodyWidth - BChest)     ' sets the back armhole depth
        BArmDepth.Y = (udtMeas.Cb * 0.44) - udtShell.ArmDrop
        BSideWaist.X = -(gdSloperBodyWidth - BWaist)    ' left side waist point
        BSideWaist.Y = 0                                ' puts waist on the line
        SloperBNeckPt.X = -(gdSloperBodyWidth - (Neck - 0.25))     ' back out left
        SloperBNeckPt.Y = Fb
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)   ' locates back shoulder point for other calcs
        SloperBShoulderPt.Y = BShHt                   ' Length from back neck point to shoulder point

        ' back sloper
        Call Locate(SloperBNeckPt, SloperBShoulderPt, udtShell.NeckWidth, SloperBNeckPt)
        ' The back shoulder is given the front shoulder's length.
        Call Locate(SloperBNeckPt, SloperBShoulderPt, SloperFShLth, SloperBShoulderPt)

        ' leg opening points
        Call Locate(BSideWaist, BArmDepth, 1, PotentialArmDepth)
        dpP1.X = -(gdSloperBodyWidth - BHip)
        dpP1.Y = -(ThighCir - 0.5)
        dpP2.X = -(gdSloperBodyWidth - BHip)
        dpP2.Y = -(ThighCir - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, BPotentialArmDepth)
        Call Locate(SloperBShoulderPt, SloperBNeckPt, (SloperBShoulderPt.Y - BArmDepth.Y) / 2, MidChest)
        Call LinePt(SloperBShoulderPt, MidChest, (SloperBShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, MidChest)
        MidChest.X = SloperBShoulderPt.X - 0.125

        ' Draw back first piece
        ' Draw back center
        Cb = udtMeas.Cb - udtShell.BNeckDepth
        ' Type 14 starts the centre back on the centre line. Other types start it 1 toward the
        ' side at the waist and slope it to the centre line at the neck.
        If giGarmentType = 14 Then
            dpP0.X = -gdSloperBodyWidth
            dpP0.Y = 0
        Else
            dpP0.X = -(gdSloperBodyWidth - 1)
            dpP0.Y = 0
        End If
        dpP1.X = -gdSloperBodyWidth
        dpP1.Y = Cb
        Call AddLineBP(dpP0, dpP1)

        ' set xdata
        Call gActiveCAD.Last(LastEntity)
        Call gActiveCAD.SetCurrentEntity(LastEntity)
        ReturnVal = gActiveCAD.SetSelected(LastEntity, True)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

        ' Draw neck curve
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = Cb
        dpP1.X = (-(gdSloperBodyWidth - 0.5)) + udtShell.BNeckWidth
        dpP1.Y = Cb + udtShell.BNeckHeight

        Call AddLineBP(dpP0, dpP1)
        dpP0.X = (-(gdSloperBodyWidth - 0.5)) + udtShell.BNeckWidth
        dpP0.Y = Cb + udtShell.BNeckHeight
        dpP1.X = (-(gdSloperBodyWidth - 0.75)) + udtShell.BNeckWidth
        dpP1.Y = Cb + udtShell.BNeckHeight
        Call AddArcBP(dpP0, dpP1, SloperBNeckPt)

        ' Draw side line
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = BArmDepth.Y
        Call AddLineBP(dpP0, BArmDepth)
        dpP0.X = -(gdSloperBodyWidth - 1)
        dpP0.Y = BSideWaist.Y
        Call AddLineBP(dpP0, BSideWaist)

        ' Draw shoulder
        Call AddLineBP(SloperBNeckPt, SloperBShoulderPt)

        ' Draw armhole
        Call AddArcBP(SloperBShoulderPt, MidChest, BArmDepth)

        ' Stored in the same global as the bodice back, which SleeveSloper reads.
        gdSloperBArmLength = LENGTHOFARC(SloperBShoulderPt, MidChest, BArmDepth)

        ' Draw leg opening
        Call AddLineBP(BArmDepth, PotentialArmDepth)
        dpP1.X = -(gdSloperBodyWidth - BHip)
        dpP1.Y = -(ThighCir - 0.5)
        dpP2.X = -(gdSloperBodyWidth - BHip)
        dpP2.Y = -(ThighCir - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(PotentialArmDepth, dpP1, BPotentialArmDepth)
        dpP1.X = -(gdSloperBodyWidth - BHip)
        dpP1.Y = -(ThighCir - 0.5)
        dpP2.X = -(gdSloperBodyWidth - BHip)
        dpP2.Y = -(ThighCir - 0.125)
        Call AddArcBP(BPotentialArmDepth, dpP1, dpP2)

        ' crotch curve
        dpP0.X = -(gdSloperBodyWidth - BHip)
        ' Back crotch curve from the leg-opening end, first through points 2 and then 2.75 further
        ' toward centre back and lower, then on to the crotch width at crotch depth.
        dpP0.Y = -(ThighCir - 0.125)
        dpP1.X = -(gdSloperBodyWidth - (BHip - 2))
        dpP1.Y = -(ThighCir + 2)
        dpP2.X = -(gdSloperBodyWidth - (BHip - 2.75))
        dpP2.Y = -(ThighCir + 2.75)
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdSloperBodyWidth - (BHip - 2.75))
        dpP0.Y = -(ThighCir + 2.75)
        dpP1.X = -(gdSloperBodyWidth - CrotchWidth - 0.25)
        dpP1.Y = -(Crotch - 0.5)
        dpP2.X = -(gdSloperBodyWidth - CrotchWidth)
        dpP2.Y = -(Crotch - 0.25)
        dpP2.X = -(gdSloperBodyWidth - CrotchWidth)
        dpP2.Y = -Crotch
        Call AddArcBP(dpP0, dpP1, dpP2)

        ' Draw center line to waist
        If giGarmentType = 14 Then
            ' Below the waist, type 14 runs straight down the centre back. Other types continue 1
            ' along the slope from the offset waist point and curve onto the centre line at crotch
            ' depth.
            dpP0.X = -gdSloperBodyWidth
            dpP0.Y = 0
            dpP1.X = -gdSloperBodyWidth
            dpP1.Y = -Crotch
            Call AddLineBP(dpP0, dpP1)
        Else
            dpP0.X = -(gdSloperBodyWidth - 1)
            dpP0.Y = 0
            dpP1.X = -gdSloperBodyWidth
            dpP1.Y = -Crotch
            Call Locate(dpP0, dpP1, 1, P0)
            Call AddLineBP(dpP0, P0)
            dpP1.X = -gdSloperBodyWidth
            dpP1.Y = -(Crotch - 0.25)
            dpP2.X = -gdSloperBodyWidth
            dpP2.Y = -Crotch
            Call AddArcBP(P0, dpP1, dpP2)
        End If

        ' The crotch line runs from centre back across half of the shell crotch width.
        dpP0.X = -gdSloperBodyWidth
        dpP0.Y = -Crotch
        dpP1.X = -(gdSloperBodyWidth - (udtShell.CrotchWidth / 2))
        dpP1.Y = -Crotch
        Call AddLineBP(dpP0, dpP1)

        ' Separate pieces
        dpP0.X = gdSloperXOffset
        dpP0.Y = 0
        Call SeparatePieces(196, dpP0)


    End Sub

End Module
