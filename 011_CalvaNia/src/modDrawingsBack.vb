' Builds the back view of a garment pattern on the back CAD canvas by placing named drawing
' symbols chosen from the selected style and its options. GetBlouseBackDrawing runs a fixed
' sequence: armhole, base body pieces by style, darts or princess panels, side and hem shaping,
' neckline, then pleats, yoke, sleeves and hemline treatment. The module-level fields carry state
' between these steps. The drawing length read at the start controls the length-dependent pieces,
' and the same anchor point goes to every symbol placement. The canvas is hidden while it is
' rebuilt, then shown and zoomed once every piece is in place.
Imports System.Math
Imports CADEngineCameo.NET
Imports DevExpress.XtraBars
Imports CalvaNia.Enumerations
Partial Module modDrawingsBack
    ''' <summary>
    ''' Anchor point passed to every PlaceBackDrawingSymbolBP call in this routine, so all symbols
    ''' are placed from one shared reference position.
    ''' </summary>
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Receives the result of DeSelectAll at the end of the drawing pass.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Drawing length code read once at the start of each redraw. Value 2 adds knee pieces, 3 adds
    ''' knee and long pieces, and any other value adds no extra length pieces.
    ''' </summary>
    Dim iLength As Integer = 0
    Dim SymbolName As String = "" 'name of the symbol to be inserted/placed
    Dim sClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    Dim sOpenExt As String = ""
    ''' <summary>
    ''' Redraws the whole back view from udtStyle and udtStyleText. The Select blocks run in order
    ''' and each stands alone, so one style can collect pieces from several blocks. For example,
    ''' "Dolman" gets the Kimono and Dolman bodies, back darts, side and hem shaping (or flared
    ''' pieces), and the generic neckline.
    ''' </summary>
    Friend Sub GetBlouseBackDrawing()
        ' Read before any drawing because the Side Placket and princess panel branches below
        ' depend on it.
        iLength = GetDrawingLength()
        ' The canvas is hidden and cleared first, so the previous drawing is removed and pieces
        ' are not shown while they are being added one by one.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()
        'Main CAD drawing routine, calls all events for outlining the garment
        GetArmholeStyleBackDrawing()
        ' Base body symbols by style. Unlisted styles such as "Classic" or "Tee Shirt" fall to the
        ' empty Case Else and get their outline only from the later side, hem and neckline steps.
        Select Case udtStyleText.UStyle
            Case "Tie Front"
                SymbolName = "TieBlouseBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Dress Shirt"
                SymbolName = "ArmscyeCasualStraightYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ShirtTailBackShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Caftan"
                SymbolName = "Caftan"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Pinafore Vest"
                SymbolName = "PinaforeVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Classic Vest"
                SymbolName = "ClassicVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bolero Vest"
                SymbolName = "BoleroBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Crop Top"
                SymbolName = "CropTop"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CropTopHem"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Jumper"
                ' Collar styles 19 and 20 replace the standard jumper back with the sailor
                ' sleeveless variant.
                Select Case (udtStyle.CollarStyle)
                    Case 19, 20
                        SymbolName = "SleevelessBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Waistband"
                SymbolName = "WaistbandTopBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bustier"
                ' BClosure 1 selects the zipper variant, and any other value gets the plain
                ' paneled back.
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "PaneledCorsetBackZipper"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "PaneledCorsetBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Victorian"
                ' BClosure 3 picks the "Sng" sheath back. Every other value, including 0, uses the
                ' zipper sheath back.
                Select Case (udtStyle.BClosure)
                    Case 3
                        SymbolName = "SngVictorianSheathBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ZipVictorianSheathBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Peplum"
                GetPeplumBackDrawing()
            Case "Side Placket"
                SymbolName = "SsPlacketUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SsPlacketLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Extra placket lengths build on each other: length 3 places both long and knee
                ' pieces, length 2 only the knee piece, and other lengths keep just the upper and
                ' lower side pieces.
                Select Case (iLength)
                    Case 3
                        SymbolName = "SsPlacketLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 1"
                ' Corset styles 1 to 6 share one closure mapping: 1 gives the zipper back, 16 the
                ' laced back, and anything else the plain back. Corset 5 alone adds closure 3 for
                ' its "Sng" back.
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset1BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset1BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset1Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 2"
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset2BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset2BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset2Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 3"
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset3BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset3BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset3Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 4"
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset4BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset4BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset4Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 5"
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset5BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset5BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Corset5BackSng"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset5Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 6"
                Select Case (udtStyle.BClosure)
                    Case 1
                        SymbolName = "Corset6BackZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "Corset6BackLace"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset6Back"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
        End Select
        ' The second pass adds darts. Peplum uses its own dart routine, and the listed styles get
        ' the standard back darts. Styles missing from this list, such as "Tank" or "Peasant", get
        ' no back darts.
        Select Case (udtStyleText.UStyle)
            Case "Peplum"
                GetPeplumBackDartsDrawing()
            Case "Classic", "Tee Shirt", "Sleeveless", "Mock Wrap", "Yoked", "Swing", "Sundress", "Halter", "Criss Cross", "Dolman", "Raglan", "Kimono", "Jumper", "Tie Top", "Twist", "Dress Shirt", "Side Placket", "Casual Shirt"
                ' FDarts 10 adds princess panel pieces before the regular back darts are drawn.
                If udtStyle.FDarts = 10 Then
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Same pattern as the placket: iLength 2 adds the knee panel, 3 adds knee and
                    ' long panels, and other values leave only the short panel.
                    Select Case (iLength)
                        Case 2

                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3

                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                GetBackDartsDrawing()
        End Select
        ' The third pass shapes the side seam and hem. Its style list differs from the dart list,
        ' so "Tank" and "Peasant" are shaped here even though they got no darts.
        Select Case (udtStyleText.UStyle)
            Case "Tee Shirt", "Classic", "Sleeveless", "Mock Wrap", "Yoked", "Swing", "Sundress", "Tank", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono", "Jumper", "Tie Top", "Twist", "Side Placket"
                ' FDarts 11 replaces the fitted side shape with flared upper and lower side pieces
                ' and a short flared hem. Any other value draws the usual side shape.
                If udtStyle.FDarts = 11 Then
                    SymbolName = "UnfittedFlaredUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UnfittedFlaredLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    Call GetSideShapeBackDrawing()
                    ' The hem shape is skipped when the hemline treatment text is "Godets" or any
                    ' train style is set. With TrainStyle 2, for example, only the side shape is
                    ' drawn.
                    If udtStyleText.HemlineTreatment <> "Godets" And udtStyle.TrainStyle = 0 Then GetHemShapeBackDrawing()
                End If
            Case "Casual Shirt", "Oversized Shirt"
                Call GetSideShapeBackDrawing()
                If udtStyle.TrainStyle = 0 Then GetHemShapeBackDrawing()
            ' Dress Shirt gets side shaping but no hem shape call. Its back hem comes from the
            ' ShirtTailBackShort symbol placed in the first pass.
            Case "Dress Shirt"
                Call GetSideShapeBackDrawing()
            ' Caftan gets no side shaping call. Only a straight short hem symbol is added to the
            ' caftan body.
            Case "Caftan"
                SymbolName = "StraightShortHem"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' Halter gets its own back neckline. The vest, peasant, bustier, Victorian and corset
        ' styles get no neckline call, and every other style, including unlisted ones, uses the
        ' generic back neckline.
        Select Case udtStyleText.UStyle
            Case "Halter"
                GetHalterNecklineBackDrawing()
            Case "Bolero Vest", "Pinafore Vest", "Peasant", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
            Case Else
                Call GetNecklineBackDrawing()
        End Select
        ' The remaining features depend only on option flags, not on the style name, so they can
        ' be added to any style. Any one of the three pleat flags triggers the same pleat routine.
        If (udtStyle.CbBoxPleat = True Or udtStyle.BKickPleat = True Or udtStyle.SsBoxPleat = True) Then GetBackBoxPleatDrawing()
        If udtStyle.BYoke = True Then GetYokeBackDrawing()
        ' Sleeves and the hemline treatment are drawn only when their numeric codes are above 0.
        If udtStyle.SleeveStyle > 0 Then GetSleeveBackDrawing()
        If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatmentBackDrawing()
        ' Selection is cleared before the canvas is shown again, so the drawing is not displayed
        ' with placed symbols still selected.
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True

        ' Zoom runs last so the view fits the finished drawing with every placed piece included.
        Call gsDrawBackCAD.ZoomAllTool()

    End Sub
End Module
