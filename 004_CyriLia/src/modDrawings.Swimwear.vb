' Builds the front view of a swimwear pattern on the gsDrawFrontCAD canvas by placing named
' drawing symbols at the point dpP0 through PlaceDrawingSymbolBP. Each symbol name is chosen from
' the style settings, which come as text choices in udtStyleText and numeric codes in udtStyle.
' The canvas is hidden and cleared, then pieces are added in a fixed order: bodice, upper side and
' waistline, leotard leg, skirt, panty, then neckline or back crotch. Some stages hand off to
' other drawing routines, and the back view is drawn last by GetSwimwearBackDrawing. A setting
' that matches no Case places nothing for that stage, so the piece is simply left out.
Imports System.Drawing.Drawing2D
Imports CADEngineCameo

Imports DevExpress.XtraPrinting.Native
Imports System.Math
Imports Microsoft.VisualBasic

Partial Module modDrawings

    'Create the complete swimwear drawing
    Friend Sub GetSwimwearDrawing()
        ' SymbolName is assigned just before each PlaceDrawingSymbolBP call and passed to it, so
        ' after this method ends or fails it holds the name of the last piece requested.
        Try
            ' The canvas stays hidden while pieces are placed. It is made visible again after
            ' zooming, and also in the Catch, so a failure does not leave it hidden.
            gsDrawFrontCAD.Visible = False

            ' Clearing first makes each call start from an empty front drawing; without it, a
            ' second call would add its symbols on top of the previous style's pieces.
            gsDrawFrontCAD.ClearDrawing()

            ' Bodice stage. BodiceStyle is matched as exact text, so a value outside these Cases
            ' places no bodice symbol while the later stages still run.
            Select Case udtStyleText.BodiceStyle
                Case "Tank", "Halter"
                    ' Halter is drawn with the same Tank symbols and the same dart handling.
                    SymbolName = "Tank"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Princess darts (FDarts 1) add the TankPrincess lines. EmpirePrincess is
                    ' added only for Maillot or Tankini with ULength 0 or 1. The Gored skirt stage
                    ' adds it only for ULength 2, so the two stages never both place it.
                    Select Case udtStyle.FDarts
                        Case 1  'Shape darts
                            SymbolName = "TankPrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyleText.UStyle
                                Case "Maillot", "Tankini"
                                    Select Case udtStyle.ULength
                                        Case 0, 1  'Nothing,  Hip Line
                                            SymbolName = "EmpirePrincess"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                Case "Bandeau"
                    SymbolName = "Bandeau"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Unlike the Tank branch, the EmpirePrincess here depends only on ULength and
                    ' not on UStyle, so a Bikini with a darted Bandeau and ULength 0 also gets it.
                    Select Case udtStyle.FDarts
                        Case 1  'Shape darts
                            SymbolName = "BandeauPrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.ULength
                                Case 0, 1  'Nothing,  Hip Line
                                    SymbolName = "EmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Plunge, Inset Bra Top, One Shoulder and Cut Out each place one fixed symbol;
                ' FDarts, WaistFit and ULength change nothing for them at this stage.
                Case "Plunge"
                    SymbolName = "Plunge"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Inset Bra Top"
                    SymbolName = "MaillotInsetBra"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "One Shoulder"
                    SymbolName = "OneShoulder"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Cut Out"
                    SymbolName = "CutOut"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Ballerina"
                    ' WaistFit 3 selects the unfitted ballerina; every other value, including 0 or
                    ' an unexpected code, falls to the fitted one.
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "UnfittedBallerina"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FittedBallerina"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Spaghetti Strap"
                    ' Only neckline codes 3 and 4 have a spaghetti back symbol. Other codes place
                    ' none here, while the dart and empire checks below still apply.
                    Select Case udtStyle.FNeckline
                        Case 3
                            SymbolName = "SpaghettiBackScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SpaghettiBackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    Select Case udtStyle.FDarts
                        Case 1  'Shape darts
                            SymbolName = "SpaghettiPrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.ULength
                                Case 0, 1  'Nothing;  'HipLine
                                    SymbolName = "EmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' LeotardLegStyle 5 adds the empire back panel. The Plunge check near the end
                    ' uses the same code the other way, placing the back crotch only when it is
                    ' not 5.
                    If udtStyle.LeotardLegStyle = 5 Then
                        'Create the empire back panel
                        SymbolName = "BackEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                ' String, Gathered Band, Horizontal Bra and Seamless each place a single bikini
                ' symbol with no dart, fit or length variants.
                Case "String"
                    SymbolName = "BikiniString"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Gathered Band"
                    SymbolName = "GatheredBand"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Horizontal Bra"
                    SymbolName = "BikiniHorizontal"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Seamless"
                    SymbolName = "BikiniSeamless"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Upper side and waistline stage. It runs only for Bikini, Maillot and Tankini; any
            ' other UStyle goes straight on to the leotard check.
            Select Case udtStyleText.UStyle
                Case "Bikini"
                    'Add the upper side lengthener
                    Select Case udtStyleText.BodiceStyle
                        ' For a Bikini with one of these bodices, both empire fitted pieces are
                        ' placed whatever WaistFit is; other bodices, such as Plunge or String,
                        ' get neither.
                        Case "Tank", "One Shoulder", "Bandeau", "Halter", "Spaghetti Strap"
                            SymbolName = "EmpireFittedWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Maillot", "Tankini"
                    ' ULength picks the waistline family: 1 gives the hip-line set and 2 the
                    ' empire set, each chosen by WaistFit 1, 2 or 3. ULength 0 places no
                    ' waistline, and a WaistFit outside 1 to 3 places nothing.
                    Select Case udtStyle.ULength
                        Case 1 'Hip Line
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2 'Empire
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "EmpireFittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi Fitted
                                    SymbolName = "EmpireSemiFittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "EmpireUnfittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' Add the Princess upper side mirror lines if there are princess darts, no upperside lengthener and nothing waistlength
                    If udtStyleText.UStyle = "Tankini" And udtStyle.FDarts = 1 And udtStyle.ULength = 0 Then
                        'Then create the upper left princess line
                        SymbolName = "PrincessShort"
                        ' This is exactly the case that the leotard check below negates, so
                        ' whenever PrincessShort is placed the leotard leg drawing is skipped.
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Plunge and Cut Out add an upper side piece. WaistFit 3 and 2 pick their own
                    ' piece, and every other value, including 0, gets the fitted one.
                    Select Case udtStyleText.BodiceStyle
                        Case "Plunge", "Cut Out"
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SymbolName = "UnFittedUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "SemiFittedUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "FittedUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' Example: Tankini with FDarts 1 and ULength 0 skips the leotard leg. The same style
            ' with ULength 1 reaches the inner test, which calls GetLeotardLegStyleDrawing only
            ' when udtStyle.LStyle is 0, and never for a Bikini.
            If udtStyleText.UStyle <> "Tankini" Or udtStyle.FDarts <> 1 Or udtStyle.ULength <> 0 Then
                ' Create the leotard back 
                If udtStyle.LStyle = 0 And udtStyleText.UStyle <> "Bikini" Then GetLeotardLegStyleDrawing()
            End If

            ' Skirt stage. The skirt is chosen from the text field udtStyleText.LStyle, while the
            ' leotard and panty checks use the numeric udtStyle.LStyle.
            Select Case udtStyleText.UStyle
                Case "Bikini"
                    ' Bikini skirts ignore WaistFit and use only the fitted symbol names. There is
                    ' no No Skirt Case here, so any other text places no skirt.
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            SymbolName = "StraightSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gored"
                            SymbolName = "GoredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gathered"
                            SymbolName = "GatheredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Flounced"
                            SymbolName = "FlounceSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Handkerchief"
                            SymbolName = "HandkerchiefSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Scarf Hem"
                            SymbolName = "ScarfHemSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash Waist"
                            SymbolName = "SlashWaistSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tankini", "Maillot"
                    Select Case udtStyleText.LStyle
                        ' No Skirt still places straight skirt pieces for a Tankini, chosen by
                        ' WaistFit, but places nothing for a Maillot. Example: Tankini with
                        ' WaistFit 2 gets SemiFittedStraightSkirt.
                        Case "No Skirt"
                            If udtStyleText.UStyle = "Tankini" Then
                                Select Case udtStyle.WaistFit
                                    Case 1 'Fitted

                                        SymbolName = "StraightSkirt"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Semi Fitted
                                        SymbolName = "SemiFittedStraightSkirt"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Unfitted
                                        SymbolName = "UnfittedStraightSkirt"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If

                        ' Classic uses the same three straight skirt symbols as the Tankini No
                        ' Skirt case, here for Maillot as well.
                        Case "Classic"
                            'Create the straight skirt
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "StraightSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedStraightSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Unfitted
                                    SymbolName = "UnfittedStraightSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Gored"
                            ' ULength 2 adds the empire princess lines alongside the gored panels.
                            ' For ULength 0 or 1, the bodice stage may already have placed them.
                            Select Case udtStyle.ULength
                                Case 2
                                    SymbolName = "EmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "GoredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedGoredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Unfitted
                                    SymbolName = "UnfittedGoredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Gathered"
                            'Add the gathered skirt style
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    Select Case udtStyle.ULength
                                        Case 2
                                            SymbolName = "EmpireGatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "GatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2 'Semi Fitted
                                    Select Case udtStyle.ULength
                                        Case 2
                                            SymbolName = "SemiFittedEmpireGatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "SemiFittedGatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3 'Unfitted
                                    Select Case udtStyle.ULength
                                        Case 2
                                            SymbolName = "UnfittedEmpireGatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "UnfittedGatheredSkirt"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case "Flounced"
                            'Add the FLOUNCED skirt style
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FlounceSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedFlounceSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Unfitted
                                    SymbolName = "UnfittedFlounceSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Handkerchief"
                            'Add the HANDKERCHIEF skirt style
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "HandkerchiefSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedHandkerchiefSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Unfitted
                                    SymbolName = "UnfittedHandkerchiefSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Scarf Hem"
                            ' As with Flounced and Handkerchief, only WaistFit 1 to 3 places a
                            ' skirt here; any other value leaves the skirt out.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "ScarfHemSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedScarfHemSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Unfitted
                                    SymbolName = "UnfittedScarfHemSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Slash Waist"
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "SlashWaistSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi Fitted
                                    SymbolName = "SemiFittedSlashWaistSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedSlashWaistSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' The panty is drawn only for a Bikini whose numeric LStyle is 0. The leotard leg call
            ' above excludes Bikini, so a style gets at most one of the two.
            If udtStyleText.UStyle = "Bikini" And udtStyle.LStyle = 0 Then GetPantyDrawing()

            ' Neckline stage. Tank, Halter and Cut Out hand off to GetSwimwearNecklineDrawing, and
            ' Plunge instead gets the back crotch piece. Other bodices add nothing here.
            Select Case udtStyleText.BodiceStyle
                Case "Tank", "Halter", "Cut Out"
                    GetSwimwearNecklineDrawing()

                Case "Plunge"
                    If udtStyle.LeotardLegStyle <> 5 Then
                        SymbolName = "LeotardBackCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select

            ' Leaves no placed piece selected before the view is fitted and shown.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            gsDrawFrontCAD.ZoomAllTool()

            gsDrawFrontCAD.Visible = True ' show the sloper

            ' ZoomAllTool runs once while the canvas is hidden and again after it is shown,
            ' fitting all placed pieces into view before the back is drawn.
            gsDrawFrontCAD.ZoomAllTool()

            ' Draw the back
            GetSwimwearBackDrawing()

        Catch ex As Exception
            ' mthName carries the name GeneralError reports. GetCurrentMethod supplies this
            ' method's own name, so the report stays correct if the method is renamed.
            Dim mthName As String

            ' Exceptions that escape the helpers called here, including the back drawing, are
            ' reported under this method's name, and any exception skips the remaining steps, so
            ' the back may not be drawn. The canvas is shown again.
            gsDrawFrontCAD.Visible = True
            ' This Catch does not rethrow, so the caller sees a normal return unless GeneralError
            ' itself throws.
            mthName = System.Reflection.MethodBase.GetCurrentMethod().Name

            'Capture the error.
            GeneralError(mthName, ex)
        End Try
    End Sub

End Module
