' Places the front view of a skirt on gsDrawFrontCAD, then hands over to
' VELROVEXGetSkirtBackDrawing for the back. The front is built in passes over the same style text,
' udtStyleText.LStyle. The first pass places body and length symbols, and later passes add darts
' or princess seams, then closure and waistband symbols. After those come faced gathers, hem
' shape, pleats, hem treatment and pockets. Every symbol goes through PlaceDrawingSymbolBP with
' the shared module fields SymbolName and dpP0. iLength, read once from VELROVEXGetDrawingLength,
' chooses knee (2) or long (3) pieces, and numeric option fields are compared against the private
' enums HEMSWP, LYOKE and WFIT.
Partial Module modVELROVEXDrawings

    ' The option codes these cases name, numbered as the sibling women's program (CalvaNia)
    ' numbers them; declared here, so they come before the designer's own enums of the same name.
    Private Enum HEMSWP
        ''' <summary>
        ''' These values are compared against udtStyle.HemlineSweep. A sweep outside 0 to 2 matches
        ''' none of these Cases, so a style that switches on sweep places no body symbol.
        ''' </summary>
        HEM_CLASSIC = 0
        HEM_DOWNOUT = 1
        HEM_TAPERED = 2
    End Enum
    Private Enum LYOKE
        ''' <summary>
        ''' Compared against udtStyle.LYoke in the Yoked case only. The later hem-shape step tests
        ''' the text field udtStyleText.LYoke for Straight or Gored instead, so the numeric code and
        ''' its text must name the same yoke for the hem shape to follow.
        ''' </summary>
        YOKE_STRAIGHT = 0
        YOKE_GATHERED = 1
        YOKE_GORED = 2
        YOKE_PLEATED = 3
        YOKE_HANDKERCHIEF = 4
        YOKE_SIDEDRAPE = 5
        YOKE_CIRCLE = 6
    End Enum
    Private Enum WFIT
        ''' <summary>
        ''' Compared against udtStyle.WaistFit for the Chevron and Scarf Hem skirts. Any other
        ''' WaistFit value places no body symbol for those two styles.
        ''' </summary>
        WFT_FITTED = 0
        WFT_UNFITTED = 1
    End Enum

#Region "SKIRT FRONT AND BACK DRAWINGS"
    ''' <summary>
    ''' Builds the whole skirt front and then the back. A style not named in the first Select gets
    ''' no body symbol. The same happens to a length code other than 2 or 3 wherever there is no
    ''' Case Else. Either way, the skirt still passes through the dart, closure, waist, hem, pleat
    ''' and pocket passes that follow.
    ''' </summary>
    Friend Sub VELROVEXGetSkirtDrawing()
        ' Every Select Case iLength in the passes below reads this one value. Most of them handle
        ' only 2 and 3, so iLength 1 often places nothing at that point.
        iLength = VELROVEXGetDrawingLength()
        ' The canvas stays hidden while symbols are placed and is shown again just before the zoom
        ' at the end. ClearDrawing runs before the first placement.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()
        Select Case udtStyleText.LStyle
            ' Classic, Jeans, Pull On, Hip Hugger and A-Line share this body logic. Within each
            ' sweep, Jeans and Hip Hugger get HipHuggerHipCurve and the others get
            ' FittedLowerSide. With iLength 1, only that side symbol is placed.
            Case "Classic", "Jeans", "Pull On", "Hip Hugger", "A-Line"
                Select Case udtStyle.HemlineSweep
                    Case HEMSWP.HEM_CLASSIC
                        ' This hip-style test is repeated in each sweep case. Only the side symbol
                        ' changes, and the length pieces are the same for all five styles.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerHipCurve"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' With a Fish Tail hem shape the StraightLong extension is left
                                ' out and only StraightKnee is placed. This style group later runs
                                ' VELROVEXGetHemShapeDrawing, which draws the hem shape.
                                If udtStyleText.HemShape <> "Fish Tail" Then
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: iLength 2 places FlaredKnee and FlaredKneeHem. iLength 3 places
                    ' FlaredKnee and FlaredLong, with no hem symbol from this block.
                    Case HEMSWP.HEM_DOWNOUT
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerHipCurve"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A tapered long skirt combines StraightKnee with TaperedLong, while a tapered
                    ' knee skirt uses TaperedKnee alone.
                    Case HEMSWP.HEM_TAPERED
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerHipCurve"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Only HEM_CLASSIC and HEM_TAPERED are handled. HemlineSweep 1 therefore gives a
            ' Trouser Pleats skirt neither body nor pleat symbols in this block.
            Case "Trouser Pleats"
                Select Case udtStyle.HemlineSweep
                    Case HEMSWP.HEM_CLASSIC
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' NumFWaistDarts 1 places TrouserPleats1, and 2 places both TrouserPleats1
                        ' and TrouserPleats2. A value of 0 or above 2 places no pleat symbol.
                        Select Case udtStyle.NumFWaistDarts
                            Case 1
                                SymbolName = "TrouserPleats1"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrouserPleats1"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TrouserPleats2"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case HEMSWP.HEM_TAPERED
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.NumFWaistDarts
                            Case 1
                                SymbolName = "TrouserPleats1"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrouserPleats1"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TrouserPleats2"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' No FittedLowerSide is placed for Box Pleats, and lengths other than 2 and 3 place
            ' nothing.
            Case "Box Pleats"
                Select Case iLength
                    Case 2
                        SymbolName = "BoxPleatsKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BoxPleatsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Gathered"
                ' HEM_CLASSIC and HEM_TAPERED share FittedLowerSide plus the straight gathered
                ' body. HEM_DOWNOUT places only the FlaredGathered symbol, without
                ' FittedLowerSide.
                Select Case udtStyle.HemlineSweep
                    Case HEMSWP.HEM_CLASSIC, HEMSWP.HEM_TAPERED
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case HEMSWP.HEM_DOWNOUT
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Gored"
                ' This block draws only the side and the length lines. The princess seams for
                ' Gored are placed in the second pass, under the Gored case that follows the torso
                ' darts.
                Select Case udtStyle.HemlineSweep
                    Case HEMSWP.HEM_CLASSIC
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case HEMSWP.HEM_DOWNOUT
                        ' Under HEM_DOWNOUT, FittedLowerSide is placed only when LDarts is 1.
                        Select Case udtStyle.LDarts
                            Case 1
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case HEMSWP.HEM_TAPERED
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Circle"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' There is no Case Else, so iLength 1 leaves a Circle skirt with FittedLowerSide
                ' only.
                Select Case iLength
                    Case 2
                        SymbolName = "CircleSkirtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleSkirtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' LClosure 4 adds zip extension pieces cumulatively: iLength 2 places two symbols,
                ' iLength 3 places three and iLength 1 none. The closure pass further down has no
                ' Case 4, so these are the only closure symbols a Circle skirt gets for that code.
                Select Case udtStyle.LClosure
                    Case 4
                        Select Case iLength
                            Case 2
                                SymbolName = "SkirtZipExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SkirtZipExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Every yoked skirt starts with FittedLowerSide and StraightShortHem before the yoke
            ' type picks the lower part. An LYoke outside 0 to 6 stops at these two.
            Case "Yoked"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraightShortHem"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.LYoke
                    Case LYOKE.YOKE_STRAIGHT
                        ' YOKE_STRAIGHT repeats the sweep logic of the classic group. The one
                        ' difference is that a tapered long skirt here uses TaperedKnee with
                        ' TaperedLong rather than StraightKnee.
                        Select Case udtStyle.HemlineSweep
                            Case HEMSWP.HEM_CLASSIC
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case HEMSWP.HEM_DOWNOUT
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case HEMSWP.HEM_TAPERED
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' The gathered, pleated and side-drape yokes each place one symbol for length
                    ' 2 or 3 and nothing for other lengths.
                    Case LYOKE.YOKE_GATHERED
                        Select Case iLength
                            Case 2
                                SymbolName = "DropGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case LYOKE.YOKE_GORED
                        ' Each sweep places its straight, flared or tapered lines first, then the
                        ' princess lines for the same length. HEM_CLASSIC and HEM_TAPERED also add
                        ' panel lines when NumGores is 2. HEM_DOWNOUT uses the DropFlaredPrincess
                        ' symbols and checks no gore count.
                        Select Case udtStyle.HemlineSweep
                            Case HEMSWP.HEM_CLASSIC
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case HEMSWP.HEM_DOWNOUT
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "DropFlaredPrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "DropFlaredPrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case HEMSWP.HEM_TAPERED
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    Case LYOKE.YOKE_PLEATED
                        Select Case iLength
                            Case 2
                                SymbolName = "DropPleatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropPleatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case LYOKE.YOKE_HANDKERCHIEF
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' SkirtZipExtensionKnee is placed for every handkerchief yoke, whatever
                        ' the length or closure. SkirtZipExtensionLong is added only when iLength
                        ' is 3.
                        SymbolName = "SkirtZipExtensionKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case LYOKE.YOKE_SIDEDRAPE
                        Select Case iLength
                            Case 2
                                SymbolName = "SideDrapeFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SideDrapeFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case LYOKE.YOKE_CIRCLE
                        ' Unlike most yoke types, the circle yoke has a Case Else, so iLength 1
                        ' still draws CircleSkirtKnee.
                        Select Case iLength
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Knife Pleats"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Knife Pleats and Slinky place one body symbol for length 2 or 3. With iLength 1
                ' they keep only FittedLowerSide.
                Select Case iLength
                    Case 2
                        SymbolName = "KnifePleatsKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KnifePleatsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Slinky"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "SlinkyKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlinkyLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Inset Panel"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' InsetPanel is placed for every length. The straight length lines then follow the
                ' classic pattern: StraightKnee for 2, and StraightLong plus StraightKnee for 3.
                SymbolName = "InsetPanel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Inset Hem"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' InsetPleats 1 adds inset pleat symbols per length. InsetPleats 2 adds
                ' PrincessShort for every length, plus knee and long princess pieces added
                ' cumulatively. Any other value adds nothing.
                Select Case udtStyle.InsetPleats
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "InsetPleatsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "InsetPleatsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Handkerchief"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Case Else means iLength 1 draws HandkerchiefKnee here. The handkerchief yoke
                ' above draws nothing for length 1.
                Select Case iLength
                    Case 3
                        SymbolName = "HandkerchiefLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HandkerchiefKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' LClosure 4 or 5 adds the zip extension. Example: LClosure 5 with iLength 3
                ' places all three extension symbols here. Because Handkerchief falls to Case Else
                ' in the closure pass, it also gets SideZipper or HighWaistSideZipper there.
                If udtStyle.LClosure = 4 Or udtStyle.LClosure = 5 Then
                    SymbolName = "SkirtZipExtension"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SkirtZipExtensionKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    If iLength = 3 Then
                        SymbolName = "SkirtZipExtensionLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
            Case "Tiered"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' NumTiers 1, 2 and 3 select the Three, Four and Five tiered symbols. Example:
                ' NumTiers 2 with iLength 1 falls to Case Else and places FourTieredKnee. NumTiers
                ' 0 or above 3 leaves only FittedLowerSide.
                Select Case udtStyle.NumTiers
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "ThreeTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ThreeTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FourTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FourTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "FiveTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FiveTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Paper Bag"
                ' Paper Bag, Asymmetrical, Eight Panel and Swirl place no side symbol and draw
                ' nothing for an iLength other than 2 or 3.
                Select Case iLength
                    Case 2
                        SymbolName = "PaperBagKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PaperBagLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Asymmetrical"
                Select Case iLength
                    Case 2
                        SymbolName = "AsymmetricalKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "AsymmetricalLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Eight Panel"
                Select Case iLength
                    Case 2
                        SymbolName = "PanelKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Swirl"
                Select Case iLength
                    Case 2
                        SymbolName = "SwirlSkirtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SwirlSkirtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Flounced"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' SkirtFlounce text picks the symbol family, and NumTiers maps 1 to 3 onto the
                ' Three, Four and Five tier symbols, as in Tiered. A flounce text other than the
                ' five listed leaves only FittedLowerSide.
                Select Case udtStyleText.SkirtFlounce
                    Case "Circular"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Gathered"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Pleated"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Handkerchief"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Petal"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            Case "Sarong"
                ' Sarong, Crinoline, Hoop Skirt and Dirndl draw the knee version for any iLength
                ' other than 3.
                Select Case iLength
                    Case 3
                        SymbolName = "SarongLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SarongKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Chevron"
                ' Chevron is keyed by WaistFit, then length, then NumTiers, with no Case Else at
                ' any level. iLength 1 or a NumTiers outside 1 to 3 therefore places no chevron
                ' symbol. Example: WFT_UNFITTED with iLength 3 and NumTiers 3 places
                ' Chevron5UnFittedLong.
                Select Case udtStyle.WaistFit
                    Case WFIT.WFT_FITTED
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case WFIT.WFT_UNFITTED
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            Case "Side Button"
                Select Case iLength
                    Case 2
                        SymbolName = "SideButtonKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SideButtonLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Crinoline"
                Select Case iLength
                    Case 3
                        SymbolName = "CrinolineLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CrinolineKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Petticoat"
                ' Waistband is placed for every petticoat. Example: iLength 1 takes Case Else and
                ' places FlaredLowerSide, StraightShortHem and FlaredRuffleShort, then
                ' PrincessShort from the second length test. An iLength outside 1 to 3 gets the
                ' short pieces but no princess line.
                SymbolName = "Waistband"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredRuffleLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredRuffleKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FlaredLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredRuffleShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case iLength
                    Case 1
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredPrincessKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredPrincessLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Hoop Skirt"
                Select Case iLength
                    Case 3
                        SymbolName = "HoopSkirtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HoopSkirtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Dirndl"
                Select Case iLength
                    Case 3
                        SymbolName = "DirndlLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "DirndlKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Scarf Hem"
                Select Case udtStyle.WaistFit
                    ' WFT_FITTED uses the ScarfHem symbols and WFT_UNFITTED the ScarfHemUnfitted
                    ' ones. In each, any length other than 3 draws the knee version.
                    Case WFIT.WFT_FITTED
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case WFIT.WFT_UNFITTED
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemUnfittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemUnfittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
        ' Second pass over the style text, adding waist darts or princess seams. Styles not listed
        ' get neither from this pass.
        Select Case udtStyleText.LStyle
            Case "Classic", "Yoked", "Inset Hem", "Flounced", "Scarf Hem"
                ' LWaist 9 skips the torso darts. The waist pass below turns that code into
                ' FacingWaist with YokedWaist or YokedWaistFlyFront for these styles.
                If udtStyle.LWaist <> 9 Then
                    VELROVEXGetFrontTorsoDartsDrawing(False, True)
                End If
            Case "A-Line"
                ' A-Line places one dart symbol on each side directly instead of calling the torso
                ' dart helper.
                SymbolName = "WaistDart1R"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "WaistDart1L"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Gored"
                ' HEM_CLASSIC and HEM_TAPERED place PrincessShort and add knee and long princess
                ' lines cumulatively. NumGores 2 adds the matching panel lines, starting from
                ' PrincessPanelShort. Example: iLength 3 with NumGores 2 places six symbols:
                ' PrincessShort, PrincessKnee, PrincessLong, PrincessPanelShort, PrincessPanelKnee
                ' and PrincessPanelLong.
                Select Case udtStyle.HemlineSweep
                    Case HEMSWP.HEM_CLASSIC, HEMSWP.HEM_TAPERED
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.NumGores
                            Case 2
                                SymbolName = "PrincessPanelShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessPanelLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case HEMSWP.HEM_DOWNOUT
                        ' HEM_DOWNOUT uses one princess symbol per length rather than a cumulative
                        ' set. Its panel lines exist only for iLength 2 or 3 with NumGores 2.
                        Select Case iLength
                            Case 1
                                SymbolName = "PrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.NumGores
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredPrincessPanelKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredPrincessPanelLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
        End Select
        ' Third pass, placing closures and waist finishes. Sarong, Crinoline, Hoop Skirt and Paper
        ' Bag get nothing from it, and Knife Pleats and Slinky use only their own waist handling.
        ' Every other style, including any not named in the body pass, goes to Case Else.
        Select Case udtStyleText.LStyle
            Case "Sarong", "Crinoline", "Hoop Skirt", "Paper Bag"
            Case "Knife Pleats", "Slinky"
                ' LWaist 1, 6 and 8 place a waistband, with ZipperButton only when LClosure is 3
                ' and BeltLoops when that flag is set. LWaist 2 and 9 place only a facing, and 10
                ' a curved waistband. LWaist 3, 4, 5, 7 and 11 place nothing here.
                Select Case udtStyle.LWaist
                    Case 1, 6, 8
                        Select Case udtStyle.LClosure
                            Case 3
                                SymbolName = "ZipperButton"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "Waistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops Then
                            SymbolName = "BeltLoops"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2, 9
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 10
                        SymbolName = "CurvedWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                ' The closure code is handled first and the LWaist code after it, so a skirt can
                ' get both a closure and a waist finish. LClosure values other than 1, 2, 3, 5, 9
                ' and 10 place no closure symbol.
                Select Case udtStyle.LClosure
                    Case 1
                        ' For Jeans and Hip Hugger with LClosure 1, LWaist 5 and 7 are listed with
                        ' empty bodies and place no button. The SngHip length piece follows for
                        ' iLength 2 or 3.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "HipZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                Case 7
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "SngHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' For other styles, SngShort is placed for every length and LWaist 5
                            ' swaps SngButton for HighWaistButton. The knee or long piece is then
                            ' added for iLength 2 or 3.
                            SymbolName = "SngShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "SngButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "HighWaistButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "SngKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SngLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case 2
                        ' LClosure 2 passes the closure to VELROVEXGetSkirtWrapShapeDrawing, and
                        ' the waist pass below still runs afterwards.
                        VELROVEXGetSkirtWrapShapeDrawing()
                    Case 9, 10
                        ' Codes 9 and 10 share one path: a zip extension and fly front, then a
                        ' fastener chosen by LWaist, then extension pieces added by length.
                        ' Example: a Classic skirt with LClosure 9, LWaist 1 and iLength 3 places
                        ' SkirtZipExtension, FlyFront, ZipperButton, SkirtZipExtensionKnee and
                        ' SkirtZipExtensionLong.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipSkirtZipExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HipHuggerFlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "HipZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "HighWaistZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            SymbolName = "SkirtZipExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "ZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "HighWaistFlyFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        ' LClosure 5 places a single side zipper with no length piece. Jeans and
                        ' Hip Hugger get the hip version, LWaist 5 gets the high-waist version,
                        ' and other styles get SideZipper.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerSideZipper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            If udtStyle.LWaist = 5 Then
                                SymbolName = "HighWaistSideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "SideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 3
                        ' LClosure 3 follows the shape of code 1 with zip symbols: a fastener from
                        ' LWaist, then ZipHip or Zip knee or long pieces by length.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "HipZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "HighWaistZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "ZipHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ZipHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case udtStyle.LWaist
                                Case 1, 4, 6, 8
                                    SymbolName = "SngButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "HighWaistZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "ZipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ZipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
                ' Waist finish chosen by LWaist, after the closure. Jeans and Hip Hugger use the
                ' HipHugger variants, and belt loops follow the waistband only for LWaist 1, 4, 6
                ' or 8 with BeltLoops set.
                Select Case udtStyle.LWaist
                    Case 1, 4, 6, 8
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerWaistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "HipHuggerBeltLoops"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 2
                        ' LWaist 2 places only a facing, the hip version for Jeans and Hip Hugger.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerFacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3, 7
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Gathered is excluded from UnfittedGathers, since its first pass
                            ' already placed StraightGathered or FlaredGathered symbols.
                            If udtStyleText.LStyle <> "Gathered" Then
                                SymbolName = "UnfittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 5
                        ' LWaist 5 places FacingWaist and HighWaist for every style reaching this
                        ' pass, hip styles included. HighWaistButton is added when LClosure is 1.
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HighWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 1
                                SymbolName = "HighWaistButton"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 9
                        ' LWaist 9 always places FacingWaist. LClosure 9 or 10 pairs it with
                        ' YokedWaistFlyFront, and every other closure pairs it with YokedWaist.
                        Select Case udtStyle.LClosure
                            Case 9, 10
                                SymbolName = "FacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "YokedWaistFlyFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "YokedWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerCurvedWaistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CurvedWaistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 11
                        ' LWaist 11 places only a facing here, and its gathers come from the
                        ' FacedGathers step that follows.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerFacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
        End Select
        ' This test sits outside every style check, so LWaist 8 or 11 adds FacedGathers for any
        ' skirt, Sarong and Knife Pleats included. Example: a Slinky skirt with LWaist 8 gets
        ' Waistband from the third pass and FacedGathers here.
        Select Case udtStyle.LWaist
            Case 8, 11
                SymbolName = "FacedGathers"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' The hem-shape helper runs only for these styles, and for Yoked only when
        ' udtStyleText.LYoke is Straight or Gored.
        Select Case udtStyleText.LStyle
            Case "Classic", "Trouser Pleats", "Gored", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Inset Hem", "Inset Panel"
                VELROVEXGetHemShapeDrawing()
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Straight", "Gored"
                        VELROVEXGetHemShapeDrawing()
                End Select
        End Select
        ' One set flag among the three pleat flags triggers a single call to the box pleat helper,
        ' after the body, closure and waist symbols are placed.
        If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then
            VELROVEXGetFrontBoxPleatDrawing()
        End If
        ' HemlineTreatment 0 skips the hem treatment helper, and any positive code calls it once.
        If udtStyle.HemlineTreatment > 0 Then
            VELROVEXGetHemlineTreatment()
        End If
        ' The pants pocket helper is called for every skirt, with no pocket field tested here,
        ' unlike the pocket test in the sheath front.
        VELROVEXGetPantsPocketDrawing()
        ' The DeSelectAll result goes to bReturnVal and is not checked. The canvas hidden at the
        ' start is then shown and zoomed, and only after that is the back drawn.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()
        VELROVEXGetSkirtBackDrawing()
    End Sub
#End Region

End Module
