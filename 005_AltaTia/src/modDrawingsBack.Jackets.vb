' Builds the back view of a jacket on the gsDrawBackCAD canvas from the current style settings.
' The canvas is hidden and cleared, and the armhole is drawn first. Then symbols chosen by
' udtStyleText.UStyle and by the length band from GetDrawingLength are placed at dpP0 through
' PlaceBackDrawingSymbolBP, with the shared SymbolName set before each call. Later passes add
' darts, side and hem shaping, necklines, hemline treatment, sleeves and box pleats, depending on
' the style name and udtStyle flags. The finished drawing is deselected, shown and zoomed to fit;
' if anything throws, the error is logged without a dialog and the canvas is still made visible.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Layout.Export
Imports CADEngineCameo.NET
Partial Module modDrawingsBack
    Friend Sub GetJacketBackDrawing()

        Try

            ' Read once and reused by every length-dependent branch. Only 3 and 2 pick the long
            ' and knee variants, and any other value falls to Case Else or to no extra pieces. For
            ' example, a Cape with iLength 1 gets CapeShort and FlaredShortHem.
            iLength = GetDrawingLength()

            ' The canvas stays hidden until every layer below is placed. The Catch block also sets
            ' Visible back to True, so a failure part way through does not leave it hidden.
            gsDrawBackCAD.Visible = False

            gsDrawBackCAD.ClearDrawing()

            ' The armhole runs for every jacket style, including styles that no branch below
            ' matches.
            GetArmholeStyleBackDrawing()

            ' Styles with no branch here, such as Classic, Weskit, Oversized, Raglan and Scarf
            ' Wrap, place no base symbol and get their outline only from the dart, side and hem
            ' passes further down.
            Select Case udtStyleText.UStyle
                ' Box and Cropped place the same two symbols.
                Case "Box"
                    SymbolName = "CropTop"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CropTopHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Side Placket"
                    SymbolName = "SsPlacketUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SsPlacketLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The placket extends with length: 3 adds both the long and knee pieces, 2
                    ' adds only the knee piece, and any other value adds nothing beyond the upper
                    ' and lower sides.
                    Select Case iLength
                        Case 3
                            SymbolName = "SsPlacketLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SsPlacketKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Cape"
                    Select Case iLength
                        Case 3
                            SymbolName = "CapeLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CapeKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CapeShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Cropped"
                    SymbolName = "CropTop"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CropTopHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "JeansJacketBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Bolero"
                    SymbolName = "Bolero"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Tail Coat"
                    ' Both branches place FittedWaistline and FittedUpperSide. A belted back adds
                    ' the empire waistline and an optional midriff treatment, and TailCoatBack is
                    ' placed after the If on both paths.
                    If udtStyle.BeltedBack Then
                        SymbolName = "EmpireFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' A MidriffStyle other than these three values adds no midriff symbol.
                        Select Case udtStyleText.MidriffStyle
                            Case "Gathered"
                                SymbolName = "MidriffGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Pleated"
                                SymbolName = "MidriffPleats"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Cummerbund"
                                SymbolName = "MidriffCummerbund"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    SymbolName = "TailCoatBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Peplum"
                    ' Peplum drawing is delegated. Peplum is also left out of the side and hem
                    ' shaping pass below.
                    GetPeplumBackDrawing()

                Case "Dolman"
                    ' Dolman is drawn as the Kimono symbol with the Dolman symbol layered on top.
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Shrug"
                    SymbolName = "ShrugBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "HoodieBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Nothing is placed here; Warm Up gets only the side and hem shaping added later.
                Case "Warm Up"

                Case "Hooded Wrap"
                    ' Length 3 gives the long robe plus knee and long straight segments ending in
                    ' a long hem. Every other length gives the knee robe, one knee segment and a
                    ' knee hem.
                    Select Case iLength
                        Case 3
                            SymbolName = "HoodedRobeLongBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HoodedRobeKneeBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Swing Cape"
                    ' PonchoKnee is the base for every length. Only length 3 adds the long
                    ' straight segment and long hem; otherwise a knee hem closes it.
                    SymbolName = "PonchoKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Capelet"
                    SymbolName = "Capelet"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Layered Cape"
                    SymbolName = "LayeredCapeBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated Shrug"
                    SymbolName = "PleatedShrugBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Petal Capelet"
                    SymbolName = "PetalCapeBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Cloak"
                    ' Pieces stack by length: 3 places CloakBackLong, the sheath extension and the
                    ' long extension; 2 places CloakBackKnee and the sheath extension; others
                    ' place only CloakBackShort. CloakBackExtension and OpenExtension are then
                    ' added for every length.
                    Select Case iLength
                        Case 3
                            SymbolName = "CloakBackLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "OpenSheathExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "OpenLongExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CloakBackKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "OpenSheathExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CloakBackShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "CloakBackExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OpenExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Darts: Peplum and Tail Coat use the peplum dart routine, the listed styles use plain
            ' back darts, and every other style gets none.
            Select Case udtStyleText.UStyle
                Case "Peplum", "Tail Coat"
                    GetPeplumBackDartsDrawing()
                Case "Classic", "Weskit", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket", "Cropped"
                    GetBackDartsDrawing()
            End Select
            ' Side and hem shaping apply only to the listed styles. Oversized, Hoodie and Warm Up
            ' receive shaping here even though they get no darts above.
            If Not udtStyleText.UStyle = "Peplum" Then
                Select Case udtStyleText.UStyle
                    Case "Classic", "Weskit", "Oversized", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket", "Hoodie", "Warm Up"
                        GetSideShapeBackDrawing()
                        GetHemShapeBackDrawing()
                End Select
            End If

            ' A back neckline is drawn here only for these styles, which have their own back
            ' symbols. The call is qualified with its module name.
            Select Case udtStyleText.UStyle
                Case "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Pleated Shrug", "Layered Cape"
                    modDrawingsBackNecklines.GetNecklineBackDrawing()
            End Select

            ' HemlineTreatment and SleeveStyle are numeric selections; a value of zero or less
            ' skips that layer.
            If udtStyle.HemlineTreatment > 0 Then
                GetHemlineTreatmentBackDrawing()
            End If

            If udtStyle.SleeveStyle > 0 Then
                GetSleeveBackDrawing()
            End If

            ' Any one of the three pleat flags triggers a single call. The pleats are drawn after
            ' the sleeves.
            If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then
                GetBackBoxPleatDrawing()
            End If

            ' Clears any selection left by the placements before the canvas is shown. The call's
            ' result is stored in the shared ReturnVal.
            ReturnVal = gsDrawBackCAD.DeSelectAll

            gsDrawBackCAD.Visible = True

            ' Zooms after the canvas is visible, so the view fits everything placed above.
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            ' The procedure name is found by reflection and passed to GeneralErrorNoDialog. The
            ' canvas is then made visible again, because the hide at the start may not have been
            ' undone.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
            gsDrawBackCAD.Visible = True
        End Try

    End Sub

End Module
