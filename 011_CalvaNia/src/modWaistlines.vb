Option Strict Off
Option Explicit On
Imports System.Math
''' <summary>
''' Draws the flat waistband, fly, yoke, belt loop and tie pieces. Most pieces lie along the
''' negative x axis with x = 0 at the centre front end, and are twice the band width tall so they
''' fold on the middle line. All sizes come from the global measurements and settings.
''' </summary>
Module modWaistlines
    ''' <summary>
    ''' Scratch points shared by every routine in the module. Their values survive between steps and
    ''' between calls, so a step that sets only .y inherits .x from the step before.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Set by WaistbandExtensions or GetExtensions and then read by the drawing code. They persist
    ''' between calls, so a routine that skips the calculation reads the previous routine's values.
    ''' </summary>
    Private FExtension, BExtension As Double
    Private P0, P1, P2 As Point2d
    Private CfTopPt, SsTopPt, CbTopPt As Point2d
    Private SsMidPt, CfMidPt, CbMidPt As Point2d
    Private RDartMidPt, LDartMidPt, RDart2MidPt, LDart2MidPt As Point2d
    Private FMidPt, BMidPt, FMid2Pt, BMid2Pt As Point2d
    Private FFacingPt, BFacingPt As Point2d
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Straight folded waistband, 2 × (gdFWaistLength + gdBWaistLength) long. FExtension is added
    ''' to the right of x = 0 and BExtension past the left end, and the band is 2 × WaistbandWidth
    ''' tall with the fold at WaistbandWidth. For example, front 7 and back 8 give a band 30 long,
    ''' from x = 0 to x = -30.
    ''' </summary>
    Friend Sub PantWaistband()
        ' AddSeams and SeparatePieces below are passed layer 135 and colWaistband explicitly, so
        ' they must stay in step with the layer and colour set here.
        gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        '   calculate extensions for the waistband
        Call WaistbandExtensions(FExtension, BExtension)

        ' This must follow WaistbandExtensions, because the bottom and top lines are drawn with
        ' the extensions it returns.
        dpP0.x = FExtension : dpP0.y = 0
        dpP1.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        ' This must stay straight after AddLineBP so the handle is the waist line just drawn.
        ' Anything drawn in between would get the XData instead.
        bReturnVal = gActiveCAD.Last(glEHandle0)    '   Get the last entity.  This is to be placed on the waist
        Call SetDoNotCopyXData(glEHandle0)   '   make the seam on the waist unable to be copied
        dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = udtSetting.WaistbandWidth * 2
        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = udtSetting.WaistbandWidth
        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth
        ' The fold line is at mid height. Every edge here is 2 × WaistbandWidth tall so the band
        ' folds on this line.
        Call DrawMarkings(dpP0, dpP1)   '   add markings for the waistband seam
        Select Case giGarmentType
            Case 1  '   Pants
                FExtension = 0
                '   draw front waist
                dpP0.x = -gdBWaistLength : dpP0.y = 0
                dpP1.x = -gdBWaistLength : dpP1.y = 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                ' This notch mirrors the one at -gdBWaistLength about the middle notch at -(F +
                ' B). With front 7 and back 8, the notches fall at -8 and -22 and the middle at
                ' -15.
                dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.y = 0
                dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.y = 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                ' The middle notch runs the full height across the fold, unlike the 0.25 side
                ' notches.
                dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                dpP1.x = 0 : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                ' For pants both ends are centre back. This text labels the x = 0 end, DrawCB
                ' marks the x = -2(F + B) end, and BExtension (2 for pants) is added beyond that
                ' end.
                dpP0.x = -0.125 : dpP0.y = udtSetting.WaistbandWidth + 0.25
                Call DrawCBText(dpP0)
                dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                Call DrawCB(dpP0, dpP1)
                dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                dpP1.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
            ' Other garment types choose the layout by the closure text. A closure with no case
            ' below gets the front-waist layout of the last branch.
            Case Else
                '   draw waistband
                Select Case udtStyleText.LClosure  '   select waistband for this type of closure
                    Case "No Closure"    '  added for jumper dress
                        dpP0.x = -gdBWaistLength : dpP0.y = 0
                        dpP1.x = -gdBWaistLength : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1) '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            ' Only .y changes, so this diamond sits at the x of the notch drawn
                            ' just before, on the fold line.
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            ' Belt loop diamonds go at one half and one and a half back lengths on
                            ' the fold. With back 8 they fall at x = -4, -8 and -12.
                            dpP0.x = -gdBWaistLength / 2 : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -(gdBWaistLength + gdBWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            ' These mirror the first three diamonds about -(F + B). With front 7
                            ' and back 8 they fall at -26, -22 and -18.
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + gdBWaistLength / 2)) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        '----------------------------------------------------------------------------------------------------
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    ' Centre front is at both ends: x = 0 and x = -2(F + B) are marked CF, with
                    ' FExtension beyond the right end and BExtension beyond the left.
                    Case "Button Front", "Wrap Front"
                        '   draw front waist
                        dpP0.x = -gdFWaistLength : dpP0.y = 0
                        dpP1.x = -gdFWaistLength : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -gdFWaistLength / 2 : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -(gdFWaistLength + gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2)) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = -0.125 : dpP0.y = 0.125
                        Call DrawCFText(dpP0)
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        ' dpP0.x still holds -2(F + B) from the DrawCF call, so this text sits
                        ' 0.125 inside the left end.
                        dpP0.x = dpP0.x + 0.125 : dpP0.y = 0.125
                        Call DrawCFText(dpP0)
                    ' CF is marked only at x = 0, and the left end is a plain edge. For garment
                    ' types 6, 8 and 18, WaistbandExtensions gives these closures FExtension 2 and
                    ' BExtension 0.
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        '   draw front waist
                        dpP0.x = -gdFWaistLength : dpP0.y = 0
                        dpP1.x = -gdFWaistLength : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -gdFWaistLength / 2 : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -(gdFWaistLength + gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2)) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = -0.125 : dpP0.y = 0.125
                        Call DrawCFText(dpP0)
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    ' The notches use the back length here because the x = 0 end is centre back.
                    ' The left end gets DrawCB and is extended by BExtension, which is 2 for
                    ' garment types 6, 8 and 18.
                    Case "Back Zipper"
                        '   draw back waist
                        dpP0.x = -gdBWaistLength : dpP0.y = 0
                        dpP1.x = -gdBWaistLength : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -gdBWaistLength / 2 : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -(gdBWaistLength + gdBWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + gdBWaistLength / 2)) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = -0.125 : dpP0.y = udtSetting.WaistbandWidth + 0.25
                        Call DrawCBText(dpP0)
                    ' Any closure text not listed above lands here. For types 8, 18 and 6,
                    ' WaistbandExtensions sets no extension for such text, so they keep their
                    ' previous values.
                    Case Else
                        '   draw front waist
                        dpP0.x = -gdFWaistLength : dpP0.y = 0
                        dpP1.x = -gdFWaistLength : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -gdFWaistLength / 2 : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -(gdFWaistLength + gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.y = 0.25
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2)) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                        If udtStyle.BeltLoops Then  ' if the garment has belt loops
                            dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = udtSetting.WaistbandWidth
                            Call DrawDiamondMarking(dpP0)
                        End If
                        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        ' This CF line runs SeamAll past both long edges.
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.x = 0 : dpP1.y = -udtSetting.SeamAll
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = -0.125 : dpP0.y = 0.125
                        Call DrawCFText(dpP0)
                        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
                        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                End Select
        End Select
        '   add seams - pattern mirrored
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        dpP0.x = -4 : dpP0.y = udtSetting.WaistbandWidth
        ' The "Panier" upper style names the piece "Casing". Every other style names it
        ' "Waistband".
        Select Case udtStyleText.UStyle   '   check the uppper closure style
            Case "Panier"
                gsPieceName = "Casing"
            Case Else
                gsPieceName = "Waistband"
        End Select
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        ' Sets where SeparatePieces places the piece. A garment type with no case here, or pants
        ' with a UStyle other than 3 or 4, leaves dpP0 at the label point (-4, WaistbandWidth).
        Select Case giGarmentType
            Case 14 ' skirt
                Select Case udtStyleText.UStyle
                    Case "Drawers"
                        dpP0.x = 0 : dpP0.y = udtSetting.PantsFinLength + 15
                    Case "Panier"
                        dpP0.x = 10 : dpP0.y = 8
                    Case "17th Mantua"
                        dpP0.x = 0 : dpP0.y = -50
                    Case "18th Late Gown"
                        dpP0.x = 0 : dpP0.y = -35
                    Case "Half Bustle"
                        dpP0.x = 10 : dpP0.y = 10
                    Case "19th Late Gown", "Ruffled Petticoat", "Petticoat Bustle"
                        dpP0.x = 0 : dpP0.y = udtSetting.SkirtFinLength + 10
                    Case Else
                        dpP0.x = 0 : dpP0.y = -10
                End Select
            Case 1 ' pants
                Select Case udtStyle.UStyle
                    Case 3  '   tap pants
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 7
                    Case 4  '   Shorts
                        dpP0.x = 0 : dpP0.y = gdSideseam + 7
                End Select
            Case 6 ' Men
                Select Case (udtStyleText.LStyle)
                    Case "Tap Pants"
                        dpP0.x = 0 : dpP0.y = 15
                    Case Else   '   "Classic" and anything else
                        dpP0.x = 0 : dpP0.y = gdSideseam + 7
                End Select
            Case 20 ' Edwardian
                Select Case (udtStyleText.LStyle)
                    Case "Classic", "Circle", "Gathered", "Gored", "Panel"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 7
                    Case "Handkerchief"    '   skirt
                        dpP0.x = udtSetting.FinLength + 7 : dpP0.y = 6
                    Case Else
                        dpP0.x = 0 : dpP0.y = gdSideseam + 7
                End Select
            Case 8, 18
                Select Case (udtStyleText.LStyle)
                    Case "Stained Glass One"
                        dpP0.x = 10 : dpP0.y = udtSetting.FinLength + 14
                    Case "Hoop Skirt"    '   skirt
                        dpP0.x = 0 : dpP0.y = 7
                    Case "Handkerchief"    '   skirt
                        dpP0.x = udtSetting.FinLength : dpP0.y = 5
                    Case "Tiered", "Chevron", "Asymmetrical", "Yoked with Side Pleats", "Zig Zag Yoke"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 12
                    Case "Yoked"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 8
                    Case "Knife Pleats"
                        ' x = F + 3B; for example, front 7 and back 8 give 31.
                        dpP0.x = gdFWaistLength + gdBWaistLength * 3 : dpP0.y = udtSetting.FinLength + 7
                    Case Else
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 7
                End Select
            Case 4 ' Boy's
                dpP0.x = 0 : dpP0.y = -(udtSetting.FinLength + 6)
        End Select
        '   draws a diamond on the map for each cut piece.  It is used as a marker to cut out the fabric
        Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Half-length folded band: F + B long plus the extensions, with the front end rounded by an
    ''' arc instead of a straight edge.
    ''' </summary>
    Friend Sub CurvedWaistband()
        '-------------------------------------------------------------------------------'
        '   -- represents the foldine with ---------------- as it sits on the paper
        '   side seam is the line on the right side
        '   back is the line on the left side of the foldline the "--------..."
        '-------------------------------------------------------------------------------'
        gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        '   calculate extensions for the waistband
        Call WaistbandExtensions(FExtension, BExtension)

        ' This bottom line is the one that receives the do-not-copy XData below.
        dpP0.x = FExtension : dpP0.y = 0
        dpP1.x = -(BExtension + (gdFWaistLength + gdBWaistLength)) : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        bReturnVal = gActiveCAD.Last(glEHandle0)    '   Get the last entity.  This is to be placed on the waist
        Call SetDoNotCopyXData(glEHandle0)   '   make the seam on the waist unable to be copied
        dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength)) : dpP0.y = 0
        dpP1.x = -(BExtension + (gdFWaistLength + gdBWaistLength)) : dpP1.y = udtSetting.WaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -(BExtension + (gdFWaistLength + gdBWaistLength)) : dpP0.y = udtSetting.WaistbandWidth * 2
        ' The top edge stops 1 short of FExtension, where the rounding arc takes over.
        dpP1.x = FExtension - 1 : dpP1.y = udtSetting.WaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = FExtension : dpP0.y = 0
        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth
        ' The arc runs from the bottom corner through the fold point to the end of the top edge.
        ' With FExtension 2 and WaistbandWidth 1.25 it goes from (2, 0) through (2, 1.25) to (1,
        ' 2.5).
        dpP2.x = FExtension - 1 : dpP2.y = udtSetting.WaistbandWidth * 2
        Call AddArcBP(dpP0, dpP1, dpP2)
        '   add seams - pattern mirrored
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        dpP0.x = -4 : dpP0.y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        ' Types other than 6, 8, 18 and 4 leave dpP0 at the label point (-4, WaistbandWidth).
        Select Case giGarmentType
            Case 6 ' men or boys
                dpP0.x = 0 : dpP0.y = gdSideseam + 5
            Case 8, 18
                Select Case (udtStyleText.LStyle)
                    Case "Handkerchief"    '   skirt
                        dpP0.x = udtSetting.FinLength : dpP0.y = 5
                    Case "Tiered", "Chevron"    '   skirt
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 12
                    Case "Yoked"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 8
                    Case "Knife Pleats"
                        dpP0.x = 27 : dpP0.y = udtSetting.FinLength + 5
                    Case Else
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 5
                End Select
            Case 4
                dpP0.x = 0 : dpP0.y = -(udtSetting.FinLength + 6)
            Case Else

        End Select

        Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Curved band drawn as two arcs WaistbandWidth apart, not doubled for a fold. It spans 2(F +
    ''' B) plus both extensions.
    ''' </summary>
    Friend Sub ContouredWaistband()
        Dim CfPoint, CbPoint, BPt As Point2d

        gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        '   calculate extensions for the waistband
        Call WaistbandExtensions(FExtension, BExtension)

        ' When all three drops are positive, both ends are lifted to y = 1 over a middle point at
        ' y = 0. If any drop is zero or less, both ends go to y = -1 and the band bows the other
        ' way.
        If udtSetting.CfDrop > 0 And udtSetting.CbDrop > 0 And udtSetting.SsDrop > 0 Then
            CfPoint.x = FExtension : CfPoint.y = 1
            BPt.x = -(gdFWaistLength + gdBWaistLength) : BPt.y = 0
            CbPoint.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : CbPoint.y = 1
            Call AddArcBP(CfPoint, BPt, CbPoint)
            Call LocatePtArc(CfPoint, BPt, CbPoint, udtSetting.WaistbandWidth, P0)
            ' The front end uses -gdRAngle and the back end gdRAngle. P0 and P1 found here are
            ' also the ends of the top arc below.
            Call LinePt(CfPoint, P0, udtSetting.WaistbandWidth, -gdRAngle, P0)
            Call AddLineBP(CfPoint, P0)  '   draw a straight line from point to point
            Call LocatePtArc(CbPoint, BPt, CfPoint, udtSetting.WaistbandWidth, P1)
            Call LinePt(CbPoint, P1, udtSetting.WaistbandWidth, gdRAngle, P1)
            Call AddLineBP(CbPoint, P1)  '   draw a straight line from point to point
        Else
            CfPoint.x = FExtension : CfPoint.y = -1
            BPt.x = -(gdFWaistLength + gdBWaistLength) : BPt.y = 0
            CbPoint.x = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2) : CbPoint.y = -1
            Call AddArcBP(CfPoint, BPt, CbPoint)
            Call LocatePtArc(CfPoint, BPt, CbPoint, udtSetting.WaistbandWidth, P0)
            Call LinePt(CfPoint, P0, udtSetting.WaistbandWidth, -gdRAngle, P0)
            Call AddLineBP(CfPoint, P0)  '   draw a straight line from point to point
            Call LocatePtArc(CbPoint, BPt, CfPoint, udtSetting.WaistbandWidth, P1)
            Call LinePt(CbPoint, P1, udtSetting.WaistbandWidth, gdRAngle, P1)
            Call AddLineBP(CbPoint, P1)  '   draw a straight line from point to point
        End If

        ' The top arc passes WaistbandWidth above the middle of the bottom arc, so the band is one
        ' width tall there.
        P2.x = BPt.x : P2.y = udtSetting.WaistbandWidth
        Call AddArcBP(P0, P2, P1)
        ' The handle taken here is the top arc, since it is the last entity drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)    '   Get the last entity.  This is to be placed on the waist
        Call SetDoNotCopyXData(glEHandle0)   '   make the seam on the waist unable to be copied

        Select Case udtStyleText.LClosure  '   select waistband for this type of closure
            Case "No Closure"
                ' The arc starts at the extension end, so this distance adds FExtension to the
                ' front length.
                Call LocatePtArc(CfPoint, BPt, CbPoint, gdFWaistLength + FExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length

                Call LocatePtArc(CbPoint, BPt, CfPoint, gdBWaistLength, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
            Case "Button Front", "Wrap Front"
                Call LocatePtArc(CfPoint, BPt, CbPoint, gdFWaistLength + FExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length

                Call LocatePtArc(CbPoint, BPt, CfPoint, gdBWaistLength + BExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length

                dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                ' CfPoint is both the start and the result here, so from this call on it holds the
                ' centre front point on the arc, not the arc end.
                Call LocatePtArc(CfPoint, BPt, CbPoint, FExtension, CfPoint)
                dpP1.x = CfPoint.x : dpP1.y = CfPoint.y + 1
                Call DrawCF(CfPoint, dpP1)   '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = CfPoint.x : dpP0.y = CfPoint.y + 0.5
                Call DrawCFText(dpP0)

                ' In the same way, CbPoint now holds the centre back point instead of the arc end.
                Call LocatePtArc(CbPoint, BPt, CfPoint, BExtension, CbPoint)
                dpP1.x = CbPoint.x : dpP1.y = CbPoint.y + 1
                Call DrawCB(CbPoint, dpP1)
                dpP0.x = CbPoint.x : dpP0.y = CbPoint.y + 0.5
                Call DrawCFText(dpP0)
            Case "Front Zipper", "Zipper Fly", "Button Fly"
                Call LocatePtArc(CfPoint, BPt, CbPoint, gdFWaistLength + FExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                Call LocatePtArc(CbPoint, BPt, CfPoint, gdBWaistLength, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                Call LocatePtArc(CfPoint, BPt, CbPoint, FExtension, CfPoint)
                dpP1.x = CfPoint.x : dpP1.y = CfPoint.y + 1
                Call DrawCF(CfPoint, dpP1)   '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = CfPoint.x : dpP0.y = CfPoint.y + 0.5
                Call DrawCFText(dpP0)
            Case "Back Zipper"
                Call LocatePtArc(CfPoint, BPt, CbPoint, gdFWaistLength, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                Call LocatePtArc(CbPoint, BPt, CfPoint, gdBWaistLength + BExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
                dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                Call LocatePtArc(CbPoint, BPt, CfPoint, BExtension, CbPoint)
                dpP1.x = CbPoint.x : dpP1.y = CbPoint.y + 1
                Call DrawCB(CbPoint, dpP1)   '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = CbPoint.x : dpP0.y = CbPoint.y + 0.5
                Call DrawCBText(dpP0)
            Case "Side Zipper"
                Call LocatePtArc(CfPoint, BPt, CbPoint, gdBWaistLength + FExtension, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                Call LocatePtArc(CbPoint, BPt, CfPoint, gdFWaistLength, dpP0)
                dpP1.x = dpP0.x : dpP1.y = dpP0.y + 0.25
                Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
                dpP1.x = BPt.x : dpP1.y = udtSetting.WaistbandWidth
                Call DrawNotch(BPt, dpP1)  '   draws notches on the foldline to indicate the side seam length

                Call LocatePtArc(CfPoint, BPt, CbPoint, FExtension, CfPoint)
                dpP1.x = CfPoint.x : dpP1.y = CfPoint.y + 1
                Call DrawCF(CfPoint, dpP1)   '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = CfPoint.x : dpP0.y = CfPoint.y + 0.5
                ' Label text is passed through gsPieceName rather than as an argument, so it is
                ' set just before each text call. It is set back to "Waistband" below.
                gsPieceName = "Sideseam"
                Call DrawTextToAngle(dpP0, gdRAngle)
            ' Other closures get no notches or centre marks.
            Case Else
        End Select

        '   add seams - pattern mirrored
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        ' The label sits 0.5 right of the side point and 0.25 below the top arc's middle.
        dpP0.x = BPt.x + 0.5 : dpP0.y = udtSetting.WaistbandWidth - 0.25
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        ' Types other than 6, 8, 18 and 4 leave dpP0 at the label point.
        Select Case giGarmentType
            Case 6 ' men or boys
                dpP0.x = 0 : dpP0.y = gdSideseam + 5
            Case 8, 18
                Select Case (udtStyleText.LStyle)
                    Case "Stained Glass One"
                        dpP0.x = 10 : dpP0.y = udtSetting.FinLength + 14
                    Case "Handkerchief"    '   skirt
                        dpP0.x = udtSetting.FinLength : dpP0.y = 5
                    Case "Tiered", "Chevron", "Yoked with Side Pleats", "Zig Zag Yoke"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 12
                    Case "Yoked"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 8
                    Case "Knife Pleats"
                        dpP0.x = 27 : dpP0.y = udtSetting.FinLength + 5
                    Case Else
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 5
                End Select
            Case 4
                dpP0.x = 0 : dpP0.y = -(udtSetting.FinLength + 6)
            Case Else

        End Select

        Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
    End Sub

    ''' <summary>
    ''' Separate fly piece, 1.5 wide and dZipperLength tall below y = 0, with its lower outer corner
    ''' rounded.
    ''' </summary>
    Friend Sub FlyFront()
        ' PURPOSE: This draws the front lower closure pattern.
        ' PARAMETERS: None
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern
        Dim dFlyWidth As Double
        Dim dZipperLength As Double

        Call gActiveCAD.SetLayer(-1, 102)
        Call gActiveCAD.SetColor(-1, colUSFront)

        dFlyWidth = 1.5        '   width of the flyfront is 1 1/2"

        '   Set the fly length to be shorter that the pant front
        Select Case (udtStyleText.LStyle)
            Case "Classic Jeans"
                dZipperLength = 7
            Case "Hip Huggers"
                dZipperLength = 6
            Case Else
                dZipperLength = 8
        End Select
        '   Draws the pant flyfront 
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = -dFlyWidth : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        ' The outer edge stops 2 above the bottom, where the curve starts; with length 8 it ends
        ' at y = -6.
        dpP0.x = -dFlyWidth : dpP0.y = -(dZipperLength - 2)
        dpP1.x = -dFlyWidth : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = -dZipperLength
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        ' dpP0 still holds (0, -dZipperLength), so the circle marks the bottom of the zipper edge.
        Call CircleMarking(dpP0)
        dpP0.x = -dFlyWidth : dpP0.y = -(dZipperLength - 2)
        ' With length 8, the curve runs from the end of the outer edge through (-0.25, -7.9) to
        ' the bottom of the zipper edge at (0, -8).
        dpP1.x = -0.25 : dpP1.y = -(dZipperLength - 0.1)
        dpP2.x = 0 : dpP2.y = -dZipperLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.x = -dFlyWidth : dpP0.y = 0
        dpP1.x = -dFlyWidth : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = -dZipperLength
        dpP1.x = 0 : dpP1.y = -dZipperLength
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        ' This passes True, unlike every waistband piece in this module.
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
        ' if seams > 0 mirror with the seam
        Call FlipSelectedVertical(102)
        ' no seams mirror without
        dpP0.x = -1 : dpP0.y = -1   '   location of the text placement
        gsPieceName = "Fly"
        Call DrawText(dpP0, 102)    '   draws text in a CAD drawing in the assigned layer
        ' Other garment types leave dpP0 at the label point (-1, -1).
        Select Case giGarmentType
            Case 5, 6   '   men or boys
                dpP0.x = 4 : dpP0.y = gdSideseam   '   location of the text placement
            Case 8, 18  '   women
                dpP0.x = 4 : dpP0.y = udtSetting.FinLength
            Case Else
        End Select
        '   draws a diamond on the map for each cut piece.  It is used as a marker to cut out the fabric
        Call SeparatePieces(102, dpP0)   '  subroutine to separate the pieces
    End Sub
    ''' <summary>
    ''' Adds a cut-on fly on layer 108, to the positive x side of the centre front. It runs 1.5 out
    ''' from CfWaistPt at the waist, down to 1.5 above FMidHip, then curves back in to FMidHip. No
    ''' seams are added and no pieces are separated here.
    ''' </summary>
    Friend Sub CutOnFlyFront(CfWaistPt As Point2d, FMidHip As Point2d)
        ' PURPOSE: This draws the cut on flyfront pattern.
        ' PARAMETERS: CfWaistPt - Center Front punctuation at the waist
        '             FMidHip - Mid Hip punctuation on the Front Pattern
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern
        Dim dFlyWidth As Double

        Call gActiveCAD.SetLayer(-1, 108)
        Call gActiveCAD.SetColor(-1, colLFront)

        '---------------------------------------------------------------------------------------------------
        '''   cut on front fly
        '---------------------------------------------------------------------------------------------------
        dFlyWidth = 1.5        '   width of the flyfront is 1 1/2"
        '   draws the front fly for men or boys for cut on fly
        dpP1.x = CfWaistPt.x + dFlyWidth : dpP1.y = CfWaistPt.y
        Call AddLineBP(CfWaistPt, dpP1) '   draw a straight line from point to point
        dpP0.x = CfWaistPt.x + dFlyWidth : dpP0.y = CfWaistPt.y
        dpP1.x = FMidHip.x + dFlyWidth : dpP1.y = FMidHip.y + 1.5
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = FMidHip.x + dFlyWidth : dpP0.y = FMidHip.y + 1.5
        dpP1.x = FMidHip.x + dFlyWidth : dpP1.y = FMidHip.y + 1
        dpP1.x = FMidHip.x + 0.25 : dpP1.y = FMidHip.y
        Call AddArcBP(dpP0, dpP1, FMidHip)
    End Sub
    ''' <summary>
    ''' Cut-on fly drawn straight down a fixed zipper length of 7. With CF at (0, 0) it runs from
    ''' (1.5, 0) down to (1.5, -6), then curves through (0.25, -7) to (0, -7), where a circle marks
    ''' the zipper end.
    ''' </summary>
    Friend Sub SkirtCutOnFlyFront(CfWaistPt As Point2d)
        ' PURPOSE: This draws the skirt cut on flyfront pattern.
        ' PARAMETERS: CfWaistPt - Center Front punctuation at the waist
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern
        Dim dFlyWidth As Double
        Dim dZipperLength As Double

        Call gActiveCAD.SetLayer(-1, 108)
        Call gActiveCAD.SetColor(-1, colLFront)

        '---------------------------------------------------------------------------------------------------
        '''   cut on front fly
        '---------------------------------------------------------------------------------------------------
        dFlyWidth = 1.5        '   width of the flyfront is 1 1/2"
        dZipperLength = 7
        '   draws the front fly for men or boys for cut on fly
        dpP1.x = CfWaistPt.x + dFlyWidth : dpP1.y = CfWaistPt.y
        Call AddLineBP(CfWaistPt, dpP1) '   draw a straight line from point to point
        dpP0.x = CfWaistPt.x + dFlyWidth : dpP0.y = CfWaistPt.y
        dpP1.x = CfWaistPt.x + dFlyWidth : dpP1.y = CfWaistPt.y - (dZipperLength - 1)
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = CfWaistPt.x + dFlyWidth : dpP0.y = CfWaistPt.y - (dZipperLength - 1)
        dpP1.x = CfWaistPt.x + 0.25 : dpP1.y = CfWaistPt.y - dZipperLength
        dpP2.x = CfWaistPt.x : dpP2.y = CfWaistPt.y - dZipperLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call CircleMarking(dpP2)
    End Sub
    ''' <summary>
    ''' Elastic band whose length and width depend on garment type and LWaist. Types with no case in
    ''' the first Select (7 and any other) keep length and width at 0.
    ''' </summary>
    Friend Sub ElasticWaistband()
        ' PURPOSE: This draws the elastic waistband.
        ' PARAMETERS: None
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern
        Dim dWaistandLength, dWaistandWidth As Double

        Call gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        ' Only BExtension is cleared here. FExtension is not touched and keeps the value left in
        ' the module field by the last routine that set it.
        If udtStyle.LWaist = 7 Then  '   elastic waistband with no casing.  like for skirts
            BExtension = 0
        Else
            '   calculate extensions for the waistband
            Call WaistbandExtensions(FExtension, BExtension)
        End If

        dWaistandLength = 0
        dWaistandWidth = 0

        Select Case giGarmentType
            Case 5  ' boys pants
                ' Boys use only the front length and a fixed width of 2, not the WaistbandWidth
                ' setting.
                dWaistandLength = gdFWaistLength
                dWaistandWidth = 2
            Case 6  ' men
                Select Case udtStyle.LWaist
                    ' LWaist 4 or 7 makes the band the front length only. Any other value makes it
                    ' the full circumference 2(F + B), e.g. 30 for front 7 and back 8.
                    Case 4, 7  '   control with a button and buttonhole.  Shorts, Gym
                        dWaistandLength = gdFWaistLength
                    Case Else
                        dWaistandLength = (gdFWaistLength + gdBWaistLength) * 2
                End Select
            Case 8, 18, 20  ' women, servant
                Select Case udtStyle.LWaist
                    Case 4, 7  '   control with a button and buttonhole.  Shorts, Gym
                        dWaistandLength = gdFWaistLength
                    Case Else
                        dWaistandLength = (gdFWaistLength + gdBWaistLength) * 2
                End Select
            Case 7  ' baby
        End Select

        Select Case giGarmentType
            Case 5  ' boys
                dpP0.x = -dWaistandLength : dpP0.y = 0
                dpP1.x = -dWaistandLength : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = dWaistandWidth + udtSetting.SeamAll
                dpP1.x = 0 : dpP1.y = -udtSetting.SeamAll
                Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = FExtension : dpP0.y = 0
                dpP1.x = -dWaistandLength : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                dpP0.x = -dWaistandLength : dpP0.y = dWaistandWidth
                dpP1.x = FExtension : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
            Case 6  ' men
                ' This uses the numeric closure code, unlike the closure text used elsewhere. A
                ' value with no case here draws no outline for this piece.
                Select Case udtStyle.LClosure
                    Case 0
                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = FExtension : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -dWaistandLength : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    ' Code 4 puts centre back at -length, extended by BExtension past it; the x =
                    ' 0 end is a plain edge.
                    Case 4
                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = -(dWaistandLength + BExtension) : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + BExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + BExtension) : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + BExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    ' Code 5 is like code 4, except the left end is extended by FExtension.
                    Case 5
                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + FExtension) : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + FExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + FExtension) : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + FExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    Case 3, 9, 10
                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = FExtension : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -dWaistandLength : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                End Select
            Case 8, 18, 20  '   women, servant
                Select Case udtStyle.LClosure
                    Case 0

                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.x = 0 : dpP1.y = -udtSetting.SeamAll
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = FExtension : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -dWaistandLength : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    Case 4
                        dpP0.x = -(dWaistandLength + BExtension) : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + BExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.x = 0 : dpP1.y = -udtSetting.SeamAll
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        ' The handle is the CF line just drawn, which gets the mirror XData. This
                        ' must stay directly after DrawCF.
                        bReturnVal = gActiveCAD.Last(glEHandle0)    '  Gets the last line entity from the CAD system and sets the extendded XData to make it draw mirrored
                        Call SetMirrorLineXData(glEHandle0) ' Sets the extended XData to make the line entity mirror.
                        dpP0.x = 0 : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + BExtension) : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + BExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    Case 5
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + FExtension) : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + FExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -(dWaistandLength + FExtension) : dpP0.y = 0
                        dpP1.x = -(dWaistandLength + FExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                    Case Else
                        dpP0.x = -dWaistandLength : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = 0 : dpP1.y = 0
                        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        dpP0.x = FExtension : dpP0.y = 0
                        dpP1.x = -dWaistandLength : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = -dWaistandLength : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
                        dpP1.x = FExtension : dpP1.y = 0
                        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
                End Select
            Case 7  ' baby

        End Select

        '   add seams - pattern mirrored
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        ' The label goes 4 in from the left end and 1 below the top; with length 0 it falls at x =
        ' 4.
        dpP0.x = -(dWaistandLength - 4) : dpP0.y = udtSetting.WaistbandWidth * 2 - 1
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        ' Only types 6, 8, 18 and 20 separate the piece here; type 5 is drawn but not separated in
        ' this routine.
        Select Case giGarmentType
            Case 6  '   men
                Select Case (udtStyleText.LStyle)
                    Case "Pull On"
                        dpP0.x = 0 : dpP0.y = gdSideseam + 5 + 2
                        Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
                    Case "Culottes"
                        Select Case udtStyle.LWaist
                            ' For "Culottes", only LWaist 4 or 7 separates the piece and adds a
                            ' back band; other values do neither.
                            Case 4, 7
                                dpP0.x = 0 : dpP0.y = gdSideseam + 5
                                Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
                                Call ElasticBackWaistband()
                        End Select
                    Case Else
                        If udtStyleText.LDarts <> "Princess" Then
                            ' ElasticBackWaistband rewrites dpP0 and the extensions, so dpP0 is
                            ' set again after it.
                            Call ElasticBackWaistband()
                        End If
                        dpP0.x = 0 : dpP0.y = gdSideseam + 5 + 2
                        Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
                End Select
            Case 8, 18, 20  '   women, servant
                Select Case (udtStyleText.LStyle)
                    Case "Yoked"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 8
                    Case "Tiered", "Zig Zag Yoke"
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 12
                    Case Else
                        dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 5
                End Select
                ' The layer 135 piece is separated before ElasticBackWaistband switches to layer
                ' 136.
                Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
                Select Case (udtStyleText.LStyle)
                    Case "Classic", "Trouser Pleats", "Pleated", "Yoked", "A-Line", "Inset Hem", "Side Inset Panel", "Princess with Inset Panel", "Side Drape", "Gored", "Scarf Hem", "Front Inset Panel", "Double U Yoke", "Zig Zag Yoke", "Stained Glass Two", "Stepped Yoke", "Steeple", "Sunburst", "U Yoke with Pleat", "X Yoke", "Yoked Wrap Around"
                        Select Case udtStyle.LWaist
                            ' Full elastic (LWaist 3) gets no separate back band.
                            Case 3  '   full elasticized
                                ' Don't draw a extra waist on  7/03
                            Case Else
                                Call ElasticBackWaistband()
                        End Select
                    Case "Pull On"
                End Select
            Case 7  ' baby

        End Select

    End Sub
    ''' <summary>
    ''' Front band 2 × dFWaistLen long on layer 135 and side band dFSideWaistLen long on layer 101.
    ''' Both are 2 × WaistbandWidth tall, with no closure and no extensions.
    ''' </summary>
    Friend Sub SailorWaistband(dFWaistLen As Double, dFSideWaistLen As Double)
        Dim dWaistandWidth As Double
        '---------------------------------------------------------------------------------------------------
        '   draw front waistband
        '---------------------------------------------------------------------------------------------------
        Call gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        dWaistandWidth = udtSetting.WaistbandWidth * 2
        dpP0.x = -dFWaistLen * 2 : dpP0.y = 0
        dpP1.x = -dFWaistLen * 2 : dpP1.y = dWaistandWidth
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        ' The handle is the left end of the front band, the line just drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        dpP0.x = 0 : dpP0.y = dWaistandWidth
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = -dFWaistLen * 2 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = -dFWaistLen * 2 : dpP0.y = dWaistandWidth
        dpP1.x = 0 : dpP1.y = dWaistandWidth
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        ' no closure
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False) ' draws seam based on the seam allowance
        dpP0.x = -dFWaistLen * 1.5 : dpP0.y = dWaistandWidth - 1
        gsPieceName = "Front Waistband"
        Call DrawText(dpP0, 135)    '   draws text in a CAD drawing in the assigned layer
        '---------------------------------------------------------------------------------------------------
        '   draw side waistband
        '---------------------------------------------------------------------------------------------------
        Call gActiveCAD.SetLayer(-1, 101)          '   sets the layer
        Call gActiveCAD.SetColor(-1, colUCFront)   '   set the color of the layer
        dpP0.x = -dFSideWaistLen : dpP0.y = 0
        dpP1.x = -dFSideWaistLen : dpP1.y = dWaistandWidth
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = dWaistandWidth
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = -dFSideWaistLen : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = -dFSideWaistLen : dpP0.y = dWaistandWidth
        dpP1.x = 0 : dpP1.y = dWaistandWidth
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        ' no closure
        If udtSetting.SeamAll > 0 Then Call AddSeams(101, colUCFront, False)    '   subroutine to add seams to a layer
        dpP0.x = -(dFSideWaistLen - 3) : dpP0.y = dWaistandWidth - 1
        gsPieceName = "Side Waistband"
        Call DrawText(dpP0, 101)    '   draws text in a CAD drawing in the assigned layer
        ' Both pieces are separated only after both are drawn, the front at x = 2 and the side at
        ' x = -10.
        dpP0.x = 2 : dpP0.y = gdSideseam + 5
        Call SeparatePieces(135, dpP0)  '   separates the pieces with markings
        dpP0.x = -10 : dpP0.y = gdSideseam + 5
        Call SeparatePieces(101, dpP0)  '   separates the pieces with markings
        '<---end of sailorwaistband
    End Sub
    ''' <summary>
    ''' Back band on layer 136. Closure code 4 gives a half back with centre back at -gdBWaistLength
    ''' and BExtension past it. Any other code gives a full back of 2 × gdBWaistLength with no
    ''' centre mark.
    ''' </summary>
    Friend Sub SailorBackWaistband()
        Dim dWaistandWidth As Double
        '---------------------------------------------------------------------------------------------------
        '   draw back waistband
        '---------------------------------------------------------------------------------------------------
        Call gActiveCAD.SetLayer(-1, 136)
        Call gActiveCAD.SetColor(-1, colBWaistband)
        '   calculate extensions for the waistband
        Call WaistbandExtensions(FExtension, BExtension)
        dWaistandWidth = udtSetting.WaistbandWidth * 2
        Select Case udtStyle.LClosure
            Case 4  '   draw back waistbands
                dpP0.x = -(gdBWaistLength + BExtension) : dpP0.y = 0
                dpP1.x = -(gdBWaistLength + BExtension) : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetDoNotCopyXData(glEHandle0)
                dpP0.x = -gdBWaistLength : dpP0.y = 0
                dpP1.x = -gdBWaistLength : dpP1.y = dWaistandWidth
                Call DrawCB(dpP0, dpP1)
                dpP0.x = -(gdBWaistLength + BExtension) : dpP0.y = dWaistandWidth
                dpP1.x = 0 : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = 0
                dpP1.x = -(gdBWaistLength + BExtension) : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = dWaistandWidth
                dpP1.x = 0 : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point


            Case Else
                dpP0.x = -(gdBWaistLength * 2) : dpP0.y = 0
                dpP1.x = -(gdBWaistLength * 2) : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetDoNotCopyXData(glEHandle0)
                dpP0.x = -(gdBWaistLength * 2) : dpP0.y = dWaistandWidth
                dpP1.x = 0 : dpP1.y = dWaistandWidth
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = 0
                dpP1.x = -(gdBWaistLength * 2) : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = dWaistandWidth
                dpP1.x = 0 : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        End Select
        dpP0.x = -(gdBWaistLength - 4) : dpP0.y = dWaistandWidth - 1
        gsPieceName = "Back Waistband"
        Call DrawText(dpP0, 136)
        If udtSetting.SeamAll > 0 Then Call AddSeams(136, colBWaistband, False)
        ' The piece is placed at gdBodyWidth + 2 to the left, whatever the garment type.
        dpP0.x = -(gdBodyWidth + 2) : dpP0.y = gdSideseam + 5
        Call SeparatePieces(136, dpP0)
        '------------------<end of sailor waistband
    End Sub
    ''' <summary>
    ''' Back band on layer 136, also called from ElasticWaistband. It overwrites dpP0 and may
    ''' overwrite the module extensions.
    ''' </summary>
    Friend Sub ElasticBackWaistband()
        ' PURPOSE: This draws the back elastic waistband.
        ' PARAMETERS: None
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern

        Call gActiveCAD.SetLayer(-1, 136)      '   set layer name to back waistline
        Call gActiveCAD.SetColor(-1, colBWaistband)  '   setcolor to 150 -brown
        ' As in ElasticWaistband, LWaist 4 clears only BExtension. FExtension keeps its last
        ' module value.
        If udtStyle.LWaist = 4 Then
            BExtension = 0
        Else
            '   calculate extensions for the waistband
            Call WaistbandExtensions(FExtension, BExtension)
        End If
        Select Case udtStyle.LClosure
            Case 4  '   draw back waistbands
                dpP0.x = -(gdBWaistLength + BExtension) : dpP0.y = 0
                dpP1.x = -(gdBWaistLength + BExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = -gdBWaistLength : dpP0.y = -udtSetting.SeamAll
                dpP1.x = -gdBWaistLength : dpP1.y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                Call DrawCB(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                dpP0.x = -(gdBWaistLength + BExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
                dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = 0
                dpP1.x = -(gdBWaistLength + BExtension) : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                dpP1.x = 0 : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point


            Case Else
                ' Only types 6, 8 and 18 draw a left end line here. Any other type, including 20
                ' arriving from ElasticWaistband, draws none and sets no mirror XData.
                Select Case giGarmentType
                    Case 6  '   men
                        dpP0.x = -gdBWaistLength : dpP0.y = 0
                        dpP1.x = -gdBWaistLength : dpP1.y = udtSetting.WaistbandWidth * 2
                        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                    Case 8, 18 '  women
                        dpP0.x = -gdBWaistLength : dpP0.y = -udtSetting.SeamAll
                        dpP1.x = -gdBWaistLength : dpP1.y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        Call DrawCB(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
                        bReturnVal = gActiveCAD.Last(glEHandle0) ' Gets the last line entity from the CAD system and sets the extendded XData to make it draw mirrored
                        Call SetMirrorLineXData(glEHandle0)  ' Sets the extended XData to make the line entity mirror.
                End Select
                dpP0.x = -gdBWaistLength : dpP0.y = udtSetting.WaistbandWidth * 2
                dpP1.x = 0 : dpP1.y = udtSetting.WaistbandWidth * 2
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = 0
                dpP1.x = -gdBWaistLength : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
                dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
                dpP1.x = 0 : dpP1.y = 0
                Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        End Select

        dpP0.x = -(gdBWaistLength - 4) : dpP0.y = udtSetting.WaistbandWidth * 2 - 1
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 136)
        If udtSetting.SeamAll > 0 Then Call AddSeams(136, colBWaistband, False)    '   subroutine to add seams to a layer
        '   draws a diamond on the map for each cut piece.  It is used as a marker to cut out the fabric
        Select Case giGarmentType
            Case 6
                dpP0.x = -(gdBodyWidth - 3) : dpP0.y = gdSideseam + 5
            Case 8, 18
                Select Case (udtStyleText.LStyle)
                    Case "Yoked"
                        dpP0.x = -(gdBodyWidth - 3) : dpP0.y = udtSetting.FinLength + 8
                    Case "Tiered", "Zig Zag Yoke"
                        dpP0.x = -(gdBodyWidth - 3) : dpP0.y = udtSetting.FinLength + 12
                    Case Else
                        dpP0.x = -(gdBodyWidth - 3) : dpP0.y = udtSetting.FinLength + 5
                End Select
        End Select
        Call SeparatePieces(136, dpP0)
    End Sub
    ''' <summary>
    ''' Fills the two extensions that lengthen a band past its ends for the closure. The parameters
    ''' hide the module fields of the same names, and callers pass those fields, so the module
    ''' values change. When the garment type or closure text matches no case, neither value is
    ''' assigned and both keep what was passed in, which is whatever an earlier routine left there.
    ''' </summary>
    Friend Sub WaistbandExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim dStandWidth As Double
        ' if the button is small enough to use a actually button then set the waistband width to 1/4"
        If udtSetting.ButtonWidth < 0.75 Then dStandWidth = 0.25
        ' if the button is larger than 3/4" use a button and buttonhole on the waistband
        If udtSetting.ButtonWidth >= 0.75 Then dStandWidth = 0.5

        ' Pants always get BExtension 2 and no front extension.
        Select Case giGarmentType

            Case 1  ' pants
                FExtension = 0
                BExtension = 2
            Case 8, 18  ' women and servant
                '   select waistband for this type of closure
                Select Case udtStyleText.LClosure
                    Case "No Closure"    '  added for jumper dress
                        FExtension = 0 : BExtension = 0     '   reset extensions
                    Case "Button Front"
                        Select Case udtStyle.LWaist
                            Case 9  ' separate waistband and skirt
                                ' Each extension is half the button plus the stand. A 1" button
                                ' gives 0.5 + 0.5 = 1.0, and a 5/8" button gives 0.3125 + 0.25 =
                                ' 0.5625.
                                FExtension = udtSetting.ButtonWidth / 2 + dStandWidth
                                BExtension = udtSetting.ButtonWidth / 2 + dStandWidth
                            Case Else
                                FExtension = udtSetting.ButtonWidth / 2 + dStandWidth
                                BExtension = udtSetting.ButtonWidth / 2 + dStandWidth
                        End Select
                    Case "Wrap Front"
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Petal"
                                ' Each extension is twice its dart position; dart positions 3 and
                                ' 4 give 6 in front and 8 at the back.
                                FExtension = udtSetting.FDartPosition * 2
                                BExtension = udtSetting.BDartPosition * 2
                            Case Else
                                FExtension = udtSetting.FDartPosition * 2
                                BExtension = udtSetting.BDartPosition * 2
                        End Select
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        FExtension = 2 : BExtension = 0        '   extend the waistline so that a centered fly front zipper will fit
                    Case "Back Zipper"
                        FExtension = 0 : BExtension = 2        '   extend the waistline so that a centered fly front zipper will fit
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5 : BExtension = 0       ' extend the waistline so that a centered fly front zipper will fit
                End Select
            Case 6  ' Men
                Select Case udtStyleText.LClosure
                    Case "No Closure"
                        FExtension = 0 : BExtension = 0
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"   ' Site zipper is meant to have sewn in back by hand
                        FExtension = 2 : BExtension = 0       ' extend the waistline so that a centered fly front zipper will fit
                    Case "Back Zipper"
                        FExtension = 0 : BExtension = 2 ' can change this if there is a back opening
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5 : BExtension = 0
                End Select
            Case 4  ' boys
                ' Boys get the button extension in front only, with BExtension forced to 0.
                FExtension = udtSetting.ButtonWidth / 2 + dStandWidth : BExtension = 0
            Case 20  ' servant
                FExtension = 0 : BExtension = 0
            ' Nothing is assigned for these types, so both extensions keep their incoming values.
            Case Else
                ' baby
                ' drawers
        End Select
        '-------------------------------------------------------------------------------'
    End Sub
    ''' <summary>
    ''' Jacket band 2(F + B) long with FExtension added at both ends. The extensions come from
    ''' GetExtensions, not WaistbandExtensions.
    ''' </summary>
    Friend Sub JeansJacketWaistband()
        Call gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        '   calculate extensions for the waistband
        Call GetExtensions(FExtension, BExtension)
        ' UClosure 1 or 2 marks CF at both ends. Otherwise BClosure 3 labels the ends centre back
        ' and sets FExtension to BExtension. With neither, no centre marks are drawn.
        If udtStyle.UClosure = 1 Or udtStyle.UClosure = 2 Then  'For Jackets
            dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
            dpP1.x = 0 : dpP1.y = 0
            Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
            dpP0.x = -0.125 : dpP0.y = 0.125
            Call DrawCFText(dpP0)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
            dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
            Call DrawCF(dpP0, dpP1)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0.125
            Call DrawCFText(dpP0)
        ElseIf udtStyle.BClosure = 3 Then   '   fo rjackets button close on the back
            FExtension = BExtension
            dpP0.x = 0 : dpP0.y = udtSetting.WaistbandWidth * 2
            dpP1.x = 0 : dpP1.y = 0
            Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
            dpP0.x = -0.125 : dpP0.y = udtSetting.WaistbandWidth
            Call DrawCBText(dpP0)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
            dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.WaistbandWidth * 2
            Call DrawCF(dpP0, dpP1)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = udtSetting.WaistbandWidth
            Call DrawCBText(dpP0)
        End If

        dpP0.x = FExtension : dpP0.y = 0
        ' Both ends extend by FExtension; with front 7, back 8 and FExtension 1, the line runs
        ' from 1 to -31.
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP0.y = 0
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP1.y = udtSetting.WaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP0.y = udtSetting.WaistbandWidth * 2
        dpP1.x = 0 + FExtension : dpP1.y = udtSetting.WaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = FExtension : dpP0.y = udtSetting.WaistbandWidth * 2
        dpP1.x = FExtension : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        ' Side notches go at the front length from each end: -7 and -23 for front 7 and back 8.
        dpP0.x = -gdFWaistLength : dpP0.y = 0
        dpP1.x = -gdFWaistLength : dpP1.y = 0.25
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.y = 0
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.y = 0.25
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.WaistbandWidth * 2
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        dpP0.x = -4 : dpP0.y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)     '   draws text in a CAD drawing in the assigned layer
        dpP0.x = 0 : dpP0.y = -(8 + udtSetting.FinLength)
        Call SeparatePieces(135, dpP0)  '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Same layout as JeansJacketWaistband, but BeltWidth sets the height.
    ''' </summary>
    Friend Sub PeplumWaistband()
        Call gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        '   calculate extensions for the waistband
        Call GetExtensions(FExtension, BExtension)
        ' This runs before the closure checks. With UClosure 11 or 12 and BClosure 3, the ElseIf
        ' branch below sets FExtension back to BExtension.
        If udtStyle.UClosure = 12 Or udtStyle.UClosure = 11 Then FExtension = 0
        If udtStyle.UClosure = 1 Or udtStyle.UClosure = 2 Then  'For Jackets
            dpP0.x = 0 : dpP0.y = udtSetting.BeltWidth * 2
            dpP1.x = 0 : dpP1.y = 0
            Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
            dpP0.x = -0.125 : dpP0.y = 0.125
            Call DrawCFText(dpP0)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
            dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.BeltWidth * 2
            Call DrawCF(dpP0, dpP1)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0.125
            Call DrawCFText(dpP0)
        ElseIf udtStyle.BClosure = 3 Then   '   for kick pleat
            FExtension = BExtension
            dpP0.x = 0 : dpP0.y = udtSetting.BeltWidth * 2
            dpP1.x = 0 : dpP1.y = 0
            Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
            ' The CB text is placed KickPleatHeight above the bottom edge.
            dpP0.x = -0.125 : dpP0.y = udtSetting.KickPleatHeight
            Call DrawCBText(dpP0)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = 0
            dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.y = udtSetting.BeltWidth * 2
            Call DrawCF(dpP0, dpP1)
            dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = udtSetting.KickPleatHeight
            Call DrawCBText(dpP0)
        End If

        dpP0.x = FExtension : dpP0.y = 0
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP0.y = 0
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP1.y = udtSetting.BeltWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension) : dpP0.y = udtSetting.BeltWidth * 2
        dpP1.x = 0 + FExtension : dpP1.y = udtSetting.BeltWidth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = FExtension : dpP0.y = udtSetting.BeltWidth * 2
        dpP1.x = FExtension : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -gdFWaistLength : dpP0.y = 0
        dpP1.x = -gdFWaistLength : dpP1.y = 0.25
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.y = 0
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.y = 0.25
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = 0
        dpP1.x = -(gdFWaistLength + gdBWaistLength) : dpP1.y = udtSetting.BeltWidth * 2
        Call DrawNotch(dpP0, dpP1)  '   draws notches on the foldline to indicate the side seam length
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        dpP0.x = -4 : dpP0.y = udtSetting.BeltWidth
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)     '   draws text in a CAD drawing in the assigned layer
        dpP0.x = 0 : dpP0.y = -(3 + udtSetting.FinLength)
        Call SeparatePieces(135, dpP0)  '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Front stretch yoke cut on the fold: F + B long and 2 × LYokeDepth tall, with the fold at the
    ''' left end.
    ''' </summary>
    Friend Sub StretchYokeFront()
        Dim dWaistbandLength As Double
        Call gActiveCAD.SetLayer(-1, 135)              '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        dWaistbandLength = gdFWaistLength + gdBWaistLength : FExtension = 0
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = -dWaistbandLength : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -dWaistbandLength : dpP0.y = -udtSetting.SeamAll
        ' The fold line runs SeamAll past both edges, and the handle for its mirror XData is taken
        ' straight after DrawCF.
        dpP1.x = -dWaistbandLength : dpP1.y = udtSetting.LYokeDepth * 2 + udtSetting.SeamAll
        Call DrawCF(dpP0, dpP1) '   draw a line across the pattern at the beginning or end of the fold line
        bReturnVal = gActiveCAD.Last(glEHandle0)  ' Gets the last line entity from the CAD system and sets the extendded XData to make it draw mirrored
        Call SetMirrorLineXData(glEHandle0)   ' Sets the extended XData to make the line entity mirror.
        dpP0.x = -(dWaistbandLength - 0.25) : dpP0.y = udtSetting.LYokeDepth
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)
        dpP0.x = -dWaistbandLength : dpP0.y = udtSetting.LYokeDepth * 2
        dpP1.x = 0 : dpP1.y = udtSetting.LYokeDepth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = udtSetting.LYokeDepth * 2
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -(dWaistbandLength - 4) : dpP0.y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Stretch Yoke on fold from stretch fabric"
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer
        Select Case giGarmentType
            Case 6  '   men
                dpP0.x = 0 : dpP0.y = gdSideseam + 5
                Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
            Case 8, 18  '   women
                dpP0.x = 0 : dpP0.y = udtSetting.FinLength + 5
                Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
        End Select
    End Sub
    ''' <summary>
    ''' Back yoke as a plain rectangle, gdBWaistLength long and 2 × LYokeDepth tall.
    ''' </summary>
    Friend Sub StretchYokeBack()
        Call gActiveCAD.SetLayer(-1, 136)              '   set layer name to new 136
        Call gActiveCAD.SetColor(-1, colBWaistband)  '   setcolor to 150 -brown
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = -gdBWaistLength : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -gdBWaistLength : dpP0.y = 0
        dpP1.x = -gdBWaistLength : dpP1.y = udtSetting.LYokeDepth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -gdBWaistLength : dpP0.y = udtSetting.LYokeDepth * 2
        dpP1.x = 0 : dpP1.y = udtSetting.LYokeDepth * 2
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = udtSetting.LYokeDepth * 2
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = -(gdBWaistLength - 4) : dpP0.y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 136)     '   draws text in a CAD drawing in the assigned layer
        If udtSetting.SeamAll > 0 Then Call AddSeams(136, colBWaistband, False)    '   subroutine to add seams to a layer
        Select Case giGarmentType
            Case 6  '   men
                ' For men the piece is placed HipCir / 4 plus twice the yoke depth to the left.
                ' Types other than 6, 8 and 18 leave dpP0 at the label point.
                dpP0.x = -((udtMeas.HipCir / 4) + udtSetting.LYokeDepth * 2) : dpP0.y = gdSideseam + 5
            Case 8, 18    '   women
                '   draws a diamond on the map for each cut piece.  It is used as a marker to cut out the fabric
                dpP0.x = -(gdBodyWidth - 3) : dpP0.y = udtSetting.FinLength + 5
        End Select
        Call SeparatePieces(136, dpP0)  '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' One strip that holds seven belt loops laid end to end.
    ''' </summary>
    Friend Sub BeltLoops()
        Dim dLoopHeight, dLoopDepth As Double
        gActiveCAD.SetLayer(-1, 143)      '   set layer name to new 143
        gActiveCAD.SetColor(-1, colStraps)
        ' Depth is 1 plus a seam on each side; with SeamAll 0.5 it is 2.
        dLoopDepth = 1 + udtSetting.SeamAll * 2
        ' Each loop is band width + 0.5 + two seams, times seven loops. WaistbandWidth 1.25 and
        ' SeamAll 0.5 give 2.75 per loop and 19.25 in all.
        dLoopHeight = (udtSetting.WaistbandWidth + 0.5 + udtSetting.SeamAll * 2) * 7
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = 0 : dpP1.y = dLoopDepth
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        dpP0.x = dLoopHeight : dpP0.y = 0
        dpP1.x = dLoopHeight : dpP1.y = dLoopDepth
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = dLoopHeight : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = 0 : dpP0.y = dLoopDepth
        dpP1.x = dLoopHeight : dpP1.y = dLoopDepth
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        Dim dDistance As Double
        ' One loop length apart; with loops of 2.75, the markings fall at 2.75, 5.5 and so on up
        ' to 16.5.
        dDistance = dLoopHeight / 7
        Dim dLoc As Double
        dLoc = dDistance
        ' Six markings split the strip into seven loops; the strip ends are the outer edges.
        For iCtr = 0 To 5
            dpP0.x = dLoc : dpP0.y = dLoopDepth
            dpP1.x = dLoc : dpP1.y = 0
            Call DrawMarkings(dpP0, dpP1)            '   add markings for the waistband seam
            dLoc = dLoc + dDistance
        Next iCtr

        dpP0.x = 1 : dpP0.y = dLoopDepth * 0.6
        gsPieceName = "Belt Loops"
        Call DrawText(dpP0, 143)  '   draws text in a CAD drawing in the assigned layer
        ' Other types leave dpP0 at the label point (1, 0.6 × depth).
        Select Case giGarmentType
            Case 5, 6, 20  ' boys and men and servant
                Select Case (udtStyleText.LStyle)
                    Case "Dojo Pants"
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = gdSideseam + 8
                    Case Else
                        dpP0.x = -(gdFWaistLength + gdBWaistLength) : dpP0.y = gdSideseam + udtSetting.WaistbandWidth * 5
                End Select
            Case 8, 18  ' women
                dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.y = udtSetting.FinLength + udtSetting.WaistbandWidth * 5
        End Select
        Call SeparatePieces(143, dpP0)  '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Tie band waist + 20 long and 2 tall, with the fold at 1. dWaistbandWidth is fixed at 1, not
    ''' taken from the setting.
    ''' </summary>
    Friend Sub TieWaistband()
        Dim dWaistbandWidth As Double

        Dim iTie As Integer
        Dim W As Double
        dWaistbandWidth = 1 : iTie = 1
        gActiveCAD.SetLayer(-1, 136)      '   set layer name to new 136
        gActiveCAD.SetColor(-1, colBWaistband)  '   setcolor to 150 -brown
        '---------------------------
        W = udtMeas.WaistCir + 20
        ' iTie is an Integer, so W / 2 is rounded to a whole number with halves going to even.
        ' Waist 27 gives W 47, then 23.5, stored as 24; waist 29 gives W 49, then 24.5, stored as
        ' 24.
        iTie = W / 2
        '---------------------------

        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = W : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = iTie : dpP0.y = 0 ' defin first marking
        dpP1.x = iTie : dpP1.y = dWaistbandWidth * 2
        Call DrawMarkings(dpP0, dpP1)  ' draw first marking
        ' The circles sit a quarter waist either side of the middle marking, so they are half a
        ' waist apart. Waist 28 gives W 48, iTie 24 and circles at 17 and 31.
        dpP0.x = iTie + udtMeas.WaistCir / 4 : dpP0.y = 0
        Call CircleMarking(dpP0)
        dpP0.x = iTie - udtMeas.WaistCir / 4 : dpP0.y = 0
        Call CircleMarking(dpP0)
        dpP0.x = W : dpP0.y = dWaistbandWidth * 2
        dpP1.x = 0 : dpP1.y = dWaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point

        dpP0.x = iTie + udtMeas.WaistCir / 4 : dpP0.y = dWaistbandWidth * 2
        Call CircleMarking(dpP0)
        dpP0.x = iTie - udtMeas.WaistCir / 4 : dpP0.y = dWaistbandWidth * 2
        Call CircleMarking(dpP0)
        dpP0.x = W : dpP0.y = dWaistbandWidth
        dpP1.x = 0 : dpP1.y = dWaistbandWidth
        Call DrawMarkings(dpP0, dpP1)
        dpP0.x = 0 : dpP0.y = dWaistbandWidth * 2
        dpP1.x = 0 : dpP1.y = 0
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        dpP0.x = W : dpP0.y = 0
        dpP1.x = dpP0.x : dpP1.y = dWaistbandWidth * 2
        Call AddLineBP(dpP0, dpP1)   '   draw a straight line from point to point
        If udtSetting.SeamAll > 0 Then Call AddSeams(136, colBWaistband, False)
        dpP0.x = 4 : dpP0.y = dWaistbandWidth
        gsPieceName = "Tie Waistband"
        Call DrawText(dpP0, 136)
        Select Case (udtStyleText.LStyle)
            Case "Crinoline", "Panier"
                dpP0.x = -(udtMeas.WaistCir + 20) : dpP0.y = 10
            Case "17th Early Gown 2"
                dpP0.x = -W : dpP0.y = -(7 + udtSetting.FinLength)
            Case "17th Early Gown 1"
                dpP0.x = -W : dpP0.y = -15
            Case "Handkerchief"
                dpP0.x = 0 : dpP0.y = 4
            Case Else
                dpP0.x = -(udtMeas.WaistCir + 20) : dpP0.y = udtSetting.FinLength + 4
        End Select
        Call SeparatePieces(136, dpP0)   '   draws the separate pieces pieces with markings for each piece
    End Sub
    ''' <summary>
    ''' Casing band HipDepth tall and F + B long, with the fold at x = 0. The local P1 and P2 hide
    ''' the module fields of the same names.
    ''' </summary>
    Friend Sub SalwaarWaistband()
        Dim dWaistandLength As Double
        Dim BPt As Point2d = New Point2d
        Dim P2 As Point2d = New Point2d
        Dim P1 As Point2d = New Point2d
        Dim cfPt As Point2d = New Point2d

        Call gActiveCAD.SetLayer(-1, 135)      '   set layer name to new 135
        Call gActiveCAD.SetColor(-1, colWaistband)  '   setcolor to 150 -brown
        dWaistandLength = gdFWaistLength + gdBWaistLength : FExtension = 0

        BPt.x = 0 : BPt.y = udtSetting.HipDepth
        cfPt.x = 0 : cfPt.y = 0
        P2.x = -dWaistandLength : P2.y = udtSetting.HipDepth
        P1.x = -dWaistandLength : P1.y = 0

        Call DrawPantsFrontCasing(BPt, P2, P1)
        Call DrawCF(BPt, cfPt)
        Call DrawMarkings(BPt, P2)
        Call AddLineBP(cfPt, P1)
        Call AddLineBP(P2, P1)

        Call FilledCircleMarking(cfPt)
        ' A filled circle marks the centre front corner and a filled rectangle the far bottom
        ' corner.
        Call FilledRectangleMarking(P1)

        dpP0.x = -0.25 : dpP0.y = udtSetting.HipDepth / 2
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)
        dpP0.x = -(dWaistandLength - 4) : dpP0.y = udtSetting.HipDepth - 1
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)                '   draws text in a CAD drawing in the assigned layer
        '   add seams - pattern mirrored
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)    '   subroutine to add seams to a layer

        ' This runs after AddSeams and under the same SeamAll > 0 test.
        If udtSetting.SeamAll > 0 Then ' if there are seams
            Call DrawVerticalCenterSeams(cfPt, udtSetting.SeamAll, False, 1.0) 'adds the mirrored seams
        End If

        ' Only type 20 separates this piece here.
        Select Case giGarmentType
            Case 20  '   servant
                dpP0.x = 0 : dpP0.y = gdSideseam
                Call SeparatePieces(135, dpP0)   '   draws the separate pieces pieces with markings for each piece
        End Select
    End Sub
End Module
