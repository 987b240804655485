Imports System.Reflection
Imports RenroRen.modFunctionCalls
Imports RenroRen.modStructures
Imports System.Data.SqlClient
Imports RenroRen.modGlobals
Imports System.Xml.Serialization
Imports System.Drawing.Printing

Partial Module modVELROVEXDrawingsBack


    ''' <summary>
    ''' Builds the back sketch in a fixed order: style outline, hemline, darts, waist, closure,
    ''' half-waist gathers, then pockets. Every symbol goes at the one anchor dpP0. A style with no
    ''' matching Case, or an option outside the listed values, just places fewer symbols; nothing
    ''' fails.
    ''' </summary>
    Friend Sub VELROVEXGetPantsBackDrawing()
        ' create the back drawing with the settings from the CAD Control
        ' hide the CADCameo control while putting the symbols on the screen
        gsDrawBackCAD.Visible = False

        ' Cleared first so symbols from the previous style or options do not pile up, since every
        ' later step only adds symbols.
        gsDrawBackCAD.ClearDrawing()

        ' ***********************************************************************
        ' GET THE BACK PANT SIDEAMS BASED ON STYLE
        ' ***********************************************************************
        ' gather the correct basic sideseam symbols and place them on the sketch
        ' the sideseams of the pants vary according to style
        Select Case udtStyleText.LStyle

            ' Side Placket always gets SsPlacketFitted, whatever udtStyle.LClosure is. The other
            ' styles add it only for closure 21.
            Case "Side Placket"

                SymbolName = "SsPlacketFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the lower side
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Each length places both the leg-length outline and the matching placket. A
                ' PantLenOption outside 1 to 5 places neither.
                Select Case udtStyle.PantLenOption

                    Case 1   ' shorts - this is for all plackets - even though the length of the plackets vary with the length of the shorts
                        ' the back ss placket varies according to pants length but the the back ss drawing pant x location varies as well
                        ' and this x location varies according to sheet length (which won't be known until after the first process group of nest for the cutting layouts
                        ' hence,  the back ss placket will be placed below after the pant length has been determined
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2   ' short bermuda
                        ' the back ss placket varies according to pants length but the the back ss drawing pant x location varies as well
                        ' and this x location varies according to sheet length (which won't be known until after the first process group of nest for the cutting layouts
                        ' hence,  the back ss placket will be placed below after the pant length has been determined
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3   ' knee 
                        ' the back ss placket varies according to pants length but the the back ss drawing pant x location varies as well
                        ' and this x location varies according to sheet length (which won't be known until after the first process group of nest for the cutting layouts
                        ' hence,  the back ss placket will be placed below after the pant length has been determined
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4   ' short capri - the back ss placket varies according to pants length but the the back ss drawing pant x location varies as well
                        ' and this x location varies according to sheet length (which won't be known until after the first process group of nest for the cutting layouts
                        ' hence,  the back ss placket will be placed below after the pant length has been determined
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5   ' This is the pant - the back ss placket varies according to pants length but the the back ss drawing pant x location varies as well
                        ' and this x location varies according to sheet length (which won't be known until after the first process group of nest for the cutting layouts
                        ' hence,  the back ss placket will be placed below after the pant length has been determined
                        SymbolName = "StraightAnkle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacket"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Culottes"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantLenOption

                    Case 1 ' shorts
                        SymbolName = "CulottesShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  ' short bermuda
                        SymbolName = "CulottesBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3   ' long knee
                        SymbolName = "CulottesKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4   ' short capri
                        SymbolName = "CulottesCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5   ' This is the pant
                        SymbolName = "Culottes"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' add the rise area for the  pleats
                If udtStyle.LDarts = 3 Then
                    ' LDarts 3 adds a pleated rise on top of the culottes length outline placed
                    ' above. It uses the same PantLenOption values 1 to 5.
                    Select Case udtStyle.PantLenOption
                        Case 1  ' this is the shorts
                            SymbolName = "PleatedCulottesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' bermuda
                            SymbolName = "PleatedCulottesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' long knee
                            SymbolName = "PleatedCulottesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' short capri
                            SymbolName = "PleatedCulottesCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' this is the pant
                            SymbolName = "PleatedCulottes"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Closure 21 is the side-seam placket. The later LClosure Select places nothing
                ' for 21, so this is the only place culottes get it.
                If udtStyle.LClosure = 21 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Inside this group, Classic Jeans and Hip Huggers swap in the HipHugger hip curve,
            ' crotch and princess symbols. Every other style listed here uses the fitted versions.
            Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Boyfriend", "No Ss Boyfriend"

                ' need to get the correct classic front sideseam(s)
                If udtStyle.LClosure = 21 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the lower side
                If udtStyleText.LStyle = "Classic Jeans" Or _
                   udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' always need the lower side
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the crotch
                If udtStyleText.LStyle = "Classic Jeans" Or _
                  udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' always need the crotch
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' CrotchCut 1 places no outline here. Only CrotchCut 2 adds a Trousers cut
                ' outline, and any other value also places nothing.
                Select Case udtStyle.CrotchCut

                    Case 1
                        ' this is the standard classic pant - has the regular fabric outline - no facing at crotch
                        ' don't want the fabric outline for the pant - instead for the shorts through the pant
                        ' it is ONLY the cut (facing) outline
                    Case 2
                        ' this is for the pant when the pants where made with the speed crotch option
                        ' for the shorts and the actual pant when the Speed Crotch (gathered) option is used
                        ' the cut outline is used instead of the fabric outline
                        Select Case udtStyle.PantLenOption
                            Case 1 ' shorts
                                SymbolName = "TrousersShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "TrousersBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' long knee
                                SymbolName = "TrousersKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' short capri
                                SymbolName = "TrousersCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' this is the pant
                                ' Only the full-length pant splits by leg style. Tapered (2) and
                                ' straight (4) share the plain Trousers outline, and a
                                ' PantLegStyle outside 1 to 5 places none.
                                Select Case udtStyle.PantLegStyle
                                    Case 2, 4
                                        SymbolName = "Trousers"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "TrouserSlim"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrouserFlared"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrouserBootCut"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                Select Case udtStyleText.LStyle

                    Case "Classic Jeans"
                        ' add the back side yoke
                        ' this symbol has no seam measures in it
                        SymbolName = "JeansYoke"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' add the princess dart position on the back
                If udtStyle.LDarts = 4 Then
                    ' This length outline is placed whether or not the CrotchCut branch above ran.
                    ' With both CrotchCut 2 and LDarts 4, the same Trousers symbol is placed twice
                    ' at dpP0.
                    If udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers" Then
                        SymbolName = "PrincessHipHugger"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "PrincessWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    Select Case udtStyle.PantLenOption
                        Case 1 ' shorts
                            SymbolName = "TrousersShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' bermuda
                            SymbolName = "TrousersBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' long knee
                            SymbolName = "TrousersKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' short capri
                            SymbolName = "TrousersCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' this is the pant
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

                ' no leg length outline for this hemline
                If udtStyle.PantsHemline <> 5 Then

                    ' Capri and ankle lengths depend on the leg style as well. A PantLegStyle
                    ' outside 1 to 5 leaves those lengths with no outline, while shorts, bermuda
                    ' and knee ignore leg style.
                    Select Case udtStyle.PantLenOption

                        Case 1 ' shorts
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' short bermuda
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' long knee
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' short capri
                            Select Case udtStyle.PantLegStyle
                                Case 2   'Tapered leg
                                    SymbolName = "TaperedCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1   ' Slim leg
                                    SymbolName = "SlimCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3   ' Flared leg
                                    SymbolName = "FlaredCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5   ' BootCut leg
                                    SymbolName = "BootCutCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4   ' Straight leg
                                    SymbolName = "StraightCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 ' long ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2  ' tapered leg
                                    SymbolName = "TaperedAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1  ' slim leg
                                    SymbolName = "SlimAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  ' flared leg
                                    SymbolName = "FlaredAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4   ' straight leg
                                    SymbolName = "StraightAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5   ' boot cut leg
                                    SymbolName = "BootCutAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

            Case "Sweat Pants"

                ' always need the lower side
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantsHemline

                    Case 0

                        ' Sweat Pants picks its length from iLength, not udtStyle.PantLenOption as
                        ' every other style does. A length outline is placed only when
                        ' PantsHemline is 0; any other hemline leaves the sweat pant with no
                        ' leg-length symbol.
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2   ' short bermuda
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3   ' knee
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4   ' short capri 
                                SymbolName = "StraightCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5   ' This is the pant
                                SymbolName = "StraightAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Contoured"

                ' always need the lower side
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ContouredBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Pegged places no FittedLowerSide. The PegTop outline for the chosen length takes the
            ' place of the lower side.
            Case "Pegged"

                ' always need the crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' need to get the correct pegged peg leg length
                Select Case udtStyle.PantLenOption

                    Case 1    'shorts
                        SymbolName = "PegTopShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2   '  Short bermuda
                        SymbolName = "PegTopBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3   '  Long knee
                        SymbolName = "PegTopKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4   ' short capri
                        SymbolName = "PegTopCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5   ' This is the pant
                        SymbolName = "PegTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Convertible"

                If udtStyleText.LStyle = "Classic Jeans" Or _
                  udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' always need the lower side
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                If udtStyleText.LStyle = "Classic Jeans" Or _
                   udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' always need the crotch
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' need to get the correct convertible leg style
                Select Case udtStyle.PantLegStyle

                    Case 5 ' Boot Cut
                        SymbolName = "BootCutConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' Tapered
                        SymbolName = "TaperedConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' Straight
                        SymbolName = "StraightConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' Flared
                        SymbolName = "FlaredConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else ' slim
                        SymbolName = "SlimConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Briefs place no BackCrotch and no leg-length outline. The Briefs symbol is the only
            ' outline below the crotch.
            Case "Briefs"

                ' always need the lower side
                If udtStyleText.LStyle = "Classic Jeans" Or _
                udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the crotch
                If udtStyleText.LStyle = "Classic Jeans" Or _
                udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' need to get the correct short briefs outline
                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Work Out"

                ' always need the lower side
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' need to get the correct work out length, peg leg
                SymbolName = "FacingWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantLenOption

                    Case 1 ' shorts
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2   '  Short bermuda
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3   '  Long knee
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  ' short capri
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5   ' This is the pant
                        SymbolName = "StraightAnkle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Side Panel"

                If udtStyleText.LStyle = "Classic Jeans" Or _
                  udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' always need the lower side
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the crotch
                If udtStyleText.LStyle = "Classic Jeans" Or _
                udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                If udtStyleText.LStyle = "Classic Jeans" Or _
                udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "PanelHipHugger"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "PanelHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantLenOption

                    Case 1 '  Shorts
                        SymbolName = "PanelPantShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2 ' Short bermuda
                        SymbolName = "PanelPantBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  ' Long knee
                        SymbolName = "PanelPantKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4 '  short capri
                        SymbolName = "PanelPantCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The panel capri uses the tapered capri length, while the other panel
                        ' lengths use the shared Shorts, Bermuda, Knee and StraightAnkle outlines.
                        SymbolName = "TaperedCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 5 ' This is the pant
                        SymbolName = "PanelPant"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightAnkle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Tap Pants get no crotch or lower-side symbols, only the TapPants outline. LWaist 2
            ' and 3 both give the elastic version, and any value other than 0 to 3 places no
            ' outline at all.
            Case "Tap Pants"

                Select Case udtStyle.LWaist
                    Case 1, 0
                        SymbolName = "TapPants"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TapPantsElastic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TapPantsElastic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Wrap Pants reuse the culottes length outlines for every PantLenOption.
            Case "Wrap Pants"

                ' always need the lower side
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the waistline - replaces the yoke on the front
                SymbolName = "WrapPantsWaistBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' always need the Back Crotch
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantLenOption

                    Case 1 '  Shorts
                        SymbolName = "CulottesShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' Short bermuda
                        SymbolName = "CulottesBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  ' Long knee
                        SymbolName = "CulottesKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 '  short capri
                        SymbolName = "CulottesCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 ' This is the pant
                        SymbolName = "Culottes"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        Select Case udtStyleText.LStyle

            ' Contoured, Briefs, Tap Pants and Wrap Pants get no hemline symbols. Any style added
            ' to the first Select needs adding here too if it should get a hemline.
            Case "Sweat Pants", "Convertible", "Culottes", "Side Placket", "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "Pegged", "Work Out", "Side Panel", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Boyfriend", "No Ss Boyfriend"

                ' back pants hemline get
                VELROVEXGetPantsBackHemlineDrawing()

        End Select

        ' back pants darts get
        ' don't want pants darts for the Tap, Wrap and Panel pant
        ' they are actually Yoke darts and included in the Waist measurement
        Select Case udtStyleText.LStyle
            ' Darts are drawn only for these styles. LWaist 9 places YokedWaist below and skips
            ' darts, so yoked waists get no back darts.
            Case "Classic", "No Sideseam", "Sailor", "Boyfriend", "Convertible", "No Ss Boyfriend"
                ' these get screwed up when a princess is selected
                If udtStyle.LWaist <> 9 Then
                    VELROVEXGetPantBackDarts()
                End If

        End Select

        Select Case udtStyle.LWaist

            ' Classic Jeans and Hip Huggers get the hip-hugger waistband, belt loops and zipper
            ' here unless SkortPanel is True, when they fall through to the plain Waistband. Wrap
            ' Pants places no waistband in this case,
            ' because its waist already comes from WrapPantsWaistBack.
            Case 1, 6, 7, 8 ' waist - gets the waistband for all taper pant, classic and culottes styles
                ' for taper pant, classic pant and culottes sewing
                ' all other styles just using for sizing
                If (udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers") And _
                    Not udtStyle.SkortPanel Then
                    SymbolName = "HipHuggerWaistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.BeltLoops Then
                        SymbolName = "HipHuggerBeltLoops"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    If udtStyle.LClosure = 4 Then
                        SymbolName = "HipZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ElseIf udtStyleText.LStyle = "Wrap Pants" Then

                Else
                    SymbolName = "Waistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.BeltLoops Then
                        SymbolName = "BeltLoops"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    If udtStyle.LClosure = 4 Then
                        SymbolName = "ZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If

            ' LWaist 2 gives a facing only, with no waistband, belt loops or zipper.
            Case 2 ' waist - gets the facing for most styles
                ' for taper pant - hip huggers and classic/jeans do not get the facing
                If udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerFacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Tap Pants get no elastic symbol here, so only TapPantsElastic from the style step
            ' marks the elastic.
            Case 3, 4 ' waist - these are for elastic waist
                ' Stretch Yoke and Tap pants (for the Tap pants I'm including the elastic by hand)

                Select Case udtStyleText.LStyle
                    Case "Stretch Yoke"
                        SymbolName = "StretchYoke"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Tap Pants"
                    Case "Classic Jeans", "Hip Huggers"
                        SymbolName = "HipHuggerElasticWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ElasticWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' elastic waist boyfriend does have gathers (unfitted) 
                        If udtStyleText.LStyle <> "Pegged" Then
                            SymbolName = "UnfittedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' A high waist always gets a facing as well, for every style.
            Case 5 ' waist - this is for the taper pant and the flared skirt - Also Culottes - which has the straight side seams to the waist

                SymbolName = "HighWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FacingWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 9 ' waist - this is for the taper pant and the flared skirt - Also Culottes - which has the straight side seams to the waist
                ' for taper pant - don't have a yoke for the hip huggers
                If udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerFacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "YokedWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Unlike LWaist 1, the fitted waistband here never places the zipper button, even for
            ' closure 4.
            Case 10 ' waist - this is for the Fitted Waistband All Styles
                ' for taper pant - hip huggers and classic/jeans do not get the facing
                If udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerWaistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.BeltLoops Then
                        SymbolName = "HipHuggerBeltLoops"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    SymbolName = "Waistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.BeltLoops Then
                        SymbolName = "BeltLoops"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If

            ' LWaist 11 places only a facing here. The half-waist step below adds the
            ' FacedGathers.
            Case 11 ' waist - this is for the Fitted Waistband All Styles (without belt loops)
                ' for taper pant - hip huggers and classic/jeans do not get the facing
                If udtStyleText.LStyle = "Classic Jeans" Or _
                    udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerFacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

        End Select

        Select Case udtStyle.LClosure

            ' for this style you always get the SsPlacket - the SsPlacket symbol is only valid 
            ' on the left righ now - for flipped patterns, the right side would be the flipped value of the left
            Case 21

                Select Case udtStyleText.LStyle

                    Case "Convertible" 'recall that the waistline is the Waist Size - Belt Length - not the closure
                        ' The zipper is placed in the godet seam (both legs) after the leg skirt
                        ' is pieced on to the pants

                End Select

            ' The side zipper is added only for LWaist 1 or 6. Other waists with a side gusset
            ' place the gusset alone.
            Case 22

                SymbolName = "SideGusset"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then
                    SymbolName = "SideZipperButton"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 5

                If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then
                    SymbolName = "SideZipperButton"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If


        End Select

        ' this is for a few closures like side gusset where skirt is on 1/2 of the pant waist
        Select Case udtStyle.LWaist
            ' These gathers are added on top of what the waist step placed: the waistband for
            ' LWaist 8, or the facing for LWaist 11.
            Case 8, 11 ' for 1/2 elastic pant and 1/2 pant fitted waistband
                SymbolName = "FacedGathers"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' get any pocket symbols
        VELROVEXGetPantsPocketBackDrawing()


        ' deselect all the symbols on the screen
        bReturnVal = gsDrawBackCAD.DeSelectAll()

        ' Shown again only after every placement, including pockets. Zooming runs last so its
        ' extent covers all of them.
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
