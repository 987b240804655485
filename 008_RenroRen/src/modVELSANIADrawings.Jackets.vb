' Builds the front jacket drawing on gsDrawFrontCAD by placing named symbols at dpP0, chosen from
' the style text in udtStyleText and the numeric options in udtStyle, and then calls
' VELSANIAGetJacketBackDrawing for the back. The canvas is hidden and cleared first. It is then
' filled in a fixed order: armhole, style body, darts, side and hem shaping, neckline, hemline
' treatment, sleeves, pleats and pockets. After that the selection is cleared and the canvas is
' shown and zoomed. The shared iLength value, read at the start, drives the length-dependent
' styles, and any exception is logged by method name through GeneralErrorNoDialog rather than
' rethrown.
Imports CADEngineCameo.NET
Imports PLUSManaged

Partial Module modVELSANIADrawings

    Friend Sub VELSANIAGetJacketDrawing()
        Try
            ' iLength is set before any style branch because Cape, Hooded Wrap and Cloak pick
            ' their symbols from it. For example, a value of 2 on a Cape places CapeKnee and then
            ' FlaredKneeHem.
            iLength = VELSANIAGetDrawingLength()

            ' The canvas stays hidden while symbols are placed and is only shown again near the
            ' end of the Try, so an exception anywhere below leaves it hidden and skips the back
            ' drawing.
            gsDrawFrontCAD.Visible = False
            gsDrawFrontCAD.ClearDrawing()

            ' The armhole is placed first for every style, including styles that have no case in
            ' the style selection below.
            VELSANIAGetArmholeStyleDrawing()

            ' Style strings must match exactly. Styles with no case here, such as Classic, Weskit,
            ' Oversized, Raglan, Side Placket or Warm Up, place no body symbol in this block and
            ' get their shape only from the dart, side-shape and hem helpers below.
            Select Case udtStyleText.UStyle

                ' Box and Cropped share the same two symbols, but only Cropped later receives the
                ' regular front darts.
                Case Is = "Box", "Cropped"
                    ' draw the Crop Top and CropTop hem
                    SymbolName = "CropTop"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "CropTopHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Cape"
                    SymbolName = "Cape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Any value other than 2 or 3 falls to the short cape, so an iLength of 0 or 1
                    ' both give CapeShort with FlaredShortHem.
                    Select Case iLength
                        Case Is = 3
                            SymbolName = "CapeLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FlaredLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 2
                            SymbolName = "CapeKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "CapeShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FlaredShortHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Jeans"
                    ' draw the generic JeansJacket
                    SymbolName = "JeansJacket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Only closures 1, 2 and 3 add a closure symbol; any other value leaves the
                    ' generic JeansJacket on its own.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "JeansJacketSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "JeansJacketDbl"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "JeansJacketZip"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Bolero"
                    ' draw the Bolero
                    SymbolName = "Bolero"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Tail Coat"
                    ' draw the upper portion of the tail coat, which includes a straight upperSide
                    If udtStyle.BeltedFront Then
                        SymbolName = "EmpireFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                        Select Case udtStyleText.MidriffStyle
                            Case Is = "Gathered"
                                SymbolName = "MidriffGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = "Pleated"
                                SymbolName = "MidriffPleats"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = "Cummerbund"
                                SymbolName = "MidriffCummerbund"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Else
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Closures 1, 7 and 8 all map to the single-breasted tail coat and 2 maps to
                    ' double-breasted. Every other value, including 0, falls to the zip version.
                    Select Case udtStyle.UClosure
                        Case Is = 1, 7, 8
                            SymbolName = "TailCoatSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "TailCoatDbl"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TailCoatZip"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Peplum"
                    ' Peplum delegates its body to VELSANIAGetPeplumDrawing and, like Tail Coat,
                    ' receives the peplum dart set below instead of the regular front darts.
                    VELSANIAGetPeplumDrawing()

                Case Is = "Dolman"
                    ' Dolman reuses the Kimono symbol and then adds the Dolman symbol, the same
                    ' pairing used in the jumpsuit front.
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Dolman"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Kimono"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Shrug"
                    ' Closure 1 gives SngShrug and 2 gives DblShrug; any other value gives the
                    ' plain Shrug.
                    Select Case udtStyle.UClosure
                        Case Is = 1
                            SymbolName = "SngShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "DblShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Shrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Hoodie"
                    SymbolName = "Hoodie"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Hooded Wrap"
                    ' Only an iLength of 3 selects the long robe with its straight long hem; every
                    ' other value, including 1, gives the knee version.
                    Select Case iLength
                        Case Is = 3
                            SymbolName = "HoodedRobeLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HoodedRobeKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Capelet"
                    SymbolName = "Capelet"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Scarf Wrap"
                    SymbolName = "TriangleDrape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Layered Cape"
                    SymbolName = "LayeredCape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Pleated Shrug"
                    SymbolName = "PleatedShrug"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Petal Capelet"
                    SymbolName = "PetalCape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Is = "Cloak"
                    ' There is no Case Else here, so an iLength outside 1 to 3 places no cloak
                    ' symbol at all.
                    Select Case iLength
                        Case Is = 3
                            SymbolName = "CloakLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CloakKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 1
                            SymbolName = "CloakShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Tail Coat draws the peplum darts even though its body was built from separate
            ' symbols. A style in neither list, for example Box, gets no darts.
            Select Case udtStyleText.UStyle
                Case Is = "Peplum", "Tail Coat"
                    VELSANIAGetPeplumFrontDartsDrawing()
                Case Is = "Classic", "Weskit", "Yoked Swing", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket", "Cropped"
                    VELSANIAGetFrontDartsDrawing()
            End Select

            If udtStyleText.UStyle <> "Peplum" Then
                Select Case udtStyleText.UStyle
                    ' Side and hem shaping apply only to the listed styles. A closure value of 11
                    ' keeps the side shape but skips the hem shape.
                    Case Is = "Classic", "Weskit", "Oversized", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket", "Hoodie", "Warm Up"
                        VELSANIAGetSideShapeDrawing()
                        If udtStyle.UClosure <> 11 Then VELSANIAGetHemShapeDrawing()

                End Select
                ' if the edge treatment, whether a hem or just a cutting line present requires
                ' nudging to adjust to the length in inches.
            End If

            Select Case udtStyleText.UStyle
                ' These strings must match the style text exactly. Every other style, including
                ' Cape, Capelet and Cloak, goes to VELSANIAGetNecklineDrawing.
                Case Is = "Shrug", "Bolero", "Scarf Wrap", "Overalapped Shrug", "Hoodie", "Hooded Wrap", "Layered Cape", "Petal Capelet", "Pleated Shrug"
                    ' no Neckline adjuster needed
                    ' we need a custom FrontNeckline drawing for shrug finishes
                Case Else
                    VELSANIAGetNecklineDrawing()
            End Select
            ' Next, scale the necklines based on the SB text.
            ' the Neckline shape was assigned when the style was selected.
            If udtStyle.HemlineTreatment > 0 Then
                ' The hemline treatment, sleeves, pleats and pockets each run only when their
                ' option is set, and they run in this order after the neckline.
                VELSANIAGetHemlineTreatment()
            End If
            If udtStyle.SleeveStyle > 0 Then VELSANIAGetSleeveDrawing()

            ' VB Or evaluates all three flags; if any one is set, the pleat helper is called once.
            If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then VELSANIAGetFrontBoxPleatDrawing()

            ' The upper-pocket helper is called once when any of the eight numbered pockets or
            ' LPocket is above zero. Here LPocket does not lead to a separate lower-pocket call,
            ' as it does in the jumpsuit front.
            If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 _
           Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 _
           Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then VELSANIAGetUpperPocketDrawing()

            ' The selection is cleared before the canvas is made visible and zoomed to fit
            ' everything placed, all before the back drawing starts.
            ReturnVal = gsDrawFrontCAD.DeSelectAll
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()
            ' draw the back half of the body and combine THAT
            VELSANIAGetJacketBackDrawing()

            Exit Sub
        Catch excError As Exception
            Dim sCurrentProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The method name from reflection and the exception are handed to
            ' GeneralErrorNoDialog. Nothing is rethrown, so the caller cannot tell that the
            ' drawing failed.
            GeneralErrorNoDialog(sCurrentProcedureName, excError)
        End Try
    End Sub


End Module
