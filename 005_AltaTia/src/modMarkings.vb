' Draws pattern markings into the active CAD drawing and makes layer-wide edits to pattern pieces.
' Nearly every drawing routine follows the same sequence: create a line, arc or circle through
' AddLineBP, AddArcBP or AddCircleBP, fetch the newest entity's handle with Last, then recolour
' it, so the colour goes to the entity just created. The small symbols (circles, squares, crosses,
' notches, stars) are fixed offsets around a centre point. The layer routines broadly share one
' order: preview off, deselect, set the working layer, filter the selection to that layer, select
' all, act (align, move, mirror, scale, rotate, add seam allowance or change layer), then clear
' and deactivate the filter, deselect, redraw and restore preview. Offsets, vents, kick pleats and
' darts are computed from the global style, setting and measurement records, and a few helpers
' read the selection to show lengths or symbol names on the main form's status bar.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars

''' <summary>
''' Every routine works on the drawing held in gActiveCAD, with three exceptions: the two
''' symbol-name readers use gsDrawFrontCAD and gsDrawBackCAD, and the print flip selects through
''' CADAll.
''' </summary>
Module modMarkings


    ''' <summary>
    ''' Rotation that DrawSloperMarkings passes to AddText. The field is Private and nothing in this
    ''' module assigns it, so that text is placed at angle 0. DrawBiasGrainline has a parameter of
    ''' the same name that hides this field inside that routine.
    ''' </summary>
    Private dAngle As Double = 0
    ''' <summary>
    ''' Shared holder for the Boolean results of CAD calls, overwritten by nearly every routine and
    ''' tested only where a routine checks SelectAll before moving. FlipSelected,
    ''' FlipVerticalForPrint, ScaleSelectedPieces, RotatePieces, FlipSelectedVertical and the two
    ''' layer changers each declare a local of the same name that hides it.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Writes the horizontal shift for the separated front into the caller's point through ByRef,
    ''' and every branch that writes also sets Y to 0. When the garment type is neither 3 nor 5 and
    ''' HemlineSweep is not 1, 2 or 3, no branch matches and dpOffset keeps whatever value the
    ''' caller passed in.
    ''' </summary>
    Friend Sub GetSeparatePiecesFrontOffset(ByRef dpOffset As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Set the offset for the seperated jumpsuit or trouser body front
        'INPUT: None
        'RETURNS: dpOffset.X
        '-------------------------------------------------------------


        Select Case giGarmentType
            ' Garment types 3 and 5 use a fixed shift of 3 units toward negative x, whatever the
            ' hemline sweep.
            Case 3, 5
                dpOffset.X = -3
                dpOffset.Y = 0

            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        dpOffset.X = -3
                        dpOffset.Y = 0
                    ' A sweep of 2 adds the hem flare to the base shift of 3, so a HemFlare of 1.5
                    ' gives X = -4.5.
                    Case 2
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Computes the back shift, mostly from half the hip measure that GetHip returns, and writes it
    ''' into the caller's point; every branch sets Y to 0. As in the front version, a HemlineSweep
    ''' other than 1, 2 or 3 outside garment types 3 and 5 leaves dpOffset as the caller passed it.
    ''' </summary>
    Friend Sub GetSeparatePiecesBackOffset(ByRef dpOffset As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Set the offset for the seperated jumpsuit or trouser body back
        'INPUT: None
        'RETURNS: dpOffset.X
        '-------------------------------------------------------------
        Dim dHalfHipMeas As Double = 0
        Dim dHalfWaistMeas As Double = 0

        ' GetHip fills both locals by reference; it must run before any branch below reads
        ' dHalfHipMeas.
        GetHip(dHalfHipMeas, dHalfWaistMeas)

        Select Case giGarmentType
            ' For garment types 3 and 5 the shift comes from fixed numbers, first chosen from the
            ' front darts and then possibly replaced by a style-specific value.
            Case 3, 5
                Select Case udtStyle.FDarts
                    Case 1, 2
                        dpOffset.X = -6
                        dpOffset.Y = 0
                    Case Else
                        dpOffset.X = -4
                        dpOffset.Y = 0
                End Select

                ' This second Select runs after the dart choice and overrides it: Peasant ends at
                ' -10 and Overalls at -5 whatever FDarts held, while other styles keep -6 or -4.
                Select Case udtStyleText.UStyle
                    Case "Peasant"
                        dpOffset.X = -10
                        dpOffset.Y = 0
                    Case "Overalls"
                        dpOffset.X = -5
                        dpOffset.Y = 0
                End Select

            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Select Case udtStyleText.HemShape
                            ' Scarf Hem takes precedence over every style check below; a half hip
                            ' of 20 gives X = -30.
                            Case "Scarf Hem"
                                dpOffset.X = -(dHalfHipMeas + 10)
                                dpOffset.Y = 0
                            Case Else

                                ' With giComponentFlag 2 a separate set of style shifts applies,
                                ' so one style name can get a different offset depending on the
                                ' flag. With a half hip of 20, Cape is -40 here but -30 in the
                                ' other branch.
                                If giComponentFlag = 2 Then
                                    Select Case udtStyleText.UStyle
                                        Case "Classic Vest"
                                            dpOffset.X = -dHalfHipMeas
                                            dpOffset.Y = 0
                                        Case "Cape"
                                            dpOffset.X = -dHalfHipMeas * 2
                                            dpOffset.Y = 0
                                        Case Else
                                            dpOffset.X = -(dHalfHipMeas + 3)
                                            dpOffset.Y = 0
                                    End Select
                                Else
                                    Select Case udtStyleText.UStyle
                                        Case "Formal Vest"
                                            ' A Formal Vest moves only a quarter of the half hip,
                                            ' for example -5 for a half hip of 20.
                                            dpOffset.X = -(dHalfHipMeas / 4)
                                            dpOffset.Y = 0
                                        Case "Slant Seam", "Cape"
                                            dpOffset.X = -(dHalfHipMeas + 10)
                                            dpOffset.Y = 0
                                        Case "Oversized", "Oversized Shirt", "Caftan", "Casual", "Casual Shirt", "Capelet", "Jeans"
                                            dpOffset.X = -dHalfHipMeas
                                            dpOffset.Y = 0
                                        Case Else

                                            ' For styles not listed above, SleeveStyle 20 moves
                                            ' the piece 2 units more than the half hip (20 gives
                                            ' -22). Any other sleeve uses two thirds of it (20
                                            ' gives about -13.33).
                                            If udtStyle.SleeveStyle = 20 Then
                                                dpOffset.X = -(dHalfHipMeas + 2)
                                            Else
                                                dpOffset.X = -(dHalfHipMeas / 1.5)
                                            End If

                                            dpOffset.Y = 0
                                    End Select

                                End If

                        End Select

                    ' A sweep of 2 adds the hem flare, scaled by 1.5 when FDarts is 1 or 2. A half
                    ' hip of 20 with HemFlare 2 gives -23 with those darts and -22 without.
                    Case 2
                        Select Case udtStyle.FDarts
                            Case 1, 2
                                dpOffset.X = -(dHalfHipMeas + (udtSetting.HemFlare * 1.5))
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -(dHalfHipMeas + (udtSetting.HemFlare))
                                dpOffset.Y = 0
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Selects every entity on one layer and hands the selection to AlignSelectedBP with the four
    ''' reference points, then clears the selection state. Preview mode stays off from the first
    ''' step until the final redraw, and any exception is passed to GeneralError with this routine's
    ''' name.
    ''' </summary>
    Friend Sub AlignPieces(lLayerNum As Integer, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpP3 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: align a specific jumpsuit or trouser body piece using the
        '  using the align piece functionality on each piece for printing
        'INPUT: lLayerNum; dpP0, dpP1, dpP2, dpP3
        'RETURNS: None
        '-------------------------------------------------------------
        Try
            ' Preview stays off until RedrawTool has run at the end.
            gActiveCAD.SetPreviewMode(False)

            ' Clearing the selection first keeps entities picked earlier on other layers out of
            ' the alignment.
            bReturnVal = gActiveCAD.DeSelectAll

            ' With -1 as the entity argument, this makes lLayerNum the working layer before the
            ' filter is built.
            gActiveCAD.SetLayer(-1, lLayerNum)

            ' The filter limits the SelectAll that follows to entities on lLayerNum, so only that
            ' piece is aligned.
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' AlignSelectedBP works on the current selection, so it has to come after SelectAll
            ' and before the filter is cleared.
            Call AlignSelectedBP(dpP0, dpP1, dpP2, dpP3)

            ' The filter is cleared and switched off before deselecting, so later selections are
            ' no longer limited to this layer.
            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Builds seam allowance around the entities on one layer that carry the given colour, and puts
    ''' the new outline on that same layer in colSeams. The allowance width comes from
    ''' udtSetting.SeamAll, and Mitre is passed straight to the CAD call.
    ''' </summary>
    Friend Sub AddSeams(lLayerNum As Integer, lLayerColor As Color, Mitre As Boolean)
        '-------------------------------------------------------------
        'PURPOSE: add seam allowance
        'INPUT: lLayerNum, Mitre
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lSALayerIndex As Integer = -1
        Dim lSALayerColor As Color
        Dim dArea As Double = 0

        Try

            ' The allowance goes on the same layer as the piece it surrounds.
            lSALayerIndex = lLayerNum

            lSALayerColor = colSeams

            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            ' Unlike the other layer routines, this filter also matches lLayerColor, so only
            ' entities in that colour on the layer receive allowance.
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, lLayerColor, -1, -1)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' Colour and layer for the generated allowance are set before
            ' CreateSeamAllowanceWithAreaFromSelected runs, which acts on the current selection.
            gActiveCAD.SetSeamAllowanceColor(lSALayerColor)

            gActiveCAD.SetSeamAllowanceLayer(lSALayerIndex)

            dArea = gActiveCAD.CreateSeamAllowanceWithAreaFromSelected(udtSetting.SeamAll, Mitre)

            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            ' After reporting the error, the handler undoes the filter, selection and preview
            ' changes made above, so the drawing returns to its normal interactive state.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.DeSelectAll()
            gActiveCAD.SetPreviewMode(True)

        End Try


    End Sub

    ''' <summary>
    ''' Selects a whole layer and, only when SelectAll reports success, moves it through
    ''' MoveSelectedBP using the two points. It then clears the selection state, redraws and sets
    ''' preview mode on.
    ''' </summary>
    Friend Sub MoveSelectedPiece(lLayerNum As Integer, MovePt1 As Point2d, MovePt2 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Temporarily moves a body block by a given distance to reposition
        'INPUT: lLayerNum, MovePt1, MovePt2
        'RETURNS: None
        '-------------------------------------------------------------

        Try
            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' A False result from SelectAll skips the move, but the clean-up below still runs.
            If bReturnVal = True Then

                Call MoveSelectedBP(MovePt1, MovePt2)

            End If

            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Shifts every entity on a layer through MoveSelectedBP from the local dpP0 to MovePt. dpP0 is
    ''' never assigned, so it holds the default origin (0, 0). For layers 104 and 112 the shift is
    ''' also stored in the global sloper offsets.
    ''' </summary>
    Friend Sub SeparatePieces(lLayerNum As Integer, MovePt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Seperates jumpsuit and trouser body pieces
        'INPUT: LayerNum As Integer, MovePt As Point2d
        'RETURNS: None
        '-------------------------------------------------------------
        Dim dpP0 As Point2d

        Try
            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            If bReturnVal = True Then

                ' Moving from the default origin to MovePt shifts the layer by exactly MovePt; for
                ' example, MovePt (-25, 0) moves every entity 25 units toward negative x.
                Call MoveSelectedBP(dpP0, MovePt)

            End If

            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)


            'Special Case for the Sloper Over Layers
            If lLayerNum = 104 Or lLayerNum = 112 Then
                ' The sloper offsets are replaced rather than added to, and they are written even
                ' when SelectAll failed, so they hold the MovePt of the most recent call for layer
                ' 104 or 112.
                gdSloperXOffset = MovePt.X

                gdSloperYOffset = MovePt.Y
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Draws one straight marking in colMarking. Most routines below repeat this pattern: AddLineBP
    ''' creates the entity, Last returns the handle of the most recently created entity, and
    ''' SetColor recolours it. Nothing may be drawn between the add and the Last call, or a
    ''' different entity would be recoloured.
    ''' </summary>
    Friend Sub DrawMarkings(ByVal dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Add a line from dpP0 to dpP1
        'INPUT: dpP0 As Point2, dpP1 As Point2
        'old name: PLINE(HANDLE, X1, Y1, X2, Y2, color, penstyle$, vx, vy)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        ' lCurrentEntity starts at -1 and receives the new handle by reference.
        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Same pattern as DrawMarkings, but it draws a three-point arc through AddArcBP;
    ''' DrawBackKneeline uses it for the seated-figure curves.
    ''' </summary>
    Friend Sub DrawArcMarkings(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Add an arced marking line using three points
        'INPUT: dpP0, dpP1, dpP2
        'old name: AARC(HANDLE, X0, Y0, X1, Y1, X2, Y2, color, penstyle$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a notch as a plain colMarking line from dpP0 to dpP1. No notch shape is computed here,
    ''' so the caller supplies both ends.
    ''' </summary>
    Friend Sub DrawNotch(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'old name: ANotch(HANDLE, p#, w, angle, dPlace, dOfsd, transfer$, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the waistline as a colMarking line between the two given points.
    ''' </summary>
    Friend Sub DrawWaistline(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'old name: AWaistLine(HANDLE, x1, y1, x2, y2, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws one dart leg in colDart. Every accepted combination of DartType and PieceType draws
    ''' the same line from DartPoint to dpP1, so the two codes only decide whether a line is drawn
    ''' at all.
    ''' </summary>
    Friend Sub DrawDartLegNew(DartPoint As Point2d, dpP1 As Point2d, DartType As Integer, PieceType As Integer)
        '-------------------------------------------------------------
        'DrawDartLLeg is not needed for printing or template purposes
        'just for placing pieces in CAD
        'old name: ADartLeg(HANDLE, p#, X1, y1, x2, y2, d1, d2, DartType%, PieceType%, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        ' Only DartType 0 or 1 together with PieceType 0 or 1 adds a line. For any other code
        ' nothing is added, and the Last call below picks up the previously created entity and
        ' turns it colDart.
        Select Case DartType

            Case 0
                Select Case PieceType
                    Case 0
                        AddLineBP(DartPoint, dpP1)
                    Case 1
                        AddLineBP(DartPoint, dpP1)
                End Select

            Case 1
                Select Case PieceType
                    Case 0
                        AddLineBP(DartPoint, dpP1)
                    Case 1
                        AddLineBP(DartPoint, dpP1)
                End Select
        End Select

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colDart)

    End Sub

    ''' <summary>
    ''' Draws a curved dart leg as a three-point arc in colDart.
    ''' </summary>
    Friend Sub DrawCurvedUpperDartLeg(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        '-------------------------------------------------------------
        'old name: ADartArc(HANDLE, x0, y0, x1, y1, x2, y2, DartType%, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colDart)

    End Sub

    ''' <summary>
    ''' Draws a straight dart leg in colDart. DrawCenterBackDarts calls it twice per dart, once for
    ''' each leg meeting at the tip.
    ''' </summary>
    Friend Sub DrawDartLeg(DartPoint As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'old name: DartLine(x1, x2, y1, y2, color, HANDLE, layer$)
        'Used to draw all other dart legs other than the upper bust legs
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(DartPoint, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colDart)


    End Sub

    ''' <summary>
    ''' Draws a waist pleat line between the two points in colMarking rather than colDart.
    ''' </summary>
    Friend Sub DrawWaistPleat(DartPoint As Point2d, dpP1 As Point2d)

        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(DartPoint, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Colours the waist dart leg with colMarking rather than colDart. The Last result goes to a
    ''' local flag, so the shared bReturnVal is left unchanged here.
    ''' </summary>
    Friend Sub DrawWaistDartLeg(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw a waist dart leg
        'INPUT: dpP0, dpP1
        'RETURNS: None
        'old name: AWaistDartLeg(HANDLE, x1, x2, y1, y2, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim bRetVal As Boolean = False
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)
        bRetVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the centre line of a dart in colDart. DrawCenterBackDarts draws it from the centre
    ''' back line out to the dart tip.
    ''' </summary>
    Friend Sub DrawDartCenter(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the center line of the dart
        'INPUT: dpP0, dpP1
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colDart)

    End Sub

    ''' <summary>
    ''' Draws the pleat centre in colPleats with line type 41. The boning routines use the same
    ''' colour and line type, so pleat centres and boning lines are drawn alike.
    ''' </summary>
    Friend Sub DrawPleatCenter(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the center line of the pleat
        'INPUT: dpP0, dpP1
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colPleats)
        gActiveCAD.SetLineType(lCurrentEntity, 41)


    End Sub

    ''' <summary>
    ''' Draws the centre front line as a single colMarking segment; DrawCB does the same.
    ''' </summary>
    Friend Sub DrawCF(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw CF markline
        'INPUT: dpP0, dpP1
        'RETURNS: None
        'old name:  ACF1(HANDLE, X1, Y1, X2, Y2, color, transfer, Layer$, length%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the centre back line exactly as DrawCF draws the centre front line.
    ''' </summary>
    Friend Sub DrawCB(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw CB markline
        'INPUT: dpP0, dpP1
        'RETURNS: None
        'old name:  ACB1(HANDLE, X0, Y0, X1, Y1, X2, Y2, color, transfer, Layer$, length%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub


    ''' <summary>
    ''' Draws the finished hem line in colHemline. The vent routines choose between this and an
    ''' uncoloured AddLineBP depending on hem treatment and shape.
    ''' </summary>
    Friend Sub DrawHemline(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the HemLine
        'INPUT: dpP0, dpP1
        'RETURNS: None
        'old name: AHEMLINE1 (HANDLE, x1, y1, x2, y2, color, length, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colHemline)

    End Sub

    ''' <summary>
    ''' Draws a curved hem through three points in colHemline.
    ''' </summary>
    Friend Sub DrawHemlineCurve(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the HemLine
        'INPUT: dpP0, dpP1, dpP2
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colHemline)

    End Sub


    ''' <summary>
    ''' Draws one hem seam segment in colHemlineSeam. The kick pleat and side vent routines build
    ''' their outlines from repeated calls, each adding one segment.
    ''' </summary>
    Friend Sub DrawHemlineSeam(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the HemlineSeam on a jumpsuit
        'INPUT: dpP0, dpP1
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colHemlineSeam)

    End Sub

    ''' <summary>
    ''' Curved counterpart of DrawHemlineSeam that draws a three-point arc.
    ''' </summary>
    Friend Sub DrawHemlineSeamCurve(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the HemlineSeam on a jumpsuit
        'INPUT: dpP0, dpP1, dpP2
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colHemlineSeam)

    End Sub


    ''' <summary>
    ''' Draws the grainline in colGrainline, then adds arrowheads at both ends through
    ''' DrawGrainlineArrows in the same colour.
    ''' </summary>
    Friend Sub DrawGrainline(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the Grainline
        'INPUT: dpP0, dpP1
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colGrainline)

        ' The arrows are added only after the shaft has been coloured, because DrawGrainlineArrows
        ' creates new entities and a later Last call would no longer return the shaft.
        DrawGrainlineArrows(dpP0, dpP1, colGrainline)

    End Sub

    ''' <summary>
    ''' Turns a grainline about its midpoint before drawing it. Both ends are recomputed from the
    ''' midpoint at half the original length with LinePt and the negated angle, so the line keeps
    ''' its length and centre. The new line is tagged through SetBiasLineXData instead of being
    ''' recoloured, and its arrows are drawn in colBiasGrainline.
    ''' </summary>
    Friend Sub DrawBiasGrainline(dpP0 As Point2d, dpP1 As Point2d, dAngle As Double)
        '-------------------------------------------------------------
        'PURPOSE: Draw the bias grainline in the gray layer for flipped pattern piece patterns
        'INPUT: dpP0, dpP1, dAngle
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dLineLen As Double = 0
        Dim dpPCenter As Point2d

        lCurrentEntity = -1

        ' The length is measured before the ends are overwritten, because the recomputed ends are
        ' written back into dpP0 and dpP1. These are ByVal copies, so the caller's points stay
        ' unchanged.
        dLineLen = LINELENGTH(dpP0, dpP1)

        Call LocateMid(dpP0, dpP1, dpPCenter)

        ' Both ends use the same negated angle and half the length; for a 10-unit line, each end
        ' lands 5 units from the midpoint.
        Call LinePt(dpPCenter, dpP0, dLineLen / 2, -dAngle, dpP0)
        Call LinePt(dpPCenter, dpP1, dLineLen / 2, -dAngle, dpP1)

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)
        ' The handle from Last goes to SetBiasLineXData straight after AddLineBP, so the data is
        ' attached to the new bias line and not to an earlier entity.
        Call SetBiasLineXData(lCurrentEntity)

        DrawGrainlineArrows(dpP0, dpP1, colBiasGrainline)

    End Sub

    ''' <summary>
    ''' Adds two short barbs at each end of the line from dpP0 to dpP1, four entities in all, each
    ''' recoloured to LayerColor. Because d10 stays 0, each barb starts exactly at a line end.
    ''' </summary>
    Friend Sub DrawGrainlineArrows(dpP0 As Point2d, dpP1 As Point2d, LayerColor As Color)
        '-------------------------------------------------------------
        'PURPOSE: Draw the Grainline arrows
        'INPUT: dpP0 As Point2, dpP1 As Point2
        'old name: ArrowHead(HANDLE, lStart As Point2, lEnd As Point2, d10 As Double, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0Mid As Point2d
        Dim dpP1Mid As Point2d
        Dim dpPPoint As Point2d
        Dim dpPPoint1 As Point2d
        Dim d10 As Double = 0

        lCurrentEntity = -1

        ' Locate gives the point at the given distance along the line from its first argument.
        ' Distance 0 is the end itself and 0.25 is a point a quarter unit inward, and that inward
        ' direction aims the barbs.
        Call Locate(dpP0, dpP1, d10, dpP0Mid)
        Call Locate(dpP0, dpP1, d10 + 0.25, dpP1Mid)
        ' Each barb is 0.25 long and is turned by plus or minus gd45Angle from the inward
        ' direction, so the two barbs form a symmetric head.
        Call LinePt(dpP0Mid, dpP1Mid, 0.25, gd45Angle, dpPPoint)
        Call LinePt(dpP0Mid, dpP1Mid, 0.25, -gd45Angle, dpPPoint1)

        AddLineBP(dpP0Mid, dpPPoint)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, LayerColor)

        AddLineBP(dpP0Mid, dpPPoint1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, LayerColor)

        ' The same construction is repeated with the ends swapped, so the second head sits at dpP1
        ' and points the other way.
        Call Locate(dpP1, dpP0, d10, dpP0Mid)
        Call Locate(dpP1, dpP0, d10 + 0.25, dpP1Mid)
        Call LinePt(dpP0Mid, dpP1Mid, 0.25, gd45Angle, dpPPoint)
        Call LinePt(dpP0Mid, dpP1Mid, 0.25, -gd45Angle, dpPPoint1)

        AddLineBP(dpP0Mid, dpPPoint)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, LayerColor)

        AddLineBP(dpP0Mid, dpPPoint1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, LayerColor)

    End Sub

    ''' <summary>
    ''' Passes the two caller-supplied points straight to AddCircleBP, then colours the circle
    ''' colMarking.
    ''' </summary>
    Friend Sub DrawCircleMarking(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw a circle for a marking.
        'INPUT: dpP0, dpP1
        'RETURNS: None
        'old name: Circle1(HANDLE, x1, y1, x2, y2, color, Layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddCircleBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a marking circle centred on dpP0. The second point given to AddCircleBP lies 0.125
    ''' directly below the centre and sets the circle's size. DrawDOGS uses this routine to ring
    ''' both ends of its line.
    ''' </summary>
    Friend Sub CircleMarking(dpP0 As Point2d) 'ORIGINALLY PASSED IN A HANDLE and an ANGLE
        '-------------------------------------------------------------
        'PURPOSE: Draw a circle for a marking.
        'INPUT: dpP0 As Point2d
        'RETURNS: None
        'old name: Circle2(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpCurrentPoint As Point2d
        lCurrentEntity = -1
        dpCurrentPoint.X = dpP0.X
        dpCurrentPoint.Y = dpP0.Y - 0.125

        AddCircleBP(dpP0, dpCurrentPoint)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Same as CircleMarking, but the second point is only 0.06 below the centre, which gives a
    ''' smaller circle.
    ''' </summary>
    Friend Sub EaseCircleMarking(dpP0 As Point2d) 'ORIGINALLY PASSED IN A HANDLE and an ANGLE
        '-------------------------------------------------------------
        'PURPOSE: Draw a circle for a marking.
        'INPUT: dpP0 As Point2d
        'RETURNS: None
        'old name: Circle2(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpCurrentPoint As Point2d
        lCurrentEntity = -1
        dpCurrentPoint.X = dpP0.X
        dpCurrentPoint.Y = dpP0.Y - 0.06

        AddCircleBP(dpP0, dpCurrentPoint)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the 0.06 circle with a plus sign across it, three colMarking entities in all. The
    ''' cross arms run from 0.06 left to 0.06 right and from 0.06 above to 0.06 below the centre, so
    ''' they match the circle's size.
    ''' </summary>
    Friend Sub FilledEaseCircleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'old name: FillCircle2(HANDLE, CenterPt.x#, CenterPt.y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.06

        AddCircleBP(CenterPt, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' dpP0 and dpP1 are reused for each segment, so every coordinate is reassigned before its
        ' AddLineBP call.
        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.06

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Outlines a square 0.12 on a side centred on CenterPt, drawing the top, left, right and
    ''' bottom edges as four separate colMarking lines.
    ''' </summary>
    Friend Sub EaseRectangleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'old name: Rectangle3(HANDLE, CenterPt.x#, CenterPt.y#, radious#, color, Angle%)
        '-------------------------------------------------------------

        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d

        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y + 0.06

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X - 0.06
        dpP1.Y = CenterPt.Y - 0.06

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y - 0.06

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y - 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y - 0.06

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a circle with a plus sign, like FilledEaseCircleMarking but using 0.125 instead of
    ''' 0.06, so each cross arm spans 0.25.
    ''' </summary>
    Friend Sub FilledCircleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw a circle with a cross in the CenterPt.
        'INPUT: CenterPt
        'RETURNS: None
        'old name: FillCircle3(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125

        AddCircleBP(CenterPt, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub


    ''' <summary>
    ''' Draws the two diagonals of the square extending 0.125 on each side of CenterPt; they cross
    ''' at the centre. With CenterPt (2, 3) they run from (1.875, 2.875) to (2.125, 3.125) and from
    ''' (2.125, 2.875) to (1.875, 3.125).
    ''' </summary>
    Friend Sub DrawXMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the X in the center of a piece as a marking.
        'INPUT:  CenterPt As Point2d (center of the X)
        'RETURNS: None
        'old name: FillCircle0(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Outlines a square 0.25 on a side around CenterPt as four colMarking lines, in the order top,
    ''' left, right, bottom.
    ''' </summary>
    Friend Sub RectangleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw a rectangle in the center of a piece as a marking.
        'INPUT:  CenterPt As Point2d (center of the rectangle)
        'RETURNS: None
        'old name: FillCircle0(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a square 2 units on a side around CenterPt and places two text lines inside it, the
    ''' second stating the edge length.
    ''' </summary>
    Friend Sub PrintRectangle(CenterPt As Point2d)
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 1
        dpP0.Y = CenterPt.Y + 1
        dpP1.X = CenterPt.X + 1
        dpP1.Y = CenterPt.Y + 1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 1
        dpP0.Y = CenterPt.Y + 1
        dpP1.X = CenterPt.X - 1
        dpP1.Y = CenterPt.Y - 1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 1
        dpP0.Y = CenterPt.Y + 1
        dpP1.X = CenterPt.X + 1
        dpP1.Y = CenterPt.Y - 1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 1
        dpP0.Y = CenterPt.Y - 1
        dpP1.X = CenterPt.X + 1
        dpP1.Y = CenterPt.Y - 1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' The text starts 0.875 left of centre, just inside the left edge at -1; the second line
        ' sits 0.25 lower.
        dpP0.X = CenterPt.X - 0.875
        dpP0.Y = CenterPt.Y
        ' Each label is passed through the global gsPieceName, so after this routine that global
        ' holds the second label. DrawSloperMarkings also reads gsPieceName for its text.
        gsPieceName = "Print Test Square"
        AddText(dpP0, gsPieceName, 0, udtText.TextHeight)

        dpP0.Y = CenterPt.Y - 0.25
        gsPieceName = "Length = 2 in (5 cm)"
        AddText(dpP0, gsPieceName, 0, udtText.TextHeight)

    End Sub

    ''' <summary>
    ''' Outlines the 0.25 square and adds both diagonals, six colMarking lines in all.
    ''' </summary>
    Friend Sub FilledRectangleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'old name: FillRectangle1(HANDLE, CenterPt.x#, CenterPt.y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' The last two lines are the diagonals, from bottom-left to top-right and from
        ' bottom-right to top-left.
        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a diamond with its points 0.125 above, below, left and right of CenterPt, then a
    ''' vertical and a horizontal line through the centre. All six segments go through DrawMarkings,
    ''' so each is coloured colMarking.
    ''' </summary>
    Friend Sub DrawDiamondMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'old name: Diamond(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.125
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        Call DrawMarkings(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws a triangle with its apex 0.125 above CenterPt and a base 0.25 wide lying 0.125 below
    ''' it, as three colMarking lines.
    ''' </summary>
    Friend Sub DrawTriangleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'old name: Triangle0(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Outlines a front kick pleat as three hem seam segments: across the top at FinLength plus the
    ''' pleat height, down the pleat edge at x = PleatWidth, and back along the bottom. The layer
    ''' and colour are chosen from the garment type before anything is drawn.
    ''' </summary>
    Friend Sub DrawFrontKickPleat(FinLength As Double)
        '-------------------------------------------------------------
        'PURPOSE: To draw a kick pleat on the CAD drawing for the front of the garment
        'INPUT: FinLength
        'RETURNS: None
        '-------------------------------------------------------------
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dKickPleatHeight As Double = 0
        Dim dHemWidth As Double = 0

        ' Types 2, 4 and 7, and type 3 with ULength 0, use layer 100 with colUFront. Type 3 with
        ' any other length and type 8 use layer 108 with colLFront. For any other type no layer is
        ' set, so the lines go to whichever layer is current.
        Select Case giGarmentType
            'Design module
            Case 2, 4, 7
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
            Case 3
                Select Case udtStyle.ULength
                    Case 0
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
            Case 8
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)
        End Select


        dKickPleatHeight = udtSetting.KickPleatHeight

        ' The hem width is subtracted below the finished length only when seam allowance is in
        ' use. With SeamAll 0 the bottom line sits at FinLength less the CF extension.
        If udtSetting.SeamAll > 0 Then
            dHemWidth = udtSetting.HemWidth
        Else
            dHemWidth = 0
        End If

        ' Example: FinLength 30, KickPleatHeight 6, SeamAll 0.5, PleatWidth 2, HemWidth 1.5 and
        ' CfExtension 0 give a top from (0.5, 36) to (2, 36), an edge from (2, 28.5) to (2, 36),
        ' and a bottom from (2, 28.5) back to (0.5, 28.5).
        dpP0.X = udtSetting.SeamAll
        dpP0.Y = FinLength + dKickPleatHeight
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dKickPleatHeight

        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        dpP0.Y = FinLength - dHemWidth - udtSetting.CfExtension
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dKickPleatHeight

        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        dpP0.Y = FinLength - dHemWidth - udtSetting.CfExtension
        dpP1.X = udtSetting.SeamAll
        dpP1.Y = FinLength - dHemWidth - udtSetting.CfExtension

        Call DrawHemlineSeam(dpP0, dpP1)


    End Sub

    ''' <summary>
    ''' Mirror of the front kick pleat on the negative x side, measured from -gdBodyWidth. It uses
    ''' CbExtension in place of CfExtension and adds a fourth segment along the seam allowance edge
    ''' at the hem.
    ''' </summary>
    Friend Sub DrawBackKickPleat(FinLength As Double)
        '-------------------------------------------------------------
        'PURPOSE: To draw a kick pleat on the CAD drawing for the back of the garment
        'INPUT: FinLength
        'RETURNS: None
        '-------------------------------------------------------------
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dKickPleatHeight As Double
        Dim dHemWidth As Double

        ' The layer choice parallels the front: 104 with colUBack, or 112 with colLBack.
        Select Case giGarmentType
            'Design module
            Case 2, 4, 7
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case 3
                Select Case udtStyle.ULength
                    Case 0
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
            Case 8
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)
        End Select


        dKickPleatHeight = udtSetting.KickPleatHeight

        If udtSetting.SeamAll > 0 Then
            dHemWidth = udtSetting.HemWidth
        Else
            dHemWidth = 0
        End If

        ' CbBackStyle 2 starts the top line at the body edge itself; other styles start it one
        ' seam allowance further out.
        Select Case udtStyle.CbBackStyle
            Case 2
                dpP0.X = -gdBodyWidth
            Case Else
                dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        End Select

        ' With gdBodyWidth 10, FinLength 30, KickPleatHeight 6, PleatWidth 2, SeamAll 0.5,
        ' HemWidth 1.5 and CbExtension 0, the top runs from (-10.5, 36) to (-12, 36), the pleat
        ' edge from (-12, 28.5) to (-12, 36), and the bottom from (-12, 28.5) to (-10, 28.5).
        dpP0.Y = FinLength + dKickPleatHeight
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dKickPleatHeight

        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dHemWidth - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dKickPleatHeight

        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dHemWidth - udtSetting.CbExtension
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength - dHemWidth - udtSetting.CbExtension

        Call DrawHemlineSeam(dpP0, dpP1)

        ' The last segment runs along x = -(gdBodyWidth + SeamAll), from FinLength less
        ' CbExtension down by the hem width; in the example above, from (-10.5, 30) to (-10.5,
        ' 28.5).
        dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP0.Y = FinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP1.Y = FinLength - dHemWidth - udtSetting.CbExtension

        Call DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Sums the lengths of the selected lines, circles and arcs and writes the total to the status
    ''' bar caption; other entity kinds count as zero. An empty selection skips the loop and shows
    ''' 0.
    ''' </summary>
    Friend Sub GetSelectedLengths()
        '------------------------------------------------------------
        'PURPOSE: Display the measurments of items that are selected on the CAD screen
        'INPUT: None
        'RETURNS: None
        '-------------------------------------------------------------
        Dim bStatus As Boolean = True
        Dim lEntity As Long = -1
        Dim lSelectionCount As Long = 0
        Dim i As Long = 0
        Dim lEKind As Long = -1
        Dim dArcLength As Double = 0
        Dim dCircleLength As Double = 0
        Dim dLineLength As Double = 0
        Dim dTotalLength As Double = 0
        Dim sDisplay As String = ""



        ' GetSelectionCount is read once and bounds the loop, while FirstSelected and NextSelected
        ' advance lEntity by one selected entity per pass.
        lSelectionCount = gActiveCAD.GetSelectionCount

        bStatus = gActiveCAD.FirstSelected(lEntity)

        For i = 0 To lSelectionCount - 1

            lEKind = gActiveCAD.GetKind(lEntity)

            ' Each branch zeroes the other two lengths, so only the current entity's length is
            ' added to the total. A 2-unit line and a 1.5-unit arc give 3.5.
            Select Case lEKind

                Case 1  'Line
                    bStatus = gActiveCAD.EntityLength(lEntity, dLineLength)
                    dCircleLength = 0
                    dArcLength = 0

                Case 8  'Circle
                    bStatus = gActiveCAD.EntityLength(lEntity, dCircleLength)
                    dLineLength = 0
                    dArcLength = 0

                Case 3  'Arc
                    bStatus = gActiveCAD.EntityLength(lEntity, dArcLength)
                    dLineLength = 0
                    dCircleLength = 0

                Case Else
                    dLineLength = 0
                    dCircleLength = 0
                    dArcLength = 0

            End Select

            'Add each item total length to the total selected length
            dTotalLength = dTotalLength + dLineLength + dCircleLength + dArcLength

            bStatus = gActiveCAD.NextSelected(lEntity)

        Next i

        ' Outside release mode the raw total is shown with an "in" suffix, followed by the
        ' converted value when iUnits is 1. In release mode only the converted value is shown. A
        ' total of 3.5 with a dUnits factor of 2.54 shows 3.5 in, then 8.89 and the unit
        ' abbreviation.
        If Not gbReleaseMode Then
            sDisplay = Math.Round(dTotalLength, 3).ToString & " in"
            If udtGlobal.iUnits = 1 Then
                sDisplay = sDisplay & " " & Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
            End If
        Else
            sDisplay = Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
        End If
        frmMain.sbShowMeas.Caption = sDisplay

    End Sub


    ''' <summary>
    ''' Looks through the selection on the front drawing for symbol entities (kind 14) and shows a
    ''' symbol name on the status bar. It keeps the name of the last symbol met, but changes the
    ''' caption only when the last entity examined is itself a symbol.
    ''' </summary>
    Friend Sub GetFrontSymbolName()
        '------------------------------------------------------------
        'PURPOSE: Display the name of the piece if the Front piece symbol is selected on the CAD screen
        'INPUT: gsDrawFrontCAD
        'RETURNS: None
        '-------------------------------------------------------------
        Dim bStatus As Boolean = False
        Dim lEntity As Long = -1
        Dim lEKind As Long = -1
        Dim i As Long = 0
        Dim lSelectionCount As Long = 0
        Dim sSymbolName As String = ""


        lSelectionCount = gsDrawFrontCAD.GetSelectionCount

        bStatus = gsDrawFrontCAD.FirstSelected(lEntity)

        For i = 0 To lSelectionCount - 1

            lEKind = gsDrawFrontCAD.GetKind(lEntity)

            If lEKind = 14 Then
                sSymbolName = gsDrawFrontCAD.GetSymbolName(lEntity)
            End If

            bStatus = gsDrawFrontCAD.NextSelected(lEntity)

        Next i

        ' The test uses lEKind from the final loop pass, not whether any symbol was met. With an
        ' empty selection lEKind stays -1 and the caption is left unchanged.
        If lEKind = 14 Then
            frmMain.sbShowMeas.Caption = sSymbolName
        End If

    End Sub
    ''' <summary>
    ''' Same procedure as GetFrontSymbolName, applied to gsDrawBackCAD.
    ''' </summary>
    Friend Sub GetBackSymbolName()
        '------------------------------------------------------------
        'PURPOSE: Display the name of the piece if the Back piece symbol is selected on the CAD screen
        'INPUT: gsDrawBackCAD
        'RETURNS: None
        '-------------------------------------------------------------
        Dim bStatus As Boolean = False
        Dim lEntity As Long = -1
        Dim lEKind As Long = -1
        Dim i As Long = 0
        Dim lSelectionCount As Long = 0
        Dim sSymbolName As String = ""


        lSelectionCount = gsDrawBackCAD.GetSelectionCount

        bStatus = gsDrawBackCAD.FirstSelected(lEntity)

        For i = 0 To lSelectionCount - 1

            lEKind = gsDrawBackCAD.GetKind(lEntity)

            If lEKind = 14 Then
                sSymbolName = gsDrawBackCAD.GetSymbolName(lEntity)
            End If

            bStatus = gsDrawBackCAD.NextSelected(lEntity)

        Next i

        If lEKind = 14 Then
            frmMain.sbShowMeas.Caption = sSymbolName
        End If

    End Sub

    ''' <summary>
    ''' Marks the bust point with a colMarking circle whose second point lies 0.125 below its
    ''' centre.
    ''' </summary>
    Friend Sub DrawBustPt(BustAdj As Double)
        '-------------------------------------------------------------
        'PURPOSE: Draw a circle on the front of bodice at the bust point.
        'INPUT: None
        'RETURNS: None
        'old name: Circle3(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        ' giFBodySide 1 puts the point on the positive x side; any other value puts it at negative
        ' x. With BustPoint 3.5, Cf 14 and BustDepth 10, the centre is (3.5, 6.75) or (-3.5,
        ' 6.75).
        If giFBodySide = 1 Then
            dpP0.X = (udtMeas.BustPoint)
        Else
            dpP0.X = (-udtMeas.BustPoint)
        End If

        dpP0.Y = (udtMeas.Cf + 2.75 - udtMeas.BustDepth)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.125

        AddCircleBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Mirrors one layer about a vertical line through the centre of the view fitted to that layer,
    ''' which reverses the piece left to right in place. It then returns to the previous zoom and
    ''' resets glCurrUserTool to 0.
    ''' </summary>
    Friend Sub FlipSelected(lLayerNum As Integer)
        '-------------------------------------------------------------
        'PURPOSE: mirror the selected jumpsuit or trouser body pieces
        'INPUT: lLayerNum
        'RETURNS: None
        '-------------------------------------------------------------

        Dim MirrorPt0 As Point2d
        Dim MirrorPt1 As Point2d
        Dim AboutPt0 As Point2d
        Dim AboutPt1 As Point2d
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' Zooming to the selection first makes GetCurrentZoomBP return extents around the
            ' layer, and the mirror axis is taken from those extents.
            gActiveCAD.ZoomSelectedTool()

            GetCurrentZoomBP(MirrorPt0, MirrorPt1)

            'Find the center of the screen
            AboutPt0.X = MirrorPt0.X + (MirrorPt1.X - MirrorPt0.X) / 2
            ' With zoom corners (0, 0) and (20, 30) the centre is (10, 15), so the axis set below
            ' runs from (10, 15) to (10, 16).
            AboutPt0.Y = MirrorPt0.Y + (MirrorPt1.Y - MirrorPt0.Y) / 2

            'Draw a vertical line
            AboutPt1.X = AboutPt0.X
            ' AboutPt1 is one unit above the centre, so the mirror axis is vertical and passes
            ' through the centre.
            AboutPt1.Y = AboutPt0.Y + 1

            'Mirror Across center (so selected can be moved to the center line and flipped with user tools
            Call MirrorSelectedBP(AboutPt0, AboutPt1, False)


            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            ' ZoomPreviousTool undoes the zoom to the selection and brings back the earlier view.
            gActiveCAD.ZoomPreviousTool()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            glCurrUserTool = 0


        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Mirrors the whole drawing about a vertical line through the centre of its extents. It
    ''' selects through CADAll but zooms, mirrors and deselects through gActiveCAD, and it ends with
    ''' ZoomAllTool rather than returning to the previous view.
    ''' </summary>
    Friend Sub FlipVerticalForPrint()
        '-------------------------------------------------------------
        'old name: AFrontViewPrep(ARG0)
        '-------------------------------------------------------------
        Dim MirrorPt0 As Point2d
        Dim MirrorPt1 As Point2d
        Dim AboutPt0 As Point2d
        Dim AboutPt1 As Point2d
        Dim bReturnVal As Boolean = False


        Try

            gActiveCAD.SetPreviewMode(False)

            ' No layer filter is set here, so SelectAll is not limited to one piece.
            bReturnVal = CADAll.SelectAll

            ' IsAnythingSelected is checked on gActiveCAD after selecting through CADAll. When it
            ' returns False the mirror is skipped, but deselect, zoom and redraw still run.
            If gActiveCAD.IsAnythingSelected Then
                gActiveCAD.ZoomSelectedTool()

                GetCurrentZoomBP(MirrorPt0, MirrorPt1)

                'Find the center of the screen
                AboutPt0.X = MirrorPt0.X + (MirrorPt1.X - MirrorPt0.X) / 2
                AboutPt0.Y = MirrorPt0.Y + (MirrorPt1.Y - MirrorPt0.Y) / 2

                'Draw a vertical line
                AboutPt1.X = AboutPt0.X
                AboutPt1.Y = AboutPt0.Y + 1


                'Mirror Across center (so selected can be moved to the center line and flipped with user tools
                Call MirrorSelectedBP(AboutPt0, AboutPt1, False)


            End If

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.ZoomAllTool()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            glCurrUserTool = 0

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Selects one layer and scales it through ScaleSelectedBP using dpP0 and ScalePoint, then
    ''' finishes with ZoomAllTool and turns preview back on.
    ''' </summary>
    Friend Sub ScaleSelectedPieces(lLayerNum As Integer, dpP0 As Point2d, ScalePoint As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: This subroutine will scale the patterns before moving them for the drafting document
        'INPUT: dpP0 As Point2d, ScalePoint ( the desired end point for the scale factor)
        'RETURNS: None
        '-------------------------------------------------------------
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' Scaling happens only when SelectAll reports success; the clean-up runs either way.
            If bReturnVal = True Then
                Call ScaleSelectedBP(dpP0, ScalePoint)
            End If

            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.ZoomAllTool()

            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Draws a colMarking line between the two points and rings each end with CircleMarking.
    ''' </summary>
    Friend Sub DrawDOGS(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw a markline for the DOGS/Dart Opening on jumpsuits and other garments.
        'and CB/CF
        'INPUT: dpP0 As point2d, dpP1 As point2d
        'RETURNS: none
        'old name: DartLine(x1, x2, y1, y2, color, HANDLE, layer$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' CircleMarking already colours its circle, so each Last and SetColor pair after these
        ' calls colours that same circle again.
        CircleMarking(dpP0)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        CircleMarking(dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Moves every entity on lOldLayerNum to lNewLayerNum by filtering the selection to the old
    ''' layer and walking it with FirstSelected and NextSelected. Colours are left unchanged and
    ''' preview mode is not touched.
    ''' </summary>
    Friend Sub ChangeJumpsuitLayers(lOldLayerNum As Integer, lNewLayerNum As Integer)
        '-------------------------------------------------------------
        'PURPOSE: To change the layer of the jumpsuit during layout
        'INPUT: lOldLayerNum, lNewLayerNum
        'RETURNS: None
        'old name: SetJumpsuitLayers()
        '-------------------------------------------------------------
        Dim bReturnVal As Boolean = False
        Dim lEntity As Long = -1

        bReturnVal = gActiveCAD.DeSelectAll

        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lOldLayerNum)

        gActiveCAD.SetSelectionFilterActive(True)

        bReturnVal = gActiveCAD.SelectAll

        bReturnVal = gActiveCAD.FirstSelected(lEntity)

        ' Because the loop tests the FirstSelected result first, an empty selection skips it
        ' without calling SetLayer.
        Do Until bReturnVal = False
            gActiveCAD.SetLayer(lEntity, lNewLayerNum)
            bReturnVal = gActiveCAD.NextSelected(lEntity)
        Loop

        gActiveCAD.ClearSelectionFilter()

        gActiveCAD.SetSelectionFilterActive(False)

        bReturnVal = gActiveCAD.DeSelectAll

        gActiveCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Moves every entity on lLayerNum to lNewLayer and recolours it to lNewColor in the same pass,
    ''' with preview off during the change and the usual filter clean-up afterwards.
    ''' </summary>
    Friend Sub ChangeLayers(lLayerNum As Long, lNewLayer As Long, lNewColor As Color)
        '-------------------------------------------------------------
        'PURPOSE: Sets all items on LayerNum to NewLayer
        'INPUT: LayerNum, NewLayer As Long
        'RETURNS: None
        'Old name: UpdateBuildingBlock(LayerNum%, NewLayer%, NewColor%)
        '-------------------------------------------------------------
        Dim bReturnVal As Boolean = False
        Dim lEntity As Long = -1

        Try
            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' If SelectAll fails the loop is skipped, and the entities keep their layer and
            ' colour.
            If bReturnVal = True Then
                bReturnVal = gActiveCAD.FirstSelected(lEntity)

                Do While bReturnVal = True
                    gActiveCAD.SetLayer(lEntity, lNewLayer)
                    gActiveCAD.SetColor(lEntity, lNewColor)
                    bReturnVal = gActiveCAD.NextSelected(lEntity)
                Loop
            End If

            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the line type of the entity whose handle is stored in the global glEHandle0, so a
    ''' caller has to store that handle before calling this routine.
    ''' </summary>
    Friend Sub SetLineType(lLineType As Integer)
        '-------------------------------------------------------------
        'PURPOSE: Change line type of last entry created in HANDLE = lHandle0
        'INPUT: lLineType
        'RETURNS: None
        '-------------------------------------------------------------

        gActiveCAD.SetCurrentEntity(glEHandle0)
        gActiveCAD.SetLineType(glEHandle0, lLineType)

    End Sub

    ''' <summary>
    ''' Draws a circle whose second point is 0.0625 below the centre, half the distance
    ''' CircleMarking uses.
    ''' </summary>
    Friend Sub SmallCircleMarking(dpP0 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw a very small circle for a marking.
        'INPUT: dpP0
        'RETURNS: None
        'old name: Circle0(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP1 As Point2d

        lCurrentEntity = -1
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.0625

        AddCircleBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a circle whose second point is 0.03125 below the centre, half the distance
    ''' SmallCircleMarking uses.
    ''' </summary>
    Friend Sub TinyCircleMarking(dpP0 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw a very tiny circle for a marking.
        'INPUT: dpP0
        'RETURNS: None
        'old name: CircleTM(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP1 As Point2d
        lCurrentEntity = -1
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.03125

        AddCircleBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the same pair of diagonals as DrawXMarking, 0.125 on each side of CenterPt.
    ''' </summary>
    Friend Sub XMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the X in the center of a piece as a marking.
        'INPUT:  CenterPt As Point2d (center of the X)
        'RETURNS: None
        'old name: RectangleTM(HANDLE, x#, y#, radious#, Color As Integer, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Outlines a square 0.125 on a side around CenterPt, the half-size version of
    ''' RectangleMarking.
    ''' </summary>
    Friend Sub SmallRectangleMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw a small sized Rectangle Marking
        'INPUT: CenterPt (center of the rectangle)
        'RETURNS: None
        'old name: Rectangle1TM(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y + 0.0625

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y - 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a single 0.25 line running toward positive x from CenterPt.
    ''' </summary>
    Friend Sub LeftNotch(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draws a printing marking  for a single  left notch
        'INPUT:  CenterPt As Point2d (center of the marking)
        'RETURNS: None
        'old name: Notch1(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X + 0.25
        dpP0.Y = CenterPt.Y

        AddLineBP(CenterPt, dpP0)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a single 0.25 line running toward negative x from CenterPt.
    ''' </summary>
    Friend Sub RightNotch(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draws a printing marking  for a single sized Right Notch
        'INPUT: CenterPt As Point2d (center of the marking)
        'RETURNS: None
        'old name: Notch11(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.25
        dpP0.Y = CenterPt.Y

        AddLineBP(CenterPt, dpP0)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub


    ''' <summary>
    ''' Draws a single 0.25 line running toward negative y from CenterPt.
    ''' </summary>
    Friend Sub TopNotch(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: prints a top notch for marking for the printing templates
        'INPUT: CenterPt As Point2d (center of the marking
        'RETURNS: None
        'Old name: Notch7(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.25

        AddLineBP(CenterPt, dpP0)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws a single 0.25 line running toward positive y from CenterPt.
    ''' </summary>
    Friend Sub BottomNotch(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: prints a bottom notch for marking for the printing templates
        'INPUT:  CenterPt As Point2d (center of the marking)
        'RETURNS: None
        'Old name: Notch12(HANDLE, x#, y#, radious#, color, Angle%)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.25

        AddLineBP(CenterPt, dpP0)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws four lines crossing at CenterPt: two diagonals built with LinePt and Locate, then a
    ''' horizontal and a vertical, each 0.25 long.
    ''' </summary>
    Friend Sub StarMarking(CenterPt As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draws a printing marking for a star marking in the printing
        ' templates
        'INPUT: CenterPt As Point2d (center of the marking
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d = Nothing
        Dim dpP3 As Point2d = Nothing
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y


        ' LinePt gives a point 0.125 from the centre, turned 45 degrees from the direction toward
        ' dpP0. Locate then goes 0.25 from that point through the centre, so the diagonal is 0.25
        ' long and passes through CenterPt.
        Call LinePt(CenterPt, dpP0, 0.125, DEG2RAD(45), dpP2)
        Call Locate(dpP2, CenterPt, 0.25, dpP3)

        AddLineBP(dpP2, dpP3)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        'Second Line
        dpP0.X = CenterPt.X - 0.125
        ' The values assigned here are unchanged; only dpP2 and dpP3 differ for the second
        ' diagonal, which is built with -45 degrees.
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y

        Call LinePt(CenterPt, dpP0, 0.125, DEG2RAD(-45), dpP2)
        Call Locate(dpP2, CenterPt, 0.25, dpP3)

        AddLineBP(dpP2, dpP3)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        'Third Line
        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        'Fourth Line
        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Rotates every entity on a layer about dpP0, bracketed by preview off and on and the usual
    ''' filter clean-up.
    ''' </summary>
    Friend Sub RotatePieces(lLayerNum As Long, dpP0 As Point2d, dAngle As Double)
        '-------------------------------------------------------------
        'PURPOSE: Rotate a lLayerNum (a pattern piece) a DEGREE of degrees relative to the X-axis
        'INPUT: lLayerNum, dpPO (Point to rotate about, dAngle (degrees)
        'RETURNS: None
        '-------------------------------------------------------------
        Dim bReturnVal As Boolean = False

        gActiveCAD.SetPreviewMode(False)

        bReturnVal = gActiveCAD.DeSelectAll

        gActiveCAD.SetLayer(-1, lLayerNum)

        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

        gActiveCAD.SetSelectionFilterActive(True)

        bReturnVal = gActiveCAD.SelectAll

        ' dAngle arrives in degrees, and DEG2RAD converts it before RotateSelectedBP; 90 becomes
        ' about 1.5708.
        Call RotateSelectedBP(dpP0, DEG2RAD(dAngle))

        gActiveCAD.ClearSelectionFilter()

        gActiveCAD.SetSelectionFilterActive(False)

        bReturnVal = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub

    ''' <summary>
    ''' Draws a boning line in colPleats with line type 41, which is held in iLineType.
    ''' </summary>
    Friend Sub DrawBoningCenter(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw boning line markings on the pattern pieces
        'INPUT: dpP0 As Point2, dpP1 As Point2
        'RETURNS: None
        'old name: DrawBoningLine(HANDLE, lStart As Point2, lEnd As Point2)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim iLineType As Integer = 41

        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colPleats)
        gActiveCAD.SetLineType(lCurrentEntity, iLineType)

    End Sub

    ''' <summary>
    ''' Draws a curved boning line through three points, styled like DrawBoningCenter.
    ''' </summary>
    Friend Sub DrawBoningCenterCurve(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: draw boning line markings on the pattern pieces
        'INPUT: dpP0 As Point2, dpP1 As Point2, dpP2
        'RETURNS: None
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim iLineType As Integer = 41
        lCurrentEntity = -1

        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colPleats)
        gActiveCAD.SetLineType(lCurrentEntity, iLineType)

    End Sub

    ''' <summary>
    ''' Draws the outline of a front side vent or placket, a marking line and the hem across it, but
    ''' only when giFBodySide is 0. The vent top dpP1 depends on the waist fit and on whether the
    ''' top would pass the hip. The pleat edge runs down to the hem one pleat width from FSideHem,
    ''' and hem seam lines are added for plain hems when seam allowance is in use.
    ''' </summary>
    Friend Sub DrawFrontSideVent(FinLength As Double, FSideWaist As Point2d, FSideHip As Point2d, FSideHem As Point2d, iLayerNum As Integer, LayerColor As Color)
        '-------------------------------------------------------------
        'Draw when udtStyle.FLPleat = 1 (Vent), udtStyle.ULPleat = 2 (Panel), 4 (Kick Pleat)
        'old name: MakeFrontSideVent(FinLength#, FSideWaist.x#, FSideWaist.y#, FSideHip.x#, FSideHip.y#, FSideHem.x#, FSideHem.y#, iLayerNum%, LayerColor%)
        '-------------------------------------------------------------

        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d
        Dim dpP3 As Point2d
        Dim dpP10 As Point2d
        Dim dpP11 As Point2d
        Dim dKickPleatHeight As Double = 0
        Dim dPleatWidth As Double = 0
        Dim dHemWidth As Double = 0

        ' Hem shapes 5 and 9 move the hem point by the full FrontHemDepth or half of it toward
        ' negative y before anything is drawn. FSideHem is a ByVal copy, so the caller's point is
        ' unchanged.
        Select Case udtStyle.HemShape
            Case 5 'Discount HStyleType (Panel hem)
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth
            Case 9
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2
        End Select

        ' Only body side 0 draws anything; for other values the routine only adjusts its local
        ' copy of the hem point.
        If giFBodySide = 0 Then


            'udtStyle.HemlineTreatment = 1, 2, 3, 4 = Facing, Ruffle, Fancy Ruffle, Lace
            'udtStyle.CfExtension = x piece overlap
            If udtStyle.HemlineTreatment > 0 Or udtSetting.CfExtension Or udtSetting.TummyAdj > 0 Then
                ' When the test above passes, the hem seam sits one seam allowance from the hem;
                ' otherwise it uses the full hem width.
                dHemWidth = udtSetting.SeamAll
            Else
                dHemWidth = udtSetting.HemWidth
            End If

            If udtStyleText.UStyle = "Side Placket" Then
                ' A Side Placket is two button widths plus 0.375 plus the seam allowance wide; a
                ' ButtonWidth of 0.5 and SeamAll of 0.5 give 1.875.
                dPleatWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

            Else
                dPleatWidth = udtSetting.PleatWidth
            End If
            'Assign Layer.  For Trousers Use Layer 108 for the Left Piece and Layer 100 for Right Piece
            'Assign Color.  For Trousers Use Color colLFront for the Left Piece and colUFront for Right Piece
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            ' Waist fit 3 fixes dpP1 at the hip x: at the waist height for a Side Placket, and at
            ' FinLength plus the kick pleat height otherwise.
            Select Case udtStyle.WaistFit
                Case 3 'gl_STRAIGHT_WAIST FIT
                    If udtStyleText.UStyle = "Side Placket" Then
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideWaist.Y
                    Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FinLength + udtSetting.KickPleatHeight
                    End If


                Case Else

                    ' For other fits, when FinLength plus the pleat height exceeds the hip y, a
                    ' Side Placket top goes to y 0. Other styles pass the excess as the distance
                    ' to LocatePtArc, along with the hip, a point 0.25 past it and the waist.
                    ' FinLength 30, KickPleatHeight 6 and a hip y of 32 give an excess of 4.
                    If FinLength + udtSetting.KickPleatHeight > FSideHip.Y Then
                        If udtStyleText.UStyle = "Side Placket" Then
                            dpP1.X = FSideHip.X
                            dpP1.Y = 0
                        Else
                            dKickPleatHeight = FinLength + udtSetting.KickPleatHeight - FSideHip.Y
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y + 0.25

                            Call LocatePtArc(FSideHip, dpP0, FSideWaist, dKickPleatHeight, dpP1)
                        End If
                    Else
                        ' Otherwise the top sits at the hem x, at FinLength plus the pleat height.
                        dpP1.X = FSideHem.X
                        dpP1.Y = FinLength + udtSetting.KickPleatHeight
                    End If

            End Select

            ' The pleat corner dpP2 is level with dpP1 and one pleat width toward negative x from
            ' the hem point, and dpP3 drops from it to the hem's y. With FSideHem (12, 30) and a
            ' width of 1.875, dpP2.X is 10.125.
            dpP2.X = FSideHem.X - dPleatWidth
            dpP2.Y = dpP1.Y
            dpP3.X = dpP2.X
            dpP3.Y = FSideHem.Y

            Call AddLineBP(dpP1, dpP2)
            Call AddLineBP(dpP2, dpP3)

            ' A Side Placket gets a marking down the middle of the added strip, from the midpoint
            ' of its top edge to the midpoint of its hem edge. Other styles get a marking from the
            ' hem point to the hip x at the hem's y plus the kick pleat height.
            If udtStyleText.UStyle = "Side Placket" Then
                Call LocateMid(dpP1, dpP2, dpP10)
                Call LocateMid(FSideHem, dpP3, dpP11)
                Call DrawMarkings(dpP10, dpP11)
            Else
                dpP0.X = FSideHip.X
                dpP0.Y = FSideHem.Y + udtSetting.KickPleatHeight

                Call DrawMarkings(dpP0, FSideHem)

            End If

            ' Only a plain hem (treatment 0, shape 1) with no tummy adjustment and no CF extension
            ' gets the coloured hemline across the vent bottom; otherwise an uncoloured line is
            ' drawn there.
            If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = 1 And udtSetting.TummyAdj = 0 And udtSetting.CfExtension = 0 Then
                Call DrawHemline(dpP3, FSideHem)
            Else
                Call AddLineBP(dpP3, FSideHem)
            End If
            Select Case udtStyle.HemlineTreatment
                Case 0
                    ' Hem seam lines are added only when seam allowance is above zero and the hem
                    ' shape is 1. One runs vertically, one seam allowance beyond dpP3 and
                    ' dHemWidth long; the other runs horizontally at the hem seam depth from the
                    ' hem point to the first.
                    If udtSetting.SeamAll > 0 And udtStyle.HemShape = 1 Then
                        dpP0.X = (dpP3.X - udtSetting.SeamAll)
                        dpP0.Y = dpP3.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = (dpP3.Y - dHemWidth)
                        Call DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FSideHem.X
                        dpP0.Y = (FSideHem.Y - dHemWidth)
                        dpP1.X = (dpP3.X - udtSetting.SeamAll)
                        dpP1.Y = dpP0.Y
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawFrontSideVent, with the pleat extending toward positive x,
    ''' CbExtension in place of CfExtension and no check on the body side. Its placket uses one
    ''' button width instead of two. When the top would pass the hip, it goes to y 0 for every style
    ''' instead of following the waist curve.
    ''' </summary>
    Friend Sub DrawBackSideVent(FinLength As Double, BSideWaist As Point2d, BSideHip As Point2d, BSideHem As Point2d, iLayerNum As Integer, LayerColor As Color)
        '-------------------------------------------------------------
        'old name: MakeBackSideVent(FinLength#, BSideWaist.x#, BSideWaist.y#, BSideHip.x#, BSideHip.y#, BSideHem.x#, BSideHem.y#, iLayerNum%, LayerColor%)
        '-------------------------------------------------------------

        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d
        Dim dpP3 As Point2d
        Dim dpP4 As Point2d
        Dim dpP10 As Point2d
        Dim dpP11 As Point2d
        Dim dKickPleatHeight As Double = 0
        Dim dPleatWidth As Double = 0
        Dim dHemWidth As Double = 0


        ' As on the front, hem shapes 5 and 9 move the local hem point by FrontHemDepth or half of
        ' it.
        Select Case udtStyle.HemShape
            Case 5 'Discount HStyleType (Panel hem)
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth
            Case 9
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2
        End Select


        'udtStyle.HemlineTreatment = 1, 2, 3, 4 = Facing, Ruffle, Fancy Ruffle, Lace
        'udtStyle.CfExtension = x piece overlap
        If udtStyle.HemlineTreatment > 0 Or udtSetting.CbExtension Or udtSetting.TummyAdj > 0 Then
            dHemWidth = udtSetting.SeamAll
        Else
            dHemWidth = udtSetting.HemWidth
        End If

        If udtStyleText.UStyle = "Side Placket" Then
            ' The back placket uses a single button width; a ButtonWidth of 0.5 and SeamAll of 0.5
            ' give 1.375.
            dPleatWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        Else
            dPleatWidth = udtSetting.PleatWidth
        End If

        'Assign Layer.  For Trousers Use Layer 112 for the Left Piece and Layer 104 for Right Piece
        'Assign Color.  For Trousers Use Color colLBack for the Left Piece and colUBack for Right Piece
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.WaistFit
            Case 3 'gl_STRAIGHT_WAIST FIT
                If udtStyleText.UStyle = "Side Placket" Then
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideWaist.Y
                Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = FinLength + udtSetting.KickPleatHeight
                End If

            Case Else

                ' When FinLength plus the pleat height exceeds the hip y, dpP1 goes to the hip x
                ' at y 0, whatever the style.
                If FinLength + udtSetting.KickPleatHeight > BSideHip.Y Then
                    dpP1.X = BSideHip.X
                    dpP1.Y = 0
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = FinLength + udtSetting.KickPleatHeight
                End If

        End Select

        ' dpP2 lies one pleat width toward positive x from the hem point, mirroring the front
        ' vent; a hem at x = -12 with a width of 1.375 gives dpP2.X = -10.625.
        dpP2.X = BSideHem.X + dPleatWidth
        dpP2.Y = dpP1.Y
        dpP3.X = dpP2.X
        dpP3.Y = BSideHem.Y

        Call AddLineBP(dpP1, dpP2)
        Call AddLineBP(dpP2, dpP3)

        If udtStyleText.UStyle = "Side Placket" Then
            Call LocateMid(dpP1, dpP2, dpP10)
            Call LocateMid(BSideHem, dpP3, dpP11)
            Call DrawMarkings(dpP10, dpP11)
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHem.Y + udtSetting.KickPleatHeight

            Call DrawMarkings(dpP0, BSideHem)

        End If

        ' And binds tighter than Or, so this reads as (treatment 0 and shape 1) or (shape 4 and no
        ' tummy adjustment) or (shape 6 and no CB extension); any one of the three draws the
        ' coloured hemline.
        If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = 1 Or udtStyle.HemShape = 4 And udtSetting.TummyAdj = 0 Or udtStyle.HemShape = 6 And udtSetting.CbExtension = 0 Then
            Call DrawHemline(dpP3, BSideHem)
        Else
            Call AddLineBP(dpP3, BSideHem)

        End If

        Select Case udtStyle.HemlineTreatment
            Case 0
                ' Here the shape tests are grouped in parentheses, so seam allowance above zero is
                ' required for shapes 1, 4 and 6 alike. The seam lines lie toward positive x,
                ' mirroring the front.
                If udtSetting.SeamAll > 0 And (udtStyle.HemShape = 1 Or udtStyle.HemShape = 4 Or udtStyle.HemShape = 6) Then
                    dpP0.X = dpP3.X + udtSetting.SeamAll
                    dpP0.Y = dpP3.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = dpP3.Y - dHemWidth
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - dHemWidth
                    dpP1.X = dpP3.X + udtSetting.SeamAll
                    dpP1.Y = dpP0.Y
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Draws horizontal darts off the centre back line for seated figures: two or three dart levels
    ''' at fractions of the neck point's y, plus a mirrored set toward negative x when BClosure is
    ''' 4. Each dart has two legs from the centre back, 0.5 above and below its level, meeting at a
    ''' tip dPDist away, and a centre line from the centre back to the tip.
    ''' </summary>
    Friend Sub DrawCenterBackDarts(CbNeckPt As Point2d)
        '-------------------------------------------------------------
        'old name: MakeCBDart(CbNeckPt.x#, CbNeckPt.y#)
        '-------------------------------------------------------------

        Dim DartPt0 As Point2d
        Dim DartPt1 As Point2d
        Dim DartPt2 As Point2d
        Dim DartPt3 As Point2d
        Dim dPDist As Double

        ' Back necklines 7, 8, 9 and 14 get no darts at all.
        Select Case udtStyle.BNeckline
            Case 7, 8, 9, 14
                Exit Sub
        End Select

        If udtMeas.SeatedFigure = True Then

            ' BDarts 1 or 2 take the tip distance from BTorsoDartPosition; otherwise it is a
            ' quarter of BWidth, for example 4 for a BWidth of 16.
            Select Case udtStyle.BDarts
                Case 1, 2
                    dPDist = udtSetting.BTorsoDartPosition
                Case Else
                    dPDist = (udtMeas.BWidth) / 2 / 2
            End Select

            ' The first level is at three quarters of the neck y. With CbNeckPt (0, 24) and dPDist
            ' 4, the tip is (4, 18) and the legs start at (0, 18.5) and (0, 17.5).
            DartPt3.X = CbNeckPt.X + dPDist
            DartPt3.Y = (CbNeckPt.Y * 0.75)

            DartPt2.X = CbNeckPt.X
            DartPt2.Y = DartPt3.Y

            DartPt0.X = CbNeckPt.X
            DartPt0.Y = DartPt3.Y + 0.5

            DartPt1.X = DartPt0.X
            DartPt1.Y = DartPt3.Y - 0.5


            Call DrawDartLeg(DartPt0, DartPt3)
            Call DrawDartLeg(DartPt1, DartPt3)
            Call DrawDartCenter(DartPt2, DartPt3)

            ' Only the y changes for the second level, at half the neck y (12 in the example); the
            ' tip's x carries over.
            DartPt3.Y = (CbNeckPt.Y * 0.5)

            DartPt2.X = CbNeckPt.X
            DartPt2.Y = DartPt3.Y

            DartPt0.X = CbNeckPt.X
            DartPt0.Y = DartPt3.Y + 0.5

            DartPt1.X = DartPt0.X
            DartPt1.Y = DartPt3.Y - 0.5

            Call DrawDartLeg(DartPt0, DartPt3)
            Call DrawDartLeg(DartPt1, DartPt3)
            Call DrawDartCenter(DartPt2, DartPt3)

            ' A third level at a quarter of the neck y (6 in the example) is added only when there
            ' are no back torso darts.
            If udtStyle.NumBTorsoDarts = 0 Then
                DartPt3.Y = (CbNeckPt.Y * 0.25)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

            End If

            ' BClosure 4 repeats the levels with tips at -dPDist, on the other side of the centre
            ' back.
            If udtStyle.BClosure = 4 Then
                DartPt3.X = CbNeckPt.X - dPDist
                DartPt3.Y = (CbNeckPt.Y * 0.75)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

                DartPt3.Y = (CbNeckPt.Y * 0.5)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

                If udtStyle.NumBTorsoDarts = 0 Then
                    DartPt3.Y = (CbNeckPt.Y * 0.25)

                    DartPt2.X = CbNeckPt.X
                    DartPt2.Y = DartPt3.Y

                    DartPt0.X = CbNeckPt.X
                    DartPt0.Y = DartPt3.Y + 0.5

                    DartPt1.X = DartPt0.X
                    DartPt1.Y = DartPt3.Y - 0.5

                    Call DrawDartLeg(DartPt0, DartPt3)
                    Call DrawDartLeg(DartPt1, DartPt3)
                    Call DrawDartCenter(DartPt2, DartPt3)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a colMarking line and writes the global gsPieceName above it, at x = dTextPlace and
    ''' 0.125 above the first point's y. The text angle comes from the module field dAngle, which
    ''' stays 0.
    ''' </summary>
    Friend Sub DrawSloperMarkings(dpP0 As Point2d, dpP1 As Point2d, dTextPlace As Double)
        '-------------------------------------------------------------
        'Draw the pieces for the Sloper pattern pieces
        'Lines for the markings.
        'PURPOSE: To draw the pieces of the sloper pattern for markings on the sloper paper.
        'INPUT: dpP0, dpP1, dTextPlace
        'RETURNS: None
        'old name: SloperMarkLine(HANDLE, x0, y0, x1, y1, color, dTextPlace#, Layer1$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' dpP0 is a ByVal copy, so reusing it for the text position leaves the caller's point
        ' unchanged.
        dpP0.X = dTextPlace
        dpP0.Y = dpP0.Y + 0.125

        AddText(dpP0, gsPieceName, dAngle, udtText.TextHeight)

    End Sub

    ''' <summary>
    ''' Draws the knee line as a single colMarking segment.
    ''' </summary>
    Friend Sub DrawKneeline(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the Kneeline on a sloper piece
        'INPUT: dpP0, dpP1
        'old name: SloperKneeLine(HANDLE, x0, y0, x1, y1, color, Layer1$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

    End Sub

    ''' <summary>
    ''' Draws the back knee line and, for seated figures, adds a pair of arcs through points 0.5 on
    ''' either side of its midpoint.
    ''' </summary>
    Friend Sub DrawBackKneeline(dpP0 As Point2d, dpP1 As Point2d)
        '-------------------------------------------------------------
        'PURPOSE: Draw the Kneeline on a sloper piece
        'INPUT: dpP0, dpP1
        'old name: SloperKneeLine(HANDLE, x0, y0, x1, y1, color, Layer1$)
        '-------------------------------------------------------------
        Dim lCurrentEntity As Long
        Dim dpPMid As Point2d
        lCurrentEntity = -1

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        ' The lower styles Side Panel, Panel and Convertible get the knee line only, with no arcs.
        Select Case udtStyleText.LStyle
            Case "Side Panel", "Panel", "Convertible"
                Exit Sub
        End Select

        ' The arcs are drawn only for a seated figure, and each passes through a point 0.5 from
        ' the midpoint that LocateMid returns.
        If udtMeas.SeatedFigure = True Then

            Call LocateMid(dpP0, dpP1, dpPMid)

            Dim DartPt0 As Point2d
            Dim DartPt1 As Point2d

            ' For garment type 5, the lower style Princess or BDarts 1 or 2 selects the first arc
            ' pair. For other types, the LDarts text Princess selects it.
            Select Case giGarmentType

                Case 5
                    If udtStyleText.LStyle = "Princess" Or udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Then
                        ' This pair ends 0.5 below and 0.5 above dpP1 rather than at dpP1. With
                        ' dpP0 (0, 10) and dpP1 (8, 10) the midpoint is (4, 10), so the arcs run
                        ' (0, 10)-(4, 9.5)-(8, 9.5) and (0, 10)-(4, 10.5)-(8, 10.5).
                        DartPt1.X = dpP1.X
                        DartPt1.Y = dpP1.Y - 0.5

                        DartPt0.X = dpPMid.X
                        DartPt0.Y = dpPMid.Y - 0.5

                        Call DrawArcMarkings(dpP0, DartPt0, DartPt1)

                        DartPt1.Y = dpP1.Y + 0.5

                        DartPt0.X = dpPMid.X
                        DartPt0.Y = dpPMid.Y + 0.5

                        Call DrawArcMarkings(dpP0, DartPt0, DartPt1)
                    Else
                        ' The other pair starts and ends on the knee line; in the same example,
                        ' (0, 10)-(4, 9.5)-(8, 10) and (0, 10)-(4, 10.5)-(8, 10).
                        DartPt0.X = dpPMid.X
                        DartPt0.Y = dpPMid.Y - 0.5

                        Call DrawArcMarkings(dpP0, DartPt0, dpP1)

                        DartPt0.X = dpPMid.X
                        DartPt0.Y = dpPMid.Y + 0.5

                        Call DrawArcMarkings(dpP0, DartPt0, dpP1)
                    End If

                Case Else
                    Select Case udtStyleText.LDarts
                        Case "Princess"
                            DartPt1.X = dpP1.X
                            DartPt1.Y = dpP1.Y - 0.5

                            DartPt0.X = dpPMid.X
                            DartPt0.Y = dpPMid.Y - 0.5

                            Call DrawArcMarkings(dpP0, DartPt0, DartPt1)

                            DartPt1.Y = dpP1.Y + 0.5

                            DartPt0.X = dpPMid.X
                            DartPt0.Y = dpPMid.Y + 0.5

                            Call DrawArcMarkings(dpP0, DartPt0, DartPt1)

                        Case Else
                            DartPt0.X = dpPMid.X
                            DartPt0.Y = dpPMid.Y - 0.5

                            Call DrawArcMarkings(dpP0, DartPt0, dpP1)

                            DartPt0.X = dpPMid.X
                            DartPt0.Y = dpPMid.Y + 0.5

                            Call DrawArcMarkings(dpP0, DartPt0, dpP1)
                    End Select

            End Select

        End If

    End Sub


    ''' <summary>
    ''' Draws four lines on layer 108 in colLFront and four on layer 112 in colLBack, all within 10
    ''' units of CenterPt, then shifts layer 112 by 25 units toward negative x with SeparatePieces.
    ''' </summary>
    Friend Sub TestRectangle(CenterPt As Point2d)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        Dim dpPoint0 As Point2d
        Dim dpPoint1 As Point2d

        dpPoint0.X = CenterPt.X
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X + 10
        dpPoint1.Y = CenterPt.Y + 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X - 10
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X + 10
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X + 10
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X - 10
        dpPoint0.Y = CenterPt.Y - 10
        dpPoint1.X = CenterPt.X + 10
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        dpPoint0.X = CenterPt.X + 10
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X
        dpPoint1.Y = CenterPt.Y + 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X - 10
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X + 10
        dpPoint0.Y = CenterPt.Y + 10
        dpPoint1.X = CenterPt.X
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = CenterPt.X - 10
        dpPoint0.Y = CenterPt.Y - 10
        dpPoint1.X = CenterPt.X
        dpPoint1.Y = CenterPt.Y - 10

        Call AddLineBP(dpPoint0, dpPoint1)

        dpPoint0.X = -25
        dpPoint0.Y = 0

        ' Layer 112 triggers the sloper-offset branch in SeparatePieces, so this call also sets
        ' gdSloperXOffset to -25 and gdSloperYOffset to 0.
        SeparatePieces(112, dpPoint0)

    End Sub

    ''' <summary>
    ''' Draws the 0.125 square outline around CenterPt plus both diagonals, six colMarking lines in
    ''' all; the result of Last is not stored.
    ''' </summary>
    Friend Sub SmallFilledRectangleMarking(CenterPt As Point2d)
        Dim lCurrentEntity As Long
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        lCurrentEntity = -1

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y + 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.0625
        dpP0.Y = CenterPt.Y + 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y - 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y - 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X - 0.0625
        dpP0.Y = CenterPt.Y - 0.0625
        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y + 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)

        dpP0.X = CenterPt.X + 0.0625
        dpP0.Y = CenterPt.Y - 0.0625
        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y + 0.0625

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lCurrentEntity)

        gActiveCAD.SetCurrentEntity(lCurrentEntity)
        gActiveCAD.SetColor(lCurrentEntity, colMarking)


    End Sub

    ''' <summary>
    ''' Follows the same steps as FlipSelected: fits the zoom to one layer, mirrors it about the
    ''' vertical line through the zoom centre, restores the previous zoom and resets glCurrUserTool
    ''' to 0.
    ''' </summary>
    Friend Sub FlipSelectedVertical(lLayerNum As Integer)
        '-------------------------------------------------------------
        'PURPOSE: mirror the selected front pattern piece
        'INPUT: lLayerNum
        'RETURNS: None
        '-------------------------------------------------------------
        Dim MirrorPt0 As Point2d = New Point2d
        Dim MirrorPt1 As Point2d = New Point2d
        Dim AboutPt0 As Point2d = New Point2d
        Dim AboutPt1 As Point2d = New Point2d
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.SetLayer(-1, lLayerNum)

            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum)

            gActiveCAD.SetSelectionFilterActive(True)

            bReturnVal = gActiveCAD.SelectAll

            ' As in FlipSelected, zooming to the selection lets GetCurrentZoomBP return the
            ' extents that the mirror axis is taken from.
            gActiveCAD.ZoomSelectedTool()

            GetCurrentZoomBP(MirrorPt0, MirrorPt1)

            'Find the center of the screen
            AboutPt0.X = MirrorPt0.X + (MirrorPt1.X - MirrorPt0.X) / 2
            AboutPt0.Y = MirrorPt0.Y + (MirrorPt1.Y - MirrorPt0.Y) / 2

            'Draw a vertical line
            AboutPt1.X = AboutPt0.X
            AboutPt1.Y = AboutPt0.Y + 1

            'Mirror Across center (so selected can be moved to the center line and flipped with user tools
            Call MirrorSelectedBP(AboutPt0, AboutPt1, False)


            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.SetSelectionFilterActive(False)

            bReturnVal = gActiveCAD.DeSelectAll

            gActiveCAD.ZoomPreviousTool()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            glCurrUserTool = 0


        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

End Module
