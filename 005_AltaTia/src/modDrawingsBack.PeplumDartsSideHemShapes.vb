' Chooses which named back-view drawing symbols to place for peplum darts, side shape, jumpsuit
' side shape and hem shape, by reading the option codes in udtStyle (plus udtStyleText.UStyle and
' giGarmentType for hems). Every branch ends in the same step: write a name into the shared
' SymbolName and pass it with the point dpP0 to PlaceBackDrawingSymbolBP. A branch can make
' several such calls in sequence, each with its own name. The side-shape and hem routines first
' store GetDrawingLength() in the shared iLength and branch on its tiers 3 and 2, treating other
' values as the short tier or placing nothing. No routine returns a value, and option codes that
' match no Case add no symbols.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports CADEngineCameo
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Data.Common
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports DevExpress.Utils.Drawing.Helpers

Partial Module modDrawingsBack
    ''' <summary>
    ''' Passes the back princess-seam symbols for peplum styles, then handles waist pleats or torso
    ''' darts. BDarts codes other than 1 and 2 pass no princess symbol, but the pleat and dart step
    ''' below still runs.
    ''' </summary>
    Friend Sub GetPeplumBackDartsDrawing()

        Select Case udtStyle.BDarts
            Case 1  'Shoulder Welt Princess Back
                ' With a belted back only the upper princess symbol is passed. Without a belt,
                ' EmpirePrincess follows it, so an unbelted shoulder princess back makes two calls
                ' in that order.
                If udtStyle.BeltedBack = True Then
                    SymbolName = "ShoulderPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ShoulderPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpirePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 2  'Armscye Welt Princess
                ' Same belt rule as case 1, with the armscye symbol first in the pair.
                If udtStyle.BeltedBack = True Then
                    SymbolName = "ArmscyePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ArmscyePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpirePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

        End Select

        ' Waist pleats change only the single-dart case. With pleats and one torso dart, a belted
        ' back gets EmpireUpperWaistPleats1 and an unbelted back goes to GetBackTorsoDartsDrawing.
        ' Without pleats, a single dart adds nothing here.
        If udtStyle.BWaistPleats = True Then
            Select Case udtStyle.NumBTorsoDarts
                Case 1
                    If udtStyle.BeltedBack = True Then
                        SymbolName = "EmpireUpperWaistPleats1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        GetBackTorsoDartsDrawing(True, False)
                    End If
                Case 2, 3, 4
                    GetBackTorsoDartsDrawing(True, False)
            End Select
        Else
            ' Without pleats, only dart counts 2 to 4 reach GetBackTorsoDartsDrawing(True, False),
            ' exactly as with pleats. Counts of 0, 1 or above 4 add nothing beyond the princess
            ' step.
            Select Case udtStyle.NumBTorsoDarts
                Case 2, 3, 4
                    GetBackTorsoDartsDrawing(True, False)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the back side outline from an upper piece, a lower piece and, for the knee and long
    ''' tiers, extension symbols, chosen by WaistFit, SleeveStyle and HemlineSweep. WaistFit codes
    ''' other than 1 to 3 add nothing.
    ''' </summary>
    Friend Sub GetSideShapeBackDrawing()

        ' iLength is shared module state, so it is refreshed here before any tier test. Otherwise
        ' the tests would read whatever value it last held.
        iLength = GetDrawingLength()

        Select Case udtStyle.WaistFit
            Case 1, 2 'Semi-Fitted
                ' Semi-fitted styles place the upper side before the sweep is examined: sleeve
                ' codes 31 and 32 take the kimono variant, every other code the set-in one. So a
                ' semi-fitted style whose HemlineSweep is outside 1 to 3 still gets this upper
                ' piece, but no lower piece.
                Select Case udtStyle.SleeveStyle
                    Case 31, 32 'Kimono
                        SymbolName = "KimonoSemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Set In
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.HemlineSweep
                    ' A straight sweep always uses SemiFittedLowerSide, then adds extensions by
                    ' tier. iLength 2 adds StraightKnee, 3 adds StraightKnee and StraightLong, and
                    ' any other tier adds none.
                    Case 1  '1=Straight
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2  '2=Flared
                        ' For flared sweeps, the knee and long tiers reuse the plain
                        ' SemiFittedLowerSide plus flared extensions, while shorter tiers use the
                        ' single SemiFittedFlaredLowerSide. Example: set-in sleeve, flared,
                        ' iLength 2 passes SemiFittedUpperSide, SemiFittedLowerSide and
                        ' FlaredKnee, three calls.
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SemiFittedFlaredLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3  '3=Tapered
                        ' Tapered long puts a StraightKnee extension under TaperedLong. The knee
                        ' tier is the one semi-fitted branch whose base is FittedLowerSide rather
                        ' than SemiFittedLowerSide, paired with TaperedKnee. Shorter tiers get the
                        ' semi-fitted lower side alone.
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            Case 3 'Unfitted
                ' Unfitted styles choose the upper piece inside each sweep branch rather than once
                ' up front. So a HemlineSweep outside 1 to 3 adds no side symbol at all here.
                Select Case udtStyle.HemlineSweep
                    Case 1 '1=Straight
                        ' For a straight sweep, the upper piece follows the sleeve code and both
                        ' variants share UnfittedLowerSide. The knee and long extensions below
                        ' follow the same tier rule as the semi-fitted straight case.
                        Select Case udtStyle.SleeveStyle
                            Case 31, 32 'Kimono
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2 '2=Flared
                        ' For a flared sweep at tiers 3 and 2, the flared extensions are passed
                        ' before the upper and lower pieces. The upper piece is then
                        ' UnfittedUpperSide whatever the sleeve code. Shorter tiers use the
                        ' UnfittedFlared upper and lower pair instead.
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedFlaredUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedFlaredLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3 '3=Tapered
                        ' For a tapered sweep, the upper piece follows the sleeve code as in the
                        ' straight case, and the lower part then follows the tier.
                        Select Case udtStyle.SleeveStyle
                            Case 31, 32 'Kimono
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Long passes UnfittedLowerSide, StraightKnee and TaperedLong, and knee
                        ' passes UnfittedLowerSide and TaperedKnee. Any other tier uses the single
                        ' UnfittedTaperedLowerSide in place of the plain lower side. Example:
                        ' kimono sleeve, iLength 1 passes KimonoUnfittedUpperSide, then
                        ' UnfittedTaperedLowerSide.
                        Select Case iLength
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedTaperedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Jumpsuit back side shape: an optional waistline symbol chosen from ULength and WaistFit,
    ''' then the upper and lower side pieces. iLength is never read here, so no knee or long
    ''' extensions are added.
    ''' </summary>
    Friend Sub GetJumpsuitSideShapeBackDrawing()

        ' Only ULength 1 and 3 get a waistline symbol. In these waistline choices, Case Else
        ' treats every WaistFit other than 1 or 2 as unfitted, so a code such as 0 still gets
        ' UnfittedWaistline. The side-piece block below, however, acts only on 1, 2 and 3.
        Select Case udtStyle.ULength
            Case 1 'Contour Waistline
                Select Case udtStyle.WaistFit
                    Case 1, 2 '1,2=Semi-Fitted
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else '3=Unfitted
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3 'Empire Waistline
                ' This inner test on ULength is reached only when ULength is 3, so its Case 3
                ' always matches and the symbol depends on WaistFit alone.
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyle.WaistFit
                            Case 1, 2 '1,2 = Semi-Fitted
                                SymbolName = "SemiFittedEmpireWaist"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else   '3=Unfitted
                                SymbolName = "UnfittedEmpireWaist"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The upper piece follows the sleeve code (31 and 32 are kimono), then each fit adds a
        ' fixed lower piece. Example: WaistFit 3, a non-kimono sleeve code and ULength 1 pass
        ' UnfittedWaistline, UnfittedUpperSide and UnfittedLowerSide in that order.
        Select Case udtStyle.WaistFit
            Case 1, 2 'Fitted
                Select Case udtStyle.SleeveStyle
                    Case 31, 32 'Kimono
                        SymbolName = "KimonoSemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "SemiFittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 3 'Unfitted
                Select Case udtStyle.SleeveStyle
                    Case 31, 32 'Kimono
                        SymbolName = "KimonoUnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "UnfittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select
    End Sub

    ''' <summary>
    ''' Picks the back hem symbols from HemShape, then adds closure and CbBoxPleat extensions for
    ''' the shapes that have them. Every symbol here comes in three tiers chosen by iLength: 3, 2,
    ''' or anything else. HemShape codes other than 2, 5, 7, 8 and 9 fall to the sweep-based plain
    ''' hems at the end.
    ''' </summary>
    Friend Sub GetHemShapeBackDrawing()

        ' Refreshed here for the same reason as in GetSideShapeBackDrawing, since every branch
        ' below reads the tier.
        iLength = GetDrawingLength()

        Select Case udtStyle.HemShape

            Case 2   '2=Shirttail
                Select Case iLength
                    Case 3   'Long
                        SymbolName = "ShirtTailBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2   'Knee
                        SymbolName = "ShirtTailBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else   'Other Lengths
                        SymbolName = "ShirtTailBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The shirttail closure extension uses the same tier as the base hem. BClosure 1
                ' and 2 share the Zip symbols, 3 uses Sng and 4 uses BOverlap, and any other code
                ' adds no extension.
                Select Case udtStyle.BClosure
                    Case 1, 2   '1,2=1/2 Lapped or 3/4 Lapped
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ZipShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3   '3=Single
                        Select Case iLength
                            Case 3
                                SymbolName = "SngShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SngShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 4   '4=B Overlap
                        Select Case iLength
                            Case 3
                                SymbolName = "BOverlapShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BOverlapShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BOverlapShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The pleat extension does not depend on the closure, so a shirttail can get up to
                ' three symbols. Example: BClosure 3, CbBoxPleat True and iLength 1 pass
                ' ShirtTailBackShort, SngShirtTailExtShort and ShirtTailPleatExtShort in that
                ' order.
                If udtStyle.CbBoxPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "ShirtTailPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ShirtTailPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ShirtTailPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 7, 8 '7,8 = Y Flair and V Flair
                ' Codes 7 and 8 share one set of symbols whose names say front hem, passed through
                ' the same back placement routine. The pleat extension after them uses the same
                ' tiers.
                Select Case iLength
                    Case 3
                        SymbolName = "VFrontHemLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "VFrontHemKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "VFrontHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                If udtStyle.CbBoxPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "VHemPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "VHemPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "VHemPleatExt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 5 '5=Side Vent
                ' Side vents branch on FDarts, not BDarts: codes 1 and 2 select the princess
                ' variant of the vent hem, all others the plain one. No closure or pleat extension
                ' is added for this shape.
                Select Case udtStyle.FDarts
                    Case 1, 2
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemPrincessLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemPrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHemPrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 9 '9=High Low

                ' High-low passes the pleat extension before the base hem, unlike the shirttail
                ' and flair branches, where it comes after.
                If udtStyle.CbBoxPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "HighLowPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighLowPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HighLowPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The placket choice compares the style text rather than a numeric code, so it
                ' depends on UStyle holding exactly this string. Any other value, including an
                ' empty one, takes the HighLowBack symbols.
                If udtStyleText.UStyle = "Side Placket" Then '1=Center Front
                    Select Case iLength                   '2=Side Placket
                        Case 3
                            SymbolName = "SidePlacketHighLowLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SidePlacketHighLowKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SidePlacketHighLowShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Else
                    Select Case iLength
                        Case 3
                            SymbolName = "HighLowBackLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighLowBackKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HighLowBackShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' High-low closure extensions depend on garment type. A jumpsuit (giGarmentType 8)
                ' reads LClosure and adds the zip extension only for code 4. Other garments read
                ' BClosure, where 3 gives the Sng extension and 1 the zip one. Unlike the
                ' shirttail branch, BClosure 2 and 4 add no high-low extension.
                If giGarmentType = 8 Then   'Jumpsuit
                    If udtStyle.LClosure = 4 Then  'Back Zipper
                        Select Case iLength
                            Case 3
                                SymbolName = "HighLowZipExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HighLowZipExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HighLowZipExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Else
                    Select Case udtStyle.BClosure
                        Case 3   '3=Single Extended
                            Select Case iLength
                                Case 3
                                    SymbolName = "HighLowSngExtLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HighLowSngExtKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HighLowSngExtShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "HighLowZipExtLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HighLowZipExtKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HighLowZipExtShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

            Case Else
                ' Plain hems follow the sweep and tier. A tapered sweep at a short tier reuses
                ' StraightShortHem, and a HemlineSweep outside 1 to 3 places no hem symbol at all.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

End Module
