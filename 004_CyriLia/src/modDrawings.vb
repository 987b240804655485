' Builds the front view of an activewear garment on the gsDrawFrontCAD canvas by stacking named
' drawing symbols, then hands off to the back view. The single method hides and clears the canvas,
' then places layers in a fixed order: armhole, style-specific bodice pieces and darts, waistline,
' side shape, neckline, skirt, sleeves, hemline and pockets. Each layer is chosen from the
' udtStyle codes and the udtStyleText names. Every symbol goes through PlaceDrawingSymbolBP with
' the module field dpP0, while the module fields SymbolName and iLength carry the current symbol
' name and garment length between steps. The canvas is shown and zoomed only after all layers are
' placed, and is shown again if an exception occurs.
Partial Module modDrawings
    ''' <summary>
    ''' Receives the Boolean result of gsDrawFrontCAD.DeSelectAll; this method stores it but never
    ''' tests it, so a failed deselect does not stop the drawing.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Insertion point handed unchanged to every PlaceDrawingSymbolBP call; nothing in this method
    ''' assigns it, so all symbols share whatever value the module holds.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Scratch holder for the symbol about to be placed; each placement overwrites it, so
    ''' afterwards it holds the last symbol name used.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' Garment length code, refreshed from GetDrawingLength at the start of each drawing; 2 picks
    ''' knee variants, 3 picks long variants, and any other value falls back to the short variant.
    ''' </summary>
    Private iLength As Integer = 1

    Friend Sub GetActivewearDrawing()

        Try
            ' Read the length first because the Scarf Wrap and Sweatshirt steps and the skirt step
            ' below all depend on it.
            iLength = GetDrawingLength()

            ' Hidden while symbols are added so the canvas is not shown half built; both the end
            ' of the method and the Catch block make it visible again.
            gsDrawFrontCAD.Visible = False
            gsDrawFrontCAD.ClearDrawing()

            ' Sleeve styles 16 and 20 skip this whole armhole step, so they get no armhole symbol
            ' whatever the neckline or style.
            If (udtStyle.SleeveStyle <> 16) And (udtStyle.SleeveStyle <> 20) Then
                ' Neckline codes 14 and 18 override the style-based armhole choice and use the
                ' upper and lower arm symbols instead.
                Select Case udtStyle.FNeckline
                    Case 14 'Neckline 14
                        SymbolName = "ClassicUpperArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicLowerArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 18  'no armhole start for Neckline 18
                        ' With neckline 18 the upper arm is drawn only when a sleeve is chosen,
                        ' but the lower arm is always drawn; for example, SleeveStyle 0 gives only
                        ' ClassicLowerArm.
                        If udtStyle.SleeveStyle > 0 Then
                            SymbolName = "ClassicUpperArm"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "ClassicLowerArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Classic", "Leotard", "Bodysuit"
                                Select Case udtStyleText.BodiceStyle
                                    ' Empty case: these bodice styles place no armhole symbol at
                                    ' all.
                                    Case "Bandeau", "Ballerina", "Halter", "Raglan", "Spaghetti Strap"
                                    ' One Shoulder uses the ClassicUpperArmL and ClassicLowerArmL
                                    ' pair rather than an armhole chosen by ArmholeType.
                                    Case "One Shoulder"
                                        If (udtStyle.SleeveStyle <> 16) And (udtStyle.SleeveStyle <> 20) Then
                                            SymbolName = "ClassicUpperArmL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "ClassicLowerArmL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        ' ArmholeType 1 gives Classic, 2 or 3 both give Casual, 4
                                        ' gives Sleeveless and 5 gives StraightArm; any other
                                        ' value, including 0, places no armhole symbol.
                                        Select Case udtStyle.ArmholeType
                                            Case 1
                                                SymbolName = "Classic"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2, 3
                                                SymbolName = "Casual"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "Sleeveless"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 5
                                                SymbolName = "StraightArm"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Empty case: these styles get no armhole symbol here; Yoga Top and
                            ' Dolman place their own CrossoverTop or Kimono and Dolman symbols in
                            ' the style step.
                            Case "Yoga Top", "Dolman", "Warm Up"
                            ' All remaining styles use the same ArmholeType mapping as the Classic
                            ' group above.
                            Case Else
                                Select Case udtStyle.ArmholeType
                                    Case 1
                                        SymbolName = "Classic"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3
                                        SymbolName = "Casual"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "Sleeveless"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "StraightArm"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            End If

            ' Style-specific bodice layer. For Classic, Leotard and Bodysuit, three successive
            ' Select blocks on BodiceStyle let one style collect several pieces: a Halter gets
            ' Jumper and then the front darts.
            Select Case udtStyleText.UStyle
                Case "Classic"
                    Select Case udtStyleText.BodiceStyle
                        Case "Halter"
                            SymbolName = "Jumper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Spaghetti Strap is listed with no body, so it places no bodice symbol,
                    ' though it still gets darts below.
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau"
                            SymbolName = "Bandeau"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "One Shoulder"
                            SymbolName = "OneShoulder"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Ballerina"
                            SymbolName = "CrissCrossNoDarts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Spaghetti Strap"
                    End Select
                    ' Darts are drawn only for these bodice styles; Ballerina and One Shoulder get
                    ' none.
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Halter", "Spaghetti Strap", "Bandeau"
                            GetFrontDartsDrawing()
                    End Select

                Case "Scarf Wrap"
                    ' iLength 2 gives ScarfWrapKnee, 3 gives ScarfWrapLong, and 1 or any other
                    ' value gives ScarfWrapShort.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    GetFrontDartsDrawing()

                ' Sweatshirt picks a ribbing symbol by length with the same 2, 3, other rule and
                ' draws no darts.
                Case "Sweatshirt"
                    If iLength = 3 Then
                        SymbolName = "StraightRibbingLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf iLength = 2 Then
                        SymbolName = "StraightRibbingKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightRibbingShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case "Tee Shirt", "Tank"
                    GetFrontDartsDrawing()

                Case "Sports Top"
                    SymbolName = "EmpireFittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Sports Top darts are optional and are drawn only for a positive FDarts
                    ' count.
                    If udtStyle.FDarts > 0 Then
                        GetFrontDartsDrawing()
                    End If

                Case "Yoga Top"
                    SymbolName = "CrossoverTop"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Panel Shirt always places all three panel symbols together, with no dependence
                ' on length.
                Case "Panel Shirt"
                    SymbolName = "EmpirePrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "Hoodie"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Dolman"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    GetFrontDartsDrawing()

                ' Bodysuit follows the Classic bodice logic, adds BandeauPrincess only when FDarts
                ' is exactly 1, and finishes with the pants drawing because this style gets no
                ' skirt below.
                Case "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Halter"
                            SymbolName = "Jumper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau"
                            SymbolName = "Bandeau"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.FDarts = 1 Then
                                SymbolName = "BandeauPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case "One Shoulder"
                            SymbolName = "OneShoulder"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Ballerina"
                            SymbolName = "CrissCrossNoDarts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Halter", "Bandeau", "Spaghetti Strap"
                            GetFrontDartsDrawing()
                    End Select
                    GetActivewearPantsDrawing()

                Case "Leotard"
                    Select Case udtStyleText.BodiceStyle
                        Case "Halter"
                            SymbolName = "Jumper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau"
                            SymbolName = "Bandeau"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.FDarts = 1 Then
                                SymbolName = "BandeauPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case "One Shoulder"
                            SymbolName = "OneShoulder"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Ballerina"
                            SymbolName = "CrissCrossNoDarts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Halter", "Bandeau", "Spaghetti Strap"
                            GetFrontDartsDrawing()
                    End Select
                    ' The separate leg style drawing is added only when LStyle is 0.
                    If udtStyle.LStyle = 0 Then
                        GetLeotardLegStyleDrawing()
                    End If
            End Select

            ' ULength 2 selects the Empire waistline family and 1 the plain waistline family; any
            ' other ULength places no waistline. Within each family, WaistFit 3 is unfitted, 2 is
            ' semi-fitted, and any other value, 0 included, is fitted.
            Select Case udtStyle.ULength
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "EmpireUnfittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "EmpireSemiFittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "EmpireFittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 1
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "UnfittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SemiFittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Leotard and Bodysuit take a fixed FittedUpperSide instead of the general side shape;
            ' Yoga Top, Hoodie and Sports Top get neither, and Hoodie and Sports Top already
            ' placed their own upper-side symbols in the style step.
            Select Case udtStyleText.UStyle
                Case "Leotard", "Bodysuit"
                    SymbolName = "FittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Yoga Top", "Hoodie", "Sports Top"
                Case Else
                    GetSideShapeDrawing()
            End Select

            'add necklines
            Select Case udtStyleText.UStyle
                Case "Classic", "Leotard", "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Ballerina"
                            ' Ballerina already has CrissCrossNoDarts from the bodice step, so
                            ' only collars 12 and 22 add a symbol here and any other collar adds
                            ' nothing; GetNecklineDrawing is not called for it.
                            Select Case udtStyle.CollarStyle
                                Case 12 'collar 12
                                    SymbolName = "CrissCrossRuffle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 22 'collar 22
                                    SymbolName = "CrissCrossFlounce"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The bodice step already placed the one-shoulder symbol.
                        Case "One Shoulder"
                        Case Else
                            GetNecklineDrawing()
                    End Select

                ' These three styles skip the neckline layer entirely.
                Case "Yoga Top", "Hoodie", "Scarf Wrap"
                Case Else
                    GetNecklineDrawing()
            End Select

            'add skirt
            Select Case udtStyleText.UStyle
                ' Bodysuit already drew pants, and these styles skip the skirt; all other styles
                ' pass the same iLength that chose the Scarf Wrap and ribbing variants above.
                Case "Yoga Top", "Bodysuit", "Sports Top"
                Case Else
                    GetActivewearSkirtDrawing(iLength)
            End Select

            ' Yoga Top never gets sleeves; for other styles a SleeveStyle of 0 adds nothing.
            If udtStyleText.UStyle <> "Yoga Top" Then
                If udtStyle.SleeveStyle > 0 Then
                    GetSleeveDrawing()
                End If
            End If

            ' Deselect everything once the main layers are placed, before the hemline and pocket
            ' layers; the result goes to ReturnVal and is not checked.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()

            ' A Bodysuit ends in pants, so its hemline comes from the pants routine, while every
            ' other style uses the general hemline treatment; in both cases HemlineTreatment 0
            ' adds no hemline.
            If udtStyleText.UStyle = "Bodysuit" Then
                If udtStyle.HemlineTreatment > 0 Then
                    GetPantsHemlineDrawing()
                End If
            Else
                If udtStyle.HemlineTreatment > 0 Then
                    GetHemlineTreatmentDrawing()
                End If
            End If

            ' A positive value in any one of the nine pocket fields triggers a single call; with
            ' all nine at 0, no pocket layer is drawn.
            If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or
                udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                GetUpperPocketDrawing()
            End If

            ' Showing the canvas and zooming to fit come only after every front layer exists, so
            ' the view frames the complete garment.
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()
            ' The back view is built only after the front finishes; an exception anywhere above
            ' jumps to Catch and skips it.
            GetActivewearBackDrawing()

        Catch ex As Exception
            ' Restores the visibility turned off at the start; without this, a failure would leave
            ' the front canvas hidden.
            gsDrawFrontCAD.Visible = True
            ' The current method name, taken by reflection, labels the error passed to
            ' GeneralError.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub


End Module
