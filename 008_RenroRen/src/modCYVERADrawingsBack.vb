' Builds the back view of a garment on the gsDrawBackCAD canvas. It hides and clears the canvas,
' then places named symbols chosen from the style's sleeve, armhole, style name, length, hemline
' and waist-fit fields. Next it calls the side, hem, dart, yoke, neckline, hemline-treatment and
' sleeve routines that the style needs. Module-level fields carry the current symbol name, the
' length code and the placement point across these steps. The canvas is deselected, shown and
' zoomed only after every piece is placed.
Imports PLUSManaged100
Imports DevExpress.USP.Win32
Imports DevExpress.XtraEditors
Partial Module modCYVERADrawingsBack
    Private dpP0 As modStructures.Point2d
    Private ReturnVal As Boolean = False
    Private SymbolName As String = ""
    ''' <summary>
    ''' Holds the length code from CYVERAGetDrawingLength. Code 3 picks long variants and 2 picks
    ''' knee variants. Any other value picks the short variant, or adds nothing, depending on the
    ''' style.
    ''' </summary>
    Private iLength As Integer = 0

#Region "Get Back Drawing"
    Friend Sub CYVERAGetShirtBackDrawing()

        ' Read once before the selects, so every length-dependent branch below sees the same code.
        iLength = CYVERAGetDrawingLength()

        'set back
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        ' Sleeve styles 31 and 7 force the Classic shoulder symbol whatever the armhole type is.
        ' Otherwise, Formal Vest gets no shoulder symbol, and armhole types 1 to 5 choose one. Any
        ' other armhole value places nothing here.
        Select Case udtStyle.SleeveStyle
            Case 31, 7
                SymbolName = "Classic"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                If udtStyleText.UStyle = "Formal Vest" Then
                    '<don't include shoulder line>
                Else
                    Select Case udtStyle.ArmholeType
                        Case 1
                            SymbolName = "Classic"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Casual"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            ' Armhole types 3 and 5 both map to the same StraightArm symbol.
                            SymbolName = "StraightArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "Sleeveless"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
        End Select


        ' Style-specific symbols are added on top of the shoulder symbol. For example, a
        ' Sweatshirt with armhole type 1 gets both Classic and one ribbing symbol.
        Select Case udtStyleText.UStyle
            Case "Sweatshirt"
                Select Case iLength
                    Case 3
                        SymbolName = "StraightRibbingLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightRibbingKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightRibbingShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The short placket is always placed. Length 3 adds both the long and knee placket
            ' symbols, giving three in all. Length 2 adds only the knee symbol, and other lengths
            ' keep just the short one.
            Case "Side Placket"
                SymbolName = "SsPlacketShort"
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
            Case "Dress Shirt"
                SymbolName = "DressShirtBackYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Banded Tank"
                ' A HemlineSweep of 1 chooses by WaistFit: 2 gives unfitted, 3 gives semi-fitted,
                ' and anything else gives fitted. A sweep of 2 gives flared. Any other sweep value
                ' places no tank symbol.
                Select Case udtStyle.HemlineSweep
                    Case 1 '<straight hemline>
                        Select Case udtStyle.WaistFit
                            Case 2 '<not fitted>
                                SymbolName = "BandedTankUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BandedTankSemiFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BandedTankFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "BandedTankFlared"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Caftan"
                Select Case iLength
                    Case 3
                        SymbolName = "CaftanLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CaftanKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CaftanShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Formal Vest"
                SymbolName = "FormalVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Classic Vest"
                SymbolName = "ClassicVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bolero Vest"
                SymbolName = "BoleroBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Dolman reuses the Kimono symbol and then places its own Dolman symbol over it.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Hoodie"
                SymbolName = "HoodieBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Wrap Shirt"
                SymbolName = "WrapTopBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bike Shirt"
                SymbolName = "BikeShirtBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Panel Shirt"
                ' The panel style line is always placed. Lengths 3 and 2 add a long or knee panel,
                ' while any other length adds none.
                SymbolName = "PanelStyleLine"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "PanelLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PanelKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
        End Select

        ' Bike Shirt gets only the side shape and Side Placket only the hem shape. Styles not
        ' listed here get neither.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sweatshirt", "Banded Tank", "Dress Shirt",
                 "Casual Shirt", "Oversized Shirt", "Tank", "Dolman", "Kimono", "Raglan", "Hoodie", "Panel Shirt"

                CYVERAGetSideShapeBackDrawing()
                CYVERAGetHemShapeBackDrawing()

            Case "Bike Shirt"
                CYVERAGetSideShapeBackDrawing()
            Case "Side Placket"
                CYVERAGetHemShapeBackDrawing()

        End Select

        ' Back darts are drawn only for the styles listed here.
        Select Case udtStyleText.UStyle
            Case "Classic", "Dress Shirt", "Tee Shirt", "Sweatshirt", "Dolman",
                 "Raglan", "Kimono", "Side Placket"
                CYVERAGetBackDartsDrawing()
        End Select

        ' The yoke depends only on the BYoke flag, not on the style name, so it can be added to
        ' any style.
        If udtStyle.BYoke Then
            CYVERAGetBackYokeDrawing()
        End If

        'neckline
        Select Case udtStyleText.UStyle
            ' These styles skip the shared neckline routine. Every other style, including names
            ' not listed anywhere above, gets it.
            Case "Bolero Vest", "Hoodie", "Wrap Shirt", "Formal Vest", "Banded Tank"

            Case Else
                CYVERAGetNecklineBackDrawing()
        End Select

        'hemline treatments
        If udtStyle.HemlineTreatment > 0 Then
            ' Only a positive treatment code adds a hemline treatment. Zero skips it.
            CYVERAGetHemlineTreatment()
        End If

        If udtStyle.SleeveStyle > 0 Then
            ' Sleeve detail follows the same rule: a SleeveStyle of zero or below draws no sleeve.
            CYVERAGetSleeveBackDrawing()
        End If

        ' Selection is cleared before the canvas is made visible. ZoomAllTool then fits the
        ' finished drawing into view.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()


    End Sub

#End Region

End Module
