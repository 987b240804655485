' Builds the front drawing of a jumpsuit, leotard or overalls on gsDrawFrontCAD from the style
' text and numeric options, and then builds the back through VELSANIAGetJumpsuitBackDrawing.
' VELSANIAGetJumpsuitPantsDrawing supplies the lower half: it picks crotch and leg symbols from
' LStyle, CrotchCut, the pant length option and the leg style, and always finishes with the pants
' hemline. The two methods share module state. SymbolName is set before each PlaceDrawingSymbolBP
' call at dpP0, and the pants method overwrites the shared iLength with PantLenOption. Each method
' logs its own exceptions and returns, so a pants failure does not stop the front build.
Option Explicit On

Imports CADEngineCameo.NET
Imports DevExpress.Utils.Frames

Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports FocusedTextBox
Imports System.Net.Mime.MediaTypeNames
Imports RenroRen.modStructures

Partial Module modVELSANIADrawings

    ''' <summary>
    ''' The order of steps is fixed: clear the canvas, then armhole, optional yoke, bodice, darts
    ''' and side shapes, waistline by length, neckline, pants, sleeves and pockets. Only then is the
    ''' canvas shown and the back built.
    ''' </summary>
    Friend Sub VELSANIAGetJumpsuitDrawing()
        Try
            'get the jumpsuit drawing
            gsDrawFrontCAD.Visible = False
            ' Starting from a cleared canvas keeps this run's symbols from being added on top of a
            ' previous style's drawing.
            gsDrawFrontCAD.ClearDrawing 'start of with a clean drawing surface
            ' Armhole symbols come first for every style, before any yoke or bodice symbol.
            VELSANIAGetArmholeStyleDrawing()    'get the armhole style
            'get upper bodice style
            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Sleeveless", "Dolman"
                    'check the yoke status
                    If udtStyle.FYoke Then
                        VELSANIAGetYokeFrontDrawing()
                    End If
            End Select

            'get the front bodice style
            Select Case udtStyleText.UStyle
                ' Halter places only the Jumper symbol; there is no separate halter symbol in this
                ' method.
                Case "Halter"
                    'Change the first symbol to match the halter
                    SymbolName = "Jumper" 'use the jumper armhole but not the length as found above
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Dolman"
                    ' Dolman is built from two symbols, Kimono first and then Dolman.
                    SymbolName = "Kimono" 'use the kimono armhole but entire sleeve from dolman
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Overalls"
                    SymbolName = "Overalls"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure 2 has no overalls case, so it falls to Case Else and gets
                    ' NoClosureOveralls, as do 0 and any value other than 1 and 3.
                    Select Case udtStyle.UClosure
                        Case 1 'single breasted 
                            SymbolName = "SngOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'zipper closure
                            SymbolName = "ZipOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "NoClosureOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Jumper"
                    SymbolName = "Jumper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Oversized"
                    ' Oversized gets only the straight side seam. It is not in the dart list
                    ' below, so no darts or jumpsuit side shapes are added.
                    SymbolName = "StraightSideseam"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bib Top"
                    ' Bib Top gets semi-fitted upper and lower sides and is also left out of the
                    ' dart and side-shape list below.
                    SymbolName = "SemiFittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SemiFittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Leotard"
                    SymbolName = "FittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Only an FDarts value of 2 adds the princess seams. A value of 0 adds the
                    ' empire fitted waistline, but only when ULength is 3. An FDarts of 1, or any
                    ' other value, adds nothing here.
                    Select Case udtStyle.FDarts
                        Case 2 'normal princess curves
                            SymbolName = "EmpirePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ArmscyePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 0 'none selected
                            ' This is the Leotard's only waistline source, because the ULength 3
                            ' branch further down skips both leotard styles.
                            If udtStyle.ULength = 3 Then
                                SymbolName = "EmpireFittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                    ' The leg style is drawn only for Leotard. Skirted Leotard ends with the
                    ' flounce skirt, and neither leotard style gets pants later.
                    VELSANIAGetLeotardLegStyleDrawing() 'get the leg style
                Case "Skirted Leotard"
                    ' Skirted Leotard always gets the empire fitted waistline, with no FDarts or
                    ' ULength check.
                    SymbolName = "FittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpireFittedWaistline"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlounceSkirt"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'get the darts and waist drawing
            Select Case udtStyleText.UStyle
                ' Every style in this list gets both the dress front darts and the jumpsuit side
                ' shapes, in that order. Overalls, Oversized, Bib Top, Leotard and Skirted Leotard
                ' get neither.
                Case "Classic", "Tee Shirt", "Halter", "Sleeveless", "Jumper", "Bodysuit", "Kimono", "Dolman", "Raglan",
                "Sundress", "Tie Top"
                    '======================================================================
                    'for all the dress styles do the same
                    '======================================================================
                    VELSANIAGetDressFrontDartsDrawing()

                    'get the bodysuit side shapes here
                    VELSANIAGetJumpsuitSideShapeDrawing()
                Case Else
                    'do nothing more
            End Select

            ' Waistline symbols depend on ULength: 1 and 3 can place one, while 2, 4 and any other
            ' value place none.
            Select Case udtStyle.ULength
                Case 1 '--------------------------------------------short style-----------

                    ' WaistFit 1 and 2 share the semi-fitted line, and any value outside 1 to 3
                    ' places no waistline. For example, ULength 1 with WaistFit 3 gives
                    ' UnfittedWaistline.
                    Select Case udtStyle.WaistFit
                        Case 1, 2  'semifitted or shaped
                            SymbolName = "SemiFittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'unfitted
                            SymbolName = "UnfittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2 '----------------------------------------------------------------hipper

                Case 3 '--------------------------------leotard----------------------
                    ' The leotard styles are skipped here because their waist symbols were already
                    ' placed in the bodice block above.
                    Select Case udtStyleText.UStyle
                        Case "Leotard", "Skirted Leotard"

                        Case Else
                            ' Each empire waist style has a shaped and an unfitted version, picked
                            ' by WaistFit. For example, FWaistStyle 2 with WaistFit 1 gives
                            ' EmpireSemiFittedPointedUp, while FWaistStyle 0 or above 3 gives no
                            ' waistline.
                            Select Case udtStyle.FWaistStyle 'waistline
                                Case 1 'empire reg or shaped
                                    Select Case udtStyle.WaistFit
                                        Case 1, 2 'shaped
                                            SymbolName = "EmpireSemiFittedWaistline"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'unfitted
                                            SymbolName = "EmpireUnfittedWaistline"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2 'empire pointed up
                                    Select Case udtStyle.WaistFit
                                        Case 1, 2 'shaped
                                            SymbolName = "EmpireSemiFittedPointedUp"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'unfitted
                                            SymbolName = "EmpireUnfittedPointedUp"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3 'empire pointed down
                                    Select Case udtStyle.WaistFit
                                        Case 1, 2 'shaped
                                            SymbolName = "EmpireSemiFittedPointedDown"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'unfitted
                                            SymbolName = "EmpireUnfittedPointedDown"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                Case 4 '-------------------------------------------------------------------------
            End Select

            'get neckline
            Select Case udtStyleText.UStyle
                ' Overalls gets no neckline at all, neither the surplice symbols nor the neckline
                ' helper.
                Case "Overalls"
                Case Else
                    ' Neckline 13 places three surplice symbols instead of calling
                    ' VELSANIAGetNecklineDrawing.
                    If udtStyle.FNeckline = 13 Then
                        SymbolName = "SurpliceNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SurpliceExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "DblCrotchExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        VELSANIAGetNecklineDrawing() 'get the front neckline
                    End If
            End Select

            'get the pants style
            Select Case udtStyleText.UStyle
                ' Both leotard styles skip the pants. Every other style calls the pants helper,
                ' including styles that placed no bodice symbol.
                Case "Leotard", "Skirted Leotard"
                Case Else
                    VELSANIAGetJumpsuitPantsDrawing() 'get the pants for the jumpsuit
            End Select

            ' Sleeves are drawn only when SleeveStyle is above zero, and only after the pants
            ' helper has returned.
            If udtStyle.SleeveStyle > 0 Then VELSANIAGetSleeveDrawing()     'get the sleeve style

            ' VELSANIAGetUpperPocketDrawing is called once if any of the eight pocket slots is above zero,
            ' no matter how many are set.
            Select Case udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or
                    udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or
                    udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0

                Case True 'draw the upper pocket
                    VELSANIAGetUpperPocketDrawing()
                Case Else 'do nothing

            End Select

            ' LPocket is checked separately from the eight upper slots and calls the lower-pocket
            ' helper, so a jumpsuit can get both upper and lower pockets.
            Select Case udtStyle.LPocket > 0
                Case True
                    VELSANIAGetLowerPocketDrawing()
                Case Else

            End Select

            ' The selection is cleared and the canvas is shown and zoomed before the back view is
            ' started.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()

            'get the back now
            VELSANIAGetJumpsuitBackDrawing()
        Catch ex As Exception
            ' Exceptions are passed with the method name to GeneralErrorNoDialog and not rethrown.
            ' A failure before the canvas is shown again leaves gsDrawFrontCAD hidden and skips
            ' the back view. Errors inside VELSANIAGetJumpsuitPantsDrawing are caught there, so the front
            ' build carries on past the pants.
            Dim strProcName As String =
                System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called by the front build after the neckline step. It reads LStyle, CrotchCut,
    ''' PantLenOption, PantLegStyle, ULength and FDarts, and produces its result only by placing
    ''' symbols on gsDrawFrontCAD.
    ''' </summary>
    Friend Sub VELSANIAGetJumpsuitPantsDrawing()
        Try
            'get the jumpsuit pants drawing
            iLength = udtStyle.PantLenOption '1 short length, 2 bermuda, 3 knee, 4 capri, 5 ankle
            ' The LStyle text must match exactly. An unmatched or empty LStyle places no crotch or
            ' leg symbols but still reaches the hemline call at the end.
            Select Case udtStyleText.LStyle
                '----------------------------------------------------------------------
                '------------------------culottes--------------------------------------
                '----------------------------------------------------------------------
                Case "Culottes"
                    ' Each culotte starts with FrontCrotch. A length option outside 1 to 5 leaves
                    ' only that crotch symbol.
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength '1 short length, 2 bermuda, 3 knee, 4 capri, 5 ankle
                        Case 1 'shorts
                            SymbolName = "CulottesShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'bermudas
                            SymbolName = "CulottesBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'knee
                            SymbolName = "CulottesKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'capri
                            SymbolName = "CulottesCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'ankle
                            SymbolName = "Culottes"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    '----------------------------------------------------------------------
                    '------------------------pants or trousers-----------------------------
                    '----------------------------------------------------------------------
                Case "Classic", "Princess"
                    ' Classic and Princess share the crotch, leg, trouser and waist-dart steps;
                    ' Princess only adds the princess waist block at the end.
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' CrotchCut 1, 2 and 3 all place the plain pants leg first. Any other
                    ' CrotchCut value skips the leg symbol entirely.
                    Select Case udtStyle.CrotchCut
                        Case 1, 2, 3 'pants
                            Select Case iLength '1 short length, 2 bermuda, 3 knee, 4 capri, 5 ankle
                                Case 1 'shorts
                                    SymbolName = "Shorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'bermudas
                                    SymbolName = "Bermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'knee
                                    SymbolName = "Knee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'capri
                                    ' Capri leg style values map as 1 slim, 2 tapered, 3 flared, 4
                                    ' straight and 5 boot cut. Any other value places no capri
                                    ' leg.
                                    Select Case udtStyle.PantLegStyle 'check the leg style
                                        Case 2 'tapered
                                            SymbolName = "TaperedCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'narrow
                                            SymbolName = "SlimCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'flared
                                            SymbolName = "FlaredCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'bootcut
                                            SymbolName = "BootCutCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 'straight
                                            SymbolName = "StraightCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5 'ankle
                                    Select Case udtStyle.PantLegStyle 'check the leg style
                                        Case 2 'tapered
                                            SymbolName = "TaperedAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'narrow
                                            SymbolName = "SlimAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'flared
                                            SymbolName = "FlaredAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 'straight
                                            SymbolName = "StraightAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'bootcut
                                            SymbolName = "BootCutAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                    End Select

                    'end of pants condition
                    Select Case udtStyle.CrotchCut
                        ' This block runs after the pants block, so CrotchCut 2 gets both a pants
                        ' leg and a trouser leg. For example, CrotchCut 2 with length 5 and leg
                        ' style 3 places FlaredAnkle and then TrouserFlared.
                        Case 2 'trousers
                            Select Case iLength '1 short length, 2 bermuda, 3 knee, 4 capri, 5 ankle
                                Case 1 'shorts
                                    SymbolName = "TrousersShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'bermudas
                                    SymbolName = "TrousersBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'knee
                                    SymbolName = "TrousersKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'capri
                                    SymbolName = "TrousersCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'ankle
                                    Select Case udtStyle.PantLegStyle 'check the leg style
                                        ' At ankle length, tapered and straight share the plain
                                        ' Trousers symbol.
                                        Case 2, 4 'tapered,straight
                                            SymbolName = "Trousers"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'slim
                                            SymbolName = "TrouserSlim"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'flared
                                            SymbolName = "TrouserFlared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'bootcut
                                            SymbolName = "TrouserBootCut"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                    'get any waist princess darts
                    If udtStyle.ULength = 0 Then
                        ' This runs only when ULength is 0 and FDarts is 1 or 2, for both Classic
                        ' and Princess. It places PrincessWaist and the trouser leg for the
                        ' current length whatever CrotchCut holds.
                        Select Case udtStyle.FDarts
                            Case 1, 2
                                SymbolName = "PrincessWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength '1 short length, 2 bermuda 3 knee, 4 capri, 5 ankle
                                    Case 1 'shorts
                                        SymbolName = "TrousersShorts"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'bermuda
                                        SymbolName = "TrousersBermuda"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'knee
                                        SymbolName = "TrousersKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 'capri
                                        SymbolName = "TrousersCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'ankle length
                                        Select Case udtStyle.PantLegStyle 'check the leg style
                                            Case 2, 4 'tapered,straight
                                                SymbolName = "Trousers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 1 'slim
                                                SymbolName = "TrouserSlim"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3 'flared
                                                SymbolName = "TrouserFlared"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 5 'bootcut
                                                SymbolName = "TrouserBootCut"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    End If

                    ' This runs independently of the dart block above. For Princess with ULength 0
                    ' and FDarts 1 or 2, both blocks run, and each places PrincessWaist and the
                    ' matching trouser leg.
                    If udtStyleText.LStyle = "Princess" Then
                        'get the princess waist

                        SymbolName = "PrincessWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' This uses the same length-to-trouser mapping as the CrotchCut 2 block,
                        ' so the Princess style gets trouser legs whatever value CrotchCut holds.
                        Select Case iLength '1 short length, 2 bermuda 3 knee, 4 capri, 5 ankle
                            Case 1 'shorts
                                SymbolName = "TrousersShorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'bermuda
                                SymbolName = "TrousersBermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'knee
                                SymbolName = "TrousersKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'capri
                                SymbolName = "TrousersCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'ankle length
                                Select Case udtStyle.PantLegStyle 'check the leg style
                                    Case 2, 4 'tapered,straight
                                        SymbolName = "Trousers"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 'slim
                                        SymbolName = "TrouserSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'flared
                                        SymbolName = "TrouserFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'bootcut
                                        SymbolName = "TrouserBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                    '-------------------------end of regular parts or trouser development-------

                Case "Gathered"
                    ' Gathered places PantCrotch before FrontCrotch and then an EmpirePegTop
                    ' symbol chosen by length. Neither the leg style nor CrotchCut is consulted.
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength '1 short length, 2 bermuda, 3 knee, 4 capri, 5 ankle
                        Case 1 'shorts
                            SymbolName = "EmpirePegTopShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'bermudas
                            SymbolName = "EmpirePegTopBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'knee
                            SymbolName = "EmpirePegTopKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'capri
                            SymbolName = "EmpirePegTopCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'ankle
                            SymbolName = "EmpirePegTop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' With no matching style, execution still continues to the hemline call below.
                Case Else 'no style selected

            End Select

            'finish off with the waistline, Hemline and pockets
            VELSANIAGetPantsHemlineDrawing() 'get the pants leg style and hemline
            ' The selection is cleared here as well, and the caller clears it again before showing
            ' the canvas.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
        Catch ex As Exception
            Dim strProcName As String =
                System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Failures are logged under this method's name and swallowed, so the front build
            ' carries on with sleeves and pockets.
            GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub

End Module
