' Draws the designer's front view by placing named CAD symbols on gsDrawFrontCAD at dpP0.
' VELROVEXGetAccessoriesDrawing clears and hides the control, places one symbol chosen by
' udtStyleText.UStyle, then deselects, shows and zooms to fit. VELROVEXGetFrontTorsoDartsDrawing
' adds right-side and then left-side dart or pleat symbols on top of whatever is already drawn.
' Both routines write the shared SymbolName and read dpP0 and the udtStyle and udtStyleText
' records, which must be filled in beforehand. Symbol names are assembled as strings, and each one
' is looked up by SymbolPlace.
Option Strict Off
Option Explicit On

Imports CADEngineCameoFS.x86.CADFileAccess
Imports CADEngineCameoFS.x86
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.LookUpEdit

Imports DevExpress.XtraRichEdit
Imports FocusedTextBox
Imports DevExpress.XtraRichEdit.API.Native

Partial Module modVELROVEXDrawings


    ''' <summary>
    ''' Maps the accessory style name to one symbol name. A name not listed places nothing, yet the
    ''' cleared view is still shown and zoomed.
    ''' </summary>
    Friend Sub VELROVEXGetAccessoriesDrawing()
        ' The control stays hidden while it is cleared and refilled, and is shown again only at
        ' the end.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' The match is on the exact style text. For example, "Bath Wrap" places "SpaWrap".
        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                SymbolName = "SpaWrap"
                ' Every accessory symbol is placed at the same point, dpP0.
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Roll"
                SymbolName = "NeckRoll"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Pillow"
                SymbolName = "NeckPillow"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Eye Mask"
                SymbolName = "EyeMask"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bath Mitt"
                SymbolName = "BathMitt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Turban"
                SymbolName = "Turban"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Thumbed Mitts"
                SymbolName = "ThumbedMitts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Evening Gloves"
                ' The symbol name can differ from the style name. "Evening Gloves" uses
                ' "StraightCuff" here.
                SymbolName = "StraightCuff"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Chapel Mitts"
                SymbolName = "ChapelMitts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Oval Veil"
                SymbolName = "OvalVeil"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Pointed Veil"
                SymbolName = "PointedVeil"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Brimmed Hat"
                SymbolName = "BrimmedHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Shaped Hat"
                SymbolName = "ShapedHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Sun Hat"
                SymbolName = "SunHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Rain Hat"
                ' "Rain Hat" reuses the "RoundHood" symbol.
                SymbolName = "RoundHood"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Winter Hat"
                SymbolName = "WinterHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Scalloped Clutch"
                SymbolName = "TieredScallopsClutch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Gathered Clutch"
                SymbolName = "GatheredClutch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Clam Shell Purse"
                SymbolName = "ClamShellPurse"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Reticule"
                SymbolName = "BarrelReticule"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bow Top Bag"
                SymbolName = "BowTieBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Ruffle Tie"
                SymbolName = "RuffleTie"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Hand Warmer"
                ' "Hand Warmer" places the "MuffReticule" symbol.
                SymbolName = "MuffReticule"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Garment Bag"
                SymbolName = "GarmentBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Gadget Case"
                SymbolName = "GadgetCase"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bottle Carrier"
                SymbolName = "BottleCarrier"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Laundry Bag"
                SymbolName = "LaundryBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Locker Caddy"
                SymbolName = "LockerCaddy"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Armband Case"
                SymbolName = "ArmbandCase"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' The selection is cleared before the control becomes visible. The returned status goes to
        ' bReturnVal.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.Visible = True
        ' Zooming follows the Visible change, so the fit is made on the shown control.
        gsDrawFrontCAD.ZoomAllTool()

    End Sub


    ''' <summary>
    ''' Adds the front torso (upper) and waist (lower) dart or pleat symbols to the front drawing.
    ''' Unlike VELROVEXGetAccessoriesDrawing, it does not clear, hide or zoom the view, so clearing and
    ''' refreshing are left to the caller.
    ''' </summary>
    Friend Sub VELROVEXGetFrontTorsoDartsDrawing(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)

        '  Loads the upper and lower torso darts into the drawing

        Dim sDartPleat As String

        ' "Dart" or "Pleat" is the middle word of every name built below. For example,
        ' "UpperWaist" & "Pleat" & "1R" gives "UpperWaistPleat1R".
        sDartPleat = "Dart"

        ' Front waist pleats switch every upper and lower symbol in this routine to its Pleat
        ' version.
        If udtStyle.FWaistPleats Then
            sDartPleat = "Pleat"
        End If

        ' The upper block runs two passes. The first places right-side symbols (suffix R); the
        ' second, from the next Select on, places the left side.
        If bUpperDarts = True Then

            ' Only 1 to 4 upper darts are handled; any other count places nothing on this side.
            Select Case udtStyle.NumFTorsoDarts

                Case 1
                    Select Case udtStyle.FDarts

                        ' For FDarts 8, 9, 10, 12 and 13, the first right upper dart is left out.
                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    ' A Wrap Dress uses the short "Upper…ShortR" set on the right
                                    ' instead of "UpperWaist…R".
                                    SymbolName = "Upper" & sDartPleat & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select


                ' With two darts, the first is placed as in case 1. The second is dropped only for
                ' FDarts 13. For example, FDarts 9 on a non-wrap style places only
                ' "UpperWaistDart2R".
                Case 2
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select


                    ' Here FDarts 8, 9, 10 and 12 still get the second dart; only 13 removes it.
                    If udtStyle.FDarts <> 13 Then

                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & sDartPleat & "2ShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & sDartPleat & "2R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' With three darts, the first follows the same rule as above.
                Case 3
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    ' Darts 2 and 3 are placed for every FDarts value, including 13, unlike the
                    ' two-dart case.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartPleat & "2ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "3ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' With four darts, the first follows the same rule; darts 2 to 4 are always
                ' placed.
                Case 4
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartPleat & "2ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "3ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "4ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "4R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

            ' This is the left-side pass. A Wrap Dress uses "Upper…Wrap" names, and other styles
            ' use "UpperWaist…L".
            Select Case udtStyle.NumFTorsoDarts

                Case 1
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                            ' This is the one place ULength matters. With one dart and an excluded
                            ' FDarts, the left dart is placed only when ULength is 3. For example,
                            ' FDarts 8 with ULength 3 gives "UpperWaistDart1L".
                            Select Case udtStyle.ULength
                                Case 1, 2, 4, 5

                                Case 3

                                    SymbolName = "UpperWaist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Other FDarts values always get the single left dart, including on a Wrap
                        ' Dress.
                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select


                ' The two-dart left side mirrors the right: the first dart is dropped for FDarts
                ' 8, 9, 10, 12 and 13, the second only for 13.
                Case 2
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select


                    If udtStyle.FDarts <> 13 Then
                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & sDartPleat & "Wrap2"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & sDartPleat & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' The three-dart left side places dart 1 under the usual FDarts rule, and darts 2
                ' and 3 unconditionally.
                Case 3
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    ' A Wrap Dress gets "Wrap2" and "Wrap3"; other styles get "UpperWaist…2L" and
                    ' "UpperWaist…3L".
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartPleat & "Wrap2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "Wrap3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartPleat & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The four-dart left side follows the same pattern, with darts 2 to 4 always
                ' placed.
                Case 4
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartPleat & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartPleat & "Wrap2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "Wrap3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartPleat & "Wrap4"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartPleat & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartPleat & "4L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

        End If

        '  Lower

        If bLowerDarts = True Then
            ' The lower waist block also places the right side first and the left side second,
            ' using "Waist" & sDartPleat & number & side.
            Select Case udtStyle.NumFWaistDarts

                Case 1
                    Select Case udtStyle.FDarts

                        ' With one waist dart, FDarts 8, 9, 10, 12 and 13 place no right dart.
                        Case 8, 9, 10, 12, 13

                        Case Else
                            SymbolName = "Waist" & sDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 2
                    Select Case udtStyle.FDarts

                        ' With two or more waist darts, only FDarts 13 suppresses them, and it
                        ' suppresses all of them on this side, not just the first.
                        Case 13

                        Case Else
                            SymbolName = "Waist" & sDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' For example, three darts with FDarts 9 and pleats place "WaistPleat1R",
                ' "WaistPleat2R" and "WaistPleat3R".
                Case 3
                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else

                            SymbolName = "Waist" & sDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 4
                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else

                            SymbolName = "Waist" & sDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartPleat & "4R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

            ' On the left, a Wrap Dress never gets lower darts. Other styles follow the same
            ' FDarts rules as the right side.
            Select Case udtStyle.NumFWaistDarts

                Case 1
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13

                        Case Else
                            Select Case udtStyleText.UStyle
                                ' An empty branch: a Wrap Dress gets no left waist dart.
                                Case "Wrap Dress"

                                Case Else
                                    SymbolName = "Waist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                ' Two left darts are placed unless FDarts is 13 or the style is a Wrap Dress.
                Case 2
                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"

                                Case Else
                                    SymbolName = "Waist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "2L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                ' Three left darts follow the same two exclusions.
                Case 3
                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else

                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"

                                Case Else
                                    SymbolName = "Waist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "2L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "3L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                ' Four left darts follow the same two exclusions. Names run from "Waist…1L" to
                ' "Waist…4L".
                Case 4
                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"

                                Case Else
                                    SymbolName = "Waist" & sDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "2L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "3L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & sDartPleat & "4L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

            End Select
        End If

    End Sub


End Module
