' Builds the back view of a jacket on the back CAD control by placing named drawing symbols, which
' are chosen from the style name, drawing length, sleeve, closure, neckline, dart and pleat
' settings. The drawing is hidden and cleared first, and armhole symbols are placed. A
' style-specific branch then adds body, length and hem symbols. Shared passes follow for darts,
' side and hem shaping, neckline, pleats, yoke, hem treatment and sleeves, and the drawing is then
' deselected, shown and zoomed. Every placement made directly here sets the shared SymbolName and
' passes it with the anchor dpP0 to PlaceBackDrawingSymbolBP. All choices read module-level state,
' chiefly iLength, udtStyle and udtStyleText.
Imports DevExpress.Utils
Imports Microsoft.Win32

Imports DevExpress.XtraRichEdit.Tables

Partial Module modDrawingsBack

#Region "GetJacketBackDrawing"

    ''' <summary>
    ''' Entry point for the jacket back view. It takes no arguments and returns nothing; its whole
    ''' effect is the set of symbols left on gsDrawBackCAD.
    ''' </summary>
    Friend Sub GetJacketBackDrawing()

        ' Read once and used by every length branch. Only 1, 2 and 3 are matched explicitly. Other
        ' values fall to Case Else where one exists, so with iLength = 0 "Cape" still gets
        ' CapeShort and FlaredShortHem. Branches without Case Else, such as "Yoked Swing", place
        ' no length or hem symbols for that value.
        iLength = GetDrawingLength()
        ' The control stays hidden while symbols are added one by one and is shown again only
        ' after the final deselect at the end of the sub.
        gsDrawBackCAD.Visible = False
        ' Without this clear, a repeated call would stack new symbols on the previous drawing.
        gsDrawBackCAD.ClearDrawing()

        ' Armhole symbols are placed for every style, before any style branch runs.
        GetArmholeStyleBackDrawing()

        ' Style names are matched as exact strings. A style not listed here, such as "Classic" or
        ' "Raglan", gets no body symbols from this block and relies on the dart, shaping and
        ' neckline passes below.
        Select Case udtStyleText.UStyle
            ' "Box" and "Cropped" place the same cropped top and hem, with no length handling.
            Case "Box"
                SymbolName = "CropTop"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CropTopHem"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Side pieces are always placed. Length adds segments cumulatively, so iLength 3
            ' places the knee and long segments plus the long hem. The back yoke follows
            ' regardless of length.
            Case "Yoked Swing"
                SymbolName = "UnfittedFlaredUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedFlaredLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedFlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedFlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedFlaredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "BackSwingYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Any length other than 2 or 3 is drawn as the short cape with the short flared hem.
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
            ' The five panel and side symbols are placed for every length. Only lengths 1 to 3 add
            ' extensions and a hem; iLength 3 adds both the knee and long extensions before the
            ' long hem.
            Case "Panel"
                SymbolName = "UnfittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpirePrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanelShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "PrincessPanelLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The back styleline is always placed. HemlineSweep then picks straight (1) or flared
            ' (2) side and length pieces. Any other sweep value leaves only the styleline plus the
            ' hem shape.
            Case "Blazer"

                SymbolName = "PanelStylelineBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.HemlineSweep
                    ' Straight sweep draws the unfitted sides for all lengths. Length 1 adds
                    ' nothing further, because the hem comes from GetHemShapeBackDrawing.
                    Case 1
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Flared sweep uses one flared side seam at length 1, while at length 2 or 3
                    ' the flared knee piece is placed instead. For example, sweep 2 with iLength 3
                    ' places FlaredKnee then FlaredLong.
                    Case 2
                        Select Case iLength
                            Case 1
                                SymbolName = "FlaredSideseam"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' "Blazer" is absent from the later side and hem shaping list, so its hem shape is
                ' drawn here instead.
                GetHemShapeBackDrawing()

            ' No hem is placed in this branch. "Side Placket" gets its darts and, unless FDarts is
            ' 11, its side and hem shaping from the passes below.
            Case "Side Placket"
                SymbolName = "SsPlacketUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SsPlacketLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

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

            Case "Jeans"
                SymbolName = "JeansJacketBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bolero"
                SymbolName = "Bolero"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Peplum"
                ' Peplum body drawing is handed off entirely. Peplum also gets its own dart pass
                ' and skips the FDarts block below.
                GetPeplumBackDrawing()
            Case "Dolman"
                ' "Dolman" draws the kimono base and then the dolman overlay; "Kimono" below draws
                ' only the base.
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
            Case "Trench Coat"

                ' Trench body and length pieces are chosen here; the matching hem is chosen by a
                ' second select on the same length.
                Select Case iLength
                    Case 3
                        SymbolName = "TrenchCoatBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrenchCoatBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrenchCoatBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Hem choice mirrors the body choice above, so lengths other than 2 or 3 get the
                ' short flared hem.
                Select Case iLength
                    Case 3
                        SymbolName = "FlaredLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FlaredShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The strap is added only when a sleeve style is set, no cuff is set and the
                ' sleeve style is not 30. The sleeves themselves are still drawn by the sleeve
                ' pass at the end.
                If udtStyle.SleeveStyle > 0 And udtStyle.SleeveCuff = 0 And udtStyle.SleeveStyle <> 30 Then
                    SymbolName = "SleeveStrap"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Hoodie"
                ' Hoodie back, unfitted sides and a straight length and hem. Lengths other than 2
                ' or 3 get only the short hem.
                SymbolName = "HoodieBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "UnfittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Warm Up"
                ' Maps front neckline codes to raglan neck symbols; codes 1, 9 and 10 share the
                ' jewel neck. An unlisted code places no raglan neck symbol but still reaches the
                ' two helper calls below.
                Select Case udtStyle.FNeckline
                    Case 1, 9, 10
                        SymbolName = "RaglanJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RaglanVNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RaglanScoopNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "RaglanCurvedVeeNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "RaglanSweetheartNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        SymbolName = "RaglanSquareNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 11
                        SymbolName = "RaglanLapelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' "Warm Up" draws its neckline and sleeves here and is excluded from the later
                ' neckline and sleeve passes, so each helper runs once for it.
                GetNecklineBackDrawing()
                GetSleeveBackDrawing()

            Case "Hooded Wrap"

                ' Each length uses its own robe back symbol. Knee and long lengths add straight
                ' extensions and the matching hem, while the short robe gets no separate hem
                ' symbol.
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

                    Case 2
                        SymbolName = "HoodedRobeKneeBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "HoodedRobeBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Sleeves for "Hooded Wrap" are drawn only here, because the final sleeve pass
                ' excludes this style.
                If udtStyle.SleeveStyle > 0 Then
                    GetSleeveBackDrawing()
                End If
            Case "Swing Cape"

                ' Closure code 11 drops the hem at long and short lengths, but the knee length
                ' always gets its hem.
                Select Case iLength
                    Case 3
                        SymbolName = "SwingCapeLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 2
                        SymbolName = "SwingCapeKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SwingCapeShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "StraightShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select

            Case "Capelet"
                SymbolName = "Capelet"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Layered Cape"
                SymbolName = "LayeredCapeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Crossover Wrap"
                SymbolName = "CrossoverWrapBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Closure code 11 drops the flared hem at every length. "Poncho" is also excluded from
            ' the final sleeve pass, so no sleeves are drawn for it by this sub.
            Case "Poncho"

                Select Case iLength
                    Case 3
                        SymbolName = "PonchoLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 2
                        SymbolName = "PonchoKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = "PonchoShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select


            Case "Deco Cape"
                SymbolName = "DecoCapeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Pleated Capelet"
                SymbolName = "PleatedCapeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Petal Capelet"
                SymbolName = "PetalCapeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Wench Cape"
                SymbolName = "WenchCapeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Evening Cloak"

                ' The open knee and long pieces are cumulative, so length 3 places both, length 2
                ' only the knee, and other lengths neither.
                Select Case iLength
                    Case 3
                        SymbolName = "CloakBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CloakBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "OpenKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CloakBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' The extension and the open short piece are placed for every cloak length, after
                ' the length-specific back.
                SymbolName = "CloakBackExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "OpenShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Second pass over the style name for darts. Peplum uses its own dart routine, and only
        ' the listed styles get the general back darts.
        Select Case udtStyleText.UStyle
            Case "Peplum"
                GetPeplumBackDartsDrawing()
            Case "Box", "Classic", "Weskit", "Yoked", "Yoked Swing", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket"
                GetBackDartsDrawing()
        End Select

        ' For every non-Peplum style, FDarts decides between flared unfitted sides and the regular
        ' side and hem shaping.
        If udtStyleText.UStyle <> "Peplum" Then

            Select Case udtStyle.FDarts

                ' Dart code 11 places the same flared side set and length rule as the "Yoked
                ' Swing" branch, and for lengths outside 1 to 3 it places only the sides.
                Case 11
                    SymbolName = "UnfittedFlaredUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UnfittedFlaredLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 1
                            SymbolName = "FlaredShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedFlaredLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Side and hem shaping is drawn only for the listed styles. "Blazer" gets its hem
                ' shape in its own branch, and other styles get neither call here.
                Case Else

                    Select Case udtStyleText.UStyle
                        Case "Classic", "Warm Up", "Weskit", "Yoked", "Oversized", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket"
                            GetSideShapeBackDrawing()
                            GetHemShapeBackDrawing()

                    End Select

            End Select

        End If

        Select Case udtStyleText.UStyle

            ' These styles skip the neckline pass: the empty case means no call. "Warm Up" already
            ' calls the neckline helper in its own branch.
            Case "Bolero", "Shrug", "Hoodie", "Asymmetrical", "Hooded Wrap", "Layered Cape", "Pleated Capelet", "Petal Capelet", "Deco Cape", "Crossover Wrap", "Warm Up"

            Case Else
                GetNecklineBackDrawing()

        End Select


        ' Any one of the centre back box pleat, kick pleat or side seam box pleat flags triggers a
        ' single call that handles the back pleats.
        If udtStyle.CbBoxPleat Or (udtStyle.BKickPleat) Or (udtStyle.SsBoxPleat) Then
            GetBackBoxPleatDrawing()
        End If

        ' The back yoke is added on top of the style's symbols whenever the yoke flag is set, for
        ' any style.
        If udtStyle.BYoke = True Then
            GetYokeBackDrawing()
        End If

        ' Any non-zero hem treatment code adds the treatment drawing after all hems have been
        ' placed.
        If udtStyle.HemlineTreatment > 0 Then
            GetHemlineTreatmentBackDrawing()
        End If

        ' Any non-zero sleeve style draws sleeves, except for "Poncho", "Hooded Wrap" and "Warm
        ' Up". "Trench Coat" therefore can get both the sleeve strap above and the sleeves.
        If udtStyle.SleeveStyle > 0 And (udtStyleText.UStyle <> "Poncho") And (udtStyleText.UStyle <> "Hooded Wrap") And (udtStyleText.UStyle <> "Warm Up") Then
            GetSleeveBackDrawing()
        End If

        ' Clears any selection left by the placements before the control is made visible. The
        ' result goes to the shared bReturnVal and is not checked here.
        bReturnVal = gsDrawBackCAD.DeSelectAll
        gsDrawBackCAD.Visible = True
        ' Zooms the now-visible view to fit every symbol placed on it.
        gsDrawBackCAD.ZoomAllTool()
    End Sub

#End Region

End Module
