' Builds the back view of an activewear garment on the gsDrawBackCAD canvas. It places named
' symbols at dpP0 and calls other drawing routines, choosing each one from the numeric codes in
' udtStyle and the style strings in udtStyleText. GetActivewearBackDrawing hides and clears the
' canvas, then runs a fixed sequence of Select steps: arm and armhole, bodice pieces and darts,
' waistline, side shape, skirt, neckline, sleeves and hemline. Pieces from every step build up on
' the same drawing, so a later step can rely on a symbol an earlier step placed. The module fields
' SymbolName, iLength and ReturnVal hold state between those steps, and the routine ends by
' deselecting, showing and zooming the canvas.
Imports System.Reflection
Imports CADEngineCameo.NET

Partial Module modDrawingsBack
    ''' <summary>
    ''' The one insertion point passed to every symbol placement here; the routine never assigns it,
    ''' so all symbols are placed at the same origin.
    ''' </summary>
    Private dpP0 As modStructures.Point2d

#Region "ActivewearBackDrawing"
    ''' <summary>
    ''' Receives the result of DeSelectAll at the end of the drawing routine.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch holder for the name of the next symbol to place, overwritten before each
    ''' PlaceBackDrawingSymbolBP call, so after a run it holds the last name set.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' Length code refreshed from GetDrawingLength on each run; it chooses the sweatshirt ribbing
    ''' symbol and is handed to the skirt step.
    ''' </summary>
    Private iLength As Integer = 1

    ''' <summary>
    ''' Redraws the whole back view from the current style records, adding pieces step by step onto
    ''' a freshly cleared canvas; any exception is reported through GeneralError instead of being
    ''' thrown to the caller.
    ''' </summary>
    Friend Sub GetActivewearBackDrawing()
        Try
            ' Read first because both the sweatshirt ribbing choice and the skirt step below
            ' depend on it.
            iLength = GetDrawingLength()
            'Beginning of the Drawing
            gsDrawBackCAD.Visible = False
            ' Clears the previous garment so symbols from earlier runs do not pile up under the
            ' new ones.
            gsDrawBackCAD.ClearDrawing()

            ' Arm and armhole step: sleeve styles 16 and 20 skip it entirely, so no arm or armhole
            ' symbol is placed for them.
            Select Case udtStyle.SleeveStyle
                Case 16, 20

                Case Else
                    ' Front neckline 14 always places both upper and lower arm; 18 places the
                    ' upper arm only when a sleeve is chosen (SleeveStyle above 0) and always
                    ' places the lower arm.
                    Select Case udtStyle.FNeckline
                        Case 14
                            SymbolName = "ClassicUpperArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ClassicLowerArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 18 'Sport Scoop
                            If udtStyle.SleeveStyle > 0 Then
                                SymbolName = "ClassicUpperArm"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            SymbolName = "ClassicLowerArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            With udtStyleText
                                ' For these three upper styles, bodices listed in the first case
                                ' get no armhole symbol, and One Shoulder places the right-hand R
                                ' variants of both arm symbols.
                                Select Case .UStyle
                                    Case "Classic", "Leotard", "Bodysuit"
                                        Select Case .BodiceStyle
                                            Case "Bandeau", "Ballerina", "Halter", "Raglan", "Spaghetti Strap"

                                            Case "One Shoulder"
                                                Select Case udtStyle.SleeveStyle
                                                    Case 16, 20

                                                    Case Else
                                                        SymbolName = "ClassicUpperArmR"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "ClassicLowerArmR"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case Else
                                                ' A back neckline of 7 takes RacingBack in place of
                                                ' an armhole symbol. Otherwise the armhole type
                                                ' picks it: 1 Classic, 2 or 3 Casual, 4 Sleeveless,
                                                ' 5 StraightArm, and any other value places nothing.
                                                Select Case udtStyle.BNeckline
                                                    Case 7
                                                        SymbolName = "RacingBack"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else

                                                        Select Case udtStyle.ArmholeType
                                                            Case 1
                                                                SymbolName = "Classic"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2, 3
                                                                SymbolName = "Casual"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 4
                                                                SymbolName = "Sleeveless"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 5
                                                                SymbolName = "StraightArm"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        End Select
                                                End Select
                                        End Select
                                    ' Other upper styles run the same racing back test, but Yoga
                                    ' Top, Dolman, Warm Up and Tank get no armhole symbol.
                                    Case Else
                                        Select Case udtStyle.BNeckline
                                            Case 7
                                                SymbolName = "RacingBack"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                Select Case .UStyle
                                                    Case "Yoga Top", "Dolman", "Warm Up", "Tank"

                                                    Case Else
                                                        Select Case udtStyle.ArmholeType
                                                            Case 1
                                                                SymbolName = "Classic"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2, 3
                                                                SymbolName = "Casual"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 4
                                                                SymbolName = "Sleeveless"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 5
                                                                SymbolName = "StraightArm"
                                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        End Select
                                                End Select
                                        End Select
                                End Select
                            End With
                    End Select
            End Select

            ' Bodice step, keyed on the upper style text; a style not listed here adds nothing in
            ' this step.
            Select Case udtStyleText.UStyle
                Case "Classic"
                    With udtStyleText
                        Select Case .BodiceStyle
                            Case "Bandeau"
                                SymbolName = "Bandeau"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Ballerina"
                                SymbolName = "BallerinaBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Spaghetti Strap"
                                SymbolName = "SpaghettiStrapBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    End With
                    ' Back darts go only with these bodice styles; Ballerina and One Shoulder
                    ' classics get none.
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Halter", "Bandeau", "Spaghetti Strap"
                            GetBackDartsDrawing()
                    End Select
                ' Ribbing follows the length code: for example, 3 gives StraightRibbingLong, 2
                ' gives StraightRibbingKnee, and 1 or any other value falls through to
                ' StraightRibbingShort.
                Case "Sweatshirt"
                    If iLength = 3 Then
                        SymbolName = "StraightRibbingLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf iLength = 2 Then
                        SymbolName = "StraightRibbingKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightRibbingShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If


                Case "Tee Shirt", "Scarf Wrap"
                    GetBackDartsDrawing()
                Case "Tank"
                    SymbolName = "TankBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    GetBackDartsDrawing()
                Case "Sports Top"
                    SymbolName = "EmpireFittedUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Sports tops get darts only when BDarts is above 0.
                    If udtStyle.BDarts > 0 Then GetBackDartsDrawing()
                Case "Bike Shirt"

                    SymbolName = "BikeShirtBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Three princess panel symbols are placed in turn, all at the same origin.
                Case "Panel Shirt"

                    SymbolName = "EmpirePrincessPanel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Yoga Top"
                    SymbolName = "CrossoverTopBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Dolman"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    GetBackDartsDrawing()
                ' Hoodies place their own side symbols here, which is why they are excluded from
                ' the side shape step below.
                Case "Hoodie"
                    SymbolName = "HoodieBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Leotard"
                    With udtStyleText
                        Select Case .BodiceStyle
                            Case "Bandeau"
                                SymbolName = "Bandeau"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' BandeauPrincess requires BDarts to equal 1 exactly, whereas the
                                ' sports top and bodysuit tests accept any positive value.
                                If udtStyle.BDarts = 1 Then
                                    SymbolName = "BandeauPrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case "Halter"
                                ' The halter leotard back crotch is left out only for leg style 5.
                                If udtStyle.LeotardLegStyle <> 5 Then
                                    SymbolName = "LeotardBackCrotch"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case "One Shoulder"
                                SymbolName = "OneShoulderBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Ballerina"
                                SymbolName = "BallerinaBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Spaghetti Strap"
                                SymbolName = "SpaghettiStrapBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End With
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Halter", "Bandeau", "Spaghetti Strap"
                            GetBackDartsDrawing()
                    End Select

                    ' The leg style back drawing runs only when LStyle is 0.
                    If udtStyle.LStyle = 0 Then
                        GetLeotardLegStyleBackDrawing()
                    End If
                Case "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau"
                            SymbolName = "Bandeau"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "One Shoulder"
                            SymbolName = "OneShoulderBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Ballerina"
                            SymbolName = "BallerinaBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Spaghetti Strap"
                            SymbolName = "SpaghettiStrapBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Bodysuits get darts only when BDarts is above 0, and they always get the
                    ' pants back drawing.
                    If udtStyle.BDarts > 0 Then GetBackDartsDrawing()
                    GetActivewearPantsBackDrawing()
            End Select

            ' Waistline step: ULength 2 gives the Empire variants and 1 the plain ones; any other
            ' length places no waistline. Within each, WaistFit 3 is unfitted, 2 is semi-fitted,
            ' and any other value is fitted.
            Select Case udtStyle.ULength
                'the following is for the line of the waist
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "EmpireUnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "EmpireSemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "EmpireFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 1
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "UnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Side shape step: leotards and bodysuits use a fixed fitted upper side symbol, these
            ' three styles get nothing here, and every other style goes to
            ' GetSideShapeBackDrawing.
            Select Case udtStyleText.UStyle
                Case "Leotard", "Bodysuit"
                    SymbolName = "FittedUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Yoga Top", "Hoodie", "Sports Top"

                Case Else
                    GetSideShapeBackDrawing()
            End Select

            ' The skirt step is skipped for these three styles; every other style passes the
            ' length code read at the start.
            Select Case udtStyleText.UStyle
                Case "Yoga Top", "Bodysuit", "Sports Top"

                Case Else
                    GetActivewearSkirtBackDrawing(iLength)
            End Select

            'draw the neckline
            Select Case udtStyleText.UStyle
                ' Neckline step: Halter uses its own routine, and Ballerina adds a criss-cross
                ' symbol only for collar styles 12 and 22; any other collar adds nothing.
                Case "Classic", "Leotard", "Bodysuit"
                    With udtStyleText
                        Select Case .BodiceStyle
                            Case "Halter"
                                modDrawingsBackNecklines.GetHalterNecklineBackDrawing()
                            Case "Ballerina"
                                Select Case udtStyle.CollarStyle
                                    Case 12
                                        SymbolName = "CrissCrossRuffle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 22
                                        SymbolName = "CrissCrossFlounce"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' One Shoulder never reaches the general neckline routine, whatever
                            ' the upper style.
                            Case "One Shoulder"
                                ' The bodice step already placed this symbol for one-shoulder
                                ' leotards and bodysuits, so only the classic style places it here.
                                If .UStyle = "Classic" Then
                                    SymbolName = "OneShoulderBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                modDrawingsBackNecklines.GetNecklineBackDrawing()
                        End Select
                    End With
                ' Yoga Top and Hoodie get no neckline drawing in this step.
                Case "Yoga Top", "Hoodie"
                Case Else
                    modDrawingsBackNecklines.GetNecklineBackDrawing()
            End Select

            'add the sleeves
            Select Case udtStyleText.UStyle
                Case "Yoga Top"

                Case Else
                    ' Sleeves are drawn whenever SleeveStyle is above 0, including styles 16 and
                    ' 20, which skipped the arm step.
                    If udtStyle.SleeveStyle > 0 Then GetSleeveBackDrawing()
            End Select

            'add the hemline
            Select Case udtStyleText.UStyle
                Case "Bodysuit"
                    ' Bodysuits use the pants hemline routine and every other style uses the
                    ' general one; both run only when HemlineTreatment is above 0.
                    If udtStyle.HemlineTreatment > 0 Then GetPantsBackHemlineDrawing()
                Case Else
                    If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatmentBackDrawing()
            End Select

            ' Clears any selection left by the placements before the canvas is shown.
            ReturnVal = gsDrawBackCAD.DeSelectAll

            'End of Processing
            gsDrawBackCAD.Visible = True
            ' Zooming after the canvas becomes visible fits the view to every piece placed above.
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            ' Shows the canvas again, since the exception may have been raised while it was still
            ' hidden.
            gsDrawBackCAD.Visible = True
            ' The method name comes from reflection, so the error report names this routine
            ' without a hard-coded string.
            Dim StrProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            GeneralError(StrProcName, ex)
        End Try
    End Sub
#End Region

End Module
