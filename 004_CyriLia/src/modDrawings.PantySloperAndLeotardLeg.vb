' Builds the front drawing for fitting garments by turning style settings into named drawing
' symbols. Each symbol is placed at dpP0 through modFunctionCalls.PlaceDrawingSymbolBP. Style
' choices are read from modStructures.udtStyleText (text values such as PantyStyle and UStyle) and
' modStructures.udtStyle (numeric codes such as LeotardLegStyle, LDarts, FDarts, ULength, WaistFit
' and LWaist). GetSloperDrawing is the only routine here that clears gsDrawFrontCAD. It then
' places the base garment, shows and zooms the canvas, and hands off to
' modDrawingsBack.GetSloperBackDrawing. GetPantyDrawing and GetLeotardLegStyleDrawing only add
' symbols to whatever is already on the canvas. Every placement sets the shared SymbolName first
' and then passes it to PlaceDrawingSymbolBP, so the two lines must stay paired.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports CADEngineCameo
Partial Module modDrawings

    ''' <summary>
    ''' Chooses a panty outline from the PantyStyle text. For Briefs, Hip Huggers and Bikinis,
    ''' LeotardLegStyle 1 to 4 picks the leg height (Hip, HighHip, High, Thigh), and LDarts adds
    ''' seam overlays on top of the outline. If the text matches no case, or the leg style is
    ''' outside 1 to 4, nothing is placed and no error is raised.
    ''' </summary>
    Friend Sub GetPantyDrawing()

        ' Any exception stops the remaining placements, but symbols placed before it stay on the
        ' canvas, because nothing here clears or undoes them.
        Try

            ' Compared against these literal strings, so a new panty style needs its exact text
            ' added here, or it silently draws nothing.
            Select Case modStructures.udtStyleText.PantyStyle
                Case "Briefs"
                    ' Order within each case is outline, then princess line, then shirring. For
                    ' example, Briefs with LeotardLegStyle 3 and LDarts 2 places BriefHigh,
                    ' PrincessHighCut and ShirredHighCut, in that order.
                    Select Case modStructures.udtStyle.LeotardLegStyle
                        Case 1
                            SymbolName = "BriefHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' LDarts 1 adds only the princess line and LDarts 2 adds princess plus
                            ' shirring. LDarts 0, or any other value, leaves the plain outline.
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Exit Select leaves only this inner leg-style Select. The outer
                            ' PantyStyle Select ends right after it anyway, so removing it would
                            ' not change the result.
                            Exit Select
                        Case 2
                            SymbolName = "BriefHighHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHighHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHighHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHighHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 3
                            SymbolName = "BriefHigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 4
                            SymbolName = "BriefThigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessThighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessThighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredThighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                    End Select

                ' Same layout as Briefs but with HipHugger symbol names. For leg style 3 the
                ' outline is HipHuggerHigh while both overlays end in HighCut, so each name must
                ' match the symbol library exactly as written.
                Case "Hip Huggers"
                    Select Case modStructures.udtStyle.LeotardLegStyle
                        Case 1
                            SymbolName = "HipHuggerHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHipHuggerHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHipHuggerHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 2
                            SymbolName = "HipHuggerHighHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHipHuggerHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHipHuggerHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 3
                            SymbolName = "HipHuggerHigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHipHuggerHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHipHuggerHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 4
                            SymbolName = "HipHuggerThigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessHipHuggerThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredHipHuggerThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                    End Select

                ' Same layout again with Bikini names. For leg style 3 the princess overlay is
                ' PrincessBikiniHigh but the shirred one is ShirredBikiniHighCut, so the two
                ' suffixes cannot be derived from each other.
                Case "Bikinis"
                    Select Case modStructures.udtStyle.LeotardLegStyle
                        Case 1
                            SymbolName = "BikiniHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessBikiniHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredBikiniHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 2
                            SymbolName = "BikiniHighHip"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessBikiniHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredBikiniHighHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 3
                            SymbolName = "BikiniHigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessBikiniHigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredBikiniHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case 4
                            SymbolName = "BikiniThigh"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "PrincessBikiniThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredBikiniThigh"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                    End Select

                ' The remaining styles each place one fixed symbol and ignore LeotardLegStyle and
                ' LDarts entirely.
                Case "Shorty"
                    SymbolName = "Shorty"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Thong"
                    SymbolName = "ThongFront"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "String Bikini"
                    SymbolName = "StringBikini"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Waist Brief"
                    SymbolName = "WaistBrief"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The style text is plural while the symbol name is singular; both strings must
                ' stay as they are to match.
                Case "Bloomers"
                    SymbolName = "Bloomer"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' LWaist 3 selects the drawstring waistband. Every other value, including 0, falls
                ' to the elastic version. Both branches then add FrontCrotch after the waistband
                ' symbol.
                Case "Tap Pants"
                    Select Case modStructures.udtStyle.LWaist
                        Case 3
                            SymbolName = "TapPantsDrawstring"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FrontCrotch"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TapPantsElastic"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FrontCrotch"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

        Catch ex As Exception
            ' The method name is read by reflection, so the error report stays correct even if
            ' this routine is renamed.
            Dim ErrString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call modErrorCodes.GeneralError(ErrString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the front sloper drawing from scratch and then builds the back drawing. The canvas
    ''' is hidden and cleared first, so the new symbols replace the previous drawing instead of
    ''' adding to it. It is shown and zoomed again only after every symbol has been placed. If any
    ''' step throws, control jumps to the Catch: the canvas is shown again and the back drawing is
    ''' not built.
    ''' </summary>
    Friend Sub GetSloperDrawing()

        ' The Try opens before the canvas is hidden, so a failure in ClearDrawing still reaches
        ' the Catch that makes the canvas visible again.
        Try

            'THIRD SET UP THE DRAWING PLANE
            'SET THE PAPER SPACE
            gsDrawFrontCAD.Visible = False
            ' This is the only clear in this file. Calling the panty or leg-style routines without
            ' going through here layers their symbols onto the existing drawing.
            Call gsDrawFrontCAD.ClearDrawing()

            ' If UStyle matches none of these strings, no front symbol is placed, but the routine
            ' still deselects, shows, zooms and builds the back drawing.
            Select Case modStructures.udtStyleText.UStyle
                Case "Fitting Bra"
                    SymbolName = "Bra"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The leotard places its front first, then one upper-side and one lower-side
                ' symbol chosen by WaistFit: 1 fitted, 2 semi-fitted, 3 unfitted. Any other
                ' WaistFit value leaves the front with no side symbols.
                Case "Fitting Leotard"
                    SymbolName = "LeotardFront"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The upper-side names are shared with Fitting Top, but the lower-side names
                    ' carry a Leotard prefix, so the two garments differ only below the waist.
                    Select Case modStructures.udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "LeotardFittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SemiFittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "LeotardSemiFittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "LeotardUnfittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Same WaistFit mapping as the leotard, using the unprefixed lower-side symbols.
                ' For example, WaistFit 2 places TopFront, SemiFittedUpperSide and
                ' SemiFittedLowerSide.
                Case "Fitting Top"
                    SymbolName = "TopFront"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case modStructures.udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SemiFittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SemiFittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedUpperSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedLowerSide"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Pants use a single symbol and do not read WaistFit.
                Case "Fitting Pants"
                    SymbolName = "FittingPants"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' Clears any selection left by the placements. The result goes into the shared
            ' ReturnVal, which this routine does not inspect afterwards.
            ReturnVal = gsDrawFrontCAD.DeSelectAll
            gsDrawFrontCAD.Visible = True
            ' The zoom runs after every symbol is placed and the canvas is visible, so the view
            ' fits the whole new drawing rather than a partial one.
            gsDrawFrontCAD.ZoomAllTool()
            ' The back drawing is built only after the front is complete. Because the call sits
            ' inside this Try, any exception it lets escape is reported under this method's name.
            Call modDrawingsBack.GetSloperBackDrawing()

        Catch ex As Exception
            ' Visibility is restored before the error is reported, so the canvas is not left
            ' hidden even if reporting itself fails.
            gsDrawFrontCAD.Visible = True
            Dim ErrString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call modErrorCodes.GeneralError(ErrString, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Adds leg-cut and seam overlays for a leotard according to LeotardLegStyle. Styles 1 to 4 are
    ''' cut heights and style 5 is the LittleBoy leg with an optional strap symbol. Unlike the other
    ''' two routines there is no Try here, so any exception from a placement or from GetNeckClosure
    ''' propagates to the caller. LeotardLegStyle values outside 1 to 5 place nothing.
    ''' </summary>
    Friend Sub GetLeotardLegStyleDrawing()

        ' These four strings are handed to GetNeckClosure in case 5. Only Dummy2 is read back
        ' afterwards, to build the symbol name.
        Dim SpaghettiFront As String = "'"
        Dim SpaghettiBack As String = "'"
        Dim Dummy1 As String = ""
        Dim Dummy2 As String = ""

        ' Cases 1 to 4 share one structure and differ only in the cut name: HipCut, HighHipCut,
        ' HighCut, ThighCut. A change to one case usually needs the same change in the other
        ' three.
        Select Case modStructures.udtStyle.LeotardLegStyle
            Case 1
                ' FDarts 0 means no front dart: the plain cut is always placed, and overlays are
                ' added on top of it. FDarts 1 to 3 usually replace the plain cut with a princess
                ' cut. Any other FDarts value places nothing for this leg style.
                Select Case modStructures.udtStyle.FDarts
                    Case 0
                        SymbolName = "HipCut"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The empire overlays need ULength 2 and a nonzero LDarts. For example,
                        ' ULength 2 with LDarts 2 places HipCut, EmpirePrincess, EmpireShirring,
                        ' PrincessHipCut and ShirredHipCut, in that order. The And evaluates both
                        ' sides, which only costs two field reads here.
                        If modStructures.udtStyle.ULength = 2 _
                        And modStructures.udtStyle.LDarts > 0 Then
                            SymbolName = "EmpirePrincess"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "EmpireShirring"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        ' The hip-level princess and shirring overlays depend on LDarts alone,
                        ' regardless of ULength.
                        If modStructures.udtStyle.LDarts = 1 Then
                            SymbolName = "PrincessHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf modStructures.udtStyle.LDarts = 2 Then
                            SymbolName = "PrincessHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirredHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' With front darts, the plain HipCut appears only when LDarts is neither 1 nor
                    ' 2, and then only for ULength 1 or 2.
                    Case 1, 2, 3 '1-front-leotard-leg-style-dart
                        Select Case modStructures.udtStyle.ULength
                            ' Unlike the no-dart branch, LDarts 1 adds EmpirePrincess for both
                            ' ULength 1 and 2. LDarts 2 adds the empire pieces only for ULength 2,
                            ' placing EmpireShirring before EmpirePrincess. That order is the
                            ' reverse of the FDarts 0 branch.
                            Case 1, 2 'leotard mini-top thigh-hip
                                If modStructures.udtStyle.LDarts = 1 Then
                                    SymbolName = "PrincessHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "EmpirePrincess"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf modStructures.udtStyle.LDarts = 2 Then
                                    SymbolName = "PrincessHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ShirredHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If modStructures.udtStyle.ULength = 2 Then
                                        SymbolName = "EmpireShirring"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "EmpirePrincess"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "HipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Any other ULength, such as 0 or 3, places only PrincessHipCut, even
                            ' when LDarts is 0. For example, FDarts 1, ULength 3 and LDarts 2
                            ' gives that single symbol and no shirring.
                            Case Else
                                SymbolName = "PrincessHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' High-hip version of the case 1 layout. For example, FDarts 2, ULength 2 and LDarts 2
            ' places PrincessHighHipCut, ShirredHighHipCut, EmpireShirring and EmpirePrincess.
            Case 2
                Select Case modStructures.udtStyle.FDarts
                    Case 0
                        SymbolName = "HighHipCut"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If modStructures.udtStyle.ULength = 2 _
                        And modStructures.udtStyle.LDarts > 0 Then
                            SymbolName = "EmpirePrincess"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "EmpireShirring"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        If modStructures.udtStyle.LDarts = 1 Then
                            SymbolName = "PrincessHighHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf modStructures.udtStyle.LDarts = 2 Then
                            SymbolName = "PrincessHighHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirredHighHipCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' When there are front darts, the plain HighHipCut is placed only in the inner
                    ' Else branch below, for LDarts values other than 1 or 2.
                    Case 1, 2, 3 '2-front-leotard-leg-style-dart
                        Select Case modStructures.udtStyle.ULength
                            Case 1, 2 'leotard mini-top thigh-hip
                                If modStructures.udtStyle.LDarts = 1 Then
                                    SymbolName = "PrincessHighHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "EmpirePrincess"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf modStructures.udtStyle.LDarts = 2 Then
                                    SymbolName = "PrincessHighHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ShirredHighHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If modStructures.udtStyle.ULength = 2 Then
                                        SymbolName = "EmpireShirring"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "EmpirePrincess"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "HighHipCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "PrincessHighHipCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' High-cut version of the same layout. The empire overlays are the same symbols used
            ' for every leg height.
            Case 3
                Select Case modStructures.udtStyle.FDarts
                    Case 0
                        SymbolName = "HighCut"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If modStructures.udtStyle.ULength = 2 _
                        And modStructures.udtStyle.LDarts > 0 Then
                            SymbolName = "EmpirePrincess"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "EmpireShirring"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        If modStructures.udtStyle.LDarts = 1 Then
                            SymbolName = "PrincessHighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf modStructures.udtStyle.LDarts = 2 Then
                            SymbolName = "PrincessHighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirredHighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' With front darts and ULength 1 or 2, LDarts 1 yields PrincessHighCut plus
                    ' EmpirePrincess, and LDarts 0 yields the plain HighCut.
                    Case 1, 2, 3 '1-front-leotard-leg-style-dart
                        Select Case modStructures.udtStyle.ULength
                            Case 1, 2 'leotard mini-top thigh-hip
                                If modStructures.udtStyle.LDarts = 1 Then
                                    SymbolName = "PrincessHighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "EmpirePrincess"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf modStructures.udtStyle.LDarts = 2 Then
                                    SymbolName = "PrincessHighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ShirredHighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If modStructures.udtStyle.ULength = 2 Then
                                        SymbolName = "EmpireShirring"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "EmpirePrincess"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "HighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "PrincessHighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Thigh-cut version of the same layout, using the Thigh symbol names.
            Case 4
                Select Case modStructures.udtStyle.FDarts
                    Case 0
                        SymbolName = "ThighCut"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If modStructures.udtStyle.ULength = 2 _
                        And modStructures.udtStyle.LDarts > 0 Then
                            SymbolName = "EmpirePrincess"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If modStructures.udtStyle.LDarts = 2 Then
                                SymbolName = "EmpireShirring"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        If modStructures.udtStyle.LDarts = 1 Then
                            SymbolName = "PrincessThighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf modStructures.udtStyle.LDarts = 2 Then
                            SymbolName = "PrincessThighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirredThighCut"
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Any ULength outside 1 or 2 falls to the Case Else and yields only
                    ' PrincessThighCut, whatever LDarts holds.
                    Case 1, 2, 3 '1-front-leotard-leg-style-dart
                        Select Case modStructures.udtStyle.ULength
                            Case 1, 2 'leotard mini-top thigh-hip
                                If modStructures.udtStyle.LDarts = 1 Then
                                    SymbolName = "PrincessThighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "EmpirePrincess"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf modStructures.udtStyle.LDarts = 2 Then
                                    SymbolName = "PrincessThighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ShirredThighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If modStructures.udtStyle.ULength = 2 Then
                                        SymbolName = "EmpireShirring"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "EmpirePrincess"
                                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = "ThighCut"
                                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "PrincessThighCut"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' LittleBoy is placed for any FDarts, LDarts and garment type. A strap symbol is added
            ' only when ULength is 0, and for tops only when the bodice is spaghetti strap.
            Case 5
                SymbolName = "LittleBoy"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Garment type 11 is marked as leotard by its trailing comment. For it, the name
                ' returned in Dummy2 is used as the symbol name unchanged.
                If giGarmentType = 11 _
                Then 'leotard
                    Select Case modStructures.udtStyle.ULength
                        Case 0
                            ' Only the fourth argument is used after the call; the other three
                            ' exist to satisfy the signature.
                            Call modDrawingsNecklines.GetNeckClosure(SpaghettiFront, SpaghettiBack, Dummy1, Dummy2)
                            SymbolName = Dummy2
                            Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' For any other garment type, the strap symbol is added only when BodiceStyle
                    ' is exactly "Spaghetti Strap".
                    If udtStyleText.BodiceStyle = "Spaghetti Strap" Then 'top
                        Select Case modStructures.udtStyle.ULength
                            Case 0
                                Call modDrawingsNecklines.GetNeckClosure(SpaghettiFront, SpaghettiBack, Dummy1, Dummy2)
                                ' Here the prefix "Spaghetti" is joined to the closure name, so
                                ' the library must hold a Spaghetti-prefixed symbol for every
                                ' closure name GetNeckClosure can return.
                                SymbolName = "Spaghetti" & Dummy2
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
        End Select

    End Sub


End Module
