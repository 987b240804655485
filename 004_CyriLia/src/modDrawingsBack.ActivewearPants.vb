' Draws the back view of an activewear lower garment by placing named symbols, all anchored at
' dpP0, onto the back CAD surface gsDrawBackCAD. The style text udtStyleText.LStyle picks a
' garment branch, and numeric udtStyle fields (length option, leg style, closure, darts, ULength,
' hemline treatment) pick which overlay symbols that branch adds. Every placement goes through
' PlaceBackDrawingSymbolBP after the shared SymbolName is set, so base outlines go down before the
' overlays. After the symbols come the hemline helper (legged styles only) and the pocket helper
' (every style), then the surface is deselected, shown and zoomed to fit. Any exception is passed
' to GeneralError with the method name and is not rethrown.
Partial Module modDrawingsBack

#Region "Back Drawings"
    ''' <summary>
    ''' Reads the shared style records and draws into the shared back surface, so those records must
    ''' be filled before the call. Example: Classic with UClosure 3, ULength 0, BDarts 2,
    ''' PantLenOption 4, PantLegStyle 3 and HemlineTreatment 1 places FittedLowerSide, BackCrotch,
    ''' PrincessWaist, TrousersCapri and FlaredCapri, then the hemline and pocket drawings.
    ''' </summary>
    Friend Sub GetActivewearPantsBackDrawing()
        Try
            ' Every length Select below treats 1 to 5 as shorts, Bermuda, knee, capri and full
            ' length. Any other value places no length symbol in any branch, but the base outline,
            ' hemline and pockets are still drawn.
            iLength = udtStyle.PantLenOption

            ' Matching is on the exact style text and is case-sensitive. A style text matching no
            ' Case places no symbols here; the later hemline Select also skips it, but pockets,
            ' deselect and zoom still run.
            Select Case udtStyleText.LStyle
                ' Classic, Chevron and Bike Pants share the same base, dart and length symbols.
                ' Each then adds its own overlay at the end of this branch.
                Case "Classic", "Chevron", "Bike Pants"
                    ' SymbolName is one shared variable that is overwritten before every
                    ' placement, so each assignment must stay directly before its call.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The extra crotch symbol is left out only when UClosure is exactly 3. Every
                    ' other value, including 0, adds it.
                    If udtStyle.UClosure <> 3 Then
                        SymbolName = "PantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' The dart-based waist and trouser-leg lines are drawn only when ULength is 0.
                    ' Any other ULength skips this whole block, so those styles get no
                    ' PrincessWaist or Trousers* symbol.
                    If udtStyle.ULength = 0 Then
                        ' Only BDarts values 1 to 4 add the princess waist and leg lines. A value
                        ' of 0 or above 4 draws none of them.
                        Select Case udtStyle.BDarts
                            Case 1 To 4
                                SymbolName = "PrincessWaist"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.ULength = 2 Then
                                    SymbolName = "EmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                ' Picks the leg outline for the chosen length. Only full length
                                ' (5) also depends on the leg style.
                                Select Case iLength
                                    Case 1
                                        SymbolName = "TrousersShorts"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TrousersBermuda"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrousersKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "TrousersCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        ' Leg styles 2 and 4 share the plain Trousers outline.
                                        ' Styles 1, 3 and 5 each have their own full-length
                                        ' outline, and any other value places none.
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
                    End If
                    ' A HemlineTreatment of 5 leaves out the hem-level length marking. Every other
                    ' value adds one symbol chosen by length and, for capri and ankle, by leg
                    ' style.
                    If udtStyle.HemlineTreatment <> 5 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                ' All five leg styles have a distinct capri marking here. A leg
                                ' style outside 1 to 5 adds none.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                ' Same leg-style mapping as the capri case but with ankle-length
                                ' symbols. For example, PantLegStyle 5 with length 5 gives
                                ' BootCutAnkle.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                    ' Bike Pants gets everything above plus its own overlay, drawn last so it sits
                    ' on top of the shared symbols.
                    If udtStyleText.LStyle = "Bike Pants" Then
                        SymbolName = "BikePants"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    If udtStyleText.LStyle = "Chevron" Then
                        ' Only leg styles 1, 3 and 5 have a Chevron overlay. Leg styles 2 and 4
                        ' produce a Chevron drawing with no chevron-specific symbol.
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "ChevronSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ChevronFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "ChevronBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                ' Princess always draws the princess waist and the dart-free trouser lines. It
                ' does not check UClosure, BDarts or ULength = 0 the way the Classic branch does,
                ' and it never adds PantCrotch.
                Case "Princess"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' ULength 2 adds an empire seam on top of the princess waist. Other ULength
                    ' values leave the waist line alone.
                    If udtStyle.ULength = 2 Then
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TrousersBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "TrousersKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "TrousersCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            ' Same full-length mapping as the Classic branch: 2 and 4 share
                            ' Trousers, and values outside 1 to 5 place nothing.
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
                    ' Same hem-level marking as in the Classic branch, driven by HemlineTreatment,
                    ' length and leg style.
                    If udtStyle.HemlineTreatment <> 5 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                ' Side Panel replaces the dart waist with a hip-curve panel line and uses
                ' panel-specific leg outlines.
                Case "Side Panel"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' ULength 2 adds the empire version of the side panel seam.
                    If udtStyle.ULength = 2 Then
                        SymbolName = "EmpireSidePanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    Select Case iLength
                        Case 1
                            SymbolName = "PanelPantShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelPantBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelPantKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' At capri length only leg style 1 gets the slim panel outline. Every
                            ' other value, even one outside 1 to 5, falls to Case Else and gets
                            ' PanelPantCapri, so a capri panel outline is always placed.
                            Select Case udtStyle.PantLegStyle
                                Case 1
                                    SymbolName = "PanelPantSlimCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPantCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            ' Full length follows the same rule: slim (1) gets its own outline and
                            ' every other leg style gets PanelPant.
                            Select Case udtStyle.PantLegStyle
                                Case 1
                                    SymbolName = "PanelPantSlim"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPant"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' Hem-level marking for Side Panel, skipped when HemlineTreatment is 5.
                    If udtStyle.HemlineTreatment <> 5 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                ' Only leg styles 1, 2 and 4 are mapped here. Leg styles 3 and 5
                                ' place no capri hem marking.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                ' As with capri, only leg styles 1, 2 and 4 add an ankle hem
                                ' marking. Values 3 and 5 add none.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                ' Briefs draws only the fitted side and its own outline. Length, leg style, darts
                ' and hemline treatment are not read.
                Case "Briefs"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Briefs"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Booty Shorts likewise draws a fixed pair of symbols that no other style field
                ' can change.
                Case "Booty Shorts"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BootyShortsBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' The back hemline drawing runs only for the five legged styles. Briefs, Booty Shorts
            ' and unmatched style texts skip it.
            Select Case udtStyleText.LStyle
                Case "Classic", "Princess", "Side Panel", "Bike Pants", "Chevron"
                    ' Runs after the leg symbols, so its geometry is placed on top of them.
                    GetPantsBackHemlineDrawing()
            End Select
            ' Pocket drawing runs for every style text, including ones that matched no branch
            ' above.
            GetPantsPocketBackDrawing()
            ' Clears any selection left by the placements. The result goes into the shared
            ' ReturnVal and is not checked here.
            ReturnVal = gsDrawBackCAD.DeSelectAll()
            ' The surface is made visible only after all symbols, the hemline and the pockets are
            ' placed. An exception earlier in the Try skips this step and the zoom.
            gsDrawBackCAD.Visible = True
            ' Zooms so every placed symbol fits in view. This has to come last so it also includes
            ' the hemline and pocket geometry.
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            ' Gets the running method's name through reflection so GeneralError can report where
            ' the failure happened. Symbols placed before the exception stay on the surface.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
#End Region
End Module
'6/20/2025 - added additional back crotch drawings
' 9/28/2025 added Pants Back pocket drawings removed into back crotch
