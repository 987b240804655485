' Composes the back view of a garment on the back CAD canvas by picking named symbols from the
' shared style settings in udtStyle and udtStyleText and placing each one at the same point dpP0
' through PlaceBackDrawingSymbolBP. Every placement first writes the shared SymbolName, so the
' symbol drawn is whatever that variable holds at the moment of the call. The swimwear and sloper
' routines each hide and clear the canvas, layer their symbols, deselect everything, show the
' canvas and zoom it to fit. The neckline routine does none of that setup or finishing, so its
' symbols are added on top of whatever the canvas already holds.
Option Strict Off
Option Explicit On

Imports CADalyst.StructuresClass
Imports doDraw_CADDLLNET35

Partial Module modDrawingsBack


    ''' <summary>
    ''' Builds the swimwear back view in three layers: a bodice symbol, then leg symbols, then a
    ''' neckline and crotch overlay. The numeric udtStyle.UStyle picks family 1, 2 or 3, and values
    ''' outside those place nothing in the first two layers. Any unlisted code or text in a nested
    ''' Select also places nothing, and the canvas is still shown and zoomed, so an unmatched
    ''' combination gives an empty or partial drawing rather than an error. There is no Try block
    ''' here, so an exception from a placement reaches the caller with the canvas still hidden,
    ''' because Visible is only set back to True at the end.
    ''' </summary>
    Friend Sub GetSwimwearBackDrawing()

        ' The canvas stays hidden while it is cleared and refilled and is shown only after every
        ' symbol for this style is placed; ClearDrawing makes the result hold only this call's
        ' symbols.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        Select Case udtStyle.UStyle
            Case 1
                ' Bodice styles are matched as exact strings, so the text in
                ' udtStyleText.BodiceStyle must match these spellings for anything to be placed.
                Select Case udtStyleText.BodiceStyle

                    Case "Tank"
                        ' For Styleline 1 the back neckline code picks the tank back: 2 gives the
                        ' plain tank and 15 the racing back. Any other BNeckline places no bodice
                        ' symbol at all.
                        Select Case udtStyle.Styleline
                            Case 1
                                Select Case udtStyle.BNeckline
                                    Case 2
                                        SymbolName = "MaillotTank"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 15
                                        SymbolName = "MaillotRacingBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                SymbolName = "MaillotPrincessTank"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "MaillotTank"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Styleline 3 reuses the plain tank back and lays EmpireLine over
                                ' it at the same origin, so two symbols make up this bodice.
                                SymbolName = "EmpireLine"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bandeau"
                        SymbolName = "MaillotBandeauBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"
                        SymbolName = "MaillotHalterBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Cut Out draws the same back symbol as a Styleline 3 tank base, with no extra
                    ' line added.
                    Case "Cut Out"
                        SymbolName = "MaillotTank"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Flounced"
                        SymbolName = "MaillotFlounced"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' A Flounced bodice gets no leg cut symbol; its back still receives the overlay
                ' placed further down.
                If udtStyleText.BodiceStyle <> "Flounced" Then

                    ' LeotardLegStyle picks the leg cut, and Styleline picks the variant:
                    ' Styleline 1 and 3 share the plain symbols, while Styleline 2 uses the
                    ' Princess ones. For example, Styleline 2 with LeotardLegStyle 4 places
                    ' PrincessThighCut, and Styleline 3 with LeotardLegStyle 1 places HipCut. Any
                    ' other Styleline places no leg symbol.
                    Select Case udtStyle.LeotardLegStyle
                        Case 1
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "HipCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessHipCut"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "HighHipCut"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessHighHipCut"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 4
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "ThighCut"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessThighCut"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "HighCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessHighCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Code 5 places LittleBoyBack whatever the Styleline. The same code later
                        ' suppresses LeotardBackCrotch, and it also triggers the overlay for any
                        ' family.
                        Case 5
                            SymbolName = "LittleBoyBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If

            ' Family 2 only has Tank bodices for Styleline 1 and 2, so Styleline 3 places no
            ' bodice here. Cut Out and Flounced have no branch and place nothing.
            Case 2
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        Select Case udtStyle.Styleline
                            Case 1
                                SymbolName = "BikiniTank"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BikiniPrincess"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bandeau"
                        SymbolName = "BikiniBandeauBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"
                        SymbolName = "BikiniHalterBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Place Leg styles
                Select Case udtStyleText.LStyle
                    Case "Briefs"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "BriefHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BriefHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BriefHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BriefThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Hip Huggers"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "HipHuggerHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HipHuggerHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HipHuggerHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HipHuggerThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bikinis"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "BikiniHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BikiniHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BikiniHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BikiniThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Shorty and String Bikini each have a single back symbol and ignore
                    ' LeotardLegStyle.
                    Case "Shorty"
                        SymbolName = "ShortyBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "String Bikini"
                        SymbolName = "StringBikini"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Family 3 repeats the family 1 tank logic with Tankini symbols, including the
            ' BNeckline 2/15 split and the EmpireLine overlay. Its leg block is identical to
            ' family 2's, so a change to leg symbols must be made in both places.
            Case 3
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        Select Case udtStyle.Styleline
                            Case 1
                                Select Case udtStyle.BNeckline
                                    Case 2
                                        SymbolName = "TankiniTank"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 15
                                        SymbolName = "TankiniRacingBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                SymbolName = "TankiniPrincessTank"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TankiniTank"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireLine"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bandeau"
                        SymbolName = "TankiniBandeauBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"
                        SymbolName = "TankiniHalterBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Place Leg styles
                Select Case udtStyleText.LStyle
                    Case "Briefs"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "BriefHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BriefHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BriefHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BriefThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Hip Huggers"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "HipHuggerHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HipHuggerHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HipHuggerHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HipHuggerThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bikinis"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1
                                SymbolName = "BikiniHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BikiniHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BikiniHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BikiniThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Shorty"
                        SymbolName = "ShortyBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "String Bikini"
                        SymbolName = "StringBikini"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select
        ' The test mixes the numeric LeotardLegStyle with the text UStyle. LeotardLegStyle 5 adds
        ' the overlay under any family, while "Maillot" adds it for any leg code. For example, a
        ' Maillot Tank with leg code 1 gets FOpenBJewel and LeotardBackCrotch, and a Tank with leg
        ' code 5 gets only FOpenBJewel.
        If udtStyle.LeotardLegStyle = 5 Or udtStyleText.UStyle = "Maillot" Then
            Select Case udtStyleText.BodiceStyle
                Case "Tank", "Flounced"
                    SymbolName = "FOpenBJewel"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.LeotardLegStyle <> 5 Then
                        SymbolName = "LeotardBackCrotch"
                        Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Bandeau and Halter share FOpenHalterBack, and only for Maillot with ULength 0.
                ' When this block is reached through leg code 5 on another family, or with a
                ' nonzero ULength, these bodices get no overlay.
                Case "Bandeau", "Halter"
                    Select Case udtStyleText.UStyle
                        Case "Maillot"
                            If udtStyle.ULength = 0 Then
                                SymbolName = "FOpenHalterBack"
                                Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.LeotardLegStyle <> 5 Then
                                    SymbolName = "LeotardBackCrotch"
                                    Call PlaceBackdrawingSymbolBP(SymbolName, dpP0)
                                End If

                            End If
                    End Select
            End Select
        End If

        ' DeSelectAll is called so that no placed symbol is left selected when the canvas is
        ' shown. Its result goes into the shared ReturnVal and is not checked here.
        ReturnVal = gsDrawBackCAD.DeSelectAll

        gsDrawBackCAD.Visible = True

        ' Zooming after the canvas is made visible fits the view to everything just placed.
        Call gsDrawBackCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Builds the back view for the four fitting garments chosen by the UStyle text. Top and
    ''' leotard are a single symbol each. Skirt and pants stack a fitting symbol, a sloper back, a
    ''' back crotch for pants only, and one waist dart symbol. Any other UStyle text leaves the
    ''' canvas empty but still shows and zooms it.
    ''' </summary>
    Friend Sub GetSloperBackDrawing()
        Try

            gsDrawBackCAD.Visible = False
            gsDrawBackCAD.ClearDrawing()

            Select Case udtStyleText.UStyle
                Case "Fitting Top"
                    SymbolName = "FittingTopBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Fitting Leotard"
                    SymbolName = "FittingLeotardBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Fitting Skirt"
                    SymbolName = "FittingSkirt"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SkirtSloperBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' NumBWaistDarts selects exactly one symbol whose name carries the count. For
                    ' example, 2 places only WaistDart2, not WaistDart1 as well. A value of 0, or
                    ' anything outside 1 to 4, adds no dart.
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            SymbolName = "WaistDart1"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WaistDart2"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WaistDart3"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WaistDart4"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Fitting Pants"
                    SymbolName = "FittingPants"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantSloperBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Pants use the same count-to-symbol mapping as skirts, so the two dart lists
                    ' must be kept in step.
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            SymbolName = "WaistDart1"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WaistDart2"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WaistDart3"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WaistDart4"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The same finishing order as the swimwear routine: deselect, show, then zoom to fit.
            ReturnVal = gsDrawBackCAD.DeSelectAll

            gsDrawBackCAD.Visible = True

            Call gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            ' Reflection supplies this routine's own name so the error report identifies where the
            ' failure happened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors are reported without a dialog, and the canvas is shown again.
            Call GeneralErrorNoDialog(sProcName, ex)
            ' If a placement failed partway, the symbols already placed stay on the canvas when it
            ' is shown, because nothing clears them here.
            gsDrawBackCAD.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Adds one back neckline symbol and the leotard back crotch to the current canvas. It does not
    ''' clear, hide, deselect or zoom, so it only layers onto an existing drawing. BNeckline codes
    ''' 2, 3, 5 and 6 have their own symbols.
    ''' </summary>
    Friend Sub GetLeotardBackNecklineDrawing()

        Select Case udtStyle.BNeckline
            ' Please note that all non listed necklines will print "Bjwel"
            Case 2
                SymbolName = "FOpenScoop"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3
                SymbolName = "FOpenVNeck"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 5
                SymbolName = "FOpenCurvedVee"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 6
                SymbolName = "FOpenSquare"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Every other code, including 0, 1 and 4, falls through to the jewel neckline.
            Case Else
                SymbolName = "FOpenBJewel"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' The crotch is placed for every neckline code. Unlike the swimwear overlay, this routine
        ' has no leg code 5 exception.
        SymbolName = "LeotardBackCrotch"
        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

    End Sub

End Module
