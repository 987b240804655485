' Builds a skirt pattern on the shared CAD canvas from the current style settings. The canvas is
' hidden and cleared, then one or more drawing routines are chosen by length code, style text,
' hemline sweep and gore count. An optional hem treatment and a front sloper overlay follow.
' Visibility is restored at the end only under interface or build-mode conditions.
Imports CADEngineCameo.NET.EngineDrawMod

Partial Module modPatterns




#Region "DRAW DRESS AND COSTUME SKIRTS"

    Friend Sub DrawDressSkirt()

'INITIALIZE VARIABLES

        giFBodySide = 0
        ' Both body-side counters restart at zero before any routine draws, so every redraw begins
        ' from the same side state.
        giBBodySide = 0

'DRAW SKIRT DEPENDING ON TYPE OF SKIRT
        gActiveCAD.Visible = False

        ' The canvas is hidden before clearing, so the partial redraw is not shown while the
        ' routines below add their pieces.
        gActiveCAD.ClearDrawing()

        ' Length code 3 selects skirts and 4 selects dresses and costumes; any other value falls
        ' through to the waist-length routine.
        Select Case udtStyle.ULength
            Case 3 'SKIRTS
                Select Case udtStyleText.LStyle
                    Case "Classic", "Wrap" : EmpireSheathSkirtFront()
                    Case "Pleated" : EmpireSheathSkirtFront()
                    Case "Circle" : CircleSkirt()
                    Case "Gathered" : EmpireSkirtGatheredFront()
                    Case "Gored" : EmpireSheathPrincessSkirtFront()
                    Case "Knife Pleats" : KnifePleatedSkirt()
                    Case "Handkerchief" : HandkerchiefSkirt()
                    Case "Flounced" : EmpireFlouncedSkirtFront()
                    ' A yoked style draws the yoke front first, then a drop skirt below it chosen
                    ' by yoke style; an unmatched yoke style leaves only the yoke.
                    Case "Yoked"
                        EmpireYokedSkirtFront()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                ' Sweep codes 1 and 3 share straight drafting and 2 means flared;
                                ' any other value draws no drop skirt here.
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3 :  DropSkirtStraightFront()
                                    Case 2 :  DropSkirtFlared()
                                End Select
                            Case "Gathered" :  DropSkirtGathered()
                            Case "Gored"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3 :  DropSkirtGoredFront()
                                    Case 2 :  DropSkirtFlaredGoredFront()
                                End Select
                            Case "Pleated" :  NoDartKnifePleatedSkirt()
                            Case "Handkerchief" :  HandkerchiefSkirt()
                            Case "Draped" :  DropDrapedSkirt()
                            Case "Circle" :  CircleSkirt()
                        End Select
                    Case "Draped"  'COSTUMES or SKIRTS
                        DropDrapedSkirt()
                    Case "Eight Panel"
                        EmpirePanelSkirtFront()
                    Case "Scarf Hem"
                        ScarfHemSkirtFront()
                        ' Scarf Hem is the only skirt case here that calls a front routine and a
                        ' back routine in turn.
                        ScarfHemSkirtBack()
                End Select
            Case 4 'DRESSES AND COSTUMES
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3 :  DropSkirtStraightFront()
                            Case 2 :  DropSkirtFlared()
                        End Select
                    Case "Gathered" :  DropSkirtGathered()
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                ' Gore count code 1 picks the standard gored front and 2 the
                                ' ten-gored front; other codes draw nothing.
                                Select Case udtStyle.NumGores
                                    Case 1 :  DropSkirtGoredFront()
                                    Case 2 :  DropSkirtTenGoredFront()
                                End Select
                            Case 2
                                Select Case udtStyle.NumGores
                                    Case 1 :  DropSkirtFlaredGoredFront()
                                    Case 2 :  DropSkirtFlaredTenGoredFront()
                                End Select
                        End Select
                    Case "Knife Pleats" :  NoDartKnifePleatedSkirt()
                    Case "Circle" : CircleSkirt()
                    Case "Handkerchief" : HandkerchiefSkirt()
                    Case "Draped" : DropDrapedSkirt()
                    ' Wrap ignores the hemline sweep and always uses the straight drop front.
                    Case "Wrap"   'THIS IS STRICTLY A SKIRT DRAWING
                        DropSkirtStraightFront()
                End Select
            Case Else 'THESE ARE LADIES WASITCOAT LENGTH SKIRTS, MAINLY BALL GOWNS, LONG SKIRTS AND COSTUMES

                DrawWaistLengthDressSkirts()

        End Select

        ' The numeric code only gates the step; the text form picks the routine, so an unmatched
        ' text draws no treatment.
        If (udtStyle.HemlineTreatment > 0) Then
            ' This runs after the skirt routines, so it sums whatever hemline values they left,
            ' for example 30 front plus 31 back gives 61.
            gdRuffleLength = gdFHemline + gdBHemline

            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle" : StraightRuffles(udtSetting.RuffleWidth)
                Case "Flounce" : CircularRuffles(udtSetting.RuffleWidth)
                Case "Graduated" : OffsetFlounceHemline()
                Case "Scallops" : ScallopedTemplate()
                Case "Points" : PointedTemplate()
                Case "Godets"
                    ' Godet style codes 1 to 3 map to triangle, semicircle and circular godets;
                    ' other codes add none.
                    Select Case udtStyle.GodetStyle
                        Case 1
                            TriangleGodet()
                        Case 2
                            SemiCircleGodet()
                        Case 3
                            CircularGodet()
                    End Select
                Case "Handkerchief" : HandkerchiefFlounce(udtSetting.RuffleWidth)
                Case "Ribbing" : RibbingHem()
                Case "Pleats" : KnifePleatedHem(udtSetting.RuffleWidth)
            End Select
        End If
        Select Case udtStyleText.LStyle
            ' These three styles never get the sloper overlay, even when the sloper is switched
            ' on.
            Case "Circle", "Knife Pleats", "Handkerchief"
            Case Else
                If (udtGlobal.ShowSloper = True) Then SkirtSloperFront()
        End Select
        ' The canvas stays hidden in release mode unless the interface style is 1.
        If (udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode) Then gActiveCAD.Visible = True

    End Sub

#End Region

End Module
