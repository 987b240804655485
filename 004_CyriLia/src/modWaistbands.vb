' Draws the flat pattern pieces for waistbands, stretch yokes, belt loops and a skirt fly-front
' marking into the active CAD drawing. Each piece routine follows the same sequence: select a
' layer and colour, draw outline lines and markings, add seam allowances when udtSetting.SeamAll
' is positive, place a name label, then pass an offset point to SeparatePieces. Every routine
' shares the module-level scratch points and the two end-extension values. WaistbandExtensions
' sets those extensions by reference from garment type, closure and style. ElasticWaistband calls
' ElasticBackWaistband partway through, so the back piece is drawn before the front piece is
' moved.
Option Strict Off
Option Explicit On

Imports CyriLia.modAAConvertXData
Imports CyriLia.modFunctionCalls
Imports CyriLia.modGlobals
Imports CyriLia.modLayerConstants
Imports CyriLia.modMarkings
Imports CyriLia.modStructures
Imports CyriLia.modText
Module modWaistbands
    ''' <summary>
    ''' Scratch points shared by every routine in the module. Each drawing step overwrites them.
    ''' Whatever dpP0 holds when a routine reaches SeparatePieces becomes that piece's offset, so a
    ''' routine that sets no offset passes on its label point.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' End extensions written by WaistbandExtensions through its ByRef parameters. FExtension
    ''' extends the band to the right of x = 0. BExtension extends it to the left of the far end.
    ''' Both keep their last values between calls unless something resets them.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    ''' <summary>
    ''' Receives the Boolean from gActiveCAD.Last each time a routine fetches the handle of the
    ''' entity just drawn.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Draws a plain rectangle on layer 135, DistOff long and twice the waistband width tall,
    ''' running leftward from x = 0. It takes no end extensions and draws no notches.
    ''' </summary>
    Friend Sub RibbingWaistband()

        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        ' Back length is scaled to 80 percent, and the sum is doubled to cover both halves.
        ' Example: front 8 and back 9 give (8 + 7.2) × 2 = 30.4.
        Dim DistOff As Double = (gdFWaistLength + gdBWaistLength * 0.8) * 2

        ' The four outline lines are left end, right end, bottom and top. This gives a closed
        ' rectangle for AddSeams to work from.
        dpP0.X = -DistOff
        dpP0.Y = 0
        dpP1.X = -DistOff
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -DistOff
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -DistOff
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Seam allowance is added only after the whole outline exists, and only when a positive
        ' seam width is set.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(135, colWaistband, False)
        End If

        ' The label sits 4 in from the left end and 1 below the top edge.
        dpP0.X = -(DistOff - 4)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 1
        gsPieceName = "Ribbing Waistband"
        Call DrawText(dpP0, 135)

        ' The offset for SeparatePieces depends on garment type. For any type other than 11, 6 or
        ' 8, dpP0 still holds the label point.
        Select Case giGarmentType
            Case 11
                dpP0.X = 0
                dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 2

            Case 6
                dpP0.X = 0
                dpP0.Y = gdSideseam + 7

            Case 8
                dpP0.X = 0
                dpP0.Y = 5

        End Select

        Call SeparatePieces(135, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the two-layer pant waistband on layer 135. Its span runs from x = FExtension on the
    ''' right to x = -(BExtension + 2 × (front + back)) on the left. Height is twice the waistband
    ''' width. Notches, centre lines and end lines are chosen by garment type and closure.
    ''' </summary>
    Friend Sub PantWaistband()
        ' 11/2/22
        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        ' The extensions must be set before any line is drawn, because every end coordinate below
        ' reads them.
        Call WaistbandExtensions(FExtension, BExtension)

        'bottom line
        dpP0.X = FExtension
        dpP0.Y = 0
        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Fetches the handle of the bottom line just drawn so SetDoNotCopyXData tags that entity
        ' alone. It must come directly after AddLineBP, before another entity becomes the last
        ' one.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        'top line
        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = FExtension
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)
        ' The marking line runs at exactly one waistband width, halfway up the doubled band,
        ' across the same span as the edges.
        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.Y = udtSetting.WaistbandWidth
        dpP1.X = FExtension
        dpP1.Y = udtSetting.WaistbandWidth
        Call DrawMarkings(dpP0, dpP1)

        ' Only garment types 1 and 6 add notches and ends. Other types get the top, bottom and
        ' middle lines, plus seams if set.
        Select Case giGarmentType
            Case 1
                'Notches for facing
                If udtStyle.LClosure = 1 Then
                    FExtension = 0
                    ' Quarter-inch notches mark the back lengths measured in from each end, on the
                    ' bottom edge. Example: front 8 and back 9 give a total of 34, so the notches
                    ' fall at -9 and -(34 - 9) = -25.
                    dpP0.X = -gdBWaistLength
                    dpP0.Y = 0
                    dpP1.X = -gdBWaistLength
                    dpP1.Y = 0.25
                    Call DrawNotch(dpP0, dpP1)
                    dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                    dpP0.Y = 0
                    dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                    dpP1.Y = 0.25
                    Call DrawNotch(dpP0, dpP1)
                    ' The side notch at -(front + back), -17 in the example, runs the full band
                    ' height rather than a quarter inch.
                    dpP0.X = -(gdFWaistLength + gdBWaistLength)
                    dpP0.Y = 0
                    dpP1.X = -(gdFWaistLength + gdBWaistLength)
                    dpP1.Y = udtSetting.WaistbandWidth * 2
                    Call DrawNotch(dpP0, dpP1)

                    'reinforced CF
                    dpP0.X = 0
                    dpP0.Y = udtSetting.WaistbandWidth * 2
                    dpP1.X = 0
                    dpP1.Y = 0
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = -0.125
                    dpP0.Y = udtSetting.WaistbandWidth + 0.25
                    Call DrawCBText(dpP0)
                    'CB at Back
                    dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                    dpP0.Y = 0
                    dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                    dpP1.Y = udtSetting.WaistbandWidth * 2
                    Call DrawCB(dpP0, dpP1)
                    dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                    dpP0.Y = 0
                    dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                    dpP1.Y = udtSetting.WaistbandWidth * 2
                    AddLineBP(dpP0, dpP1)


                End If

            Case 6
                Select Case udtStyle.LClosure
                    ' WaistbandExtensions gives closure 0 no extensions, so both end lines sit
                    ' exactly at 0 and -(full length).
                    Case 0
                        'Closure in the back only
                        'CB
                        'Notches
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        'CB at Back
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)


                    ' Closure 1 gets FExtension 0 and BExtension 2 from WaistbandExtensions. These
                    ' notches are measured by front length instead of back length, at -8 and -26
                    ' in the example.
                    Case 1
                        'Right Front lapped
                        'Notches for facing
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)

                        'CB
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        'Center Front Marking
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        Call DrawCF(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        Call DrawCFText(dpP0)

                        'CB at Front
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        'reinforced CB at back 
                        'CF 
                        'Notches for facing
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawCF(dpP0, dpP1)
                        ' The label is moved 0.125 to the right of the marking at the left end,
                        ' mirroring the -0.125 offset used at the right end.
                        dpP0.X = dpP0.X + 0.125
                        dpP0.Y = 0.125
                        Call DrawCFText(dpP0)


                        '=========================
                    Case 2

                        'Left front lapped 
                        'Notches for facing
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)

                        'CB
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        'Center Front Marking
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        Call DrawCF(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        Call DrawCFText(dpP0)

                        'CB at Back 
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                    ' Closure 3 takes FExtension 0 and BExtension 2. The cut end is at
                    ' -(BExtension + full length), and DrawCB marks the unextended centre back.
                    Case 3
                        'Closure in the back
                        'CB
                        'Notches
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        'CB at Back
                        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        'Reinforced Back
                        'CB
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = udtSetting.WaistbandWidth + 0.25
                        Call DrawCBText(dpP0)

                    ' Covers every closure value other than 0 to 3, including 4 and any unlisted
                    ' value. The centre-front marking here reaches SeamAll beyond both edges, out
                    ' to the seam line.
                    Case Else

                        'Back Lapped

                        'Center Front
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        Call DrawNotch(dpP0, dpP1)
                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawNotch(dpP0, dpP1)

                        'CB
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        'Center Front Marking
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = -udtSetting.SeamAll
                        Call DrawCF(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        Call DrawCFText(dpP0)

                        'CB at Back
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)


                End Select
        End Select

        ' Seams are added after all outline lines and before the label, matching the ribbing
        ' piece.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(135, colWaistband, False)
        End If

        dpP0.X = -4
        dpP0.Y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)

        ' Only garment type 1 with the "Fitting Pants" style sets an offset. For other styles of
        ' type 1, dpP0 still holds the label point (-4, WaistbandWidth).
        Select Case giGarmentType
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Fitting Pants"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 7
                End Select

            Case 6
                'Separate front from back for classic joggers
                dpP0.X = 0
                dpP0.Y = gdSideseam + 7

            Case 8


                ' Leotard offsets are derived from waist and finished length. Example: "Circle"
                ' with WaistCir 28 and FinLength 30 gives (28, -20). "Slash Waist" gives (43,
                ' -40), and "Handkerchief" gives (28, 10).
                Select Case udtStyleText.LStyle 'Leotard
                    Case "Circle"
                        dpP0.X = udtMeas.WaistCir
                        dpP0.Y = -(udtSetting.FinLength / 1.5)

                    Case "Slash Waist"
                        dpP0.X = udtMeas.WaistCir + 15
                        dpP0.Y = -(udtSetting.FinLength + 10)

                    Case "Handkerchief"
                        dpP0.X = udtMeas.WaistCir
                        dpP0.Y = udtSetting.FinLength / 3

                    Case Else
                        dpP0.X = 5
                        dpP0.Y = 3

                End Select

        End Select

        Call SeparatePieces(135, dpP0)


    End Sub
    ''' <summary>
    ''' Draws the front elastic waistband on layer 135. For garment type 6 in any style except
    ''' "Classic", it then hands off to ElasticBackWaistband for a separate back piece on layer 136.
    ''' </summary>
    Friend Sub ElasticWaistband()

        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        ' Sets the shared extensions. For garment type 11, WaistbandExtensions changes neither
        ' value, so FExtension keeps whatever an earlier routine left in it.
        Call WaistbandExtensions(FExtension, BExtension)

        Dim DistOff As Double
        Dim BandDepth As Double

        ' For type 11, the length is just the front waist length with a fixed depth of 2. For type
        ' 6, it is the full doubled circumference. For other types, DistOff and BandDepth stay 0.
        Select Case giGarmentType
            Case 11
                DistOff = gdFWaistLength
                BandDepth = 2

            Case 6
                DistOff = (gdFWaistLength + gdBWaistLength) * 2

        End Select

        Select Case giGarmentType
            Case 11

                dpP0.X = -DistOff
                dpP0.Y = 0
                dpP1.X = -DistOff
                dpP1.Y = BandDepth
                AddLineBP(dpP0, dpP1)

                ' The centre-front marking at x = 0 extends SeamAll above and below the band,
                ' while the cut edges end at FExtension.
                dpP0.X = 0
                dpP0.Y = BandDepth + udtSetting.SeamAll
                dpP1.X = 0
                dpP1.Y = -udtSetting.SeamAll
                Call DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = -DistOff
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = -DistOff
                dpP0.Y = BandDepth
                dpP1.X = FExtension
                dpP1.Y = BandDepth
                AddLineBP(dpP0, dpP1)

            Case 6

                ' Closures not listed here (1, 5 to 8, and others) draw no outline for type 6.
                ' Seams and the label still follow.
                Select Case udtStyle.LClosure
                    Case 0
                        'Closure in the back only
                        'CB
                        'Notches
                        dpP0.X = -DistOff
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -DistOff
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                    ' With closure 3, the marked centre back sits at -DistOff and the cut end
                    ' BExtension (2) beyond it. The right end line is drawn at x = 0.
                    Case 3
                        'Closure in the back
                        'CB
                        'Notches
                        dpP0.X = -DistOff
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1)

                        'CB at Back
                        dpP0.X = -(DistOff + BExtension)
                        dpP0.Y = 0
                        dpP1.X = -(DistOff + BExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        'CF
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        'CF at Back
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(DistOff + BExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        'CB
                        dpP0.X = -(DistOff + BExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                    ' Closure 4 gets FExtension 2 from WaistbandExtensions. Here that value is
                    ' added at the left end, -(DistOff + 2), rather than to the right of x = 0.
                    Case 4
                        'Closure in the front only
                        'CB
                        'Notches
                        dpP0.X = -DistOff
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        Call DrawCB(dpP0, dpP1)

                        'CF
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        'CF at Front
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(DistOff + FExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(DistOff + FExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(DistOff + FExtension)
                        dpP0.Y = 0
                        dpP1.X = -(DistOff + FExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                    ' Closure 2 gets FExtension 2, so the right end line sits 2 past the
                    ' centre-front marking. Closures 9 and 10 fall into WaistbandExtensions' Else
                    ' case with FExtension 0, so the end line lands on the marking.
                    Case 2, 9, 10

                        'Left front lapped 
                        'Notches for facing

                        'CB
                        dpP0.X = -DistOff
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        'Center Front Marking
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        Call DrawCF(dpP0, dpP1)

                        'CF at Front
                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -DistOff
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -DistOff
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                End Select

        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(135, colWaistband, False)
        End If

        ' The label is placed from DistOff. For type 11 with front 8, that is x = -4, one unit
        ' below the top at 2 × WaistbandWidth.
        dpP0.X = -(DistOff - 4)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 1
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 135)

        ' Only type 6 separates the piece. Non-"Classic" styles draw the back band first, and that
        ' call overwrites dpP0, FExtension and BExtension. dpP0 must therefore be set again after
        ' it, before SeparatePieces moves layer 135.
        Select Case giGarmentType
            Case 6
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 5 + 2
                        Call SeparatePieces(135, dpP0)

                    Case Else
                        Call ElasticBackWaistband()
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 5 + 2
                        Call SeparatePieces(135, dpP0)
                End Select


        End Select


    End Sub

    ''' <summary>
    ''' Draws the back elastic waistband on layer 136, sized by back waist length. With closure 3 it
    ''' gets an extension and a centre-back marking. Otherwise it is a plain rectangle.
    ''' </summary>
    Friend Sub ElasticBackWaistband()

        gActiveCAD.SetLayer(-1, 136)
        gActiveCAD.SetColor(-1, colBWaistband)

        ' Recomputes the extensions and overwrites the shared fields that the front piece was
        ' using.
        Call WaistbandExtensions(FExtension, BExtension)

        Select Case udtStyle.LClosure
            Case 3
                'BACK
                'Closure in the back
                'CB
                'Notches
                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                ' The centre-back marking runs SeamAll past both edges so it reaches the seam
                ' lines.
                dpP0.X = -gdBWaistLength
                dpP0.Y = -udtSetting.SeamAll
                dpP1.X = -gdBWaistLength
                dpP1.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                Call DrawCB(dpP0, dpP1)
                'CB at front
                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                'reinforced CB at back
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case Else

                ' The left end line is drawn only for garment type 6. For other types the
                ' rectangle is left open on that side.
                Select Case giGarmentType
                    Case 6

                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                End Select

                dpP0.X = -gdBWaistLength
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = -gdBWaistLength
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

        End Select

        dpP0.X = -(gdBWaistLength - 4)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 1
        gsPieceName = "Waistband"
        Call DrawText(dpP0, 136)

        ' Here seams are added after the label rather than before it.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(136, colBWaistband, False)
        End If

        ' Type 6 offsets the piece by the body width less 3. For other types, dpP0 still holds the
        ' label point.
        Select Case giGarmentType
            Case 6
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = gdSideseam + 5
        End Select
        Call SeparatePieces(136, dpP0)


    End Sub
    ''' <summary>
    ''' Writes end extensions into the caller's variables according to garment type, lower-body
    ''' closure and lower style. Garment types other than 1, 6 and 8 leave both values unchanged
    ''' unless the style is "Running Shorts".
    ''' </summary>
    Friend Sub WaistbandExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        'set the end extensions per
        'button width and waistband style
        Dim FacingDist As Double

        ' A button width of exactly 0.75 falls into the second test, so it gives 0.5. Anything
        ' below gives 0.25.
        If udtSetting.ButtonWidth < 0.75 Then
            FacingDist = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            FacingDist = 0.5
        End If

        ' Type 1 always extends the back by 2. For types 6 and 8, closure 0 gets no extension,
        ' closures 2 and 4 extend the front by 2, and every other closure extends the back by 2.
        Select Case giGarmentType
            Case 1
                FExtension = 0
                BExtension = 2
            Case 6, 8
                Select Case udtStyle.LClosure
                    Case 0  'back closure
                        FExtension = 0
                        BExtension = 0
                    Case 2, 4  'front closure
                        FExtension = 2
                        BExtension = 0
                    Case Else
                        FExtension = 0
                        BExtension = 2
                End Select

        End Select

        ' This check runs after the type table, so "Running Shorts" removes both extensions
        ' whatever the garment type or closure.
        Select Case udtStyleText.LStyle
            Case "Running Shorts"
                FExtension = 0
                BExtension = 0
        End Select

    End Sub
    ''' <summary>
    ''' Draws half of a stretch yoke on layer 135, to be cut on the fold. The rectangle is front +
    ''' back wide and twice the yoke depth tall. The left edge is a centre-front line flagged as a
    ''' mirror line instead of a cut edge.
    ''' </summary>
    Friend Sub StretchYokeFront()

        gActiveCAD.SetLayer(-1, 135)
        gActiveCAD.SetColor(-1, colWaistband)

        Dim DistOff As Double
        ' Half the waist circumference, because the piece is mirrored across the fold at -DistOff.
        DistOff = gdFWaistLength + gdBWaistLength

        ' Clears the shared front extension, which later routines may read.
        FExtension = 0

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -DistOff
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The fold line runs SeamAll past both edges, and it takes the place of a left outline
        ' line.
        dpP0.X = -DistOff
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -DistOff
        dpP1.Y = udtSetting.LYokeDepth * 2 + udtSetting.SeamAll
        Call DrawCF(dpP0, dpP1)

        ' The handle of the fold line is fetched immediately so that only this entity is tagged
        ' with mirror-line XData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        ' The place-on-fold text sits 0.25 inside the fold at mid height, drawn at the angle
        ' gdRAngle.
        dpP0.X = -(DistOff - 0.25)
        dpP0.Y = udtSetting.LYokeDepth
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = -DistOff
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(DistOff - 4)
        dpP0.Y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Stretch Yoke on fold from stretch fabric"
        Call DrawText(dpP0, 135)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(135, colWaistband, False)
        End If

        ' Types 6 and 8 set fixed offsets. For any other type, dpP0 still holds the label point.
        Select Case giGarmentType
            Case 6
                dpP0.X = 0
                dpP0.Y = gdSideseam + 7

            Case 8
                dpP0.X = 0
                dpP0.Y = 2

        End Select
        Call SeparatePieces(135, dpP0)


    End Sub
    ''' <summary>
    ''' Draws the back yoke on layer 136 as a closed rectangle, back waist length wide and twice the
    ''' yoke depth tall.
    ''' </summary>
    Friend Sub StretchYokeBack()

        gActiveCAD.SetLayer(-1, 136)
        gActiveCAD.SetColor(-1, colBWaistband)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -gdBWaistLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBWaistLength
        dpP0.Y = 0
        dpP1.X = -gdBWaistLength
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBWaistLength
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBWaistLength - 4)
        dpP0.Y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 136)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(136, colBWaistband, False)
        End If


        Select Case giGarmentType
            Case 6
                ' The offset is derived from hip circumference. Example: HipCir 40 and LYokeDepth
                ' 2 give x = -(10 + 4) = -14.
                dpP0.X = -(udtMeas.HipCir / 4 + udtSetting.LYokeDepth * 2)
                dpP0.Y = gdSideseam + 5

            ' Type 8 sets no offset, so the label point is what SeparatePieces receives.
            Case 8
        End Select

        Call SeparatePieces(136, dpP0)


    End Sub
    ''' <summary>
    ''' Draws one strip on layer 143 that is cut into seven belt loops. Marking lines divide the
    ''' strip into seven equal lengths.
    ''' </summary>
    Friend Sub BeltLoops()

        Dim LoopLen As Double = 0
        Dim LoopWidth As Double = 0
        Dim i As Integer
        Dim YOffset As Double
        Dim XOffset As Double

        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        'rectangle for 7 loops
        LoopWidth = 1 + udtSetting.SeamAll * 2
        ' Each loop is one waistband width plus 0.5 plus two seam allowances, and there are seven
        ' of them. Example: width 1.5 and SeamAll 0.5 give (1.5 + 0.5 + 1) × 7 = 21.
        LoopLen = (udtSetting.WaistbandWidth + 1 / 2 + udtSetting.SeamAll * 2) * 7

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LoopWidth
        AddLineBP(dpP0, dpP1)

        ' The handle of the first end line is fetched right after it is drawn, so only that line
        ' gets the do-not-copy XData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        dpP0.X = LoopLen
        dpP0.Y = 0
        dpP1.X = LoopLen
        dpP1.Y = LoopWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = LoopLen
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = LoopWidth
        dpP1.X = LoopLen
        dpP1.Y = LoopWidth
        AddLineBP(dpP0, dpP1)

        ' Both offsets start at one loop length and advance together. Only XOffset positions the
        ' markings.
        YOffset = LoopLen / 7
        XOffset = YOffset
        ' Six markings split the strip into seven pieces. In the example they fall at x = 3, 6, 9,
        ' 12, 15 and 18.
        For i = 0 To 5
            dpP0.X = XOffset
            dpP0.Y = LoopWidth
            dpP1.X = XOffset
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            YOffset = YOffset + LoopLen / 7
            XOffset = XOffset + LoopLen / 7
        Next

        dpP0.X = 1
        dpP0.Y = LoopWidth * 0.6
        gsPieceName = "Belt Loops"
        Call DrawText(dpP0, 143)

        ' Types 5 and 7 stack the strip above the side seam. Type 8 places it above the finished
        ' length. Other types pass on the label point (1, 0.6 × LoopWidth).
        Select Case giGarmentType
            Case 5, 7
                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                Select Case udtStyleText.LStyle
                    Case "Dojo Pants"
                        dpP0.Y = gdSideseam + 8
                    Case Else
                        dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 4 + 1
                End Select

            Case 8
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                dpP0.Y = udtSetting.FinLength + udtSetting.WaistbandWidth * 4 + 1

        End Select

        Call SeparatePieces(143, dpP0)


    End Sub

    ''' <summary>
    ''' Draws a cut-on fly-front outline on layer 108 from the given centre-front waist point. It
    ''' runs 1.5 across, down 6, then along an arc back to the centre front 7 below the start, where
    ''' a circle marking is placed.
    ''' </summary>
    Friend Sub SkirtCutOnFlyFront(ByVal CfWaistPt As Point2d)

        Dim MarkingLength As Double = 1.5
        Dim MarkingDepth As Double = 0

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        ' These assignments override the initial values, so the depth used is 7.
        MarkingLength = 1.5
        MarkingDepth = 7

        'draw from cf waist pt to left a distance of 1.5
        dpP1.X = CfWaistPt.X + MarkingLength
        dpP1.Y = CfWaistPt.Y
        Call AddLineBP(CfWaistPt, dpP1)

        'than draw down 7 and back over 1.5 - leave 1 extra for circle
        dpP0.X = CfWaistPt.X + MarkingLength
        dpP0.Y = CfWaistPt.Y
        dpP1.X = CfWaistPt.X + MarkingLength
        dpP1.Y = CfWaistPt.Y - (MarkingDepth - 1)
        Call AddLineBP(dpP0, dpP1)

        ' The arc runs from the bottom of the drop, through a point 0.25 off the centre front, to
        ' the centre front at full depth. In the example that is (11.5, 14) through (10.25, 13) to
        ' (10, 13).
        dpP0.X = CfWaistPt.X + MarkingLength
        dpP0.Y = CfWaistPt.Y - (MarkingDepth - 1)
        dpP1.X = CfWaistPt.X + 2 / 8
        dpP1.Y = CfWaistPt.Y - MarkingDepth
        dpP2.X = CfWaistPt.X
        dpP2.Y = CfWaistPt.Y - MarkingDepth
        Call AddArcBP(dpP0, dpP1, dpP2)
        ' The circle marking goes at the arc's end point on the centre front.
        Call CircleMarking(dpP2)


    End Sub

End Module
