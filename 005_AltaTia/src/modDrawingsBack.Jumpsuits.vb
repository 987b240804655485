' Builds the back-view CAD drawing for jumpsuit-family garments. It clears the shared back drawing
' surface and then layers named symbols on it, all anchored at the origin point dpP0.
' GetJumpsuitBackDrawing drives the build from the selected style record, adding armhole, yoke,
' body outline, darts, waistline, neckline, pants and sleeves in a fixed order, and hands the
' lower body to GetJumpsuitPantsBackDrawing. Both methods pass each symbol through the shared
' SymbolName variable set just before each PlaceBackDrawingSymbolBP call, and the pants method
' also leaves the chosen length in the shared iLength. Errors in either method are logged through
' GeneralErrorNoDialog and not rethrown, so a failure in the pants step does not stop the main
' build.
Imports System.Reflection

Partial Module modDrawingsBack

#Region " Create Jumpsuit Back Base Drawing "

    ''' <summary>
    ''' Reads udtStyleText.UStyle for the body and the numeric udtStyle codes for yoke, darts,
    ''' length, waist fit and sleeves. Every symbol is anchored at dpP0, so the order of the Select
    ''' blocks below decides which parts appear, not where they sit. The drawing is hidden while it
    ''' is rebuilt and must end visible on both the normal path and the error path.
    ''' </summary>
    Friend Sub GetJumpsuitBackDrawing()
        ''##############################################################################
        ''Type of Procedure:  GetJumpsuitBackDrawing
        ''Date: August 2007
        ''Description:
        ''The purpose of this procedure is to create the base drawing for the jumpsuit
        ''Create Style: Leotard with/without Scoop or Boat Necklines, Bodysuits
        ''##############################################################################
        Try
            ' Inside this With block the surface is sometimes named in full and sometimes reached
            ' through the leading dot; both refer to the same gsDrawBackCAD object.
            With gsDrawBackCAD
                '=== Turn off the screen image so the drawing won't be visible to the user
                gsDrawBackCAD.Visible = False

                ' Clearing must come before any placement so that symbols from the previously
                ' drawn style do not remain under the new ones; moving it later would erase parts
                ' already placed by the armhole and yoke calls.
                .ClearDrawing()

                '=========================================================================
                '=== Go get the appropraite armhole for this style

                GetArmholeStyleBackDrawing()
                '=== Yoke Drawing
                Select Case udtStyleText.UStyle
                    ' Only these four body styles can carry a back yoke; for any other style BYoke
                    ' is ignored even when it is True.
                    Case "Classic", "Tee Shirt", "Sleeveless", "Dolman"
                        If udtStyle.BYoke = True Then
                            GetYokeBackDrawing()
                        End If
                End Select
                '=========================================================================
                '=== Get Leotard Waistline Style
                Select Case udtStyleText.UStyle
                    ' Dolman builds on the kimono outline, so both symbols are placed, Kimono
                    ' first and Dolman over it. A Dolman also gets the yoke above and the darts
                    ' and side shaping below.
                    Case "Dolman"
                        SymbolName = "Kimono"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "Dolman"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Kimono alone places only the kimono outline; it is in the darts list below
                    ' but not in the yoke list, so no yoke is drawn for it.
                    Case "Kimono"
                        SymbolName = "Kimono"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Overalls get their own back outline here, and further down they are the one
                    ' style whose neckline is skipped; they still receive pants.
                    Case "Overalls"
                        SymbolName = "OverallsBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Coveralls and Straight Arm share the same straight side seam symbol, and
                    ' neither adds any other body symbol in this Select.
                    Case "Coveralls"
                        SymbolName = "StraightSideseam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Jumper has a single outline symbol and, like Kimono, also receives the back
                    ' darts and side shaping further down.
                    Case "Jumper"

                        SymbolName = "Jumper"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Straight Arm"
                        'no shoulder dart
                        'no under arm dart
                        SymbolName = "StraightSideseam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Criss Cross is assembled from three separate classic pieces, shoulder, upper
                    ' arm and lower arm, all placed at the same origin instead of one outline
                    ' symbol.
                    Case "Criss Cross"
                        'No shoulder dart
                        'No under arm dart
                        SymbolName = "ClassicShoulder"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ClassicUpperArm"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ClassicLowerArm"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Bib Top uses the semi-fitted side split into upper and lower symbols, both
                    ' anchored at dpP0.
                    Case "Bib Top"
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ''==================================================================================
                        ''Again almost like the dress except there is only one grain line

                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        '==================================================================================
                    Case "Leotard"

                        ' The fitted upper side is placed for every Leotard before the dart and
                        ' length tests, which only add parts on top of it.
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' A BDarts value of 2 selects the empire princess and armhole princess
                        ' seams and skips the length test, so no empire waistline symbol is added
                        ' here for that combination.
                        If udtStyle.BDarts = 2 Then
                            'Empire
                            SymbolName = "EmpirePrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "ArmscyePrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Without princess darts, a ULength of 3 gives the leotard its empire
                            ' waistline here; the general waistline Select below leaves Leotard
                            ' out for length 3, so this is the only place a leotard gets one. A
                            ' ULength of 1 is still handled below for leotards.
                            If udtStyle.ULength = 3 Then
                                SymbolName = "EmpireFittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        '=== Get the appropriate Leotard Leg Style
                        GetLeotardLegStyleBackDrawing()

                    ' Skirted Leotard always gets the empire waistline and flounce skirt whatever
                    ' ULength or BDarts hold, and unlike Leotard it makes no leg style call.
                    Case "Skirted Leotard"

                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        'empire waistline
                        SymbolName = "EmpireFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlounceSkirt"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
                '=== Get the appropriate Back Darts
                Select Case udtStyleText.UStyle
                    ' Styles in this list get both the dress back darts and the jumpsuit side
                    ' shaping; styles outside it, such as Leotard, Overalls, Coveralls or Criss
                    ' Cross, get neither.
                    Case "Classic", "Sleeveless", "Tee Shirt", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Bodysuit"

                        GetDressBackDartsDrawing()
                        GetJumpsuitSideShapeBackDrawing()

                End Select
                'Get the appropriate Waistline Style
                Select Case udtStyle.ULength
                    ' ULength 1 places a natural waistline for any body style, leotards included:
                    ' WaistFit 1 or 2 gives the semi-fitted line and 3 the unfitted one. ULength
                    ' values other than 1 and 3, and WaistFit values outside 1 to 3, add no
                    ' waistline symbol here.
                    Case 1
                        Select Case udtStyle.WaistFit
                            Case 1, 2
                                SymbolName = "SemiFittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' ULength 3 is the empire length; the symbol is chosen from two codes, the
                    ' shape in BWaistStyle (1 the plain empire waistline, 2 pointed up, 3 pointed
                    ' down) and the fit in WaistFit. For example UStyle Classic, BWaistStyle 2 and
                    ' WaistFit 3 reach EmpireUnfittedPointedUp, while BWaistStyle 0 places
                    ' nothing.
                    Case 3
                        Select Case udtStyleText.UStyle
                            ' The leotard styles are left out here because their empire treatment
                            ' is decided in the body Select above.
                            Case "Leotard", "Skirted Leotard"
                            Case Else
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        Select Case udtStyle.WaistFit
                                            Case 1, 2
                                                SymbolName = "EmpireSemiFittedWaistline"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "EmpireUnfittedWaistline"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case udtStyle.WaistFit
                                            Case 1, 2
                                                SymbolName = "EmpireSemiFittedPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "EmpireUnfittedPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.WaistFit
                                            Case 1, 2
                                                SymbolName = "EmpireSemiFittedPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "EmpireUnfittedPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                End Select
                '===================================================================
                'The neckline is not drawn for Overalls
                '===================================================================
                Select Case udtStyleText.UStyle
                    ' The empty Overalls case means no neckline of any kind is drawn for that
                    ' style.
                    Case "Overalls"
                    ' Halter has no body symbol in the Select above but does get darts and side
                    ' shaping, and it takes its own neckline routine instead of the general one.
                    Case "Halter"
                        '=== Get the appropriate Halter Neckline Style
                        GetHalterNecklineBackDrawing()
                    ' Every other style, the leotards included, takes the general neckline
                    ' routine.
                    Case Else
                        '=== Get the appropriate Leotard Neckline Style
                        GetNecklineBackDrawing()
                End Select

                ' Every style except the two leotards gets pants, so Overalls, Coveralls, Bib Top
                ' and the rest all pass through GetJumpsuitPantsBackDrawing; Leotard gets its legs
                ' from GetLeotardLegStyleBackDrawing above and Skirted Leotard ends in its flounce
                ' skirt.
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Skirted Leotard"
                    Case Else
                        '=== Get Pants
                        GetJumpsuitPantsBackDrawing()
                End Select

                '== Sleeve

                If udtStyle.SleeveStyle > 0 Then

                    '=== Get Sleeves
                    GetSleeveBackDrawing()
                End If
                '===================================================================

                '=== Deselect any drawing selected for add text function
                ReturnVal = gsDrawBackCAD.DeSelectAll()
                '=== Reveal the drawing
                gsDrawBackCAD.Visible = True
                '=== Use zoom all for the drawing display
                gsDrawBackCAD.ZoomAllTool()
            End With

        Catch ex As Exception
            ' If any step throws, the rest of the Try is skipped, including the zoom; the drawing
            ' is shown again here. The exception goes to GeneralErrorNoDialog and is
            ' not rethrown.
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
            gsDrawBackCAD.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Chooses crotch and leg symbols from udtStyleText.LStyle, the pant length code and the leg
    ''' shape code, then always adds the pant hemline. In every branch, length codes 1 to 5 mean
    ''' shorts, Bermuda, knee, capri and full length; a code outside that range places no leg
    ''' symbol, but the hemline is still drawn. iLength is copied once at the start, so every branch
    ''' reads the same length.
    ''' </summary>
    Friend Sub GetJumpsuitPantsBackDrawing()
        ''##############################################################################
        ''Type of Procedure:  GetJumpsuitPantsBackDrawing
        ''Date: November 2, 2007
        ''Description:
        ''The purpose of this procedure is to get the style of pants that the
        ''user selected and place the proper symbols on the drawing
        ''##############################################################################
        Try
            '=== Reference the length option value
            iLength = udtStyle.PantLenOption
            '============================================================

            Select Case udtStyleText.LStyle
                ' Culottes and Gathered both place the general pant crotch and then the back
                ' crotch, while Classic and Princess use only the back crotch. Culotte legs depend
                ' on length alone, not on PantLegStyle.
                Case "Culottes"
                    'Crotch
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    'Short Culottes
                    Select Case iLength
                        Case 1
                            SymbolName = "CulottesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            'Bermuda
                            SymbolName = "CulottesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            'Full length pants
                            SymbolName = "Culottes"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Classic and Princess share all the leg logic in this case; Princess differs only
                ' by the waist and strap symbols added at the end of the case.
                Case "Classic", "Princess"  'Classic
                    'Back Crotch
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    '=== Pant Leg Style
                    ' 1. Shorts
                    ' 2. Bermuda
                    ' 3. Knee
                    ' 4. Capri 1. Slim 2. Tapered 3. Flared
                    ' 5. Pants 1. Slim 2. Tapered 3. Flare 4. Straight 5. BootCut
                    Select Case udtStyle.CrotchCut
                        'style option 1.  Shorts 2.  Pants 3.  Overalls
                        Case 1, 2, 3  '1.  Shorts  '2.  Bermuda  '3.  Knee  '4.  Capri   '5.  Pants
                            ' For CrotchCut 1, 2 or 3 the leg is picked by length, and only capri
                            ' and full length also read PantLegStyle, whose codes are 1 slim, 2
                            ' tapered, 3 flared, 4 straight and 5 boot cut. Any other CrotchCut
                            ' skips this block and leaves only the back crotch.
                            Select Case iLength
                                Case 1 'Shorts
                                    SymbolName = "Shorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda 
                                    SymbolName = "Bermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee 
                                    SymbolName = "Knee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    ' Each capri leg shape code 1 to 5 has its own symbol; the
                                    ' Case order is not numeric, but each code still maps to
                                    ' exactly one symbol.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered Capri
                                            SymbolName = "TaperedCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim Capri
                                            SymbolName = "SlimCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'Flared Capri
                                            SymbolName = "FlaredCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 5  ''bootcut
                                            SymbolName = "BootCutCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                        Case 4  'Straight
                                            SymbolName = "StraightCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                    End Select
                                ' Full length uses the ankle variants with the same leg shape
                                ' codes 1 to 5 as the capri.
                                Case 5 'Pants or overall
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered 
                                            SymbolName = "TaperedAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim 
                                            SymbolName = "SlimAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'Flared
                                            SymbolName = "FlaredAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight 
                                            SymbolName = "StraightAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5   ''Boot cut
                                            SymbolName = "BootCutAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                    ' CrotchCut 2 is handled a second time here, so for that code the leg symbol
                    ' from the block above and a trouser symbol are both placed. Example:
                    ' CrotchCut 2, length 5 and PantLegStyle 1 give SlimAnkle first and then
                    ' TrouserSlim.
                    Select Case udtStyle.CrotchCut
                        Case 2   'Trousers
                            Select Case iLength
                                Case 1 'Shorts
                                    SymbolName = "TrousersShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda 
                                    SymbolName = "TrousersBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee 
                                    SymbolName = "TrousersKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    SymbolName = "TrousersCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Pants or overall
                                    ' Full-length trousers have four symbols for five codes,
                                    ' because tapered (2) and straight (4) share the plain
                                    ' Trousers symbol. Shorter trouser lengths use one symbol
                                    ' whatever the leg shape.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4  'Tapered or straight
                                            SymbolName = "Trousers"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim 
                                            SymbolName = "TrouserSlim"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'Flared
                                            SymbolName = "TrouserFlared"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5  ''bootcut
                                            SymbolName = "TrouserBootCut"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                    '============================================================
                    ' If there is no waistline style then
                    '   Place the princess style suspenders on the pants
                    '   Find the appropriate overall/pant leg style
                    '============================================================
                    Select Case udtStyle.ULength
                        ' ULength 0 means no waistline style was chosen. With BDarts 1 or 2 the
                        ' pant top then becomes a princess waist with a strap, using the same
                        ' length and leg mapping as CrotchCut 2. Other BDarts values add nothing
                        ' here.
                        Case 0  'no waistline Style
                            Select Case udtStyle.BDarts
                                Case 1, 2  'princess style is more like an overall 
                                    'princess waist
                                    SymbolName = "PrincessWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    'place the appropriate overall strap.  the grainline is too long

                                    Select Case iLength
                                        Case 1 'Shorts
                                            SymbolName = "TrousersShorts"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Bermuda 
                                            SymbolName = "TrousersBermuda"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Knee 
                                            SymbolName = "TrousersKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 'Capri
                                            SymbolName = "TrousersCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'Pants or overall
                                            Select Case udtStyle.PantLegStyle
                                                Case 2, 4  'Tapered or straight
                                                    SymbolName = "Trousers"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 1  'Slim 
                                                    SymbolName = "TrouserSlim"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3  'Flared
                                                    SymbolName = "TrouserFlared"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 5  ''bootcut
                                                    SymbolName = "TrouserBootCut"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select


                            End Select
                    End Select
                    ' A Princess pant style gets the princess waist and trouser strap whatever
                    ' ULength and BDarts hold, with the same length and leg mapping as the block
                    ' above.
                    If udtStyleText.LStyle = "Princess" Then
                        'princess waist
                        SymbolName = "PrincessWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        'place the appropriate overall strap.  the grainline is too long

                        Select Case iLength
                            Case 1 'Shorts
                                SymbolName = "TrousersShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Bermuda 
                                SymbolName = "TrousersBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Knee 
                                SymbolName = "TrousersKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Capri
                                SymbolName = "TrousersCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'Pants or overall
                                Select Case udtStyle.PantLegStyle
                                    Case 2, 4  'Tapered or straight
                                        SymbolName = "Trousers"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1  'Slim 
                                        SymbolName = "TrouserSlim"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3  'Flared
                                        SymbolName = "TrouserFlared"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5  ''bootcut
                                        SymbolName = "TrouserBootCut"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                ' Gathered legs are all EmpirePegTop variants chosen by length alone; PantLegStyle
                ' and CrotchCut are not read in this case.
                Case "Gathered"
                    'Crotch
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "EmpirePegTopShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda 
                            SymbolName = "EmpirePegTopBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee 
                            SymbolName = "EmpirePegTopKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "EmpirePegTopCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Pants or overall
                            '=== The Empire Pegtop is also is a trouser
                            SymbolName = "EmpirePegTop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            '============================================================
            'all of the pant bottom drawing are the same
            GetPantsBackHemlineDrawing()


            '=== Deselect any drawing selected for add text function
            ReturnVal = gsDrawBackCAD.DeSelectAll()

        Catch ex As Exception
            ' The error is logged without a dialog and not rethrown, so GetJumpsuitBackDrawing
            ' carries on to the sleeves and reveals the drawing even when a pant step fails. The
            ' hemline and deselect calls above are skipped on that path.
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

#End Region

End Module
