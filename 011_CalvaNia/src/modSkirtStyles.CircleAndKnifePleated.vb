' Draws skirt pattern pieces into the active CAD drawing: a gathered straight back panel,
' full-circle skirts built from two half-arcs around one centre, and a knife-pleated quarter
' panel. Each routine reads the shared measurement, setting and style records and picks a layer
' and colour, through GetLayer or gActiveCAD.SetLayer and SetColor. It then computes its points
' into shared point variables such as dpP0, dpP1 and dpP2. These are reused for every segment, so
' each needed coordinate is set again before each drawing call. Afterwards it places the
' piece-name text, adds seam allowances and, in some cases, moves the piece to its separated
' position. Several routines also store computed quarter waist lengths in the shared
' gdFWaistLength and gdBWaistLength.
Option Strict Off
Option Explicit On

Imports System.Drawing

Partial Module modSkirtStyles

    ''' <summary>
    ''' Builds the back panel to the left of the origin, with centre back at x = -gdBodyWidth and
    ''' the hem at y = 0. Because the waist is gathered rather than darted, the side waist is moved
    ''' in so the waistline spans only the gathered quarter waist.
    ''' </summary>
    Friend Sub StraightGatheredSkirtBack()
        Dim dFullWaist As Double = 0

        Try

            'if the waist is being gathered, then even though no dart is being cut, the waist at 
            'the side seam still needs to be made smaller to incorporate this extra fullness

            Call GetLayer(iLayerNum, colLayerColor, eLayerTypes.Back)

            ' Multiplying the eased quarter waist by the gather factor gives the waist width
            ' measured from centre back. With waist 28, ease 1 and gathers 1.5, this is 1.5 * 29 /
            ' 4 = 10.875.
            dFullWaist = (udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase)) / 4

            CbWaistPt.X = -gdBodyWidth
            ' Style length 3 lifts the centre back waist by RaiseWaist above the finished length.
            If udtStyle.ULength = 3 Then
                CbWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
            Else
                CbWaistPt.Y = udtSetting.FinLength
            End If

            ' With gdBodyWidth 12 and dFullWaist 10.875, the side waist x is -(12 - 10.875) =
            ' -1.125, so the waistline runs 10.875 from centre back.
            BSideWaist.X = -(gdBodyWidth - dFullWaist)
            ' The side waist height is copied here, before the back waist style below shifts
            ' CbWaistPt.Y. A dropped or raised centre back therefore moves only the centre back
            ' end of the waistline.
            BSideWaist.Y = CbWaistPt.Y

            ' The hip point sits directly below the side waist, which keeps the side seam
            ' vertical. Its height comes from FinLength alone, so RaiseWaist does not move it.
            BSideHip.X = BSideWaist.X
            BSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

            Select Case udtStyle.BWaistStyle
                Case 2
                    CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth 'Dropped CB Waist

                Case 3
                    CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth 'Raised CB Waist
            End Select

            CbHem.X = CbWaistPt.X
            CbHem.Y = 0

            Select Case udtStyle.HemShape
                Case 7
                    ' Hem shape 7 moves the centre back hem point FrontHemDepth lower in y before
                    ' the hemline is calculated from it.
                    CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth 'Raise the CB hemline
            End Select

            ' The hemline helper receives the centre back hem and side hip along with BSideHem;
            ' the seam helper then works from the centre back waist and hem.
            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

            ' After the two helpers have run, the side hem x is forced back to the side waist x,
            ' so the side seam drawn below stays a straight vertical line.
            BSideHem.X = BSideWaist.X

            'draw the waistline, dart, and closure
            Select Case udtStyle.LWaist
                ' Waist styles 2, 3, 5 and 12 get a casing, except for garment types 3 and 16,
                ' which get only the straight waistline.
                Case 2, 3, 5, 12
                    'if it is a lowered hip then the darts bottoms if of the 1/2 new waistline
                    'draw waistband or casing depending upon if in abalone or not
                    If giGarmentType = 3 Or giGarmentType = 16 Then
                        Call AddLineBP(CbWaistPt, BSideWaist)
                    Else
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    End If

                Case Else
                    Call AddLineBP(CbWaistPt, BSideWaist)
            End Select

            ' With closure 21 or waist 15, the waist-to-hip stretch of the side is taken by the
            ' closure markings and button placket. The plain side seam then starts at the hip
            ' instead of the waist.
            If udtStyle.LClosure = 21 Or udtStyle.LWaist = 15 Then
                'draw all of the markings for the closure
                Call DrawMarkings(BSideWaist, BSideHip)

                'draw side seam HIp to Hemline
                Call AddLineBP(BSideHip, BSideHem)

                'draw the actual button placket
                Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
            Else
                'draw side seam from waistline to Hemline
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            'draw the CB hemline
            Select Case udtStyle.TrainStyle
                Case 1
                    ' Train style 1 cuts the train on with the back; every other value shapes the
                    ' hem through SkirtBackHemShapes.
                    Call CutOnTrainStraightBack(CbHem, BSideHem) 'Cut All in One Piece
                Case Else
                    Call SkirtBackHemShapes(CbHem, BSideHem)
            End Select

            'mark the back piece for the seam all
            If udtSetting.SeamAll > 0 Then
                ' Seam allowances are added only when SeamAll is positive.
                Call AddSeams(eGarmentPieces.Skirt_Back, colLBack, True)
            End If

            'display the styling on the screen
            dpP0.X = CbWaistPt.X + 4
            ' The label goes 4 units right of and 4 below the centre back waist, which places it
            ' inside the piece.
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Skirt Back"
            Call DrawText(dpP0, eGarmentPieces.Skirt_Back)

            ' The offset filled by GetSeparatePiecesBackOffset is handed straight to
            ' SeparatePieces to move the finished back piece.
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(eGarmentPieces.Skirt_Back, dpP0)
        Catch ex As Exception
            ' Any exception is reported through GeneralError, with this method's name taken by
            ' reflection.
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a one-piece gathered circle skirt. An inner half-arc matches half the gathered waist,
    ''' and an outer half-arc lies one skirt length further out; both are centred at (Center,
    ''' Center) and joined by straight centre lines. Unlike StraightGatheredSkirtBack, it has no
    ''' error handler.
    ''' </summary>
    Friend Sub GatheredCircleSkirt()
        Dim Center As Integer = 0
        Dim Radius As Double = 0
        Dim TotalBottomWidth As Double = 0
        Dim Radius2 As Double = 0

        Call GetLayer(iLayerNum, colLayerColor, eLayerTypes.Front)

        Call GetExtensions(FExtension, BExtension)

        ' Center is an Integer, so FinLength is rounded to a whole number here. The same value
        ' serves as both the x and the y of the circle centre.
        Center = udtSetting.FinLength

        ' Radius2 is the skirt length, the gap between the inner and outer arcs; style length 3
        ' adds RaiseWaist to it.
        Radius2 = udtSetting.FinLength
        Select Case udtStyle.ULength
            Case 3 'Empire
                Radius2 = udtSetting.FinLength + udtSetting.RaiseWaist

        End Select

        'gathered uses waist + ease distributed over its finished width
        TotalBottomWidth = (udtMeas.WaistCir + udtSetting.WaistEase) * udtSetting.SkirtGathers
        ' Dividing by 2π makes a full circle of this radius as long as TotalBottomWidth, and the
        ' half-arc drawn is half of that. For example, (28 + 1) * 2 = 58 gives Radius ≈ 9.23 and a
        ' half-arc about 29 long.
        Radius = TotalBottomWidth / 6.28318530717958

        'Draw Front Hemline
        dpP0.X = Center - Radius
        ' The inner arc passes through its left end, a lowest point one Radius below the centre,
        ' and its right end.
        dpP0.Y = Center
        dpP1.X = Center
        dpP1.Y = Center - Radius
        dpP2.X = Center + Radius
        dpP2.Y = Center

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Front Closure (Style)
        Select Case udtStyle.UClosure
            ' Closure 0 draws centre back on the left end and centre front on the right. Each runs
            ' the full skirt length from the inner arc to the outer arc.
            Case 0
                'User specified no closure at CF and CB: close front hemline with standard seam
                dpP0.X = Center - Radius
                dpP0.Y = Center
                dpP1.X = Center - Radius - Radius2
                dpP1.Y = Center
                Call DrawCB(dpP0, dpP1)

                dpP0.X = Center + Radius
                dpP0.Y = Center
                dpP1.X = Center + Radius + Radius2
                dpP1.Y = Center
                Call DrawCF(dpP0, dpP1)

            ' Closures 1 and 2 draw the left edge as a plain line. They add an FExtension-high
            ' rectangle above the centre front line, built from a top edge and two end lines.
            Case 1, 2
                'User specified a Lapped or Centered Zipper at CF or CB: close front hemline with lapped or centered seam
                dpP0.X = Center - Radius
                dpP0.Y = Center
                dpP1.X = Center - Radius - Radius2
                dpP1.Y = Center
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Center + Radius
                dpP0.Y = Center
                dpP1.X = Center + Radius + Radius2
                dpP1.Y = Center
                Call DrawCF(dpP0, dpP1)

                dpP0.X = Center + Radius
                dpP0.Y = Center + FExtension
                dpP1.X = Center + Radius + Radius2
                dpP1.Y = Center + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Center + Radius
                dpP0.Y = Center + FExtension
                dpP1.X = Center + Radius
                dpP1.Y = Center
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Center + Radius + Radius2
                dpP0.Y = Center + FExtension
                dpP1.X = Center + Radius + Radius2
                dpP1.Y = Center
                Call AddLineBP(dpP0, dpP1)

            ' Closure 3 draws both edges as plain lines. Any closure value not listed draws no
            ' straight edges, so the two arcs are left unjoined.
            Case 3 'It is a slit pant zipper
                dpP0.X = Center - Radius
                dpP0.Y = Center
                dpP1.X = Center - Radius - Radius2
                dpP1.Y = Center
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Center + Radius
                dpP0.Y = Center
                dpP1.X = Center + Radius + Radius2
                dpP1.Y = Center
                Call AddLineBP(dpP0, dpP1)
        End Select


        'Draw Back Hemline
        dpP0.X = Center - Radius - Radius2
        ' The outer arc uses radius Radius + Radius2 about the same centre, so its lowest point is
        ' Radius + Radius2 below the centre.
        dpP0.Y = Center
        dpP1.X = Center
        dpP1.Y = Center - Radius - Radius2
        dpP2.X = Center + Radius + Radius2
        dpP2.Y = Center

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Display Style text 
        dpP0.X = Center + 5
        dpP0.Y = Center - 10
        gsPieceName = "Skirt Front/Back"
        ' giBodySideXData is set before DrawStyleText, tagging this label as front/back.
        giBodySideXData = eMultibasePieces.Front_Back
        ' AddSeams below runs whatever the value of SeamAll; CircleSkirt, by contrast, checks
        ' SeamAll first.
        Call DrawStyleText(dpP0, eGarmentPieces.Skirt_Front)
        'mark the seam all lines and make this into a seam all piece if need be
        Call modMarkings.AddSeams(eGarmentPieces.Skirt_Front, colLFront, True)

    End Sub

    ''' <summary>
    ''' Draws a circle skirt with its inner arc centred at (0, Radius2). The radius is chosen from
    ''' the eased waist, eased hip, empire lengths or straight waist lengths, depending on garment
    ''' type, style length, waist style and style name.
    ''' </summary>
    Friend Sub CircleSkirt()
        ' Radius2 is declared Integer, so every skirt length stored in it is rounded to a whole
        ' number, even where no CInt is written.
        Dim Radius2 As Integer = 0
        Dim Radius As Double = 0
        Dim TotalBottomWidth As Double = 0
        Dim uClosure As Integer = 0
        Dim bClosure As Integer = 0

        gActiveCAD.SetLayer(-1, eGarmentPieces.Skirt_Front)
        gActiveCAD.SetColor(-1, colLFront)
        Call GetExtensions(FExtension, BExtension)

        ' Garment types 3 and 16 read both closures. Types 8 and 18 read only the lower closure,
        ' leaving bClosure 0 and the back edge plain, and type 20 reads the upper closure. Types
        ' 17, 19 and any others leave Radius, Radius2 and both closures at zero.
        Select Case giGarmentType
            Case 3, 16
                uClosure = udtStyle.UClosure
                bClosure = udtStyle.BClosure

                Select Case udtStyle.ULength
                    Case 1
                        'short
                        TotalBottomWidth = (gdFStWaistLen + gdBStWaistLen) * 2

                        ' (TotalBottomWidth / 2) / 2π * 2 equals TotalBottomWidth / 2π. Straight
                        ' waist lengths 7.5 and 7.5 give a width of 30 and Radius ≈ 4.77, a circle
                        ' 30 around.
                        Radius = (TotalBottomWidth / 2) / 6.28318530717958 * 2
                        ' In style lengths 1 and 2, a style name other than Yoked or Circle leaves
                        ' Radius2 at 0.
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                ' A yoked skirt is shortened by HipDepth less RaiseWaist.
                                ' FinLength 24, HipDepth 8 and RaiseWaist 1 give 24 - 7 = 17.
                                Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))
                            Case "Circle"
                                Radius2 = (udtSetting.FinLength)
                        End Select

                    Case 2
                        'long
                        Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))
                            Case "Circle"
                                Radius2 = udtSetting.FinLength
                        End Select

                    Case 3
                        'Empire
                        Radius = (gdEmpireFWaistLength + gdEmpireBWaistLength) * 2 / 6.28318530717958
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                ' A yoked empire skirt loses the whole HipDepth, while any other
                                ' style gains RaiseWaist.
                                Radius2 = CInt(udtSetting.FinLength - udtSetting.HipDepth)
                            Case Else
                                Radius2 = CInt(udtSetting.FinLength + udtSetting.RaiseWaist)
                        End Select

                    Case 4
                        'Point 4 - Asymmetric Hemline for 3/31/03
                        Select Case udtStyle.WaistFit
                            ' Waist fit 2 sizes the inner circle to the straight waist lengths;
                            ' any other fit sizes it to the eased hip.
                            Case 2
                                'close fitting at waist
                                Radius = (gdFStWaistLen + gdBStWaistLen) * 2 / 6.28318530717958

                            Case Else
                                'fitting to hip
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        End Select

                        Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))

                End Select

            Case 8, 18
                uClosure = udtStyle.LClosure

                Select Case udtStyleText.LStyle
                    Case "Circle"
                        Select Case udtStyle.LWaist
                            ' Waist styles 3 and 12 size the inner circle to the eased hip instead
                            ' of the waist. In every branch, both shared waist lengths are set to
                            ' a quarter of the circumference that was used.
                            Case 3, 12
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                gdBWaistLength = gdFWaistLength
                            Case Else
                                Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                gdBWaistLength = gdFWaistLength
                        End Select
                        Radius2 = udtSetting.FinLength

                    Case "Yoked"
                        Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        ' The yoke depth is taken off the finished length, since the yoke supplies
                        ' that part.
                        Radius2 = CInt(udtSetting.FinLength - udtSetting.LYokeDepth)
                End Select

            Case 20
                uClosure = udtStyle.UClosure

                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        'Asym Circle Skirt - need to use specific total width that is 'Asym'
                        TotalBottomWidth = (gdFStWaistLen + gdBStWaistLen) * 2

                        ' This reduces to TotalBottomWidth / 2π, the same sizing as style length 1
                        ' for types 3 and 16.
                        Radius = (TotalBottomWidth / 2) / 6.28318530717958 * 2

                    Case Else
                        Select Case udtStyle.LWaist
                            Case 3, 12, 15
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                gdBWaistLength = gdFWaistLength
                            Case Else
                                Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                gdBWaistLength = gdFWaistLength
                        End Select
                End Select

                Radius2 = (udtSetting.FinLength)

            Case 17
            Case 19

        End Select

        'Draw Front Hemline
        dpP0.X = -Radius
        ' The inner arc runs from -Radius to +Radius at height Radius2 and dips to Radius2 -
        ' Radius at x = 0.
        dpP0.Y = Radius2
        dpP1.X = 0
        dpP1.Y = Radius2 - Radius
        dpP2.X = Radius
        dpP2.Y = Radius2

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Back Closure (Style)
        Select Case bClosure
            ' Back closure 3 draws centre back along y = Radius2 on the left. A BExtension-high
            ' rectangle sits above it.
            Case 3 'It is a slit pant zipper
                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2
                Call DrawCB(dpP0, dpP1)

                dpP0.X = -Radius
                dpP0.Y = Radius2 + BExtension
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -Radius
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -(Radius + Radius2)
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)
        End Select

        'Front Button Closure
        Select Case uClosure
            ' Front closures 1, 2, 7 and 13 draw centre front on the right, with an
            ' FExtension-high rectangle above it.
            Case 1, 2, 7, 13
                'CF
                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2
                Call DrawCF(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2 + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius
                dpP1.Y = Radius2 + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius2 + Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

            ' Closure 8 makes the rectangle one unit taller than FExtension. It also draws a
            ' second centre front line along y = Radius2 + FExtension.
            Case 8
                'Point 5 - Dropped CF for 7/16/03

                'CF
                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2
                Call DrawCF(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2 + FExtension + 1
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius2 + Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

                'CF1
                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2 + FExtension
                Call DrawCF(dpP0, dpP1)

            Case Else
                Select Case udtStyle.LWaist
                    Case 15
                        '1/2 Seat value, would never make the pattern like it is less than 1/2 the Hip value (length)
                        Dim dTempLength As Double = (udtSetting.HipDepth - Radius)

                        'CF
                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2
                        dpP1.X = Radius + Radius2
                        dpP1.Y = Radius2
                        ' The stretch from the hip point to the outer arc is plain. The stretch
                        ' from the inner arc to the hip point becomes centre front, with a filled
                        ' rectangle marking at the hip point and an extension rectangle FExtension
                        ' + 1 high.
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2
                        dpP1.X = Radius
                        dpP1.Y = Radius2
                        Call DrawCF(dpP0, dpP1)
                        Call FilledRectangleMarking(dpP0)


                        dpP0.X = Radius
                        dpP0.Y = Radius2 + FExtension + 1
                        dpP1.X = Radius + (Radius + dTempLength)
                        dpP1.Y = Radius2 + FExtension + 1
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius
                        dpP0.Y = Radius2
                        dpP1.X = Radius
                        dpP1.Y = Radius2 + FExtension + 1
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2 + FExtension + 1
                        dpP1.X = Radius + (Radius + dTempLength)
                        dpP1.Y = Radius2
                        Call AddLineBP(dpP0, dpP1)

                    Case Else
                        'CF
                        dpP0.X = Radius
                        dpP0.Y = Radius2
                        ' With any other waist style, the whole right edge is one plain line.
                        dpP1.X = Radius + Radius2
                        dpP1.Y = Radius2
                        Call AddLineBP(dpP0, dpP1)

                End Select

        End Select

        'Back Hemline
        dpP0.X = -(Radius + Radius2)
        ' The outer arc has radius Radius + Radius2 about (0, Radius2), so its lowest point is
        ' Radius2 - (Radius + Radius2) = -Radius.
        dpP0.Y = Radius2
        dpP1.X = 0
        dpP1.Y = -Radius
        dpP2.X = Radius2 + Radius
        dpP2.Y = Radius2

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Display Style text 
        dpP0.X = 5
        ' The label goes 5 right of the centre axis and 10 below the arc centre's height.
        dpP0.Y = Radius2 - 10
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, eGarmentPieces.Skirt_Front)
        'mark the seam all lines and make this into a seam all piece if need be
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(eGarmentPieces.Skirt_Front, colLFront, True)
        End If

        Select Case giGarmentType
            ' Type 16 moves the piece by (-2 * Radius, -2 * Radius2). The Anarkali style of type
            ' 20 moves it by (-2 * Radius, -1.5 * Radius2).
            Case 16
                'move the pattern to its resting place
                dpP0.X = -(Radius * 2)
                dpP0.Y = -(Radius2 * 2)
                Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)

            Case 20
                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        dpP0.X = -(Radius * 2)
                        dpP0.Y = -(Radius2 * 1.5)
                        Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)
                End Select
        End Select

        ' The yoked move runs after the type-based move above. A yoked piece of type 16 therefore
        ' goes through SeparatePieces twice.
        Select Case udtStyleText.LStyle
            Case "Yoked"
                'move the pattern to its resting place
                Call GetSeparatePiecesFrontOffset(dpP0)
                Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws one rectangular knife-pleated panel, as wide as the quarter hip plus a pleat width per
    ''' pleat slot. The fold lines run straight up from the hem and then angle at the waist, so that
    ''' their spread takes in the difference between the quarter hip and the quarter waist.
    ''' </summary>
    Friend Sub KnifePleatedSkirt()
        Dim dPleatSpacing As Double = 0
        Dim iKnifePleatCount As Integer
        Dim dPleatWidth As Double = 0
        Dim dPleatLeg As Double = 0
        Dim iPleat As Integer
        Dim dKPleatShift As Double = 0
        Dim FWaistMinusFHip As Double = 0
        Dim dSidePanel As Double = 0
        Dim dHemDropAtSeamAxis As Double = 0
        Dim T As Point2d
        Dim dFinLen As Double = 0

        gActiveCAD.SetLayer(-1, eGarmentPieces.Skirt_Front)
        gActiveCAD.SetColor(-1, colLFront)

        Select Case giGarmentType
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 3
                        ' Empire uses half the sum of both empire waist lengths instead of a quarter
                        ' circumference, and lengthens the piece by RaiseWaist.
                        FWaist = (gdEmpireFWaistLength + gdEmpireBWaistLength) / 2
                        dFinLen = udtSetting.FinLength + udtSetting.RaiseWaist
                    Case Else
                        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                        dFinLen = udtSetting.FinLength
                End Select
            Case Else
                FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                dFinLen = udtSetting.FinLength

        End Select

        ' FHip and FWaist are shared module-level values that this routine assigns.
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        ' The value held is the quarter hip minus the quarter waist.
        FWaistMinusFHip = FHip - FWaist
        'rounds the number of pleats per quarter
        iKnifePleatCount = CInt((udtStyle.NumPleats / 4) - 1)
        dPleatWidth = udtSetting.PleatWidth
        dPleatSpacing = FHip / iKnifePleatCount
        ' This fixed 4.5 is the length of the angled part of each fold line below the waist. The
        ' straight part runs from the hem up to 4.5 below the waist.
        dPleatLeg = 4.5

        ' Each fold line's waist end shifts by this amount. With two edge legs and two legs per
        ' interior pleat there are (count + 1) * 2 shifts, totalling FHip - FWaist. FHip 10,
        ' FWaist 7.5 and count 3 give 2.5 / 8 = 0.3125, and 8 * 0.3125 = 2.5.
        dHemDropAtSeamAxis = FWaistMinusFHip / ((iKnifePleatCount + 1) * 2)
        ' FHip 10, PleatWidth 2 and count 3 give a panel 10 + 4 * 2 = 18 wide.
        dSidePanel = FHip + ((iKnifePleatCount + 1) * dPleatWidth)

        ' Front and back both take the same quarter waist.
        gdFWaistLength = FWaist
        gdBWaistLength = FWaist

        'Draw Left Side Seam and set xdata
        dpP0.X = 0
        dpP0.Y = dFinLen
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' The handle of the line just added goes into glEHandle0, so the copy-count xdata attaches
        ' to that line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetNumCopiesXData(glEHandle0, 3)

        FSideHip.X = 0
        FSideHip.Y = dFinLen - udtSetting.HipDepth
        ' The hip marking sits on the left edge, HipDepth below the waist.
        Call RectangleMarking(FSideHip)

        'Draw Waistline
        dpP0.X = 0
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel
        dpP1.Y = dFinLen
        Call AddLineBP(dpP0, dpP1)

        'Draw Side Seam
        dpP0.X = dSidePanel
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        'Draw hemline
        dpP0.X = dSidePanel
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        'Draw waistline pleat setup
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = dFinLen - dPleatLeg
        Call DrawDartLeg(dpP0, dpP1)

        'draws circle marking where dart comes to depth
        Call CircleMarking(dpP1)

        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = dFinLen - dPleatLeg
        dpP1.X = (udtSetting.PleatWidth / 2) + dHemDropAtSeamAxis
        dpP1.Y = dFinLen
        Call DrawDartLeg(dpP0, dpP1)

        'draws the right hand side knife pleat
        dpP0.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP0.Y = dFinLen - dPleatLeg
        dpP1.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dSidePanel - (udtSetting.PleatWidth / 2) - dHemDropAtSeamAxis
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP1.Y = dFinLen - dPleatLeg
        Call DrawDartLeg(dpP0, dpP1)
        Call CircleMarking(dpP1)

        ' Pleat centres are spaced dSidePanel / (count + 1) apart, because dKPleatShift grows by
        ' that step each pass. A panel of 18 with count 3 puts them at 4.5, 9 and 13.5.
        T.X = dSidePanel / (iKnifePleatCount + 1)
        T.Y = dFinLen

        'puts in the marks that say were to fold each next pleat in the knife group
        For iPleat = 1 To iKnifePleatCount
            'draws the center of the pleat first
            dpP0.X = T.X + dKPleatShift
            dpP0.Y = dFinLen
            dpP1.X = T.X + dKPleatShift
            dpP1.Y = 0
            Call DrawPleatCenter(dpP0, dpP1)

            '----------------------------------------------------------------------
            'LEFT HAND SIDE (INSIDE PLEAT)
            '----------------------------------------------------------------------
            'The left hand side of the pleat fold mark
            dpP0.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)
            Call CircleMarking(dpP0)

            'The right hand side of the mark
            dpP0.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift - dHemDropAtSeamAxis
            dpP1.Y = dFinLen
            Call DrawDartLeg(dpP0, dpP1)

            '----------------------------------------------------------------------
            'RIGHT HAND SIDE (OUTSIDE PLEAT)
            '----------------------------------------------------------------------
            'The left hand side of the mark
            dpP0.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)
            Call CircleMarking(dpP0)

            'renders the right hand side of the mark
            dpP0.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift + dHemDropAtSeamAxis
            dpP1.Y = dFinLen
            Call DrawDartLeg(dpP0, dpP1)

            'sets the indent distance for each mark by the knife pleats
            dKPleatShift = dKPleatShift + dSidePanel / (iKnifePleatCount + 1)
        Next iPleat

        'draws the seam allowance lines around the piece
        If udtSetting.SeamAll > 0 Then
            ' The allowance rectangle lies SeamAll outside the left, right and waist edges and
            ' HemWidth below the hem. All four sides are drawn with DrawHemlineSeam.
            dpP0.X = udtSetting.SeamAll * -1
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = udtSetting.SeamAll * -1
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = udtSetting.SeamAll * -1
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = dSidePanel + udtSetting.SeamAll
            dpP1.Y = dFinLen + udtSetting.SeamAll
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSidePanel + udtSetting.SeamAll
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = dSidePanel + udtSetting.SeamAll
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSidePanel + udtSetting.SeamAll
            dpP0.Y = udtSetting.HemWidth * -1
            dpP1.X = udtSetting.SeamAll * -1
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        'Display Style text
        dpP0.X = CDbl(dSidePanel / 2)
        dpP0.Y = dFinLen - 2.0#
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, eGarmentPieces.Skirt_Front)

    End Sub

End Module
