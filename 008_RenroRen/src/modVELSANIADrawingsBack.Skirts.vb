' Assembles the back-view sketch of a skirt on the gsDrawBackCAD canvas by clearing it and then
' placing named symbols one at a time, each by setting the shared SymbolName and passing it, with
' the fixed point dpP0, to PlaceBackDrawingSymbolBP. Nested Select Case blocks decide which
' symbols go down. They read the style text in udtStyleText, the numeric choices in udtStyle, and
' the length code, which is fetched once into iLength before any other step. Separate routines
' draw the torso darts, hem shape, hemline treatment, pockets and box pleats, and each is called
' only after the outline and waist symbols are already on the canvas. The canvas stays hidden for
' the whole build and is made visible again on both the success path and the error path.
Partial Module modVELSANIADrawingsBack

    ''' <summary>
    ''' Builds the back view from udtStyle and udtStyleText in passes. Symbols go down in pass
    ''' order: body outline, darts or princess seams, waist and closure, faced gathers, hem shape,
    ''' hem treatment, pockets, box pleats. Any exception is logged without a dialog.
    ''' </summary>
    Friend Sub VELSANIAGetSkirtBackDrawing()

        ' One Try covers every pass. An exception from VELSANIAGetDrawingLength, from a symbol
        ' placement or from any of the helper routines ends the build at that point: the remaining
        ' passes are not attempted and control goes straight to the Catch at the end.
        Try

            ' iLength is shared state, not a local, and every length branch below reads it. In
            ' most branches 3 selects the ...Long symbols and 2 the ...Knee ones, and any other
            ' value places no length symbol. Branches using Case Else instead treat every value
            ' but 3 as knee.
            iLength = VELSANIAGetDrawingLength()

            ' The canvas stays hidden from here until the success path at the end sets Visible
            ' again. Clearing first means each call rebuilds the whole back view instead of adding
            ' to the previous design.
            gsDrawBackCAD.Visible = False : gsDrawBackCAD.ClearDrawing()

            ' First pass: body outline by style. LStyle must match one of these strings exactly. A
            ' style missing here, such as "Inset Panel" or "Swirl", which later passes do handle,
            ' gets no body symbol. Every symbol in this routine goes to the same point dpP0.
            Select Case udtStyleText.LStyle
                ' In this group HemlineSweep picks straight (1), flared (2) or tapered (3)
                ' symbols. A sweep outside 1 to 3 places no side or length symbol, but the yoke
                ' lines below are still added.
                Case "Classic", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Asymmetrical"
                    ' Worked example: Asymmetrical with sweep 2, LDarts 2 and length 3 places
                    ' FlaredPleatedLong and then YokedWaist, with no side curve. The same style at
                    ' sweep 1 and length 2 places FittedLowerSide, StraightKnee and YokedWaist.
                    Select Case udtStyle.HemlineSweep
                        ' Straight sweep. Every style in this group follows the same
                        ' side-then-length sequence here; only the choice of side curve and the
                        ' Fish Tail test depend on the style or the hem.
                        Case 1
                            ' Jeans and Hip Hugger use the hip-hugger side curve in place of
                            ' FittedLowerSide; the same test repeats in every sweep.
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                ' SymbolName is not declared in this method. Each line sets it and
                                ' passes it on at once, so the name handed to
                                ' PlaceBackDrawingSymbolBP is always the one written on that same
                                ' line.
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                ' Classic, Pull On, A-Line and Asymmetrical take this side. Their
                                ' outline is then completed by the length symbols below and, much
                                ' later, by the hem-shape pass, which lists all four styles.
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' Only lengths 2 and 3 add an outline here, and there is no Case Else.
                            ' Classic at sweep 1 with length 1 ends this pass with FittedLowerSide
                            ' alone.
                            Select Case iLength
                                Case 2
                                    ' At length 2 this is the only length symbol, and no Fish Tail
                                    ' test is made, so a Fish Tail hem at knee length still gets
                                    ' StraightKnee.
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    ' This single-line If keeps both statements after the colon
                                    ' inside the condition. A Fish Tail hem skips only
                                    ' StraightLong; StraightKnee on the next line is placed either
                                    ' way.
                                    If Not udtStyleText.HemShape = "Fish Tail" Then SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' Everywhere else in this routine, StraightLong is placed
                                    ' together with StraightKnee. Here the knee part is the piece
                                    ' that survives a Fish Tail hem. Example: Classic, sweep 1,
                                    ' length 3 and HemShape Fish Tail place FittedLowerSide and
                                    ' then StraightKnee only.
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Flared sweep. This is the only sweep in the group that reads LDarts, so
                        ' the dart setting changes the outline only when HemlineSweep is 2.
                        Case 2
                            ' With the flared sweep the side depends on LDarts. Values 0 and 1 get
                            ' the usual side and flared symbols. Value 2 gets pleated flare with
                            ' no side symbol: length 2 places FlaredPleatedKnee, 3 places
                            ' FlaredPleatedLong, and any other length places nothing.
                            Select Case udtStyle.LDarts
                                ' LDarts values outside 0 to 2 match no case, so a flared skirt
                                ' with such a value gets neither a side nor a length symbol from
                                ' this pass.
                                Case 0, 1
                                    If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                    ' The length rule matches the straight sweep: length 1, or any
                                    ' value other than 2 and 3, leaves only the side symbol.
                                    Select Case iLength
                                        Case 2
                                            ' FlaredKnee is common to both lengths. The two
                                            ' branches differ only in the symbol placed after it.
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            ' FlaredKneeHem is added only at length 2; at length 3
                                            ' FlaredLong is placed instead.
                                            SymbolName = "FlaredKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Pleated flare replaces both the side curve and the FlaredKnee
                                ' base. The outline is a single symbol at lengths 2 and 3, and
                                ' nothing at any other length.
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredPleatedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredPleatedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Tapered sweep. Example: Pull On at sweep 3 and length 2 places
                        ' FittedLowerSide and then TaperedKnee. At length 3 it places
                        ' FittedLowerSide, StraightKnee and TaperedLong.
                        Case 3
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    ' Tapered long pairs StraightKnee with TaperedLong; no
                                    ' TaperedKnee is placed here.
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' The Yoked style's tapered branches pair TaperedLong with
                                    ' TaperedKnee instead, so the same sweep and length give a
                                    ' different knee part there.
                                    SymbolName = "TaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' These yoke lines come after the sweep block, so Asymmetrical and Jeans get
                    ' them at every sweep and length.
                    If udtStyleText.LStyle = "Asymmetrical" Then
                        ' Asymmetrical also falls into Case Else of the waist pass, where waist 9
                        ' with any closure other than 3 places YokedWaist as well. This line
                        ' places it whatever the waist is.
                        SymbolName = "YokedWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    If udtStyleText.LStyle = "Jeans" Then
                        ' Only Jeans adds this yoke. Hip Hugger shares the hip-hugger side curve
                        ' but never gets the yoke line.
                        SymbolName = "JeansYoke" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Only sweeps 1 and 3 are handled, so sweep 2 places no body symbol. The hem-shape
                ' pass below also skips sweep 2 for this style.
                Case "Trouser Pleats"
                    ' Trouser Pleats reads only the sweep and the length here. LDarts is not
                    ' consulted, unlike the flared branch of the group above.
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Unlike the Classic group, there is no Fish Tail test, so
                                ' StraightLong is placed at length 3 whatever HemShape holds.
                                Case 3
                                    SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Tapered trouser pleats place the side, then TaperedKnee (or StraightKnee
                        ' plus TaperedLong), then Pleats. Example: sweep 3 at length 1 still
                        ' places the side and Pleats, just no length outline.
                        Case 3
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The Pleats symbol is added only with the tapered sweep.
                            SymbolName = "Pleats" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Box Pleats places no side symbol, only the length outline. Box-pleat detail
                ' comes from VELSANIAGetBackBoxPleatDrawing at the end, and only when one of its flags is
                ' set.
                Case "Box Pleats"
                    ' Lengths other than 2 and 3 leave Box Pleats with nothing from this pass. The
                    ' style is also absent from the dart and hem-shape lists, and it takes its
                    ' waist and closure from Case Else of the third pass.
                    Select Case iLength
                        Case 2
                            SymbolName = "BoxPleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BoxPleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The side is placed before the sweep check, so sweep 3 or any other value still
                ' gets FittedLowerSide but no length outline.
                Case "Gathered"
                    ' Gathered gets the fitted side even though its length outline is a gathered
                    ' one. The side is placed before HemlineSweep is read.
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.HemlineSweep
                        ' Straight gathered outline. Sweep 1 at length 1 stops after the side.
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightGatheredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightGatheredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Flared gathered outline. Gathered with a flared sweep and length 3
                        ' places FittedLowerSide and then FlaredGatheredLong.
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredGatheredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredGatheredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Gored builds only the outer shape here. The princess and panel seams come from
                ' the second pass, which reads HemlineSweep and NumGores again. Example: sweep 2,
                ' LDarts 0 and length 3 place FlaredKnee and FlaredLong with no side, then
                ' FlaredPrincessKnee and FlaredPrincessLong in the second pass.
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The side symbol is placed only when LDarts is 1; other dart values get
                        ' the flared length symbols without a side. The Gored princess seams come
                        ' from the second pass.
                        Case 2
                            Select Case udtStyle.LDarts
                                Case 1
                                    If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                            ' This length block sits outside the LDarts test, so the flared
                            ' outline is placed for every dart value, with or without the side.
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Tapered gored repeats the tapered outline of the Classic group. A sweep
                        ' outside 1 to 3 gives Gored no outline here, and no seams in the second
                        ' pass either.
                        Case 3
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Circle ignores HemlineSweep. The side is fixed and only the length picks the
                ' outline, so length 1 leaves just FittedLowerSide.
                Case "Circle"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "CircleSkirtKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CircleSkirtLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Side and StraightShortHem are placed for every yoke. The yoke here is the number
                ' udtStyle.LYoke, but the hem-shape pass near the end reads the text
                ' udtStyleText.LYoke instead.
                Case "Yoked"
                    ' Yoked always starts with the side and the short hem, before LYoke is read,
                    ' so even an unmatched yoke number draws these two symbols.
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Example: LYoke 4 at length 3 places FittedLowerSide, StraightShortHem and
                    ' DropPleatedLong. It gets no hem-shape symbols later unless
                    ' udtStyleText.LYoke reads Straight or Gored.
                    Select Case udtStyle.LYoke
                        ' Yoke 1 reads the sweep the way the Classic group does, but places no
                        ' second side symbol and makes no Fish Tail test.
                        Case 1
                            Select Case udtStyle.HemlineSweep
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            ' In the Yoked tapered long case the knee part is
                                            ' TaperedKnee, not the StraightKnee used for the same
                                            ' sweep in the Classic group, Trouser Pleats and
                                            ' Gored.
                                            SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Yoke 2 ignores the sweep; only the length chooses the drop gathered
                        ' outline, and length 1 adds nothing beyond the side and the short hem.
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropGatheredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropGatheredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Yoke 3 layers the sweep outline, then the princess lines, then the
                        ' princess panel lines when NumGores is 2. The flared sweep uses the drop
                        ' flared princess symbols and no panel.
                        Case 3
                            Select Case udtStyle.HemlineSweep
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The princess lines follow the outline in a separate length
                                    ' block. Unlike the Gored second pass, yoke 3 places no
                                    ' PrincessShort symbol.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Only NumGores 2 adds panel lines; any other gore count
                                    ' leaves just the princess lines.
                                    Select Case udtStyle.NumGores
                                        ' Example: yoke 3, sweep 1, NumGores 2 and length 3 place
                                        ' StraightLong, StraightKnee, PrincessKnee, PrincessLong,
                                        ' PrincessPanelKnee and PrincessPanelLong, after the side
                                        ' and short hem placed above.
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                                ' Flared yoke 3 never reads NumGores, so the gore count has no
                                ' effect with this sweep.
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropFlaredPrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropFlaredPrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Tapered yoke 3 repeats the princess and panel blocks of the
                                ' straight branch after its own tapered outline.
                                Case 3
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        ' Yoke 4 ignores the sweep. Length 1 leaves only the side and short hem
                        ' placed above.
                        Case 4
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5  'Hankerchief
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6  'Side Drape
                            Select Case iLength
                                Case 2
                                    ' The knee variant is named SideDrapeBack with no length
                                    ' suffix; length 3 uses SideDrapeBackLong.
                                    SymbolName = "SideDrapeBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Case Else sends length 1, and any value other than 3, to the knee
                        ' circle.
                        Case 7  'Circle
                            Select Case iLength
                                Case 3
                                    SymbolName = "CircleSkirtLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CircleSkirtKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Knife Pleats, like Slinky below, places a fixed side and then one length
                ' outline. Its waist and closure come from the shared Knife Pleats case in the
                ' third pass, not from Case Else.
                Case "Knife Pleats"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "KnifePleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnifePleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Slinky follows the Knife Pleats pattern exactly, with its own length symbols and
                ' the same waist rules later.
                Case "Slinky"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "SlinkyKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlinkyLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Inset Hem lays the straight outline down first and the pleat symbols over it.
                ' The style is also listed in the dart pass and the hem-shape pass, so darts and
                ' hem shape are added later as well.
                Case "Inset Hem"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' InsetPleats values other than 1 or 2 leave only the straight outline.
                    Select Case udtStyle.InsetPleats
                        ' Inset pleats add one symbol at length 2 or 3 on top of the straight
                        ' outline, and nothing at length 1.
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "InsetPleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "InsetPleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Side pleats add their own length symbol and then a full set of princess
                        ' lines. Example: InsetPleats 2 at length 3 places SidePleatsLong,
                        ' PrincessShort, PrincessKnee and PrincessLong after the straight outline.
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "SidePleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SidePleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' PrincessShort is placed at every length, then the knee and long
                            ' princess parts by length.
                            SymbolName = "PrincessShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Handkerchief takes its waist from Case Else of the third pass, which adds zip
                ' lines only for closure 4. The extension lines below cover every other closure
                ' value, so the two sets never appear together.
                Case "Handkerchief"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "HandkerchiefKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Zip extension lines are added for every closure except 4.
                    If Not udtStyle.LClosure = 4 Then
                        ' SkirtZipExtension and its knee part go down at every length, length 1
                        ' included.
                        SymbolName = "SkirtZipExtension" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' This is a single-line If too. The long extension is placed only at
                        ' length 3, while the knee extension above is placed at every length.
                        If iLength = 3 Then SymbolName = "SkirtZipExtensionLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Side Panel draws a straight outline and then panel lines without any NumGores
                ' test, so the panel is present for every gore count with this style.
                Case "Side Panel"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' PrincessPanelShort is placed at every length, then the knee and long panel
                    ' parts by length.
                    SymbolName = "PrincessPanelShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' NumTiers counts from 1 and the symbol name is two higher. For example, NumTiers
                ' 2 at length 3 places FourTieredLong. A tier count outside 1 to 3 places only the
                ' side.
                Case "Tiered"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Length is chosen first and NumTiers second, so at length 1 NumTiers is never
                    ' read.
                    Select Case iLength
                        Case 2
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Paper Bag places no side symbol here, and no outline at all at lengths other
                ' than 2 and 3. Its case in the waist pass adds only zip symbols.
                Case "Paper Bag"
                    Select Case iLength
                        Case 2
                            SymbolName = "PaperBagBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PaperBagBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Eight Panel has no side symbol, so the panel outline stands alone, and length 1
                ' leaves this pass empty for the style.
                Case "Eight Panel"
                    Select Case iLength
                        Case 2
                            SymbolName = "PanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Flounced differs from Tiered by using Case Else for length: any value other than
                ' 3, including 1, draws the knee form. A matched family and tier count always
                ' place exactly one flounce symbol after the side.
                Case "Flounced"
                    SymbolName = "FittedLowerSide" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' SkirtFlounce text picks the family, and any other text places only the side.
                    ' Tiers map as in Tiered, 1 to Three through 3 to Five. Any length but 3 gets
                    ' the knee symbol.
                    Select Case udtStyleText.SkirtFlounce
                        ' Example: Circular with NumTiers 2 at length 2 places FittedLowerSide and
                        ' then FourTierFlounceKnee.
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' The five-tier gathered names contain no Gathered word: NumTiers 3 places
                        ' FiveTierLong or FiveTierKnee, while tiers 1 and 2 use the
                        ' ThreeTierGathered and FourTierGathered names.
                        Case "Gathered"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierGatheredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierGatheredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierGatheredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierGatheredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case "Pleated"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPleatedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPleatedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPleatedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPleatedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPleatedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPleatedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case "Handkerchief"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierHandkerchiefLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierHandkerchiefKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierHandkerchiefLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierHandkerchiefKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierHandkerchiefLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierHandkerchiefKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Petal uses the same tier-to-name offset. A NumTiers value outside 1 to 3
                        ' leaves Flounced with only the side symbol, whatever the family.
                        Case "Petal"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPetalLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPetalKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPetalLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPetalKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPetalLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPetalKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                ' Scarf Hem, Puzzle, Sarong, Crinoline, Petticoat, Hoop Skirt and Dirndl all send
                ' any length other than 3 to the knee form, so each gets an outline even at length
                ' 1.
                Case "Scarf Hem"
                    Select Case iLength
                        Case 3
                            SymbolName = "ScarfHemBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfHemBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Unlike the Scarf Hem case above, Slash Waist lists lengths 2 and 3 explicitly,
                ' so length 1 places nothing.
                Case "Slash Waist"
                    Select Case iLength
                        Case 2
                            SymbolName = "SlashWaistBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlashWaistBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Puzzle"
                    Select Case iLength
                        Case 3
                            SymbolName = "PuzzleSkirtFittedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PuzzleSkirtFittedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Sarong has no side symbol here. Because of the empty case in the third pass it
                ' gets no waist symbol either, though waists 8 and 11 still add FacedGathers
                ' later.
                Case "Sarong"
                    Select Case iLength
                        Case 3
                            SymbolName = "SarongBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SarongBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Chevron uses the same tier offset: NumTiers 3 at length 2 gives
                ' Chevron5FittedKnee. Lengths other than 2 and 3 place nothing.
                Case "Chevron"
                    Select Case iLength
                        Case 2
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "Chevron3FittedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "Chevron4FittedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "Chevron5FittedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "Chevron3FittedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "Chevron4FittedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "Chevron5FittedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Crinoline shares the empty waist-pass case with Sarong and Hoop Skirt, so this
                ' outline and any FacedGathers are its only waist-area symbols.
                Case "Crinoline"
                    Select Case iLength
                        Case 3
                            SymbolName = "CrinolineBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CrinolineBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Petticoat is not among the named styles of the third pass. Unlike Crinoline, it
                ' therefore receives the Case Else waist and closure symbols.
                Case "Petticoat"
                    Select Case iLength
                        Case 3
                            SymbolName = "PetticoatBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PetticoatBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' HoopSkirt is placed at every length, then the back length outline.
                Case "Hoop Skirt"
                    SymbolName = "HoopSkirt" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "HoopSkirtBackLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HoopSkirtBackKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Dirndl also takes its waist from Case Else, so waists 3 and 4 give it
                ' ElasticWaist with UnfittedGathers.
                Case "Dirndl"
                    Select Case iLength
                        Case 3
                            SymbolName = "DirndlLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "DirndlKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Second pass: darts or princess seams. Styles not listed here get neither.
            Select Case udtStyleText.LStyle
                ' Scarf Hem and Inset Panel are on this list. Inset Panel has no body case in the
                ' first pass, so with TrainStyle 0 and a waist other than 9 the darts are its
                ' first symbols.
                Case "Classic", "Yoked", "Trouser Pleats", "Inset Hem", "Flounced", "Scarf Hem", "Inset Panel"
                    ' Exit Select leaves only this dart Select Case. Waist 9 skips the back darts
                    ' for these styles, while the waist, hem, pocket and pleat passes below still
                    ' run.
                    If udtStyle.LWaist = 9 Then Exit Select
                    ' Darts are drawn only when TrainStyle is 0.
                    If udtStyle.TrainStyle = 0 Then VELSANIAGetBackTorsoDartsDrawing(False, True)
                Case "A-Line"
                    ' A-Line always gets this one dart pair, whatever the waist or train.
                    SymbolName = "WaistDart1R" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1L" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gored"
                    ' Straight and tapered sweeps share the plain princess lines. NumGores 2 and 4
                    ' add the same panel symbols; any other gore count gets only the princess
                    ' lines.
                    Select Case udtStyle.HemlineSweep
                        ' Example: sweep 1, NumGores 4 and length 2 place PrincessShort,
                        ' PrincessKnee, PrincessPanelShort and PrincessPanelKnee.
                        Case 1, 3
                            SymbolName = "PrincessShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Gore count 4 draws the same panel symbols as count 2, and no
                                ' gore count adds a second set of panel lines.
                                Case 4
                                    SymbolName = "PrincessPanelShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Flared gored uses the flared princess set, and length 1 places
                        ' PrincessShort. With NumGores 2 the flared panel knee is placed at every
                        ' length, and the long part only at length 3.
                        Case 2
                            ' This is the only length switch in the dart pass with a Case 1, so
                            ' flared gored at length 1 still gets PrincessShort.
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Only NumGores 2 adds flared panel lines. A count of 4, which draws
                            ' panels for the other sweeps, adds none here.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "FlaredPrincessPanelKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredPrincessPanelLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
            End Select

            ' Third pass: waist finish and closure. The styles named here have their own rules.
            ' All others go to Case Else, which places the closure before the waist.
            Select Case udtStyleText.LStyle
                ' Flounced always ends with ShortBackZipper, whatever LClosure is.
                Case "Flounced"
                    ' Flounced reads LWaist only to choose a facing, an elastic waist or a band;
                    ' the closure value is not read anywhere in this case.
                    Select Case udtStyle.LWaist
                        Case 2
                            SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ElasticWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedGathers" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Any waist but 2 or 3 gets a waistband with ZipperButton.
                        Case Else
                            ' Waists such as 1, 9 and 11 all take this branch for Flounced and get
                            ' a band with ZipperButton.
                            SymbolName = "Waistband" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                    SymbolName = "ShortBackZipper" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Chevron gives waist 2 a facing and every other waist a waistband, including 3
                ' and 4, which Case Else draws as elastic for other styles.
                Case "Chevron"
                    Select Case udtStyle.LWaist
                        Case 2
                            SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waistband" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                    ' Closure 4 adds the chevron back zip lines, plus the zipper button for waist
                    ' 1 or 6 only. Closure 5 adds only the side zipper button. Other closures add
                    ' nothing here.
                    Select Case udtStyle.LClosure
                        ' Example: Chevron with closure 4, waist 1 and length 3 places Waistband,
                        ' ZipperButton and ChevronBackZipLong.
                        Case 4
                            If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then
                                SymbolName = "ZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "ChevronBackZipKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ChevronBackZipLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The side closure adds no zip lines, and waists other than 1 and 6 get no
                        ' button from it.
                        Case 5
                            If udtStyle.LWaist = 1 Or udtStyle.LWaist = 6 Then
                                SymbolName = "SideZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                ' Paper Bag gets only closure symbols here, never a waist symbol. The zip knee
                ' extension is placed at every length.
                Case "Paper Bag"
                    ' Closure 4 places the zip and its knee extension, and adds the long extension
                    ' only at length 3. Any other closure leaves Paper Bag with nothing from this
                    ' pass.
                    Select Case udtStyle.LClosure
                        Case 4
                            SymbolName = "PaperBagZip" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 3
                                    SymbolName = "SkirtZipExtensionLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' This empty case is needed. Without it these three styles would fall into Case
                ' Else and get waistband, facing and zipper symbols. As written they get no waist
                ' or closure symbols in this pass.
                Case "Sarong", "Crinoline", "Hoop Skirt"
                ' "Swirl" is handled from this pass on, since the first pass has no case for it.
                ' Waists 1, 6 and 8 get a band and a closure button, 2 and 9 a facing, and any
                ' other waist nothing.
                Case "Knife Pleats", "Slinky", "Swirl", "Eight Panel"
                    ' These four styles use a short rule set: the band waists add a button only
                    ' for closures 4 and 5, and waists outside 1, 2, 6, 8 and 9 place nothing in
                    ' this pass.
                    Select Case udtStyle.LWaist
                        Case 1, 6, 8
                            SymbolName = "Waistband" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case udtStyle.LClosure
                                Case 4
                                    SymbolName = "ZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SideZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2, 9
                            SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Jeans and Hip Hugger take the HipHugger variants of each symbol throughout this
                ' block.
                Case Else
                    ' Case Else places the closure symbols first and the waist symbols second, so
                    ' the waist goes down after any zip or button.
                    Select Case udtStyle.LClosure
                        Case 4
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case udtStyle.LWaist
                                    ' HipZipperButton is limited to waists 1, 6, 7 and 8, but the
                                    ' hip zip length lines below are added for any waist, as long
                                    ' as the length is 2 or 3.
                                    Case 1, 6, 7, 8
                                        SymbolName = "HipZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "ZipHipKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "ZipHipLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                ' Waist 5 gets the high-waist zipper, and 1, 6, 7 and 8 a single
                                ' button. The zip length lines follow for every waist.
                                Select Case udtStyle.LWaist
                                    Case 5
                                        SymbolName = "HighWaistZipper" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1, 6, 7, 8
                                        SymbolName = "SngButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "ZipKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "ZipLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        ' The side closure adds only a button, and only for waists 1, 6, 7 and 8;
                        ' there are no zip length lines.
                        Case 5
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case udtStyle.LWaist
                                    Case 1, 6, 7, 8
                                        SymbolName = "HipHuggerSideZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case udtStyle.LWaist
                                    Case 1, 6, 7, 8
                                        SymbolName = "SideZipperButton" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
                    ' Example: Classic with waist 3, closure 4 and length 2 places ZipKnee,
                    ' ElasticWaist and UnfittedGathers. Jeans with the same settings places
                    ' ZipHipKnee and HipHuggerElasticWaist only.
                    Select Case udtStyle.LWaist
                        ' Waists 1, 6, 7 and 8 share one band; belt loops follow only when the
                        ' BeltLoops flag is True. Waist 10, or any value not listed in this
                        ' Select, gets no waist symbol from Case Else.
                        Case 1, 6, 7, 8
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerWaistband" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.BeltLoops = True Then
                                    SymbolName = "HipHuggerBeltLoops" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Else
                                SymbolName = "Waistband" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.BeltLoops = True Then
                                    SymbolName = "BeltLoops" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        Case 2
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerFacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        ' Waists 3 and 4 are drawn identically here; nothing in this routine tells
                        ' them apart.
                        Case 3, 4
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerElasticWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "ElasticWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' The Gathered style gets the elastic waist without
                                ' UnfittedGathers. The Jeans and Hip Hugger elastic waist never
                                ' gets it.
                                If udtStyleText.LStyle <> "Gathered" Then
                                    SymbolName = "UnfittedGathers" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        ' Ribbing has no hip-hugger form, so Jeans and Hip Hugger get the plain
                        ' RibbingWaist and UnfittedGathers like any other style.
                        Case 12
                            SymbolName = "RibbingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedGathers" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Waist 5 likewise has no hip-hugger form. With closure 4 it pairs with
                        ' the HighWaistZipper placed above, except for Jeans and Hip Hugger, which
                        ' took the hip zip branch and get no zipper symbol for this waist.
                        Case 5
                            SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HighWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            ' Waist 9 with closure 3 gets a plain facing; any other closure adds
                            ' the yoked waist line over the facing.
                            Select Case udtStyle.LClosure
                                Case 3
                                    If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerFacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                                    If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerFacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "HipHuggerYokedWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "YokedWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        ' Waist 11 places only a facing here; the fourth pass then adds
                        ' FacedGathers over it.
                        Case 11
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerFacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FacingWaist" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
            End Select

            ' This fourth pass runs for every style. That includes Sarong, Crinoline and Hoop
            ' Skirt, which got no waist symbol above, so waists 8 and 11 always add FacedGathers.
            Select Case udtStyle.LWaist
                ' Example: Sarong with waist 8 ends with SarongBackKnee or SarongBackLong plus
                ' FacedGathers, and no band.
                Case 8, 11
                    SymbolName = "FacedGathers" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Hem shape is drawn only for these styles. Trouser Pleats skip it on sweep 2, and
            ' Yoked gets it only when the text yoke is Straight or Gored.
            Select Case udtStyleText.LStyle
                ' These styles get their hem-shape symbols only after every waist and closure
                ' symbol is down, so the hem-shape routine works on a canvas that already holds
                ' the outline and waist.
                Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Inset Hem", "Asymmetrical", "Inset Panel"
                    VELSANIAGetHemShapeBackDrawing()
                Case "Trouser Pleats"
                    If Not udtStyle.HemlineSweep = 2 Then VELSANIAGetHemShapeBackDrawing()
                Case "Yoked"
                    Select Case udtStyleText.LYoke
                        Case "Straight", "Gored"
                            VELSANIAGetHemShapeBackDrawing()
                    End Select
            End Select

            ' A treatment of 0 or less skips the treatment symbols.
            If udtStyle.HemlineTreatment > 0 Then VELSANIAGetHemlineTreatmentBackDrawing()
            ' Pocket drawing is requested for every style.
            VELSANIAGetPantsPocketBackDrawing()
            ' Any one of the three pleat flags is enough to draw box pleats.
            If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then VELSANIAGetBackBoxPleatDrawing()
            ' Clears any selection before the canvas is shown again.
            ReturnVal = gsDrawBackCAD.DeSelectAll()
            ' This is the only place the canvas is made visible again, so it is reached only when
            ' every step above succeeded.
            gsDrawBackCAD.Visible = True : gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception

            ' Reflection returns this method's own name, VELSANIAGetSkirtBackDrawing, for the log. The
            ' exception is not rethrown, so the caller cannot tell the drawing stopped. Symbols
            ' placed before the failure stay on the canvas, which is shown again here; the zoom
            ' at the end is skipped.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Only the method name and the exception are handed on. The symbol being placed when
            ' the failure happened is not passed to the log call.
            GeneralErrorNoDialog(sProcName, ex)
            ' A failure before DeSelectAll also skips the deselect step, so the partial drawing is
            ' shown without it, as well as without the zoom.
            gsDrawBackCAD.Visible = True

        End Try

    End Sub

End Module
