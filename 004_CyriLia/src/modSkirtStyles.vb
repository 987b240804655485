Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Shared drafting state for every skirt style. These points and lengths are module fields, so one
''' procedure's results stay in place for the next call. Several procedures read values that another
''' procedure stored. SkirtFrontSeams and SkirtBackSeams change the hem points they are given by
''' reference.
''' </summary>
Module modSkirtStyles
    ' Variables declared for the skirt styles
    Dim HemAllowance As Double
    ''' <summary>
    ''' Front side seam length from waist to hem. SidePanelSkirtFront sums it and SkirtSidePanel
    ''' reads it as the height of the panel's top edge. The front must be drafted first, or the
    ''' panel uses 0 or the length left by an earlier front.
    ''' </summary>
    Dim dFSideseamLength As Double
    Dim dBSideseamLength As Double
    Dim FCenterHem As modStructures.Point2d
    Dim FPanelHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim BPanelHem As modStructures.Point2d
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim BDartPt1 As modStructures.Point2d
    ''' <summary>
    ''' FHip is assigned only by GetHip in OneSeamSkirtFront and in SlashWaistSkirt.
    ''' ScarfHemSkirtBack reads it without setting it.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim CfWaistPt As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim CenterHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim LDart1 As modStructures.Point2d
    Dim DartPt1 As modStructures.Point2d
    Dim RDart1 As modStructures.Point2d
    Dim RDart2 As modStructures.Point2d
    Dim LDart2 As modStructures.Point2d
    Dim DartPt2 As modStructures.Point2d
    Dim RDart3 As modStructures.Point2d
    Dim LDart3 As modStructures.Point2d
    Dim DartPt3 As modStructures.Point2d
    Dim LegLength As Double
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    ''' <summary>
    ''' FExtension is set by GetExtensions and overwritten with FWaist - 2 by the sarong procedures.
    ''' HandkerchiefSkirt reads whatever value it holds at the time.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    Dim bReturnVal As Boolean = False
    '**********************************************************************************
    ' Subroutine Name: SkirtFrontSeams
    '**********************************************************************************
    '
    '     Description: This subroutine lays out the seamlines in the front of a skirt-
    '                  style block.  This procedure is called by most of the skirt
    '                  style procedures to avoid having to keep writing this over and
    '                  over for each style.  Created for Version 3.03
    '
    '           Calls: AddHemWidth
    '                  AddSeamAllowance
    '                  DrawMarkings
    '
    '   Date Created: 12/6/96
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************
    Friend Sub SkirtFrontSeams(ByRef CfWaistPt As modStructures.Point2d, ByRef CfHem As modStructures.Point2d)
        ' Variable and constant declarations.
        Dim iCnt As Integer
        ' Draws the center-front line and the hem corner of the seam allowance for the front
        ' piece. CfHem is passed by reference and changed here: X becomes 0 and Y is lowered by
        ' CfExtension. Calling this twice for one piece lowers the hem twice. The front layer and
        ' color are current again on return, ready for the side seam the caller draws next.
        Dim iCnt2 As Integer
        Dim dButtonRadius As Double
        Dim dPlacketWidth As Double

        ' Set the default value for the placket width and button radius.
        dButtonRadius = 0
        dPlacketWidth = 0
        ' Set the value for the button radius depending on the button width.
        If udtSetting.ButtonWidth < 0.75 Then
            dButtonRadius = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            dButtonRadius = 0.5
        End If
        ' Select case for the different waist finish options.
        Select Case udtStyle.LWaist
            ' Waistband.
            Case 1
                ' Add 2 times the waistband width to the placket.
                dPlacketWidth = udtSetting.WaistbandWidth * 2
                ' Casing or fold over elastic.
            Case 3
                ' Add the width of the casing to the placket.
                dPlacketWidth = udtSetting.WaistbandWidth + 0.5
            Case Else
                dPlacketWidth = 0
        End Select
        ' Call the GetExstensions procedure.
        GetExtensions(FExtension, BExtension)
        ' Select case for the Garment types.
        Select Case giGarmentType
            ' Knit - no hemline.
            Case 8
                ' Set the seam allowance for the hemline.
                ' If there is a hemline.
                If udtStyle.HemlineTreatment = 0 Then
                    ' Only garment type 8 can get the full hem width. With HemlineTreatment 0 and
                    ' a style other than "Flared", the allowance below the hem is HemWidth;
                    ' otherwise it is SeamAll. For example, HemWidth 1.5 and SeamAll 0.625 give
                    ' 1.5 for a type-8 straight style and 0.625 for a flared one. The value stays
                    ' in the module field until the next call to either seams procedure.
                    If udtStyleText.LStyle = "Flared" Then
                        HemAllowance = udtSetting.SeamAll
                    Else
                        HemAllowance = udtSetting.HemWidth
                    End If
                    ' If there is no hemline.
                Else
                    HemAllowance = udtSetting.SeamAll
                End If
            Case Else
                ' Set the seam allowance for the hemline.
                HemAllowance = udtSetting.SeamAll
        End Select
        ' Make the front layer the current layer.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color for the front seam lines.
        gActiveCAD.SetColor(-1, colLFront)
        ' Set the x-value for the CfHemline.
        CfHem.X = 0
        ' Set the y-value for the CfHemline.
        CfHem.Y = CfHem.Y - udtSetting.CfExtension
        ' Select case for Closures.
        Select Case udtStyle.LClosure
            ' Pull on, Lapped, Wrap, or Zipper closures.
            Case 0, 3, 4
                ' Draw a line from the CfWaistPt to the CfHem.
                If udtStyleText.LStyle = "Gored" Then
                    ' Set the x-value for Point 0.
                    dpP0.X = 0
                    ' Set the y-value to CfWaistPt(Y).
                    dpP0.Y = CfWaistPt.Y
                    ' Draw the CF line.
                    DrawCF(dpP0, CfHem)
                    ' Set the value for the return value to the result from
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    ' Set the Mirror Line for symmetry and indicate where the line
                    ' should 'mirror' itself.
                    SetMirrorLineXData((glEHandle0))
                    dpP0.X = 0
                    dpP0.Y = 2
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                Else
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    ' When the CF drop differs from the side-seam drop, the CF is not a fold. It
                    ' is drawn as an ordinary seamline with no mirror XData and no fold text. In
                    ' the no-hemline case the hem corner is then offset SeamAll to the right of
                    ' CF. Example: CfHem (0, -0.5), SeamAll 0.625 and HemAllowance 0.625 give a
                    ' vertical from (0.625, -0.5) to (0.625, -1.125) and a bottom edge from (0,
                    ' -1.125) to (0.625, -1.125).
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(dpP0, CfHem)
                    Else
                        DrawCF(dpP0, CfHem)
                        ' Keep DrawCF, gActiveCAD.Last and SetMirrorLineXData together in this
                        ' order, so the mirror XData goes on the CF line just drawn.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        ' Set the Mirror Line for symmetry and indicate where the line
                        ' should 'mirror' itself.
                        SetMirrorLineXData((glEHandle0))
                        dpP0.X = 0
                        dpP0.Y = 2
                        DrawPlaceOnFoldText(dpP0, gdRAngle)
                    End If
                End If
                ' If there is a SeamAllowance.
                If udtSetting.SeamAll > 0 Then
                    ' If there is no hemline.
                    If udtStyleText.HemlineTreatment = "None" Then
                        ' Add the bottom seam allowance for the CfHem.
                        ' If gored style.
                        If udtStyleText.LStyle = "Gored" Then
                            ' Set the x-value for Point 1 to the CF.
                            dpP1.X = 0
                            ' Set the y-value for Point 1 to the CF.
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            ' Extends the CF fold SeamAll above the waist so the fold runs through
                            ' the waist seam allowance. Example: waist at 24 and SeamAll 0.625
                            ' give a line from 24 up to 24.625.
                            DrawCF(CfWaistPt, dpP1)
                        Else
                            ' Set the x-value for Point 1.
                            dpP1.X = CfWaistPt.X
                            ' Set the y-value for Point 1.
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            ' With differing drops the CF is a seam, so no fold extension is drawn
                            ' above the waist.
                            If udtSetting.CfDrop = udtSetting.SsDrop Then
                                DrawCF(CfWaistPt, dpP1)
                            End If
                        End If
                    End If
                    ' If the style has a hemline.
                    If udtStyle.HemlineTreatment > 0 Then
                        ' Set the x-value for dPoint1 to CfHem.
                        dpP1.X = CfHem.X
                        ' Set the y-value for dPoint1 (+SeamAll) to CfHem.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the Hemline Seam allowance at the bottom.
                        DrawCF(CfHem, dpP1)
                    Else
                        ' If not a knit style (getting rid of line down center of front
                        ' when it shouldn't be there).
                        If giGarmentType <> 1 Then
                            ' If not a knit style.
                            If udtStyleText.LStyle = "Gored" Then
                                ' Set the x-value for Point 1 to the CfHem.
                                dpP1.X = CfHem.X
                                ' Set the y-value for Point 1 + seamallowance to the CfHem.
                                dpP1.Y = CfHem.Y - HemAllowance
                                ' Draw the CB line at the center back.
                                DrawCF(CfHem, dpP1)
                            Else
                                ' If Closure is pull-on.
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    ' Set the x-value for Point 0.
                                    dpP0.X = CfHem.X + udtSetting.SeamAll
                                    ' Set the y-value for Point 0.
                                    dpP0.Y = CfHem.Y
                                    ' Set the x-value for Point 1.
                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                    ' Set the y-value for Point1 + seamallowance.
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    ' Draw the CF line at the right of the CF.
                                    DrawCF(dpP0, dpP1)
                                    ' Set the x-value for Point 0 + seamallowance.
                                    dpP0.X = CfHem.X
                                    ' Set the y-value for Point 0 + seamallowance.
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    ' Set the x-value for Point 1 + seamallowance.
                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                    ' Set the y-value for Point 1 + seamallowance.
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    ' Draw the CF line at the right of the CF.
                                    DrawCF(dpP0, dpP1)
                                Else
                                    ' If the Cf and Ss drop are the same.
                                    If udtSetting.CfDrop = udtSetting.SsDrop Then
                                        ' Set the x-value for Point 1.
                                        dpP1.X = CfHem.X
                                        ' Set the y-value for Point 1 + seamallowance.
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        ' Draw the CF line at the CF.
                                        DrawCF(CfHem, dpP1)
                                    Else
                                        ' Set the x-value for Point 1.
                                        dpP1.X = CfHem.X
                                        ' Set the y-value for Point 1 + seamallowance.
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        ' Draw the CF line down from the CfHem.
                                        DrawCF(CfHem, dpP1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' Full, Lapped, or Wrap.
            Case 1, 13, 14
                ' Closures 1, 13 and 14 keep the CF line from waist to hem and add an overlap
                ' strip FExtension wide to its right. The strip is closed at the waist, at the hem
                ' and at x = FExtension.
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                DrawCF(dpP0, CfHem)
                ' Draw the x any y value for Point 0 and the x and y values
                ' for Point 1 from the Waistline to the Extension.
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                ' Waist edge of the strip. For gathered styles it is drawn with DrawCF when the
                ' waist finish is 1, and as a seamline otherwise. For other styles with ULength 2
                ' it is drawn only when HemlineSweep is 2.
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                ' Select case for the upper length style.
                Select Case udtStyleText.LStyle
                    ' If the style is gathered.
                    Case "Gathered"
                        ' Select case for the Waist finishes.
                        Select Case udtStyle.LWaist
                            ' If the waistline is lined.
                            Case 1
                                ' Draw the cutting line from Point 0 to Point 1.
                                DrawCF(dpP0, dpP1)
                                ' If not lined, draw a seamline.
                            Case Else
                                ' Draw the seam line from Point 0 to Point 1.
                                AddLineBP(dpP0, dpP1)
                        End Select
                        ' If not gathered, then pleated.
                    Case Else
                        ' Select case for the knit short pants styles.
                        Select Case udtStyle.ULength
                            ' Pant Length.
                            Case 2
                                ' Select case for the Garment Types.
                                If udtStyle.HemlineSweep = 2 Then
                                    ' Draw the seam line from Point 0 to Point 1.
                                    AddLineBP(dpP0, dpP1)
                                End If
                            Case Else
                                ' Draw the seam line from Point 0 to Point 1.
                                AddLineBP(dpP0, dpP1)
                        End Select
                End Select
                ' Draw a hemline from Extension to center front.
                dpP1.X = FExtension
                ' The strip's hem edge runs at the lowered CfHem.Y, so it lines up with the CF hem
                ' moved at the top of this procedure.
                dpP1.Y = CfHem.Y
                DrawHemline(CfHem, dpP1)
                ' Draw a seam down from the waistline to the hemline.
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                ' Outer edge of the overlap strip at x = FExtension, from hem to waist. Example:
                ' FExtension 1.5 gives a strip 1.5 wide.
                AddLineBP(dpP0, dpP1)
                ' If there is a SeamAllowance.
                If udtSetting.SeamAll > 0 Then
                    ' If there is a hemline to the skirt.
                    If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                        ' Set the x-value for point 0 to the extension with SeamAllowance.
                        dpP0.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the center front.
                        dpP0.Y = CfHem.X
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the negative SeamAllowance.
                        dpP1.Y = -udtSetting.SeamAll
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                        ' Set the x-value for point 0 to the center front.
                        dpP0.X = CfHem.X
                        ' Set the y-value of point 0 to the negative Seamallowance.
                        dpP0.Y = -udtSetting.SeamAll
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value of point 1 to the negative Seamallowance.
                        dpP1.Y = -udtSetting.SeamAll
                        ' Draw the bottom seam allowance to the Printing Shape.
                        AddLineBP(dpP0, dpP1)
                        ' There is no hemline.
                    Else
                        ' Set the x-value for point 0 to the extension with SeamAllowance.
                        dpP0.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the center front.
                        dpP0.Y = CfHem.Y
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the negative SeamAllowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                        ' Set the x-value for point 0 to the center front.
                        dpP0.X = CfHem.X
                        ' Set the y-value of point 0 to the negative Seamallowance.
                        dpP0.Y = CfHem.Y - HemAllowance
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = FExtension + udtSetting.SeamAll
                        ' Set the y-value of point 1 to the negative Seamallowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            ' Closures 2 and 7 draw the CF as a plain seamline, never a fold. The hem corner is
            ' therefore always offset SeamAll to the right of CF, with the same geometry as the
            ' worked example for differing drops above.
            Case 2, 7
                ' Draw the x and y values for Point 0 and x and y value for point 1
                ' from the Waistline to the bottom.
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                AddLineBP(dpP0, CfHem)
                ' If there is a SeamAllowance.
                If udtSetting.SeamAll > 0 Then
                    ' If there is no hemline.
                    If udtStyleText.HemlineTreatment = "None" Then
                        ' Set the x-value for point 0 to the extension with SeamAllowance.
                        dpP0.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the center front.
                        dpP0.Y = CfHem.Y
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the negative SeamAllowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                        ' Set the x-value for point 0 to the center front.
                        dpP0.X = CfHem.X
                        ' Set the y-value of point 0 to the negative Seamallowance.
                        dpP0.Y = CfHem.Y - HemAllowance
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value of point 1 to the negative Seamallowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                        ' If there is a hemline.
                    Else
                        ' Set the x-value for point 0 to the extension with SeamAllowance.
                        dpP0.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the center front.
                        dpP0.Y = CfHem.Y
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value for point 1 to the negative SeamAllowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                        ' Set the x-value for point 0 to the center front.
                        dpP0.X = CfHem.X
                        ' Set the y-value of point 0 to the negative Seamallowance.
                        dpP0.Y = CfHem.Y - HemAllowance
                        ' Set the x-value for point 1 to the extension with SeamAllowance.
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        ' Set the y-value of point 1 to the negative Seamallowance.
                        dpP1.Y = CfHem.Y - HemAllowance
                        ' Draw the bottom seam allowance to the skirt.
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
        End Select

        ' Set the layer so that any other lines that are drawn will go on the layer
        ' specific to the block piece.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color to the Front Color.
        gActiveCAD.SetColor(-1, colLFront)

    End Sub
    '**********************************************************************************
    ' Subroutine Name: SkirtBackSeams
    '**********************************************************************************
    '
    '     Description: This subroutine lays out the seamlines in the back of a
    '                  skirt-style block.  This procedure is called by most of the
    '                  skirt style procedures to avoid having to keep writing this
    '                  over and over for each style.  Created for Version 3.03
    '
    '           Calls: AddHemWidth
    '                  AddSeamAllowance
    '                  DrawMarkings
    '                  LINELENGTH
    '
    '   Date Created: 9/5/96
    '
    '    Date Revised: 8/14/98
    '
    '**********************************************************************************
    Friend Sub SkirtBackSeams(ByRef CbWaistPt As modStructures.Point2d, ByRef CbHem As modStructures.Point2d)
        ' Variable and constant declarations.
        Dim iCnt As Integer
        ' Draws the center-back line and its seam-allowance corners, mirrored from the front: CB
        ' sits at x = -gdBodyWidth and allowances are offset to the left. CbHem is passed by
        ' reference; on every call its X is reset and its Y is lowered by CbExtension.
        Dim dPlacketWidth As Double

        ' Set the default value for the placket width and button radius.
        dPlacketWidth = 0
        ' The back gets no closure extension here, so the shared BExtension is cleared. It stays 0
        ' until GetExtensions runs again.
        BExtension = 0
        ' Set the default value for the center back extension.
        dPlacketWidth = 0
        ' Make the back layer the current layer.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        gActiveCAD.SetColor(-1, colLBack)
        ' Set the X value for CbHemline.
        CbHem.X = -gdBodyWidth
        ' Set the Y value for CbHemline.
        CbHem.Y = CbHem.Y - udtSetting.CbExtension
        ' Select case for the different garment types.
        Select Case giGarmentType
            ' Knit - no hemline.
            Case 8
                ' Set the seam allowance for the hemline.
                ' If there is a hemline.
                If udtStyle.HemlineTreatment = 0 Then
                    ' Same hem-allowance rule as the front. The back recomputes it so the value is
                    ' right even when this procedure runs on its own.
                    If udtStyleText.LStyle = "Flared" Then
                        HemAllowance = udtSetting.SeamAll
                    Else
                        HemAllowance = udtSetting.HemWidth
                    End If
                    ' If there is no hemline.
                Else
                    HemAllowance = udtSetting.SeamAll
                End If
            Case Else
                ' Set the seam allowance for the hemline.
                HemAllowance = udtSetting.SeamAll
        End Select

        ' If Closure is pull on, wrap, lapped, fly front, zipper, inverted press or
        ' separating zipper.
        Select Case udtStyle.LClosure
            ' These closures put the CB on a fold when the style is gored or the CB and side drops
            ' match. Closure 3 draws the CB as a seamline. Any other closure draws no CB line
            ' here.
            Case 0, 1, 2, 4, 7, 9, 10, 13, 14
                If udtStyleText.LStyle = "Gored" Then
                    DrawCB(CbWaistPt, CbHem)
                    ' Set the value for the return value to the result from
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    ' Set the Mirror Line for symmetry and indicate where the line
                    ' should 'mirror' itself.
                    SetMirrorLineXData((glEHandle0))
                Else
                    ' Differing CB and side drops turn the CB into a seamline without mirror
                    ' XData.
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        Call AddLineBP(CbWaistPt, CbHem)
                    Else
                        ' Keep DrawCB, gActiveCAD.Last and SetMirrorLineXData together so the
                        ' mirror XData goes on the CB line.
                        DrawCB(CbWaistPt, CbHem)
                        ' Set the value for the return value to the result from
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        ' Set the Mirror Line for symmetry and indicate where the line
                        ' should 'mirror' itself.
                        SetMirrorLineXData((glEHandle0))
                    End If
                End If

                ' If there is a SeamAllowance.
                If udtSetting.SeamAll > 0 Then
                    ' If there is a hemline.
                    If udtStyleText.LStyle = "Gored" Then
                        ' Extends the gored CB fold SeamAll above the waist. Example: waist 24 and
                        ' SeamAll 0.625 give a line up to 24.625.
                        dpP1.X = CbHem.X
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawCB(CbWaistPt, dpP1)
                    Else
                        ' With differing drops the CB is a seam, so no extension is drawn above
                        ' the waist.
                        If udtSetting.CbDrop = udtSetting.SsDrop Then
                            ' Set the x-value for Point 1.
                            dpP1.X = CbHem.X
                            ' Set the y-value for Point 1.
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            ' Draw the top seam line at the cb.
                            DrawCB(CbWaistPt, dpP1)
                        End If
                    End If
                    ' If there is a gored CB draw seams on each side.
                    If udtStyleText.LStyle = "Gored" Then
                        ' Set the x-value for Point 1 to CbWaistPt + seamallowance.
                        dpP1.X = CbWaistPt.X
                        ' Set the y-value for Point 1 to CbWaistPt + seamallowance.
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        ' Draw the top seam line at the cb.
                        DrawCB(CbWaistPt, dpP1)
                        ' If the style has a hemline.
                        If udtStyle.HemlineTreatment > 0 Then
                            ' Set the x-value for Point 1 to CbHem + seamallowance.
                            dpP1.X = CbWaistPt.X
                            ' Set the y-value for Point 1 to CbHem + seamallowance.
                            dpP1.Y = CbHem.Y - HemAllowance
                            ' Draw the bottom seam allowance at the cb hem.
                            DrawCB(CbHem, dpP1)
                        Else
                            ' Set the x-value for Point 1 to CbHem + seamallowance.
                            dpP1.X = CbWaistPt.X
                            ' Set the y-value for Point 1 to CbHem + seamallowance.
                            dpP1.Y = CbHem.Y - HemAllowance
                            ' Draw the bottom seam allowance at the cb hem.
                            DrawCB(CbHem, dpP1)
                        End If
                    Else
                        ' If the style has a hemline.
                        If udtStyle.HemlineTreatment > 0 Then
                            ' Set the x-value for Point 1 to CbHem + seamallowance.
                            dpP1.X = CbWaistPt.X
                            ' Set the y-value for Point 1 to CbHem + seamallowance.
                            dpP1.Y = CbHem.Y - HemAllowance
                            ' Draw the bottom seam allowance at the cb hem.
                            DrawCB(CbHem, dpP1)
                            ' If the style is styled.
                        Else
                            ' If the ClosureType is a pull-on, wrap, yoke, lapped,
                            ' fly front, zipper, inverted press or separating zipper.
                            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                ' Set the x-value for Point 0.
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                ' Set the y-value for Point 0.
                                dpP0.Y = CbHem.Y
                                ' Set the x-value for Point 1.
                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                ' Set the y-value for Point 1.
                                dpP1.Y = CbHem.Y - HemAllowance
                                ' Draw the bottom seam allowance at the CbHem.
                                DrawCB(dpP0, dpP1)
                                ' Set the x-value for Point 0.
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                ' Set the y-value for Point 0.
                                dpP0.Y = CbHem.Y - HemAllowance
                                ' Set the x-value for Point 1.
                                dpP1.X = CbWaistPt.X
                                ' Set the y-value for Point 1.
                                dpP1.Y = CbHem.Y - HemAllowance
                                ' Draw the bottom seam allowance at the CbHem.
                                DrawCB(dpP0, dpP1)
                            Else
                                ' Set the x-value for Point 1.
                                dpP1.X = CbWaistPt.X
                                ' Set the y-value for Point 1.
                                dpP1.Y = CbHem.Y - HemAllowance
                                ' Draw the bottom seam allowance at the CbHem.
                                DrawCB(CbHem, dpP1)
                            End If
                        End If
                    End If
                End If

                ' CB Zip style.
            Case 3
                ' Closure 3 never uses a fold; the CB is always a seamline.
                Select Case udtStyleText.LStyle
                    Case "Gored"
                        ' With HemlineSweep 2, a gored CB seam ends at the height of the front
                        ' hem, CfHem.Y, not at CbHem.Y. Here CfHem is the module field as the last
                        ' front piece left it.
                        If udtStyle.HemlineSweep = 2 Then
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CfHem.Y
                            AddLineBP(CbWaistPt, dpP1)
                        Else
                            AddLineBP(CbWaistPt, CbHem)
                        End If
                    Case Else
                        AddLineBP(CbWaistPt, CbHem)
                End Select
                ' If there is a SeamAllowance.
                If udtSetting.SeamAll > 0 Then
                    ' If not a knit style.
                    If giGarmentType <> 1 Then
                        ' If there is no hemline.
                        If udtStyleText.HemlineTreatment = "None" Then
                            ' If gored style.
                            If udtStyleText.LStyle = "Gored" Then
                                ' If there is hemline sweep..
                                If udtStyle.HemlineSweep = 2 Then
                                    ' Set the x-value for point 0 to center back.
                                    dpP0.X = CbWaistPt.X
                                    ' Set the y-value for point 0 to center back.
                                    dpP0.Y = CbHem.Y - HemAllowance
                                    ' Set the x-value for point 1 to center back.
                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                    ' Set the y-value for point 1 to center back.
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    ' Draw the seam line at the hemline.
                                    DrawHemlineSeam(dpP0, dpP1)
                                    ' Set the x-value for point 0 to center back.
                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                    ' Set the y-value for point 0 to center back.
                                    dpP0.Y = CbHem.Y
                                    ' Set the x-value for point 1 to center back.
                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                    ' Set the y-value for point 1 to center back.
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    ' Draw the seam line at the hemline.
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If

                            Else
                                ' Set the x-value for point 0 to center back.
                                dpP0.X = CbWaistPt.X
                                ' Set the y-value for point 0 to center back.
                                dpP0.Y = CbHem.Y - HemAllowance
                                ' Set the x-value for point 1 to center back.
                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                ' Set the y-value for point 1 to center back.
                                dpP1.Y = CbHem.Y - HemAllowance
                                ' Draw the seam line at the hemline.
                                DrawHemlineSeam(dpP0, dpP1)
                                ' Set the x-value for point 0 to center back.
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                ' Set the y-value for point 0 to center back.
                                dpP0.Y = CbHem.Y
                                ' Set the x-value for point 1 to center back.
                                dpP1.X = dpP0.X
                                ' Set the y-value for point 1 to center back.
                                dpP1.Y = CbHem.Y - HemAllowance
                                ' Draw the seam line at the hemline.
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                            ' There is a hemline to the knit garment.
                        Else
                            ' Set the x-value for point 0 to center back.
                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                            ' Set the y-value for point 0 to center back.
                            dpP0.Y = CbHem.Y
                            ' Set the x-value for point 1 to center back.
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            ' Set the y-value for point 1 to center back.
                            dpP1.Y = CbHem.Y - HemAllowance
                            ' Draw the seam line at the hemline.
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    End If
                End If
        End Select

        ' Set the layer so that any other lines that are drawn will go on the layer
        ' specific to the block piece.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color to the Back Color.
        gActiveCAD.SetColor(-1, colLBack)

    End Sub
    '**********************************************************************************
    ' Subroutine Name: StraightSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws a straight skirt front. It has either a
    '                  tapered waistline with or without darts or a self waistline.
    '                  Can also be used to draw the front in a princess skirt with
    '                  a slight modification. It also calls the subroutine which
    '                  draws the waistline with the casing depending on the width of
    '                  the casing.  Normally it is set at one half inch down from
    '                  the waistline. This procedure calculates the hemline which is
    '                  a slightly bell shaped curve that rises above the knee slightly
    '                  and is a little lower at the center.  It calls a procedure to
    '                  draw the seam lines and then adds in seam allowances.
    '
    '           Calls: CfWaistPt
    '                  FrontSkirtHemline
    '                  DrawSkirtCasing
    '                  SeamSkirtFront
    '                  SideFrontPieces
    '                  StretchingSideSeam
    '                  MarkHemline
    '                  CircleMarking
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************

    Friend Sub StraightSkirtFront()
        ' Drafts a plain straight front. The steps run in a fixed order: waist and hip points, hem
        ' point, waist edge, CF and hem seams, side seam, hem shape, then seam allowances once
        ' every seamline is on LFRONTSEAM, then label and separation. Any exception goes to
        ' GeneralError with this procedure's name; nothing here removes entities already drawn.
        Try
            ' Make the current layer the one set for front waistline.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color for the current layer.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine that returns the proper points for the waistline,
            ' with and without darts.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            ' Locate the point on the hemline and the side seam.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Set the point for bellying out at the hip.
            FMidHip.X = FSideHip.X
            ' Middle point for the three-point arc from side waist to side hip: same x as the hip
            ' and 0.25 above it. Example: hip (-9.5, 16) gives (-9.5, 16.25).
            FMidHip.Y = FSideHip.Y + 0.25

            ' Select the case for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3
                    ' Call the subroutine to draw the waistband or waistband casing at
                    ' the top of the skirt.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, LFRONTSEAM, colLFront)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' Only the self-finish branch records gdFWaistLength. With a waistband or
                    ' casing this procedure does not set it.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Call the subroutine to add the seam allowances and hemline widths.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' If there is a dart, call the DartSeam and DartLocation procedures.
            Select Case udtStyle.WaistFit
                ' WaistFit 3 gives a straight side seam from waist to hip; every other fit uses
                ' the bell-shaped arc.
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    ' Draw the arc (Bell) shape from the side seam to the hipline.
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)
            ' Draw a slightly flared line from the hipline to the hemline.
            If udtSetting.FinLength > udtSetting.HipDepth Then
                ' Skirts that end at or above the hip get no hip-to-hem line. Example: FinLength
                ' 22 with HipDepth 8 draws it; FinLength 8 does not.
                AddLineBP(FSideHip, FSideHem)
            End If

            ' Add the Hemline shape.
            ' Call the subroutine to draw the hemline shape.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' If there is a SeamAllowance then call the subroutine to add the
            ' SeamAllowances.
            If udtSetting.SeamAll > 0 Then
                ' Add the seam allowances.
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Set the x and y-values for the point where the pieces name is drawn.
            dpP0.X = -6
            ' The label sits 6 left of CF and 2 below the waist, inside the piece, since the front
            ' extends toward negative x.
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            ' Separation point FinLength + 3 below y = 0, e.g. -27 for FinLength 24.
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: StraightSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws a straight skirt back. It has either a
    '                  tapered waistline with or without darts or a self waistline.
    '                  It also calls the subroutine which draws the waistline with
    '                  the casing depending on the width of the casing.  Normally it
    '                  is set at one half inch down from the waistline.  This
    '                  procedure calculates the hemline which is a slightly bell
    '                  shaped curve that rises above the knee a little and is lower
    '                  at the center.  It calls a procedure to draw the seam lines
    '                  and then adds in seam allowances.  This procedure is also
    '                  called by many other styles to draw the back piece.
    '
    '           Calls: StretchSkirtBack
    '                  MarkHemline
    '                  SeamSkirtBack
    '                  DrawSkirtCasing
    '                  SignInBlock
    '                  AddSeamAllowance
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 7/17/98
    '
    '**********************************************************************************

    Friend Sub StraightSkirtBack()
        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the current color to the one set for the back.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine that will return all the points for the waistline,
        ' with and without darts.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        ' Locate the point on the hemline and the side seam.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Set the point for bellying out at the hip.
        BMidHip.X = BSideHip.X
        ' The back arc's middle point is 0.25 above BSideHip, as on the front. This procedure has
        ' no Try block, so exceptions reach its caller.
        BMidHip.Y = BSideHip.Y + 0.25
        ' Select the case for the styles of waist finishes.
        Select Case udtStyle.LWaist
            ' Waistband or waistband casing.
            Case 1, 3
                ' Call the subroutine to draw the waistband or waistband casing.
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, LBACKSEAM, colLBack)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CB to the point at the side seam.
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        ' Call the subroutine which draws the CB seam line.
        SkirtBackSeams(CbWaistPt, CbHem)

        ' If there is a dart then call the DartLocation and DartSeam procedures.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                ' Call the subroutine which draws the straight line from the dart
                ' to the BSideHip.
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' Draw a slightly flared line from the hipline to the hemline.
        If udtSetting.FinLength > udtSetting.HipDepth Then
            AddLineBP(BSideHip, BSideHem)
        End If

        FilledRectangleMarking(BSideHip)
        ' Call the subroutine to draw the hemline shape.
        SkirtBackHemShapes(CbHem, BSideHem)

        ' If there is a SeamAllowance then call the subroutine to add SeamAllowance.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowance.
            AddSeams((LBACKSEAM), colLBack, True)
        End If
        ' Set the x and y-values for the place that name is drawn.
        dpP0.X = -(gdBodyWidth - 2)
        ' The label sits 2 units right of CB, which is at -gdBodyWidth.
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)

        ' Set the x and y-values for the place that piece is separated from the next
        ' piece.
        If gdBackXOffset = 0 Then
            ' A zero offset means none has been stored. StraightGoredSkirtBack stores FSideHip.X -
            ' 4 in gdBackXOffset, and any nonzero value is reused here; otherwise -4 is used.
            gdBackXOffset = -4
        End If
        dpP0.X = gdBackXOffset
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)

    End Sub
    '***************************************************************************
    ' Subroutine Name: StraightGoredSkirtFront
    '
    '     Description: This subroutine draws a straight goredown princess skirt
    '
    '           Calls: MarkCircle
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 7/18/98
    '
    '***************************************************************************

    Friend Sub StraightGoredSkirtFront()
        ' Drafts a gored front as two pieces: the center front on LFRONTSEAM and the side front on
        ' LSFRONTSEAM, split at the panel line through RDart1.
        Try
            ' Make the current layer the one set for the front waistline.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color for the current layer.
            gActiveCAD.SetColor(-1, colLFront)
            ' Chart the new waistline coordinates.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Calculate where each dart will be located along the waistline.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            ' Locate places RDart1 FDartPosition from CfWaistPt toward FSideWaist. LDart1 is the
            ' same point, so both pieces start the panel seam at one waist point.
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - 2
            FCenterHem.X = RDart1.X
            ' FCenterHem takes CfHem.Y before SkirtFrontSeams lowers CfHem by CfExtension, so it
            ' keeps the unextended hem height.
            FCenterHem.Y = CfHem.Y
            ' Set the point for bellying out at the hip.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' Call the subroutine to draw the waistline which may or may not
            ' have the casing.
            gdpEmpireFRDart.X = RDart1.X
            ' Only the X of the empire dart points is stored; their Y is left as it was.
            gdpEmpireFLDart.X = LDart1.X
            ' The casing call gets both layers and colors and the split point RDart1, because the
            ' waist edge belongs partly to each piece.
            DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip, LFRONTSEAM, colLFront, LSFRONTSEAM, colLSFront)
            ' Call the subroutine to add the seams and hemline.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' Make the current layer the one set for the skirt lines.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' SkirtFrontSeams already restores this layer; it is set again before the panel line
            ' is drawn on the center piece.
            gActiveCAD.SetColor(-1, colLFront)
            ' Draw the lines from the waistline to the hemline along the CL for both
            ' the lower lines.
            AddLineBP(RDart1, DartPt1)
            dpP1.Y = FCenterHem.Y
            dpP1.X = DartPt1.X
            ' Hem width of the center piece from CF to the panel line. Example: CfHem (0, -0.5)
            ' with the panel at x = -4 and FCenterHem.Y also -0.5 gives 4. A nonzero CfExtension
            ' makes it slightly longer, because only CfHem was lowered.
            gdHemLength = LINELENGTH(CfHem, dpP1)
            ' Make the current layer the one set for the skirt lines.
            gActiveCAD.SetLayer(-1, LSFRONTSEAM)
            ' Set the color for the current layer.
            gActiveCAD.SetColor(-1, colLSFront)
            ' Draw from the waistline to the side seam then to the hem.
            Select Case udtStyle.ULength
                ' With ULength 2 the side front gets no waist line from the side seam to the panel
                ' point.
                Case 2
                Case Else
                    AddLineBP(FSideWaist, LDart1)
            End Select
            ' The same panel segment is drawn on both layers, so each piece carries its own copy
            ' of the shared seam.
            AddLineBP(LDart1, DartPt1)

            ' Draw the proper skirt front depending on whether there are darts or not.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    ' Draw the arced line out to the hip then in to the hemline
                    ' slightly flared towards the bottom.
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            If udtSetting.FinLength > udtSetting.HipDepth Then
                AddLineBP(FSideHip, FSideHem)
            End If

            FilledRectangleMarking(FSideHip)
            ' Draw the grainline.
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3
            dpP1.Y = FSideHem.Y + 2
            ' Draw the grainline.
            DrawGrainline(dpP0, dpP1)
            giComponentFlag = 5

            ' Set the hemline shapes.
            SkirtFrontPrincessHemShapes(CfHem, FCenterHem, DartPt1, DartPt1, DartPt1, FSideHip, FSideHem)

            ' Add the seam allowances.
            If udtSetting.SeamAll > 0 Then
                AddSeams(LFRONTSEAM, colLFront, True)
                AddSeams(LSFRONTSEAM, colLSFront, True)
            End If
            ' Set the x and y-values for the pieces name.
            dpP0.X = DartPt1.X + 1
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, LFRONTSEAM)
            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Side Front"
            DrawText(dpP0, LSFRONTSEAM)
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
            ' The side front is separated at x = -4, and that value is saved in gdSideFrontXOffset
            ' below.
            dpP0.X = -4
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LSFRONTSEAM), dpP0)
            ' Save this so when you break the blocks you know where to place them
            gdSideFrontXOffset = dpP0.X
        Catch ex As Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: StraightGoredSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws a goredented back skirt (princess).
    '
    '           Calls: MarkCircle
    '                  LINELENGTH
    '                  LargeCircleMarking
    '                  AddSeamAllowance
    '                  SignInPiece
    '
    '   Date Created: 9/5/96
    '
    '    Date Revised: 7/14/98
    '
    '**********************************************************************************

    Friend Sub StraightGoredSkirtBack()
        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the current color to the one set for the back.
        gActiveCAD.SetColor(-1, colLBack)
        ' Chart the new waistline coordinates.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        ' Back counterpart of the gored front: the center back stays on LBACKSEAM and the side
        ' back goes on LSBACKSEAM. The panel point is measured from CB along the back waist and
        ' stored in LDart1. This procedure has no Try block, so errors go to the caller.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' Calculate where each dart will be located along the waistline.
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y
        DartPt1.X = RDart1.X
        DartPt1.Y = LDart1.Y - 2
        BCenterHem.X = RDart1.X
        ' BCenterHem.Y is also taken before SkirtBackSeams lowers CbHem by CbExtension.
        BCenterHem.Y = CbHem.Y
        ' Set the point for bellying out at the hip.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        ' Call the subroutine to draw the waistline and darts.
        gdpEmpireBRDart.X = RDart1.X
        gdpEmpireBLDart.X = LDart1.X
        DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip, LBACKSEAM, colLBack, LSBACKSEAM, colLSBack)
        ' Call the subroutine to add the seams and hemline.
        SkirtBackSeams(CbWaistPt, CbHem)
        ' Draw the skirt lines.
        AddLineBP(LDart1, DartPt1)
        ' Draw from the dart to the side seam.
        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        ' Set the color for the current layer.
        gActiveCAD.SetColor(-1, colLSBack)
        ' The panel segment is repeated on the side-back layer. The first copy went on LBACKSEAM,
        ' which SkirtBackSeams left current.
        AddLineBP(RDart1, DartPt1)
        ' Draw the proper skirt back depending on whether there is a dart or not.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                ' Draw the arced line out to the hip then in to the hemline slightly
                'flared towards the bottom.
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' Draw a slightly flared line from the hipline to the hemline.
        If udtSetting.FinLength > udtSetting.HipDepth Then
            AddLineBP(BSideHip, BSideHem)
        End If

        FilledRectangleMarking(BSideHip)
        ' Grainline 3 units inside the side hip toward CB, from 1 below the waist to 2 above the
        ' hem.
        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3
        dpP1.Y = BSideHem.Y + 2
        ' Draw the grainline.
        DrawGrainline(dpP0, dpP1)
        ' Set the hemline shapes.
        SkirtBackPrincessHemShapes(CbHem, BCenterHem, DartPt1, DartPt1, DartPt1, BSideHip, BSideHem)

        ' If there is a seam allowance then call the subroutine to add them.
        If udtSetting.SeamAll > 0 Then
            AddSeams(LBACKSEAM, colLBack, True)
            AddSeams(LSBACKSEAM, colLSBack, True)
        End If

        ' Set the x and y-values for the pieces name to be drawn.
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)
        ' The side-back label is placed 5 right of CB, the back label 0.5 right of it.
        dpP0.X = -(gdBodyWidth - 5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Side Back"
        ' Draw the pieces name.
        DrawText(dpP0, LSBACKSEAM)

        ' Set the x and y-values for the place where the piece is separated from the
        ' next piece.
        dpP0.X = FSideHip.X
        ' Both back pieces are separated relative to FSideHip.X, the front side hip that
        ' GetKnitSkirtDimensions returned.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LSBACKSEAM), dpP0)
        ' Save this so when you break the blocks you know where to place them
        gdSideBackXOffset = dpP0.X

        ' The back is placed 4 left of the side back. This offset is kept in gdBackXOffset, which
        ' StraightSkirtBack reuses whenever it is nonzero.
        dpP0.X = FSideHip.X - 4
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)
        ' Save this so when you break the blocks you know where to place them
        gdBackXOffset = dpP0.X

    End Sub
    '**********************************************************************************
    ' Subroutine Name: StraightGatheredSkirt
    '**********************************************************************************
    '
    '     Description: This procedure draws a straight gathered skirt front and back.
    '
    '           Calls: MarkHemline
    '                  SeamSkirtFront
    '                  SeamSkirtBack
    '                  DrawSkirtCasing
    '                  AddSeamAllowance
    '                  FrontSeamAddHW
    '                  BackSeamAddHW
    '
    '   Date Created: 7/30/98
    '
    '    Date Revised: 7/30/98
    '
    '**********************************************************************************

    Friend Sub StraightGatheredSkirt()
        ' Variables or constant declarations.
        Dim dGatherLength As Double
        ' Drafts the gathered front and back as rectangles whose waist edge is dGatherLength =
        ' SkirtGathers × (WaistCir + WaistEase) / 4. Example: SkirtGathers 2, WaistCir 28 and
        ' WaistEase 1 give 2 × 29 / 4 = 14.5. A SkirtGathers of 0 gives pieces of zero width.
        Dim dButtonRadius As Double

        ' Calculate the button radius.
        If udtSetting.ButtonWidth < 0.75 Then
            dButtonRadius = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            dButtonRadius = 0.5
        End If

        ' Make the current layer the one set for the front waistline.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color for the current layer.
        gActiveCAD.SetColor(-1, colLFront)
        ' Figure out the gather length.
        dGatherLength = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        ' Set the value for point for the center relationship.
        CfWaistPt.X = 0
        ' ULength 2 raises the waist by RaiseWaist above the finished length.
        If udtStyle.ULength = 2 Then
            CfWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
        Else
            CfWaistPt.Y = udtSetting.FinLength
        End If

        ' Set the x and y-values for the front side waistline point that
        '  is below the dart.
        FSideWaist.X = -dGatherLength
        ' The side waist takes the base waist height before the waist-style change below, so only
        ' the CF point moves: up by CfWaistDepth for style 2, down for style 3. Example: waist 24
        ' and depth 1 put CF at 25 or 23 while the side stays at 24.
        FSideWaist.Y = CfWaistPt.Y
        ' Select the case for the different waist styles.
        Select Case udtStyle.FWaistStyle
            ' Styled waistline.
            Case 2 ' Self waistband.
                CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
            Case 3 ' No-waist
                CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
        End Select

        ' Locate the point on the hemline and the side seam.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' CfHem is lowered by CfExtension inside this call, before the side seam and hem shape use
        ' it.
        SkirtFrontSeams(CfWaistPt, CfHem)

        ' Set the value for the MWAISTLENGTH.
        gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
        gdBWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)

        ' Place values into the points for the LINE from the CfWaistPt to the FSideWaist.
        Call AddLineBP(CfWaistPt, FSideWaist)
        ' The hem point takes the gathered width, so the side seam is vertical. Its Y stays as
        ' CalcFrontSkirtHemline set it.
        FSideHem.X = -dGatherLength

        ' Draw a line from FSideWaist to the FSideHem.
        AddLineBP(FSideWaist, FSideHem)
        SkirtFrontHemShapes(CfHem, FSideHem)

        ' Add the seamallowances.
        If udtSetting.SeamAll > 0 Then
            AddSeams((LFRONTSEAM), colLFront, True)
        End If

        ' Set the x and y-values for the place that the piece is separated from the
        ' next piece.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Front"
        DrawStyleText(dpP0, LFRONTSEAM)
        dpP0.X = 0
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LFRONTSEAM), dpP0)

        ' Make the current layer the one set for the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the back color.
        gActiveCAD.SetColor(-1, colLBack)

        ' Set the x and y values for the back center relationship points.
        CbWaistPt.X = -gdBodyWidth
        If udtStyle.ULength = 2 Then
            CbWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
        Else
            CbWaistPt.Y = udtSetting.FinLength
        End If

        ' The back side waist lies dGatherLength to the right of CB at -gdBodyWidth. Example: body
        ' width 30 and 14.5 give -15.5.
        BSideWaist.X = -(gdBodyWidth - dGatherLength)
        BSideWaist.Y = CbWaistPt.Y
        ' Styled waistline.
        Select Case udtStyle.BWaistStyle
            Case 2 ' Self waistband.
                CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth
            Case 3 ' No -waist.
                CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth
        End Select

        ' Locate the point on the hemline and the side seam.
        CbHem.X = CbWaistPt.X
        ' CbHem is reset before the hemline call, so the hem starts from y = 0 rather than a value
        ' lowered by an earlier SkirtBackSeams.
        CbHem.Y = 0
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' Call the Subroutine that adds the seams and hemline.
        SkirtBackSeams(CbWaistPt, CbHem)

        ' Draw a line from waist to side hip's drawing the seamline.
        BSideHem.X = BSideWaist.X
        ' BSideHem.X has just been set to the side waist X, making the back side seam vertical as
        ' on the front.
        AddLineBP(CbWaistPt, BSideWaist)
        AddLineBP(BSideWaist, BSideHem)
        SkirtBackHemShapes(CbHem, BSideHem)

        ' If there is a Seam Allowance.
        If udtSetting.SeamAll > 0 Then
            AddSeams((LBACKSEAM), colLBack, True)
        End If
        ' Set the x and y-values for the point that the pieces name is drawn in.
        dpP0.X = CbWaistPt.X + 4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, LBACKSEAM)
        ' Set the x and y-values for the point that the piece is separated from the
        ' next piece.
        dpP0.X = -(dGatherLength * 1.5)
        ' Example: dGatherLength 14.5 separates the back at -21.75.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)
    End Sub
    '**********************************************************************************
    ' Subroutine Name: CircleSkirt
    '**********************************************************************************
    '
    '     Description: This procedure draws a circle skirt. It draws the circle
    '                  separating out each piece of the skirt.  Normally, there are
    '                  8 pieces which should be pegged to achieve the optimum fit.
    '                  The waistline is optional and if not placed on the line but
    '                  in from the line by the width of the casing.  The casing can
    '                  even fit to the figure just like the others but here we are
    '                  curious and want to find out what a circular skirt will
    '                  really be like on the living room floor.
    '
    '           Calls: CircleRadius
    '                  DrawSkirtCircleTop
    '                  SeamSkirtFront
    '                  SeamSkirtBack
    '                  MarkCircle
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 11/23/10
    '
    '**********************************************************************************

    Friend Sub CircleSkirt()

        ' Variable and constant declarations.
        Dim iCnt As Integer
        ' dRadius is the radius of a waist circle whose circumference is the drafted waist; the
        ' hem is a concentric circle iCnt farther out. iCnt is an Integer, so the length assigned
        ' to it is rounded to a whole unit by VB's round-half-to-even conversion: 24.5 becomes 24
        ' and 25.5 becomes 26.
        Dim dRadius, dClosureAllowance As Double

        ' Make the current layer the one set for the CutLine for the front.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color for the current layer.
        gActiveCAD.SetColor(-1, colLFront)

        ' Set Extensions according to closure type
        GetExtensions(FExtension, BExtension)

        ' Find the radius and the x,y relationship of the circle used to build the skirt.
        Select Case udtStyle.ULength
            Case 1 ' Knee or full length
                ' Take the length of the stomach segment of the front and the length of the
                ' stomach segment of the back, add them together and multiply them by two so
                ' that each side will be analyzed. To create a mark on the waistline. The radius
                ' is from the CF and CB through the side seam. You can add ease according to the
                ' skirt style (i.e. gathering).
                dClosureAllowance = (gdFStWaistLen + gdBStWaistLen) * 2
                ' The /2 and *2 cancel, leaving total waist / 2π. Example: gdFStWaistLen 7 and
                ' gdBStWaistLen 7.5 give 29 and a radius of about 4.615.
                dRadius = (dClosureAllowance / 2 / (2 * 3.14159265358979)) * 2
                iCnt = udtSetting.FinLength
            Case 2 ' Pants length
                ' Take the length of the empire waistline of the front and the empire
                ' waistline of the back that has been built by this program (not by the user),
                ' add them together and multiply them by two so that each side will be analyzed.
                ' The radius is from the Empire CF and CB through the side seam.
                dRadius = ((gdEmpireFWaistLength + gdEmpireBWaistLength) * 2) / (2 * 3.14159265358979)
                ' Same circumference rule from the empire lengths, with the length raised by
                ' RaiseWaist. Example: 7 and 7.5 again give a radius of about 4.615.
                iCnt = udtSetting.FinLength + udtSetting.RaiseWaist
            Case Else
                ' Waist finish 2 sizes the circle to waist plus ease; every other finish uses hip
                ' plus ease. Example: HipCir 38 and HipEase 2 give a radius of about 6.366 and
                ' quarter lengths of 10.
                Select Case udtStyle.LWaist
                    Case 2 ' Case Else.
                        dRadius = ((udtMeas.WaistCir + udtSetting.WaistEase) / (2 * 3.14159265358979))
                        gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                        gdBWaistLength = gdFWaistLength
                    Case Else
                        dRadius = ((udtMeas.HipCir + udtSetting.HipEase) / (2 * 3.14159265358979))
                        gdFWaistLength = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
                        gdBWaistLength = gdFWaistLength
                End Select
                iCnt = udtSetting.FinLength
        End Select

        ' Set the value of the radius to the front and back waists.
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength

        ' Draws the Top of the skirt in the form of an arc.
        ' Find the point for the radius to produce the circle.
        dpP0.X = -dRadius
        ' The waist arc is the lower half of a circle centered at (0, iCnt). It runs from (-r,
        ' iCnt) through (0, iCnt - r) to (r, iCnt). Example: r 4.615 and iCnt 24 put its lowest
        ' point at (0, 19.385).
        dpP0.Y = iCnt
        dpP1.X = 0
        dpP1.Y = iCnt - dRadius
        dpP2.X = dRadius
        dpP2.Y = iCnt
        ' Call the sub that draws the Arc skirt top.
        AddArcBP(dpP0, dpP1, dpP2)

        ' Select the case for the different closures.
        Select Case udtStyle.LClosure
            ' Pull-on.
            Case 1
                ' Draw a line from the ExtensionPoint1 to the ExtensionPoint2 on the left
                ' side of the skirt and then another line from that point to the ExtensionPoint2
                ' on the right side of the skirt.
                ' Draw the upper left extension.
                dpP0.X = -dRadius
                ' The straight edges run out from both ends of the waist circle along y = iCnt,
                ' each one skirt length, iCnt, long.
                dpP0.Y = iCnt
                dpP1.X = -(dRadius + iCnt)
                dpP1.Y = iCnt
                ' Draw the lower left extension.
                AddLineBP(dpP0, dpP1)
                ' Draw the upper right extension.
                dpP0.X = dRadius
                dpP0.Y = iCnt
                dpP1.X = dRadius + iCnt
                dpP1.Y = iCnt
                ' Closure line on right of circle.
                DrawCF(dpP0, dpP1)
                ' Draw a seam for right side extension.
                dpP0.X = dRadius
                ' Closure 1 adds a strip FExtension high above the right edge, which is drawn with
                ' DrawCF.
                dpP0.Y = iCnt + FExtension
                dpP1.X = iCnt + dRadius
                dpP1.Y = iCnt + FExtension
                ' Draw a seam for right side extension.
                AddLineBP(dpP0, dpP1)
                ' Draw a line joining the circles center line to the upper extension.
                dpP0.X = dRadius
                dpP0.Y = iCnt
                dpP1.X = dRadius
                dpP1.Y = iCnt + FExtension
                ' Draw a seam between the center line of the circle and the top extension.
                AddLineBP(dpP0, dpP1)
                ' Draw a line connecting the seam allowance between the 2 lower extensions.
                dpP0.X = iCnt + dRadius
                dpP0.Y = iCnt + FExtension
                dpP1.X = iCnt + dRadius
                dpP1.Y = iCnt
                ' Draw a seam between the top and bottom extension.
                AddLineBP(dpP0, dpP1)
            Case Else
                ' Pull-On style garments don't need placket extensions.
                ' Draw a line from the ExtensionPoint1 to the ExtensionPoint2 on the left
                ' side of the skirt and then another line from that point to the ExtensionPoint2
                ' on the right side of the skirt.
                dpP0.X = -dRadius
                dpP0.Y = iCnt
                dpP1.X = -(dRadius + iCnt)
                dpP1.Y = iCnt
                ' Draw the upper left extension.
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = iCnt
                dpP1.X = dRadius + iCnt
                dpP1.Y = iCnt
                ' Draw the lower right extension.
                AddLineBP(dpP0, dpP1)
        End Select

        ' Draw a line from the ExtensionPoint2 in a curve to ExtensionPoint1 that goes
        ' through all other points. (Draw a circle)
        ' Find the point for the radius to produce the circle.
        dpP0.X = -(dRadius + iCnt)
        ' The hem arc is the concentric circle of radius r + iCnt around (0, iCnt), so its lowest
        ' point is (0, -r). Example: r 4.615 and length 24 put its ends at x = ±28.615 and its
        ' bottom at (0, -4.615).
        dpP0.Y = iCnt

        dpP1.X = 0
        dpP1.Y = -dRadius
        dpP2.X = iCnt + dRadius
        dpP2.Y = iCnt
        ' Draw the Arc of the  skirt bottom.
        AddArcBP(dpP0, dpP1, dpP2)

        ' Add the text.
        dpP0.X = 5
        dpP0.Y = iCnt - 10
        gsPieceName = "Circle"
        ' Draw the pieces name.
        DrawStyleText(dpP0, LFRONTSEAM)

        ' Add the Seams.
        If udtSetting.SeamAll > 0 Then
            AddSeams((LFRONTSEAM), colLFront, True)
        End If
        ' Draw the x and y-coordinates of the place where the component is separated
        ' from the one preceding it.
        dpP0.X = 20
        dpP0.Y = -(udtSetting.FinLength * 2)
        SeparatePieces((LFRONTSEAM), dpP0)

    End Sub

    '**********************************************************************************
    ' Subroutine Name: HandkerchiefSkirt
    '**********************************************************************************
    '
    '     Description: This procedure draws an handkerchief skirt. It draws the
    '                  circle separating out each piece of the skirt.  Normally,
    '                  there are 8 pieces which should be pegged to achieve the
    '                  optimum fit.  The wasitline is optional and is set in the
    '                  width of the casing.  The casing can even fit to the figure
    '                  just like the others but here we are curious and want to find
    '                  out what a circular skirt will really be like.
    '
    '           Calls: sMakeLayer
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 07/30/98
    '
    '**********************************************************************************

    Friend Sub HandkerchiefSkirt()
        ' Draws one quarter of a handkerchief skirt: a quarter-circle waist around the origin, two
        ' straight edges iCnt long, and a square corner at the hem. iCnt is a Double here, so the
        ' length is not rounded as in CircleSkirt.
        Try
            ' Variables and constant declarations.
            Dim dClosureAllowance, dRadius As Double
            Dim iCnt As Double

            ' Make the current layer the one set for the waistline of the back skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color for the current layer.
            gActiveCAD.SetColor(-1, colLFront)

            ' Draw the handkerchief skirt by first drawing a circle get the radius
            ' depending on the length of the skirt.
            Select Case udtStyle.ULength
                ' Handkerchief extent to calf, knee or hip.
                Case 1 ' Knee or full length
                    ' Take the length of the stomach segment of the front and the length
                    ' of the stomach segment of the back, add them together and multiply
                    ' them by two so that each side will be analyzed to create a mark on
                    ' the waistline.  The radius is from the CF and CB through the side
                    ' seam.  You can add ease according to the skirt style (i.e.gathering).
                    dClosureAllowance = (gdFStWaistLen + gdBStWaistLen) * 2
                    ' Unlike CircleSkirt there is no /2, so the radius is total waist / π, twice
                    ' the CircleSkirt radius for the same lengths. Example: 7 and 7.5 give 29 and
                    ' about 9.231.
                    dRadius = (dClosureAllowance / (2 * 3.14159265358979)) * 2
                    iCnt = udtSetting.FinLength
                    ' Pants length.
                Case 2 ' Pants length
                    ' Take the length of the empire waistline of the front and the empire
                    ' waistline of the back that has been built by this program (not by
                    ' the user), add them together and multiply them by two so that each
                    ' side will be analyzed.
                    dClosureAllowance = (gdFWaistLength + gdBWaistLength) * 2
                    ' Uses the current gdFWaistLength and gdBWaistLength, not the empire lengths
                    ' used by CircleSkirt.
                    dRadius = (dClosureAllowance / (2 * 3.14159265358979)) * 2
                    iCnt = udtSetting.FinLength + udtSetting.RaiseWaist
                Case Else
                    Select Case udtStyle.LWaist
                        Case 2 ' Case Else.
                            dRadius = ((udtMeas.WaistCir + udtSetting.WaistEase) / (2 * 3.14159265358979))
                            gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                            gdBWaistLength = gdFWaistLength
                        Case Else
                            dRadius = ((udtMeas.HipCir + udtSetting.HipEase) / (2 * 3.14159265358979))
                            gdFWaistLength = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
                            gdBWaistLength = gdFWaistLength
                    End Select
                    iCnt = udtSetting.FinLength
            End Select

            ' Select the case for the different closures.
            Select Case udtStyle.LClosure
                ' Pull-on.
                Case 1
                    ' Draw a line from the ExtensionPoint1 to the ExtensionPoint2 on
                    ' the left side of the skirt and then another line from that point
                    ' to the ExtensionPoint2 on the right side of the skirt.

                    ' Draw the right upper extension.
                    dpP0.X = dRadius
                    ' GetExtensions is not called here; FExtension is the value last stored in the
                    ' module field.
                    dpP0.Y = 0
                    dpP1.X = dRadius + iCnt
                    dpP1.Y = 0

                    ' Draw the extension on right of circle.
                    DrawCF(dpP0, dpP1)
                    ' Draw the seam line on the top right extension
                    dpP0.X = dRadius
                    dpP0.Y = FExtension
                    dpP1.X = iCnt + dRadius
                    dpP1.Y = FExtension
                    ' Draw the seam line on the top right extension.
                    AddLineBP(dpP0, dpP1)
                    ' Draw the line joining the circles center line to the upper
                    ' extension.
                    dpP0.X = dRadius
                    dpP0.Y = FExtension
                    dpP1.X = dRadius
                    dpP1.Y = 0
                    ' Draw a seam between the center line of the circle and
                    ' the top extension.
                    AddLineBP(dpP0, dpP1)
                    ' Draw a line connecting the seam allowance between the 2 lower
                    ' extensions.
                    dpP0.X = dRadius + iCnt
                    dpP0.Y = FExtension
                    dpP1.X = dRadius + iCnt
                    dpP1.Y = 0
                    ' Draw a seam between the top and bottom extension.
                    AddLineBP(dpP0, dpP1)
                Case Else
                    ' Draw a line from the ExtensionPoint1 to the ExtensionPoint2 on
                    ' the left side of the skirt and then another line from that point
                    ' to the ExtensionPoint2 on the right side of the skirt.

                    dpP0.X = dRadius
                    dpP0.Y = 0
                    dpP1.X = dRadius + iCnt
                    dpP1.Y = 0
                    ' Draw the extension on the right of the circle.
                    AddLineBP(dpP0, dpP1)
            End Select

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -dRadius
            dpP2.X = dRadius
            dpP2.Y = 0

            ' P0 is the arc's middle point, placed by LinePt from the origin at distance dRadius
            ' and 45 degrees. The arc ends at (0, -r) and (r, 0), a quarter circle around the
            ' origin.
            LinePt(dpP0, dpP1, dRadius, DEG2RAD(45), P0)
            AddArcBP(dpP1, P0, dpP2)

            If udtStyleText.LStyle = "Yoked" Then
                ' For yoked styles, marks the middle of the waist arc, measured along the arc.
                LegLength = LENGTHOFARC(dpP1, P0, dpP2)
                LocatePtArc(dpP1, P0, dpP2, (LegLength / 2), dpP0)
                FilledRectangleMarking(dpP0)
            End If

            dpP0.X = 0
            dpP0.Y = -dRadius
            dpP1.X = 0
            dpP1.Y = -(dRadius + iCnt)
            AddLineBP(dpP0, dpP1)
            ' Keep gActiveCAD.Last and SetNumCopiesXData directly after this line, so the copy
            ' count of 3 goes on the vertical edge at x = 0.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' Assign the Num of copies in X-Data so that number of times information is
            ' sent to the bfa/dxf file is according to what is specified in the layout menu.
            SetNumCopiesXData((glEHandle0), 3)

            ' The two edges meet at a square corner at (r + L, -(r + L)), which forms the
            ' handkerchief point. Example: r 9.231 and L 24 put the corner at (33.231, -33.231).
            dpP0.X = 0
            dpP0.Y = -(dRadius + iCnt)
            dpP1.X = dRadius + iCnt
            dpP1.Y = -(dRadius + iCnt)
            AddLineBP(dpP0, dpP1)
            dpP0.X = dRadius + iCnt
            dpP0.Y = -(dRadius + iCnt)
            dpP1.X = dRadius + iCnt
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            ' If there is a SeamAllowance.
            If udtSetting.SeamAll > 0 Then
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Add the text.
            dpP0.X = dRadius
            dpP0.Y = -dRadius
            gsPieceName = "Handkerchief Skirt"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)

            dpP0.X = 5
            dpP0.Y = 0
            ' Draw the x and y-coordinates of the place where the component is
            ' separated from the one preceding it.
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: SarongSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws a sarong skirt front with an extension.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  SignInBlock
    '                  AddSeamAllowance
    '                  ArcMark
    '
    '   Date Created: Unknown
    '
    '    Date Revised: 11/7/96
    '
    '**********************************************************************************

    Friend Sub SarongSkirtFront()
        ' Draws the right front, then calls SarongLeftSkirtFront and SarongSkirtBack, so one call
        ' produces all three sarong pieces. Those two have no Try of their own, so their errors
        ' are caught here.
        Try
            ' Make the current layer the block's layer for the front waist line.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color for the current layer.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine that returns all the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            ' The overlap runs right of CF to x = FWaist - 2. Example: FWaist 7.25 gives 5.25.
            ' This overwrites the shared FExtension.
            FExtension = FWaist - 2
            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            ' Draw a line on the front really low from the cf to the cb.
            ' Draw the CF line.
            dpP1.X = 0
            dpP1.Y = 5
            ' The CF line and the extension edge both stop at y = 5.
            DrawCF(CfWaistPt, dpP1)

            ' Draw the front waistline to the side seam.
            Call AddLineBP(CfWaistPt, FSideWaist)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' The side waist line gets do-not-copy XData right after it is drawn; keep
            ' gActiveCAD.Last directly after AddLineBP.
            SetDoNotCopyXData((glEHandle0))

            ' Draw a line from the side seam to center front.
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            Call AddLineBP(CfWaistPt, dpP1)

            ' Draw the seam corner.
            dpP0.X = FExtension
            dpP0.Y = 5
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            Call AddLineBP(dpP0, dpP1)

            ' Draw the seam line down from the FExtension to the side seam..
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            Call CircleMarking(FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = 0
            ' The side seam drops straight from the hip to y = 0.
            Call AddLineBP(FSideHip, dpP1)

            ' Draw a line from hip to hem.
            FilledRectangleMarking(FSideHip)

            ' Draw a line from the CB to the side seam.
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = FExtension
            dpP1.Y = 5
            ' The hem runs diagonally from (FSideHip.X, 0) up to (FExtension, 5). Example: side
            ' hip at -9.5 and FExtension 5.25 give a rise of 5 across 14.75.
            Call AddLineBP(dpP0, dpP1)

            ' Draw the block's name text.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Right Front"
            DrawStyleText(dpP0, LFRONTSEAM)

            If udtSetting.SeamAll > 0 Then
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            FlipSelected(LFRONTSEAM)

            ' Add the x and y-values for the location where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)

            SarongLeftSkirtFront()
            SarongSkirtBack()

        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try

    End Sub
    '**********************************************************************************
    ' Subroutine Name: SarongLeftSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws a sarong skirt front extension.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  SignInBlock
    '                  AddSeamAllowance
    '                  ArcMark
    '
    '   Date Created: Unknown.
    '
    '    Date Revised: 4/20/97
    '
    '**********************************************************************************

    Friend Sub SarongLeftSkirtFront()
        ' Draws the left front with its tie on LSFRONTSEAM and a separate right tie end on
        ' LSBACKSEAM. This procedure is called from SarongSkirtFront.
        gActiveCAD.SetLayer(-1, LSFRONTSEAM)
        gActiveCAD.SetColor(-1, colLSFront)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' Recomputes the overlap rather than relying on the value SarongSkirtFront has just
        ' stored.
        FExtension = FWaist - 2
        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        ' Draw a line on the front really low from the cf to the cb.

        ' Draw the CF line.
        dpP1.X = 0
        dpP1.Y = 5
        DrawCF(CfWaistPt, dpP1)
        ' Draw the front waistline to the side seam.

        Call AddLineBP(CfWaistPt, FSideWaist)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData((glEHandle0))

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y ' waist height

        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y

        ' Draw the tie like at waist height
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)

        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        AddArcBP(dpP0, dpP1, P0)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        ' P2, the tie tip, is 6 beyond P0 at 30 degrees.
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        ' Draw the corner of the tie

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        ' The lower edge starts 3 below the waist at the extension and runs 6 at 45 degrees to P1,
        ' then arcs on to the tip P2.
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)

        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        ' Draw the seam corner.

        dpP0.X = FExtension
        dpP0.Y = 5
        dpP1.X = FExtension
        dpP1.Y = CfWaistPt.Y - 3
        ' The extension edge runs from y = 5 up to 3 below the waist, where the tie's lower edge
        ' starts.
        AddLineBP(dpP0, dpP1)

        ' Draw from waist to side seam with dart.

        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        Call AddArcBP(FSideWaist, dpP1, FSideHip)
        dpP1.X = FSideHip.X
        dpP1.Y = 0
        Call AddLineBP(FSideHip, dpP1)

        ' Draw a line from hip to hem.

        FilledRectangleMarking(FSideHip)

        ' Draw a line from the CB to the side seam.

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        dpP1.X = FExtension
        dpP1.Y = 5
        Call AddLineBP(dpP0, dpP1)

        ' Draw the back extension (Tie End)

        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        gActiveCAD.SetColor(-1, colLSBack)

        ' dpP0 and dpP1 must be reset to the waist points before the arc lookups below, which read
        ' them.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y ' waist height

        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y

        ' Draw tie at waist level

        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)

        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y

        ' The arc is given from P0 back toward the CF point, the reverse of the waist arc drawn
        ' above. P3 and P4 lie 6 and 5.75 along it. P3 is the inner end of this piece: it gets a
        ' circle marking and a straight line to the corner where the lower tie edge begins.
        LocatePtArc(P0, dpP1, dpP0, 6, P3)
        LocatePtArc(P0, dpP1, dpP0, 5.75, P4)

        AddArcBP(P3, P4, P0)

        CircleMarking(P3)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        ' Draw the corner of the tie

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, DEG2RAD(45), P1)

        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        AddLineBP(P3, dpP0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.5
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 2
        ' Grainline just below P0, from 0.5 to 2 below it.
        DrawGrainline(dpP0, dpP1)

        ' Draw the block's name text.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 6
        gsPieceName = "Left Front"
        DrawText(dpP0, LSFRONTSEAM)

        dpP0.X = P3.X + 1
        dpP0.Y = P3.Y - 1
        gsPieceName = "Right Tie End"
        DrawText(dpP0, LSBACKSEAM)

        If udtSetting.SeamAll > 0 Then
            AddSeams((LSFRONTSEAM), colLSFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams((LSBACKSEAM), colLSBack, True)
        End If

        ' Add the x and y-values for the location where the piece is separated from
        ' the one preceding it.
        dpP0.X = Math.Abs(FSideHip.X) + 12
        ' Separations are measured from the side hip's distance to CF, 12 and 16 beyond it, with
        ' the tie end placed 5 lower.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LSFRONTSEAM), dpP0)

        dpP0.X = Math.Abs(FSideHip.X) + 16
        dpP0.Y = -(udtSetting.FinLength + 8)
        SeparatePieces((LSBACKSEAM), dpP0)

    End Sub
    '**********************************************************************************
    ' Subroutine Name: SarongSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws a sarong skirt back.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  SignInBlock
    '                  AddSeamAllowance
    '                  ArcMark
    '
    '   Date Created: Unknown.
    '
    '    Date Revised: 11/7/96
    '
    '**********************************************************************************

    Friend Sub SarongSkirtBack()

        ' Make the current layer the block's layer for the back waist line.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color for the current layer.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine that returns all the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' Draw the back skirt cb.
        dpP0.X = CbWaistPt.X
        ' This piece has no SkirtBackSeams call. The CB fold itself runs SeamAll above the waist
        ' and SeamAll below y = 0. Example: waist 24 and SeamAll 0.625 give a line from 24.625
        ' down to -0.625.
        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
        dpP1.X = CbWaistPt.X
        dpP1.Y = -udtSetting.SeamAll
        Call DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Keep gActiveCAD.Last and SetMirrorLineXData directly after DrawCB so the XData lands on
        ' the CB fold.
        SetMirrorLineXData((glEHandle0))
        ' Draw the waist line to the side seam.
        Call AddLineBP(CbWaistPt, BSideWaist)

        ' Draw a line from the side seam waist to the hip.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)

        ' Draw a line from hip to hem.
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        Call AddLineBP(BSideHip, dpP1)
        Call FilledRectangleMarking(BSideHip)

        ' Draw a line from the CB to the side seam.
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        ' The hem runs straight along y = 0 from the side seam to CB.
        Call AddLineBP(dpP0, dpP1)

        ' Draw the block's name text.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"

        DrawText(dpP0, LBACKSEAM)
        If udtSetting.SeamAll > 0 Then
            AddSeams((LBACKSEAM), colLBack, True)
        End If

        ' Add the x and y-values for the location where the piece is separated from
        ' the one preceding it.
        dpP0.X = -5
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)
    End Sub
    '**********************************************************************************
    ' Subroutine Name: ScarfHemSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws the scarf hemline front.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  CalcFrontSkirtHemline
    '                  DrawSkirtFrontCasing
    '                  SeamSkirtFront
    '                  FrontSkirtHemShapes
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: Unknown
    '
    '    Date Revised: 7/17/98
    '
    '**********************************************************************************

    Friend Sub ScarfHemSkirtFront()
        ' Scarf-hem front: the side seam leaves the side waist on a long diagonal to a flare
        ' point, then drops straight to the hem.
        Try
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine which calculates the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Set the x and y values for the SideWaist point in the scarf.
            FMidHip.X = -(FWaist * 2)
            ' Direction point for the flare: x = -2 × FWaist and y = FinLength × 0.33. Locate then
            ' replaces FMidHip with the point FinLength - 3 along the line from the side waist
            ' toward it. Example: FWaist 7 and FinLength 24 give the direction (-14, 7.92) and a
            ' point 21 from the side waist. With FinLength 3 or less the distance is 0 or
            ' negative.
            FMidHip.Y = udtSetting.FinLength * 0.33
            ' Flare it at the bottom.
            Locate(FSideWaist, FMidHip, udtSetting.FinLength - 3, FMidHip)
            ' Set the x-value for the hem at the center of the scarf.
            FSideHem.X = FMidHip.X
            ' Select the case for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, LFRONTSEAM, colLFront)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Call the subroutine to draw the seams and add the hemline width.
            SkirtFrontSeams(CfWaistPt, CfHem)

            ' Draw the place not cutting for the hemline.
            AddLineBP(FSideWaist, FMidHip)
            ' Mark the line for drafting to the muslin.
            RectangleMarking(FMidHip)
            ' FSideHem.X was set to FMidHip.X, so this last stretch is vertical.
            AddLineBP(FMidHip, FSideHem)
            ' Add the Hemline shape.
            ' Call the subroutine to draw the hemline shape.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' If there is a SeamAllowance then call the subroutine to add the
            ' SeamAllowances.
            If udtSetting.SeamAll > 0 Then
                ' Add the seam allowances.
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Set the x and y-values for the place where the pieces name is drawn.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: ScarfHemSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws the scarf hemline back.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  CalcBackSkirtHemline
    '                  DrawSkirtBackCasing
    '                  SeamSkirtBack
    '                  BackSkirtHemShapes
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: Unknown
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************

    Friend Sub ScarfHemSkirtBack()

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color to the front block's color.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine which calculates the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        ' Back mirror of the scarf-hem front, measured from CB at -gdBodyWidth.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Set the x and y values for the SideWaist point in the scarf.
        BMidHip.X = -(gdBodyWidth - BWaist * 2)
        ' The back direction point lies 2 × BWaist to the right of CB. Example: body width 30 and
        ' BWaist 7.5 give x = -15.
        BMidHip.Y = udtSetting.FinLength * 0.33
        ' Flare it at the bottom.
        Locate(BSideWaist, BMidHip, udtSetting.FinLength - 3, BMidHip)

        ' Set the x-value for the hem at the center of the scarf.
        BSideHem.X = BMidHip.X
        ' Select the case for the styles of waist finishes.
        Select Case udtStyle.LWaist
            ' Waistband or casing.
            Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, LBACKSEAM, colLBack)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CF to the point at the side seam.
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        ' Call the subroutine to draw the seams and add the hemline width.
        SkirtBackSeams(CbWaistPt, CbHem)
        ' Draw the place not cutting for the hemline.
        AddLineBP(BSideWaist, BMidHip)
        ' Mark the line for drafting to the muslin.
        RectangleMarking(BMidHip)
        AddLineBP(BMidHip, BSideHem)
        ' Add the Hemline shape.
        ' Call the subroutine to draw the hemline shape.
        SkirtBackHemShapes(CbHem, BSideHem)
        ' If there is a SeamAllowance then call the subroutine to add the
        ' SeamAllowances.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowances.
            AddSeams((LBACKSEAM), colLBack, True)
        End If

        ' Set the x and y-values for the place where the pieces name is drawn.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)
        ' Set the x and y-values for the place where the piece is separated from
        ' the one preceding it.
        Select Case giGarmentType
            Case 8
                ' FHip is not set in this procedure; it holds the value last stored by
                ' SlashWaistSkirt or by GetHip in OneSeamSkirtFront. Garment type 8 shifts the
                ' separation 10 further left.
                dpP0.X = -(FHip + 10)
            Case Else
                dpP0.X = -FHip
        End Select
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)
    End Sub
    '**********************************************************************************
    ' Subroutine Name: SlashWaistSkirt
    '**********************************************************************************
    '
    '     Description: This procedure draws a one-seam style skirt. But here, the
    '                  waistline lays in a slash and when the hemline is lifted up
    '                  may hang to develop a lovely arc. Or when laying on a table,
    '                  will have to be wrapped around the model body.  Can develop
    '                  into a lovely one-seamed dress when fit to body.
    '
    '           Calls: GetskirtDimensions,LOCATEMID  LOCATE
    '                  AddLine
    '                  Markings
    '                  LINELENGTH
    '                  FrontSeamAddHW
    '                  BackSeamAddHW
    '                  SignInPiece
    '                  SeparatePieces
    '
    '   Date Created: 8/8/96
    '
    '    Date Revised: 8/5/98
    '
    '**********************************************************************************

    Friend Sub SlashWaistSkirt()
        ' One-piece rectangle with a waist slash across its middle. It is 2L + FHip + BHip wide
        ' and 2L tall, where L is the finished length, plus RaiseWaist for ULength 2.
        Dim dpCorner0 As modStructures.Point2d
        Dim dpCorner1 As modStructures.Point2d
        Dim dpCorner2 As modStructures.Point2d
        Dim dpCorner3 As modStructures.Point2d
        Dim dpSlashStart As modStructures.Point2d
        Dim dpSlashEnd As modStructures.Point2d
        ' Constant and variable declarations.
        Dim iCnt As Integer

        ' Make the layer current to sign this piece in.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color to the color set for the front.
        gActiveCAD.SetColor(-1, colLFront)
        ' Take the hiplength and multiply it by 2 so that the top of the skirt is the same
        ' as that of the hipline when the garment is constructed.
        ' Set the x and y-values for the top of the skirt.
        ' Call the subroutine that returns all the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' FHip is measured from CF at x = 0 and BHip from CB at x = -gdBodyWidth. Example: side
        ' hips at -9.5 and -20.5 with body width 30 both give 9.5.
        FHip = Math.Abs(FSideHip.X)
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)
        Select Case udtStyle.ULength
            Case 2 ' Pants length
                ' iCnt is an Integer, so L is rounded to a whole unit here.
                iCnt = udtSetting.FinLength + udtSetting.RaiseWaist
            Case Else
                iCnt = udtSetting.FinLength
        End Select

        ' Everything is done as meaured.
        ' Set the x and y-coordinate for point 0.
        dpCorner0.X = 0
        dpCorner0.Y = 0
        ' Set the x and y-coordinate for point 1.
        dpCorner1.X = 0
        dpCorner1.Y = iCnt * 2
        ' Set the x and y-coordinate for point 2.
        dpCorner2.X = (iCnt * 2) + (FHip + BHip)
        dpCorner2.Y = 0
        ' Set the x and y-coordinate for point 3.
        dpCorner3.X = (iCnt * 2) + (FHip + BHip)
        dpCorner3.Y = iCnt * 2
        ' Set the x and y-coordinates for the ends of the slash.
        dpSlashStart.X = udtSetting.FinLength
        ' The slash sits FinLength in from the left edge and FinLength up, and is FHip + BHip
        ' long. Example: FinLength 24 and hips of 9.5 give a 67 by 48 rectangle and a slash from
        ' (24, 24) to (43, 24), centered when iCnt equals FinLength. The slash uses FinLength, not
        ' iCnt, so RaiseWaist moves only the rectangle edges.
        dpSlashStart.Y = udtSetting.FinLength
        dpSlashEnd.X = udtSetting.FinLength + (FHip + BHip)
        dpSlashEnd.Y = udtSetting.FinLength
        ' Draw a line from Point 0 to Point 1.
        AddLineBP(dpCorner0, dpCorner1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Only the left edge is tagged do-not-copy; keep gActiveCAD.Last right after it is drawn.
        SetDoNotCopyXData((glEHandle0))
        ' Draw a line from Point 1 to Point 3.
        AddLineBP(dpCorner1, dpCorner3)
        ' Draw a line from Point 3 to Point 2.
        AddLineBP(dpCorner3, dpCorner2)
        ' Draw a line from Point 2 to Point 0.
        AddLineBP(dpCorner2, dpCorner0)

        ' Set the hemline lengths.
        gdFHemline = ((LINELENGTH(dpCorner2, dpCorner0)) / 2)
        ' Both hem lengths are half the bottom edge, e.g. 33.5 for the 67-wide rectangle.
        gdBHemline = gdFHemline
        ' Call the subroutine which draws the marks for markings for the slash.
        Call DrawMarkings(dpSlashStart, dpSlashEnd)
        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        LegLength = LINELENGTH(dpSlashStart, dpSlashEnd)
        ' dpCorner0 is reused for the slash midpoint once the rectangle is drawn. Both slash ends
        ' are then replaced by points LegLength / 2 from the midpoint at 45 degrees and marked a
        ' second time.
        LocateMid(dpSlashStart, dpSlashEnd, dpCorner0)
        LinePt(dpCorner0, dpSlashStart, LegLength / 2, DEG2RAD(45), dpSlashStart)
        LinePt(dpCorner0, dpSlashEnd, LegLength / 2, DEG2RAD(45), dpSlashEnd)
        DrawMarkings(dpSlashStart, dpSlashEnd)

        ' If there is a seamallowance.
        If udtSetting.SeamAll > 0 Then
            ' This is the only AddSeams call in these procedures that passes False.
            AddSeams((LFRONTSEAM), colLFront, False)
        End If
        ' Sign the block by adding the block's name to the CADWindow.
        dpP0.X = udtSetting.FinLength
        dpP0.Y = udtSetting.FinLength / 2
        gsPieceName = "Slash Waist Skirt"
        DrawStyleText(dpP0, LFRONTSEAM)

        ' Add the x and y-values for the location where the piece is separated from
        ' the one preceding it.
        dpP0.X = 5
        dpP0.Y = -(udtSetting.FinLength * 4)
        SeparatePieces((LFRONTSEAM), dpP0)
    End Sub

    '**********************************************************************************
    ' Subroutine Name: StretchYokeSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws a lowered waist band skirt front.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  CalcFrontSkirtHemline
    '                  SeamSkirtFront
    '                  FrontSkirtHemShapes
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: Unknown
    '
    '    Date Revised: 7/16/98
    '
    '**********************************************************************************

    Friend Sub StretchYokeSkirtFront()
        ' Front below a stretch yoke: the top edge is lowered by LYokeDepth and moved out to the
        ' hip width.
        Try
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine which calculates the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Recorded from the true waist before the top is lowered, so the waist length does not
            ' depend on LYokeDepth.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' Set the x and y values for the lowered SideWaist point.
            FSideWaist.X = FSideHip.X
            FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
            ' CF and side share the lowered height, so the top edge is horizontal and the side
            ' runs straight down to the hip. Example: waist 24 and LYokeDepth 4 put the top at 20.
            CfWaistPt.Y = FSideWaist.Y
            ' Call the subroutine to draw the seams and add the hemline width.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' Draw the place not cutting for the hemline.
            AddLineBP(CfWaistPt, FSideWaist)
            AddLineBP(FSideWaist, FSideHip)
            ' Draw a slightly flared line from the hipline to the hemline.
            AddLineBP(FSideHip, FSideHem)
            ' Add the Hemline shape.
            ' Call the subroutine to draw the hemline shape.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' If there is a SeamAllowance then call the subroutine to add the
            ' SeamAllowances.
            If udtSetting.SeamAll > 0 Then
                ' Add the seam allowances.
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Set the x and y-values for the place where the pieces name is drawn.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: StretchYokeSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws a lowered waistband back skirt.
    '
    '           Calls: GetKnitSkirtDimensions
    '                  CalcBackSkirtHemline
    '                  SeamSkirtBack
    '                  BackSkirtHemShapes
    '                  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: Unknown
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************

    Friend Sub StretchYokeSkirtBack()

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color to the Back block's color.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine which calculates the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        ' As on the front, the back waist length is taken before the top is lowered.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        ' Set the values for the left and right yoke at the CB.
        BSideWaist.X = BSideHip.X
        BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

        CbWaistPt.Y = BSideWaist.Y

        ' Call the subroutine to draw the seams and add the hemline width.
        SkirtBackSeams(CbWaistPt, CbHem)

        ' Draw the place not cutting for the hemline.
        AddLineBP(CbWaistPt, BSideWaist)
        AddLineBP(BSideWaist, BSideHip)
        ' Draw a slightly flared line from the hipline to the hemline.
        AddLineBP(BSideHip, BSideHem)
        ' Add the Hemline shape.
        ' Call the subroutine to draw the hemline shape.
        SkirtBackHemShapes(CbHem, BSideHem)
        ' If there is a SeamAllowance then call the subroutine to add the
        ' SeamAllowances.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowances.
            AddSeams((LBACKSEAM), colLBack, True)
        End If

        ' Set the x and y-values for the place where the pieces name is drawn.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)
        ' Set the x and y-values for the place where the piece is separated from
        ' the one preceding it.
        dpP0.X = FSideHip.X
        ' The back separates at FSideHip.X, the front side hip from GetKnitSkirtDimensions.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)
    End Sub
    '**********************************************************************************
    ' Subroutine Name: SidePanelSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws the skirt front. It can calculate and
    '                  separate out the side seam width.  It calls procedures to add
    '                  the seam, casing, dart, flare, and straight side seam in
    '                  addition, it can be used to cut a single piece of stretch
    '                  material.
    '
    '           Calls: CfWaistPt,FrontSkirtHemline  DrawSkirtCasing,  AddLine
    '                  AddArc, DartLocation,  SeamSkirtFront,  LINELENGTH
    '                  LENGTHOFARC,  MarkHemline,  CircleMarking,  AddSeamAllowance
    '                  AddHemWidth,  SignInPiece, SeparatePieces
    '
    '   Date Created: 11/3/96
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************

    Friend Sub SidePanelSkirtFront()
        ' Front with a separate side panel. Half the panel width is taken off the front side seam
        ' and half off the back; the panel itself is drawn by SkirtSidePanel from the back
        ' procedure. This front must run before SidePanelSkirtBack, which reads dFSideseamLength
        ' and FSideHem.
        Try
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine which calculates the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Add the width of the front panel to the side seam to remove the side seam.
            FSideWaist.X = FSideWaist.X + (udtSetting.PantPanelWidth / 2)
            ' The side points move toward CF by half the panel width. Example: PantPanelWidth 4
            ' moves x = -9.5 to -7.5.
            FSideHip.X = FSideHip.X + (udtSetting.PantPanelWidth / 2)
            FSideHem.X = FSideHem.X + (udtSetting.PantPanelWidth / 2)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' Select the casing for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, LFRONTSEAM, colLFront)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' After SkirtFrontSeams this value is replaced by the narrowed waist plus half
                    ' the panel width, e.g. 5.25 + 2 = 7.25, so the recorded length includes the
                    ' panel's share.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Call the subroutine to draw the seams and add the hemline width.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' Draw the place not cutting for the hemline.
            ' Draw a line from the hipline to the hemline.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) + (udtSetting.PantPanelWidth / 2)
            ' Call the subroutine which draws the straight line from the dart
            ' to the FSideHip.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                    ' dFSideseamLength first holds the waist-to-hip line or arc; the hip-to-hem
                    ' line is then added. The total is the height SkirtSidePanel uses for the
                    ' panel.
                    dFSideseamLength = LINELENGTH(FSideWaist, FSideHip)
                Case Else
                    ' Bell shape drawn on waist to hip.
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
                    dFSideseamLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)
            ' Draw a line from the hipline to the hemline.
            AddLineBP(FSideHip, FSideHem)
            dFSideseamLength = dFSideseamLength + LINELENGTH(FSideHip, FSideHem)
            ' Mark the front of the skirt at the hemline for drafting.
            ' Add the Hemline shape.
            ' Call the subroutine to draw the hemline shape.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' If there is a SeamAllowance then call the subroutine to add the
            ' SeamAllowances.
            If udtSetting.SeamAll > 0 Then
                ' Add the seam allowances.
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Set the x and y-values for the place where the pieces name is drawn.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: SidePanelSkirtBack
    '**********************************************************************************
    '
    '     Description: This procedure draws the skirt back. It can calculate and
    '                  separate out the side seam width.  It calls procedures to add
    '                  the seam, casing, dart, flare, and straight side seam in
    '                  addition it can be used to cut a single piece of stretch
    '                  material.  This code adapted to the new display from the BASIC
    '                  routine.
    '
    '           Calls: CfWaistPt, BellyCircle start pt, end pt  DrawSkirtCasing,
    '                  AddLine, AddArc, DartLocation, SeamSkirtBack,  LINELENGTH
    '                  LENGTHOFARC,  MarkHemline,  CircleMarking,  AddSeamAllowance
    '                  SignInBlock
    '
    '   Date Created: 11/4/96
    '
    '    Date Revised: 7/29/98
    '
    '**********************************************************************************

    Friend Sub SidePanelSkirtBack()

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine which calculates the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Remove the side seam changing x.
        BSideWaist.X = BSideWaist.X - (udtSetting.PantPanelWidth / 2)
        ' The back side points move toward CB by half the panel width.
        BSideHip.X = BSideHip.X - (udtSetting.PantPanelWidth / 2)
        BSideHem.X = BSideHem.X - (udtSetting.PantPanelWidth / 2)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' Select the case for the styles of waist finishes.
        Select Case udtStyle.LWaist
            ' Waistband or casing.
            Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, LBACKSEAM, colLBack)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CF to the point at the side seam.
                AddLineBP(CbWaistPt, BSideWaist)
                ' After SkirtBackSeams this value is replaced by the narrowed back waist plus half
                ' the panel width.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' Call the subroutine which draws the CB seam line.
        SkirtBackSeams(CbWaistPt, CbHem)
        ' Draw the place not cutting for the hemline.
        ' Draw a line from the hipline to the hemline slightly flared.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist) + (udtSetting.PantPanelWidth / 2)
        ' Call the subroutine which draws the straight line from the dart
        ' to the BSideHip.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
                dBSideseamLength = LINELENGTH(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
                dBSideseamLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHip)
        End Select

        AddLineBP(BSideHip, BSideHem)
        dBSideseamLength = dBSideseamLength + LINELENGTH(BSideHip, BSideHem)

        ' Mark the back of the skirt at the hemline for drafting.
        FilledRectangleMarking(BSideHip)
        ' Draw the hemline shape.
        SkirtBackHemShapes(CbHem, BSideHem)
        ' If there is a SeamAllowance then call the subroutine to add SeamAllowance.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowance.
            AddSeams((LBACKSEAM), colLBack, True)
        End If
        ' Set the x and y-values for the place that name is drawn.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)
        ' Set the x and y-values for the place that piece is separated from the next
        ' piece.
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        ' The back separates at the front side hip less the whole panel width.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)

        ' Uses FSideHip from the GetKnitSkirtDimensions call above, which is not narrowed, and
        ' FSideHem from the front procedure. Only FSideHem.Y is read.
        SkirtSidePanel(FSideHip, FSideHem)

    End Sub
    '**********************************************************************************
    ' Subroutine Name: SkirtSidePanel
    '**********************************************************************************

    Friend Sub SkirtSidePanel(ByVal FSideHip As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d)
        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLSBack)
        ' Rectangle PantPanelWidth wide, extending left from x = FSideHip.X, with its top at y =
        ' dFSideseamLength and its bottom at FSideHem.Y. With the hem at y = 0, the long edges
        ' equal the front side seam length. Example: seam length 22, panel 4 and hip at -9.5 give
        ' a panel from x = -13.5 to -9.5 and y = 0 to 22.
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dFSideseamLength

        Select Case udtStyle.LWaist
            ' Waistband or casing.
            Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                ' The casing call receives the side-panel layer, its color and BSideHip; the
                ' side-panel layer is set again below before the panel edges are drawn.
                DrawSkirtBackCasing(dpP0, dpP1, BSideHip, LSBACKSEAM, colLSBack)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CF to the point at the side seam.
                AddLineBP(dpP1, dpP0)
        End Select

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLSBack)
        ' From top to waist on side.
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHem.Y
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y

        ' Straight hems get a hemline and a hem-width seam block; other shapes get a plain bottom
        ' edge.
        If udtStyleText.HemShape <> "Straight" Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawHemline(dpP0, dpP1)
        End If

        ' If there is a SeamAllowance then call the subroutine to add SeamAllowance.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowance.
            AddSeams((LSBACKSEAM), colLSBack, True)
            If udtStyleText.HemShape = "Straight" Then
                ' The block reaches SeamAll beyond both long edges and HemWidth below the hem;
                ' here HemWidth is used, not HemAllowance. Example: SeamAll 0.625 and HemWidth 1.5
                ' on a 4-wide panel give a bottom edge 5.25 long, 1.5 below the hem.
                dpP0.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

        ' Set the x and y-values for the place that name is drawn.
        dpP0.X = FSideHip.X - (udtSetting.PantPanelWidth - 1)
        ' The label height uses FSideWaist.Y from the last GetKnitSkirtDimensions call.
        dpP0.Y = FSideWaist.Y - 5
        gsPieceName = "Side Panel"
        ' Draw the pieces name.
        DrawText(dpP0, LSBACKSEAM)

        ' Set the x and y-values for the place that piece is separated from the next
        ' piece.
        dpP0.X = -udtSetting.PantPanelWidth
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LSBACKSEAM), dpP0)
    End Sub
    '**********************************************************************************
    ' Subroutine Name: CabanaSkirtFront
    '**********************************************************************************
    '
    '     Description: This procedure draws the skirt front. It can calculate and
    '                  separate out the side seam width.  It calls procedures to add
    '                  the seam, casing, dart, flare, and straight side seam lines
    '                  in addition to being able to differentiate between the front
    '                  and side front and separate them by the width chosen.
    '                  This code was taken from the BASIC routine and adapted for
    '                  the newer display system.
    '
    '           Calls: CfWaistPt, FrontSkirtHemline  DrawSkirtCasing,  AddLine,
    '                  AddArc, DartLocation,  SeamSkirtFront,  MarginalLine,
    '                  CircleMarking,  AddSeamAllowance, AddRuffleWidth, ARCLENGTH,
    '                  SignInBlock
    '
    '   Date Created: 12/16/94
    '
    '    Date Revised: 11/29/10
    '
    '**********************************************************************************

    Friend Sub CabanaSkirtFront()
        ' Cabana front: the front goes on LFRONTSEAM and a mirrored side front on LSFRONTSEAM,
        ' joined by a curved edge from the mirrored side waist to the middle of the hem. These
        ' local P1 to P4 hide the module fields of the same names.
        Dim P1 As New modStructures.Point2d
        Dim P2 As New modStructures.Point2d
        Dim P3 As New modStructures.Point2d
        Dim P4 As New modStructures.Point2d
        Try
            giFBodySide = 0
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine which calculates the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' Set up the bottom of the front panel.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' Set up the P1 - P4 points
            P1.X = -FSideWaist.X
            ' P1 to P4 are the side waist, hip, hip-arc middle and side hem mirrored across CF
            ' with x negated, so the side front lies to the right of CF. Example: side waist (-7,
            ' 24) gives (7, 24).
            P1.Y = FSideWaist.Y
            P2.X = -FSideHip.X
            P2.Y = FSideHip.Y
            P3.X = -FSideHip.X
            P3.Y = FSideHip.Y + 0.25
            P4.X = -FSideHem.X
            P4.Y = FSideHem.Y
            ' Select the casing for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, LFRONTSEAM, colLFront)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            ' Draw a seam from the CF waist up.
            dpP0.X = CfWaistPt.X
            ' A CF line runs 5 down from the waist. SkirtFrontSeams is not called in this
            ' procedure, so CfHem keeps the value set by CalcFrontSkirtHemline.
            dpP0.Y = CfWaistPt.Y - 5
            DrawCF(CfWaistPt, dpP0)

            ' Call the subroutine which draws the straight line from the dart
            ' to the FSideHip.
            Select Case udtStyle.WaistFit
                Case 3
                    ' Gathered sides.
                    Select Case udtStyle.LClosure
                        ' With WaistFit 3 and closure 15 or 17, the waist-to-hip side is drawn as
                        ' markings rather than a line, on both pieces.
                        Case 15, 17
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    ' Bell shape drawn on waist to hip.
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)
            ' Draw a line from the hipline to the hemline and mark it for the cutting line
            ' for both pieces.
            AddLineBP(FSideHip, FSideHem)

            ' Add the extensions for the seams on the front.
            LocateMid(FSideHem, CfHem, P0)
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            ' The curved edge runs from P1 to the hem midpoint P0 through a point 0.1 right of and
            ' 0.25 above P0.
            AddArcBP(P1, dpP0, P0)
            ' CircularRuffles runs at the end of this procedure, after this length has been set.
            gdRuffleLength = LENGTHOFARC(P1, dpP0, P0)
            ' Mark the front of the skirt at the hemline for drafting.
            DrawMarkings(FSideHem, P0)
            If udtSetting.SeamAll > 0 Then
                ' Hem-width block between the side hem and P0, reaching SeamAll outside each end
                ' and HemWidth deep, drawn as markings.
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = P0.X + udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = P0.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)
            End If
            ' Select the case for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, P1, P2, LFRONTSEAM, colLFront)
                    ' Finished.
                Case 2, 4 ' Draw a line from the point of the CF to the point at the side seam.
                    ' The second waist line runs from CF to the mirrored side waist P1. Finishes
                    ' other than 1 to 4 draw none.
                    AddLineBP(CfWaistPt, P1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, P1)
                Case Else
            End Select

            ' Make the current layer the one set for the waistline of the back skirt.
            gActiveCAD.SetLayer(-1, LSFRONTSEAM)
            ' Set the color to the back block's color.
            gActiveCAD.SetColor(-1, colLSFront)
            ' Call the subroutine which draws the straight line from the dart
            ' to the BSideHip.
            Select Case udtStyle.WaistFit
                Case 3
                    Select Case udtStyle.LClosure
                        Case 15, 17
                            DrawMarkings(P1, P2)
                        Case Else
                            AddLineBP(P1, P2)
                    End Select
                Case Else
                    ' Bell shape drawn on waist to hip.
                    AddArcBP(P1, P3, P2)
            End Select
            ' Draw a line from the hipline to the hemline and mark it for the cutting line
            ' for both pieces.
            ' Draw the line from the hipline to the hemline.
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            ' The same curved edge is drawn again on LSFRONTSEAM so the side front has its own
            ' copy.
            AddArcBP(P1, dpP0, P0)

            FilledRectangleMarking(P2)
            AddLineBP(P2, P4)
            ' Mark the front of the skirt at the hemline for drafting.
            DrawMarkings(P0, P4)
            ' Add the seams on the Hemline.
            If udtSetting.SeamAll > 0 Then
                ' Same block for the side front, with the offsets reversed because this piece is
                ' mirrored.
                dpP0.X = P4.X + udtSetting.SeamAll
                dpP0.Y = P4.Y
                dpP1.X = P4.X + udtSetting.SeamAll
                dpP1.Y = P4.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = P0.X - udtSetting.SeamAll
                dpP0.Y = P0.Y
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = P0.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = P4.X + udtSetting.SeamAll
                dpP0.Y = P4.Y - udtSetting.HemWidth
                dpP1.X = P0.X - udtSetting.SeamAll
                dpP1.Y = P4.Y - udtSetting.HemWidth
                DrawMarkings(dpP0, dpP1)
            End If

            ' If there is a SeamAllowance call AddSeams for the front and the back.
            If udtSetting.SeamAll > 0 Then
                AddSeams((LFRONTSEAM), colLFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams((LSFRONTSEAM), colLSFront, True)
            End If

            ' Set the x and y-values for the place where the pieces name is drawn.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)

            dpP0.X = P2.X - 4
            dpP0.Y = CfWaistPt.Y - 8
            gsPieceName = "Side Front"
            ' Draw the pieces name.
            DrawText(dpP0, LSFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)

            dpP0.X = 6
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LSFRONTSEAM), dpP0)
            ' Draw the ruffle.
            CircularRuffles(udtSetting.RuffleWidth)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
    '**********************************************************************************
    ' Subroutine Name: OneSeamSkirtFront
    '**********************************************************************************
    '
    '     Description: This is a straight skirt front block.  It is used to make the
    '                  front skirt of the 1-seam style.
    '
    '           Calls: AddSeamAllowance
    '                  AddHemWidth
    '                  FrontSkirtHemline
    '                  DrawSkirtCasing
    '                  SeamSkirtFront
    '                  MarkHemline
    '                  AddWaistBand
    '
    '   Date Created: 11/9/94
    '
    '    Date Revised: 7/30/98
    '
    '**********************************************************************************

    Friend Sub OneSeamSkirtFront()
        ' One-seam skirt: front and back are drafted as one piece whose side edge sits at the
        ' combined front and back hip width, with no hip shaping.
        Try
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine for calculating the hip size of the front and back.
            GetHip(FHip, BHip)
            ' Set the x and y-values for the waistline marking.
            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.FinLength
            ' Set the x and y-values for the side waist point of the skirt front.
            FSideWaist.X = -(FHip + BHip)
            ' The side waist lies at x = -(FHip + BHip). Example: 9.5 and 9.5 give -19.
            FSideWaist.Y = CfWaistPt.Y
            ' Draw a line from the waist to the hip shaping the skirt to the body.
            FSideHip.X = FSideWaist.X
            ' The hip point lies straight below the side waist at FinLength - HipDepth, e.g. 24 -
            ' 8 = 16. It is only passed to the hemline and casing calls; the side edge is drawn
            ' straight from waist to hem.
            FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth
            ' Call the subroutine to locate the points for the hemline and seam width.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Call the subroutine to draw the seams and add the hemline width.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' The waist lengths are recorded as a quarter of waist plus ease, whatever the drafted
            ' width. Example: 28 + 1 gives 7.25.
            gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            ' Select the case for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, LFRONTSEAM, colLFront)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select
            ' Draw a line from the waist to the hem and mark it for the cutting line.
            AddLineBP(FSideWaist, FSideHem)
            ' Add the hemline shapes.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' Call the subroutine to add the seam allowances if there are any.
            If udtSetting.SeamAll > 0 Then
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Add the text.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front/Back"
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Add the x and y-values for the location where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub
End Module
