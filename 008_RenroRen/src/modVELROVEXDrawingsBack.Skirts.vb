' Draws the back view of a skirt on gsDrawBackCAD by placing named CAD symbols. All of them go at
' the one insertion point dpP0 and are chosen from the shared style records: udtStyle holds the
' numeric options and udtStyleText the style names. One routine works in fixed passes: it hides
' and clears the canvas, then places the silhouette by style, sweep and length, or hands that to
' the train routine. It then adds darts or princess seams, closures and waist finishes, faced
' gathers, hem shape, box pleats, hemline treatment and pockets, and finally shows and zooms the
' canvas. Each placement sets the shared SymbolName just before calling PlaceBackDrawingSymbolBP,
' so the name must be assigned before every call. The length code iLength, from
' VELROVEXGetDrawingLength, picks knee symbols at 2 and long ones at 3, and most long outlines
' layer a long piece on a knee piece.
Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.Structures
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports RenroRen.modGlobals
Imports RenroRen.modFunctionCalls
Imports RenroRen.frmPlaceSymbol

Partial Module modVELROVEXDrawingsBack

#Region "Skirt Drawings"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its results are the symbols left on gsDrawBackCAD
    ''' and the value stored in bReturnVal. Worked case: Classic, HemlineSweep 1, iLength 3, no
    ''' train, LWaist 1, LClosure 4, HemShape not Fish Tail. That places FittedLowerSide,
    ''' StraightLong and StraightKnee, then the center back darts, then SngButton and ZipLong.
    ''' Waistband follows, plus BeltLoops if set, and then the hem shape, any pleats or treatment,
    ''' and the pockets.
    ''' </summary>
    Friend Sub VELROVEXGetSkirtBackDrawing()
        ' iLength is a shared variable, written here and read by every length branch below and
        ' passed to the train routine. Most branches test only 2 and 3 and add no length symbol
        ' for any other value. Circle, Handkerchief, Tiered, Flounced, Sarong, Crinoline,
        ' Petticoat, Hoop Skirt, Dirndl, Scarf Hem and yoke 7 instead use Case Else, so any value
        ' other than 3 gets their knee symbol.
        iLength = VELROVEXGetDrawingLength()
        ' The canvas stays hidden while the symbols below are placed and is made visible only
        ' after every pass, just before the final zoom.
        gsDrawBackCAD.Visible = False
        ' Clearing first means the back view ends up holding only what this call places; without
        ' it the symbols of an earlier style would stay layered under the new ones.
        gsDrawBackCAD.ClearDrawing()
        ' A train style hands the whole silhouette to VELROVEXGetSkirtTrainBackDrawing, so none of the
        ' style cases below run. The dart, waist, closure and finishing passes after this If still
        ' run, and several test TrainStyle themselves: darts and hem shapes need TrainStyle = 0,
        ' and zip lines are dropped when TrainStyle = 2.
        If udtStyle.TrainStyle > 0 Then
            VELROVEXGetSkirtTrainBackDrawing(iLength)
        Else
            ' The silhouette is chosen by the text name in udtStyleText.LStyle. A name that
            ' matches none of these cases places no silhouette, although the dart, waist, closure
            ' and finishing passes after this If still run for it.
            Select Case udtStyleText.LStyle
                ' These seven styles share one silhouette builder keyed by HemlineSweep: 1
                ' straight, 2 flared, 3 tapered, as the case labels give. Each sweep places the
                ' hip line first and then the length symbols. The Asymmetrical and Jeans yoke
                ' symbols follow after the sweep select.
                Case "Classic", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Asymmetrical", "Inset Panel"
                    ' A HemlineSweep outside 1 to 3 places no hip line or length symbols for these
                    ' styles, but the yoke symbols after this select are still added.
                    Select Case udtStyle.HemlineSweep
                        Case 1      'Straight 
                            ' Jeans and Hip Hugger take the hip-hugger curve in place of the
                            ' fitted lower side. The later zip and waistband passes use the same
                            ' two-style test to pick their HipHugger variants, so the hip line and
                            ' the waist symbols match.
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' For a long skirt (3) both the long and the knee straight symbols are
                            ' placed, so the long outline is the knee outline with a long piece
                            ' added; a knee skirt (2) gets only the knee symbol.
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    ' A Fish Tail hem drops only the long straight symbol; the
                                    ' knee symbol stays. When there is no train, the hem shape is
                                    ' added later by VELROVEXGetHemShapeBackDrawing.
                                    If udtStyleText.HemShape <> "Fish Tail" Then
                                        SymbolName = "StraightLong"                   'StraightLong
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Flared sweep layers the same way with one difference: knee length adds a
                        ' separate FlaredKneeHem, while long length adds FlaredLong on top of
                        ' FlaredKnee and never places the knee hem symbol.
                        Case 2      'Flared
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Worked case: A-Line, sweep 2, iLength 3 places FittedLowerSide,
                            ' FlaredKnee and FlaredLong; with iLength 2 it places FittedLowerSide,
                            ' FlaredKnee and FlaredKneeHem instead.
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"                   'Flared Knee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"                'Flared Knee Hem
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"                   'Flared Knee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"                   'Flared Long
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Tapered long pairs StraightKnee with TaperedLong rather than
                        ' TaperedKnee, so the upper part of a long tapered skirt is drawn
                        ' straight; knee length uses TaperedKnee alone.
                        Case 3      'Tapered
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"                   'TaperedKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"                   'TaperedLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' Asymmetrical gets the yoked waist line whatever the sweep or length, even
                    ' when the sweep matched no case and no silhouette was placed.
                    If udtStyleText.LStyle = "Asymmetrical" Then
                        SymbolName = "YokedWaist"                   'YokedWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Jeans add their back yoke here. The dart pass further down has no Jeans
                    ' case, so no back darts are drawn for this style.
                    If udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "JeansYoke"                   'JeansYoke
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Trouser Pleats has branches only for sweeps 1 and 3. With sweep 2 nothing is
                ' placed here, and the hem-shape pass near the end also skips this style for that
                ' sweep.
                Case "Trouser Pleats"
                    Select Case udtStyle.HemlineSweep
                        Case 1      'Straight 
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Same straight layering as the shared builder: long adds StraightLong
                            ' with StraightKnee, knee adds StraightKnee only.
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"                   'StraightLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3      'Tapered
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Tapered long again pairs StraightKnee with TaperedLong, matching the
                            ' shared builder's tapered rule.
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"                   'TaperedKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"                   'TaperedLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "Pleats"                   'Pleats
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Box Pleats ignores HemlineSweep and places no hip line; in this pass the length
                ' symbol is its only one, and a length other than 2 or 3 places nothing.
                Case "Box Pleats"
                    Select Case iLength
                        Case 2
                            SymbolName = "BoxPleatsKnee"                   'BoxPleatsKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BoxPleatsLong"                   'BoxPleatsLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Sweeps 1 and 3 share the straight gathered symbols, so a tapered gathered skirt
                ' is drawn the same as a straight one. Only this path places FittedLowerSide; the
                ' flared path below places its gathered symbol with no separate hip line.
                Case "Gathered"
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3   'Straight Gathered
                            SymbolName = "FittedLowerSide"                   'FittedLowerSide
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightGatheredKnee"                   'StraightGatheredKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightGatheredLong"                   'StraightGatheredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2      'Flared
                            ' Flared gathered: one symbol per length, with nothing for lengths
                            ' other than 2 and 3.
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredGatheredKnee"                   'FlaredGatheredKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredGatheredLong"                   'FlaredGatheredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Gored silhouettes follow the shared builder's straight and tapered rules, but
                ' its flared rule differs. The princess seam lines for Gored are not placed here;
                ' the dart pass adds them, and only when there is no train.
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        Case 1      'Straight 
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"                   'StraightLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2      'Flared
                            ' The hip line for flared gores depends on LDarts. Case Else is empty,
                            ' so any LDarts other than 1 draws the flared gored skirt with no hip
                            ' line at all.
                            Select Case udtStyle.LDarts
                                Case 1
                                    If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                            End Select
                            ' Flared gored length symbols: knee alone for 2, knee plus long for 3;
                            ' unlike the shared builder there is no FlaredKneeHem here.
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"                   'Flared Knee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"                   'Flared Knee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"                   'Flared Long
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3      'Tapered
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"                   'HipHuggerHipCurve
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"                   'FittedLowerSide
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Tapered gored keeps the StraightKnee plus TaperedLong pairing for
                            ' long skirts.
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"                   'TaperedKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"                   'StraightKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"                   'TaperedLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Circle always places the fitted hip line, then chooses its circle symbol with
                ' not-3-means-knee, so every length value gets one circle symbol.
                Case "Circle"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "CircleSkirtLong"                       'CircleSkirtLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CircleSkirtKnee"                       'CircleSkirtKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Only LClosure 3 adds the circle zip extension: the base and knee pieces for
                    ' knee length, plus the long piece for long. Any other closure, or a length
                    ' other than 2 or 3, adds none.
                    Select Case udtStyle.LClosure
                        Case 3
                            Select Case iLength
                                Case 2
                                    SymbolName = "SkirtZipExtension"           'SkirtZipExtension 
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SkirtZipExtensionKnee"                       'SkirtZipExtensionKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkirtZipExtension"           'SkirtZipExtension 
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SkirtZipExtensionKnee"                       'SkirtZipExtensionKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SkirtZipExtensionLong"               'SkirtZipExtensionLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Yoked always places the hip line and a short straight hem first, then chooses
                ' the lower skirt from the numeric udtStyle.LYoke, 1 to 7. A value outside that
                ' range leaves only those two symbols.
                Case "Yoked"                               'Yoke Skirt Back patterns
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"           'StraightShortHem
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The numeric LYoke drives the silhouette here, while the hem-shape pass at
                    ' the end tests the text udtStyleText.LYoke; both fields must describe the
                    ' same yoke for the two passes to agree.
                    Select Case udtStyle.LYoke
                        Case 1  'StraightYoke
                            ' The straight yoke repeats the sweep-and-length rules with two
                            ' differences from the shared builder: flared knee adds no
                            ' FlaredKneeHem, and tapered long pairs TaperedKnee with TaperedLong
                            ' instead of StraightKnee.
                            Select Case udtStyle.HemlineSweep
                                Case 1      'Straight 
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"           'StraightKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"           'StraightLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"           'StraightKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2      'Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"           'Flared Knee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"           'Flared Knee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"           'Flared Long
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Worked case: Yoked, LYoke 1, sweep 3, iLength 3 places
                                ' FittedLowerSide, StraightShortHem, TaperedKnee and TaperedLong.
                                Case 3      'Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"           'TaperedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"           'TaperedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"           'TaperedLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The gathered yoke ignores HemlineSweep and places one drop-gathered
                        ' symbol per length.
                        Case 2        'Gathered Yoke
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropGatheredKnee"           'DropGatheredKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropGatheredLong"           'DropGatheredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The gored yoke places the sweep's length symbols, then the princess seam
                        ' lines. The straight and tapered sweeps also read NumGores for panel
                        ' seams. The flared sweep uses drop-flared princess symbols instead and
                        ' never reads NumGores.
                        Case 3    'Gored Yoke
                            Select Case udtStyle.HemlineSweep
                                Case 1      'Straight 
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"           'StraightKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"           'StraightLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"           'StraightKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The princess seam follows the usual layering: PrincessKnee
                                    ' alone for length 2, PrincessKnee plus PrincessLong for
                                    ' length 3.
                                    Select Case iLength  'PrincessKnee
                                        Case 2
                                            SymbolName = "PrincessKnee"           'PrincessKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"           'PrincessKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"           'PrincessLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Only NumGores 2 adds panel seam lines; any other gore count
                                    ' leaves just the center princess seam.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"           'PrincessPanelLong
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                                Case 2      'Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"           'Flared Knee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"           'Flared Knee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"           'Flared Long
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Flared gored yokes take a single drop-flared princess symbol
                                    ' per length instead of a knee-plus-long pair.
                                    Select Case iLength  'DropFlaredPrincessKnee
                                        Case 2
                                            SymbolName = "DropFlaredPrincessKnee"           'DropFlaredPrincessKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropFlaredPrincessLong"           'DropFlaredPrincessLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3      'Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"           'TaperedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"           'TaperedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"           'TaperedLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Tapered gored yoke repeats the straight branch's princess
                                    ' and panel seam steps after its own tapered length symbols.
                                    Select Case iLength  'PrincessKnee
                                        Case 2
                                            SymbolName = "PrincessKnee"           'PrincessKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"           'PrincessKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"           'PrincessLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"           'PrincessPanelLong
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        ' Yokes 4, 5 and 6 each map one symbol to each length and place nothing
                        ' for other lengths.
                        Case 4
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee"           'DropPleated
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong"           'DropPleated
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"           'HandkerchiefKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"           'HandkerchiefLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6      'Side Drape
                            Select Case iLength
                                Case 2
                                    SymbolName = "SideDrapeBack"           'SideDrapeBack
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeBackLong"           'SideDrapeBackLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Yoke 7 reuses the Circle style's symbols with the same fallback, so any
                        ' length other than 3 gets the knee circle.
                        Case 7
                            Select Case iLength
                                Case 3
                                    SymbolName = "CircleSkirtLong"                       'CircleSkirtLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CircleSkirtKnee"                       'CircleSkirtKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Knife Pleats and Slinky share the fitted hip line and one length symbol each.
                ' Their waist finish comes from their own case in the waist pass, not from the
                ' general case.
                Case "Knife Pleats"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "KnifePleatsKnee"                       'KnifePleatsKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnifePleatsLong"                       'KnifePleatsLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Slinky"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "SlinkyKnee"                       'SlinkyKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlinkyLong"                       'SlinkyLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Inset Hem builds a straight silhouette with the usual long-plus-knee layering,
                ' then adds pleat lines chosen by InsetPleats.
                Case "Inset Hem"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"                       'StraightKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"                       'StraightLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"                       'StraightKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' InsetPleats 1 adds inset pleats by length. InsetPleats 2 adds side pleats
                    ' plus a princess seam that starts from PrincessShort and extends by length.
                    ' Any other value adds no pleat lines.
                    Select Case udtStyle.InsetPleats
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "InsetPleatsKnee"                       'InsetPleatsKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "InsetPleatsLong"                       'InsetPleatsLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "SidePleatsKnee"                       'SidePleatsKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SidePleatsLong"                       'SidePleatsLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "PrincessShort"                       'PrincessShort
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength  'PrincessKnee
                                Case 2
                                    SymbolName = "PrincessKnee"           'PrincessKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"           'PrincessKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"           'PrincessLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Handkerchief always places the hip line and one handkerchief symbol, using
                ' not-3-means-knee.
                Case "Handkerchief"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "HandkerchiefLong"                       'HandkerchiefLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HandkerchiefKnee"                       'HandkerchiefKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' The zip extension is placed for every closure except 4, unlike Circle, which
                    ' places it only for closure 3. The base and knee pieces go in at any length,
                    ' and the long piece only at length 3.
                    If udtStyle.LClosure <> 4 Then
                        SymbolName = "SkirtZipExtension"                       'SkirtZipExtension
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"                       'SkirtZipExtensionKnee
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"                           'SkirtZipExtensionLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If
                ' NumTiers acts as a code, not a count: the symbol names pair 1 with three tiers,
                ' 2 with four and 3 with five. A NumTiers outside 1 to 3 leaves only the hip line.
                Case "Tiered"
                    SymbolName = "FittedLowerSide"                       'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.NumTiers
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "ThreeTieredLong"                       'ThreeTieredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ThreeTieredKnee"                       'ThreeTieredKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 3
                                    SymbolName = "FourTieredLong"                       'FourTieredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FourTieredKnee"                       'FourTieredKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case iLength
                                Case 3
                                    SymbolName = "FiveTieredLong"                       'FiveTieredLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FiveTieredKnee"                       'FiveTieredKnee.dxf
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Paper Bag places one back symbol per length and no separate hip line; its zip is
                ' added later in the closure pass when LClosure is 4.
                Case "Paper Bag"
                    Select Case iLength
                        Case 2
                            SymbolName = "PaperBagBackKnee"                       'PaperBagBackKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PaperBagBackLong"                       'PaperBagBackLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Eight Panel places one panel symbol per length; its waistband or facing comes
                ' from the Knife Pleats case in the waist pass.
                Case "Eight Panel"
                    Select Case iLength
                        Case 2
                            SymbolName = "PanelKnee"                       'PanelKnee
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelLong"                       'PanelLong
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Flounced picks a flounce family from the SkirtFlounce text and a tier symbol
                ' from NumTiers, with the same 1, 2, 3 to three, four, five pairing as Tiered. Any
                ' SkirtFlounce text other than the five listed leaves only the hip line.
                Case "Flounced"                         'Flounced Skirt/Dress
                    SymbolName = "FittedLowerSide"                      'FittedLowerSide
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Every flounce family uses not-3-means-knee for length, so once the family
                    ' and tier match, exactly one tier symbol is placed.
                    Select Case udtStyleText.SkirtFlounce
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierFlounceLong"                       'ThreeTierFlounceLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierFlounceKnee"                       'ThreeTierFlounceKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierFlounceLong"                       'FourTierFlounceLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierFlounceKnee"                       'FourTierFlounceKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierFlounceLong"                       'FiveTierFlounceLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierFlounceKnee"                       'FiveTierFlounceKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Gathered"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierGatheredLong"                       'ThreeTierGatheredLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierGatheredKnee"                       'ThreeTierGatheredKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierGatheredLong"                       'FourTierGatheredLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierGatheredKnee"                       'FourTierGatheredKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierLong"                       'FiveTierLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierKnee"                       'FiveTierKnee.dxf
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Pleated"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPleatedLong"                       'ThreeTierPleatedLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPleatedKnee"                       'ThreeTierPleatedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPleatedLong"                       'FourTierPleatedLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPleatedKnee"                       'FourTierPleatedKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPleatedLong"                       'FiveTierPleatedLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPleatedKnee"                       'FiveTierPleatedKnee.dxf
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Handkerchief"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierHandkerchiefLong"                       'ThreeTierHandkerchiefLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierHandkerchiefKnee"                       'ThreeTierHandkerchiefKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierHandkerchiefLong"                       'FourTierHandkerchiefLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierHandkerchiefKnee"                       'FourTierHandkerchiefKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierHandkerchiefLong"                       'FiveTierHandkerchiefLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierHandkerchiefKnee"                       'FiveTierHandkerchiefKnee.dxf
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Petal"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPetalLong"                       'ThreeTierPetalLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPetalKnee"                       'ThreeTierPetalKnee.dxf
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPetalLong"                       'FourTierPetalLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPetalKnee"                       'FourTierPetalKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPetalLong"                       'FiveTierPetalLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPetalKnee"                       'FiveTierPetalKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Sarong, Crinoline, Petticoat and Dirndl set SymbolName in the length select and
                ' place it once afterwards. Because Case Else covers every length other than 3,
                ' one symbol is always placed. Hoop Skirt follows the same pattern after placing
                ' its frame symbol.
                Case "Sarong"
                    Select Case iLength
                        Case 3
                            SymbolName = "SarongBackLong"                       'SarongBack Long
                        Case Else
                            SymbolName = "SarongBackKnee"                       'SarongBack Knee
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Chevron branches on WaistFit (1 fitted, 2 unfitted), then length, then NumTiers,
                ' with one symbol for each combination. No level has a Case Else, so an unlisted
                ' value at any level places nothing.
                Case "Chevron"
                    Select Case udtStyle.WaistFit
                        Case 1 'Fitted Waist
                            Select Case iLength
                                Case 2 'Knee Length
                                    Select Case udtStyle.NumTiers
                                        Case 1 'Chevron3FittedKnee
                                            SymbolName = "Chevron3FittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Chevron4FittedKnee
                                            SymbolName = "Chevron4FittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Chevron5FittedKnee
                                            SymbolName = "Chevron5FittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.NumTiers
                                        Case 1 'Chevron3FittedLong()
                                            SymbolName = "Chevron3FittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Chevron4FittedLong()
                                            SymbolName = "Chevron4FittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Chevron5FittedLong()
                                            SymbolName = "Chevron5FittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2 'Unfitted Waist
                            Select Case iLength
                                Case 2 'Knee Length
                                    Select Case udtStyle.NumTiers
                                        Case 1 'Chevron3UnFittedKnee()
                                            SymbolName = "Chevron3UnFittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Chevron4UnFittedKnee()
                                            SymbolName = "Chevron4UnFittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Chevron5UnFittedKnee()
                                            SymbolName = "Chevron5UnFittedKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.NumTiers
                                        Case 1 'Chevron3InFittedLong()
                                            SymbolName = "Chevron3UnFittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Chevron4UnFittedLong()
                                            SymbolName = "Chevron4UnFittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Chevron5UnFittedLong()
                                            SymbolName = "Chevron5UnFittedLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                Case "Crinoline"
                    Select Case iLength
                        Case 3
                            SymbolName = "CrinolineBackLong"                       'CrinolineBackLong
                        Case Else
                            SymbolName = "CrinolineBackKnee"                       'CrinolineBackKnee
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Petticoat"
                    Select Case iLength
                        Case 3
                            SymbolName = "PetticoatBackLong"                       'PetticoatBackLong
                        Case Else
                            SymbolName = "PetticoatBackKnee"                       'PetticoatBackKnee
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Hoop Skirt places the HoopSkirt frame first and then a length-specific back
                ' symbol at the same point.
                Case "Hoop Skirt"
                    SymbolName = "HoopSkirt"                       'HoopSkirt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "HoopSkirtBackLong"                       'HoopSkirtBackLong
                        Case Else
                            SymbolName = "HoopSkirtBackKnee"                       'HoopSkirtBackKnee
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Dirndl"  'Dirndl Skirt
                    Select Case iLength
                        Case 3
                            SymbolName = "DirndlLong"                       'DirndlLong
                        Case Else
                            SymbolName = "DirndlKnee"                       'DirndlKnee
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Scarf Hem chooses fitted or unfitted symbols from WaistFit, with
                ' not-3-means-knee for length. A WaistFit other than 1 or 2 places no silhouette.
                Case "Scarf Hem"                             'Scarf Hem
                    Select Case udtStyle.WaistFit
                        Case 1  'Fitted
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemLong"                       'ScarfHemLong
                                Case Else
                                    SymbolName = "ScarfHemKnee"                       'ScarfHemKnee
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemUnfittedLong"                       'ScarfHemUnfittedLong
                                Case Else
                                    SymbolName = "ScarfHemUnfittedKnee"                       'ScarfHemUnfittedKnee
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If
        'Bottom Darts and waist treatments
        Select Case udtStyleText.LStyle
            ' Center back darts come from VELROVEXGetBackTorsoDartsDrawing, only with no train and only
            ' when LWaist is not 9. For every listed style except Flounced, LWaist 9 instead gets
            ' a facing in the waist pass, plus a yoked waist unless the closure is 3.
            Case "Classic", "Yoked", "Trouser Pleats", "Inset Hem", "Flounced", "Scarf Hem", "Inset Panel"           'Add Center Back Dart Drawing 
                If udtStyle.LWaist <> 9 Then
                    If udtStyle.TrainStyle = 0 Then VELROVEXGetBackTorsoDartsDrawing(False, True)
                End If
            ' A-Line gets a right and left false-dart symbol with no LWaist or train test, so they
            ' are drawn even when the train routine built the silhouette.
            Case "A-Line"          'False Dart Skirt Back Drawing
                SymbolName = "WaistDart1R"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "WaistDart1L"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Gored princess seams come from this pass and appear only without a train. The
            ' straight and tapered sweeps start from PrincessShort and extend by length. The
            ' flared sweep uses flared princess symbols and places PrincessShort only when iLength
            ' is 1.
            Case "Gored"         'Princess Skirt Dart Drawing
                If udtStyle.TrainStyle = 0 Then
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            SymbolName = "PrincessShort"           'PrincessShort
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"           'PrincessKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"           'PrincessKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"           'PrincessLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' NumGores 2 adds panel seams with the same short, knee, long
                            ' layering; any other gore count gives only the center princess seam.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort"           'PrincessPanelShort
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee"           'PrincessPanelKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"           'PrincessPanelLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2      'Flared
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"           'PrincessShort
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"           'FlaredPrincessKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessLong"           'FlaredPrincessLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Flared panel seams exist only for lengths 2 and 3, so a flared gored
                            ' skirt at length 1 gets no panel seam even with NumGores 2.
                            Select Case udtStyle.NumGores
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredPrincessPanelKnee"           'FlaredPrincessPanelKnee
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredPrincessPanelLong"           'FlaredPrincessPanelLong
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select
        'Facing, Waistband Drawing
        Select Case udtStyleText.LStyle                 'Closures
            ' Flounced takes its waist from LWaist: 2 gives a facing, 3 gives elastic with
            ' gathers, and any other value gives a waistband with a zipper button and optional
            ' belt loops.
            Case "Flounced"
                Select Case udtStyle.LWaist
                    Case 2          'Flounces need Facing
                        SymbolName = "FacingWaist"                       'FacingWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ElasticWaist"                       'ElasticWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedGathers"                       'UnfittedGathers
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Waistband"                       'Waistband
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ZipperButton"                       'ZipperButton
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops Then
                            SymbolName = "BeltLoops"                           'BeltLoops
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                ' ShortBackZipper is placed for every Flounced skirt after the waist select,
                ' whatever LWaist or LClosure is, including with the elastic waist.
                SymbolName = "ShortBackZipper"                       'ShortBackZipper
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Chevron uses a facing for LWaist 2 and a waistband for every other value. Its back
            ' zip line needs LClosure 4 and is dropped when TrainStyle is 2. The closure button
            ' symbol for LClosure 4 or 5 follows regardless of train.
            Case "Chevron"
                Select Case udtStyle.LWaist
                    Case 2
                        SymbolName = "FacingWaist"                       'FacingWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Waistband"                       'Waistband
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops Then
                            SymbolName = "BeltLoops"                           'BeltLoops
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                If udtStyle.TrainStyle <> 2 Then
                    Select Case udtStyle.LClosure
                        Case 4
                            Select Case iLength
                                Case 2
                                    SymbolName = "ChevronBackZipKnee"                           'ChevronBackZipKnee
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ChevronBackZipLong"                       'ChevronBackZipLong
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                Select Case udtStyle.LClosure
                    Case 4
                        SymbolName = "ZipperButton"                     'ZipperButton
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "SideZipperButton"                 'SideZipperButton
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Paper Bag adds no waist symbol. With LClosure 4 it places its own zip and the zip
            ' extension; the knee piece goes in at any length and the long piece only at length 3.
            Case "Paper Bag"
                Select Case udtStyle.LClosure
                    Case 4
                        SymbolName = "PaperBagZip"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"                       'SkirtZipExtensionKnee
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtZipExtensionLong"                       'SkirtZipExtensionLong
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' These three styles have an empty case so that they skip the Case Else below, which
            ' would otherwise add zips and waistbands.
            Case "Crinoline", "Sarong", "Hoop Skirt"          'No Waistband or button needed
            ' LWaist 1, 6 and 8 give a waistband with optional belt loops and a closure button for
            ' LClosure 4 or 5. LWaist 2 and 9 give a facing, and 10 gives a waistband alone. Any
            ' other value, such as 7 or 11, adds nothing in this pass.
            Case "Knife Pleats", "Slinky", "Swirl", "Eight Panel"
                Select Case udtStyle.LWaist
                    Case 1, 6, 8
                        SymbolName = "Waistband"                       'Waistband
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops Then
                            SymbolName = "BeltLoops"                           'BeltLoops
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case udtStyle.LClosure
                            Case 4
                                SymbolName = "ZipperButton"                       'ZipperButton
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SideZipperButton"                       'SideZipperButton
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 9
                        SymbolName = "FacingWaist"                       'FacingWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 10
                        SymbolName = "Waistband"                       'Waistband
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every style not named above goes here: closures first, chosen by LClosure, then a
            ' waist finish chosen by LWaist.
            Case Else
                ' Only LClosure 4 and 5 add closure symbols. Other closure values skip straight to
                ' the waist select, which still adds a waistband or facing.
                Select Case udtStyle.LClosure
                    Case 4
                        ' Worked case: Jeans, sweep 1, iLength 2, LClosure 4, LWaist 1. The
                        ' silhouette gave HipHuggerHipCurve, StraightKnee and JeansYoke. This
                        ' branch adds HipZipperButton and ZipHipKnee, and the waist select adds
                        ' HipHuggerWaistband. The hip zip line has no train test, unlike the
                        ' standard zip below.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case udtStyle.LWaist
                                Case 1, 6 To 8
                                    SymbolName = "HipZipperButton"                       'Zipper Button
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "ZipHipKnee"                 '"ZipHipKnee"     Hip Hugger
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ZipHipLong"                 '"ZipHipLong"     Hip Hugger
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' For other styles with LClosure 4, LWaist 5 gets a high-waist zipper
                            ' and LWaist 1 and 6 to 8 a single button; other waists get no button
                            ' symbol.
                            Select Case udtStyle.LWaist
                                Case 5
                                    SymbolName = "HighWaistZipper"                       'HighWaistZipper
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1, 6 To 8
                                    SymbolName = "SngButton"                       'sngButton
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' A TrainStyle of 0 or 1 keeps the back zip line; it is sized by
                            ' length, and lengths other than 2 and 3 get none.
                            If udtStyle.TrainStyle <> 2 Then
                                Select Case iLength
                                    Case 2
                                        SymbolName = "ZipKnee"                       'ZipKnee
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "ZipLong"                       'ZipLong
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                    ' LClosure 5 is the side-zip family. Jeans and Hip Hugger get a back side
                    ' zipper, plus its button for LWaist 1 and 6 to 8. Scarf Hem gets its own
                    ' zipper. Gathered picks a zipper by sweep 1 or 2, and sweep 3 gets none.
                    ' Other styles get only a side zipper button for banded waists.
                    Case 5
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerBackSideZipper"                       'HipHugger BackSideZipper
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.LWaist
                                Case 1, 6 To 8
                                    SymbolName = "HipHuggerSideZipperButton"                       'HipHugger SideZipperButton
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ElseIf udtStyleText.LStyle = "Scarf Hem" Then
                            SymbolName = "ScarfHemBackSideZipper"                           'ScarfHemBackSideZipper
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Gathered"
                                    Select Case udtStyle.HemlineSweep
                                        Case 1
                                            SymbolName = "BackGatheredSideZipper"                           'BackGatheredSideZipper   
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BackFlGatheredSideZipper"                           'BackFlGatheredSideZipper
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case "Swirl", "Eight Panel"
                                    Select Case udtStyle.LWaist
                                        Case 1, 6 To 8
                                            SymbolName = "SideZipperButton"           'Side Zipper/Button
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.LWaist
                                        Case 1, 6 To 8
                                            SymbolName = "SideZipperButton"           'Side Zipper/Button
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                End Select
                ' Waist finish by LWaist: 1, 6, 7, 8 and 10 give a waistband with optional belt
                ' loops; 2 and 11 give a facing; 3 and 4 give elastic; 5 gives a facing plus the
                ' high-waist line; 9 gives a facing and maybe a yoke. Jeans and Hip Hugger swap in
                ' HipHugger symbols everywhere except LWaist 5.
                Select Case udtStyle.LWaist                    'Waistbands
                    Case 1, 6, 7, 8
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerWaistband"                       'HipHugger Waistband
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "HipHuggerBeltLoops"           'HipHugger BeltLoops
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "Waistband"                       'Waistband
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"                           'BeltLoops
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 2
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerFacingWaist"                       'HipHuggerFacingWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"                       'FacingWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3, 4
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerElasticWaist"                           'HipHuggerElasticWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "ElasticWaist"                       'ElasticWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Gathered is the one non-hip style that gets the elastic waist
                            ' without the UnfittedGathers symbol.
                            If udtStyleText.LStyle <> "Gathered" Then
                                SymbolName = "UnfittedGathers"                       'UnfittedGathers
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 5
                        SymbolName = "FacingWaist"                       'FacingWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HighWaist"                       'HighWaist
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' For Jeans and Hip Hugger both LWaist 9 branches use the HipHugger facing,
                    ' and the yoke branch uses the HipHugger yoke as well.
                    Case 9
                        Select Case udtStyle.LClosure
                            Case 3
                                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                    SymbolName = "HipHuggerFacingWaist"                       'HipHuggerFacingWaist
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FacingWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                    SymbolName = "HipHuggerFacingWaist"                       'HipHuggerFacingWaist
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HipHuggerYokedWaist"                           'HipHuggerYokedWaist
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FacingWaist"                       'FacingWaist
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "YokedWaist"                           'YokedWaist
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 10
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerWaistband"                       'HipHugger Waistband
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "HipHuggerBeltLoops"           'HipHugger BeltLoops
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "Waistband"                       'Waistband
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"                           'BeltLoops
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case 11
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            SymbolName = "HipHuggerFacingWaist"                       'HipHuggerFacingWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"                       'FacingWaist
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
        End Select
        ' Faced gathers depend only on LWaist 8 or 11. They are added for every style, including
        ' Crinoline, Sarong and Hoop Skirt, which skipped the waist pass, and with or without a
        ' train.
        Select Case udtStyle.LWaist
            Case 8, 11
                SymbolName = "FacedGathers"                       'Facing Gathers
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' Hem shapes are added only without a train and only for these styles. Yoked needs the
        ' yoke text to be Straight or Gored, so yokes drawn from the other numeric LYoke values
        ' get no hem shape.
        Select Case udtStyleText.LStyle
            Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Inset Hem", "Asymmetrical", "Inset Panel"
                If udtStyle.TrainStyle = 0 Then VELROVEXGetHemShapeBackDrawing()
            Case "Trouser Pleats"
                ' Trouser Pleats with sweep 2 skip the hem shape, just as they placed no
                ' silhouette.
                If udtStyle.HemlineSweep <> 2 Then
                    If udtStyle.TrainStyle = 0 Then VELROVEXGetHemShapeBackDrawing()
                End If
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Straight", "Gored"
                        If udtStyle.TrainStyle = 0 Then VELROVEXGetHemShapeBackDrawing()
                End Select
        End Select
        ' One call serves all three box and kick pleat flags, so the choice among them is left to
        ' VELROVEXGetBackBoxPleatDrawing. It runs for every style and regardless of train.
        If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then VELROVEXGetBackBoxPleatDrawing()
        ' HemlineTreatment 0 means none; any positive value hands the hem finish to
        ' VELROVEXGetHemlineTreatmentBackDrawing, which runs after the hem shape and pleats have
        ' been placed.
        If udtStyle.HemlineTreatment > 0 Then VELROVEXGetHemlineTreatmentBackDrawing()
        ' Pockets are requested for every style; VELROVEXGetPantsPocketBackDrawing decides what, if
        ' anything, to draw.
        VELROVEXGetPantsPocketBackDrawing()                      'Draws the Back Pants pockets.
        ' Clears any selection on the canvas so the finished view opens with nothing selected; the
        ' result is stored in the shared bReturnVal and not tested here.
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True
        ' The zoom runs last, after the canvas is visible, so it fits every symbol placed by all
        ' the passes above, pockets included.
        gsDrawBackCAD.ZoomAllTool()
    End Sub

#End Region

End Module
