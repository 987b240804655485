''' <summary>
''' Chooses back-view drawing symbols for a garment's neckline, collar, closure, opening and length
''' from the current udtStyle and udtStyleText, and hands each name to PlaceBackDrawingSymbolBP at
''' dpP0. BLBGetBackNeckClosure runs first in most paths. It fills the module-level fragments that
''' symbol names are built from, and it also rewrites udtStyle.BNeckline. BLBGetNecklineBackDrawing
''' draws raglan, collar or plain-neck pieces, the back opening and shoulder plackets, then usually
''' ends in BLBGetNecklineExtensionBackDrawing for the empire line and length piece. Halter and
''' swimwear have their own entry points. All routines share and overwrite the same module fields.
''' </summary>
Module modBLBDrawingsBackNecklines
    ''' <summary>
    ''' Placement point passed to every PlaceBackDrawingSymbolBP call; no routine here assigns it,
    ''' so all symbols share one insertion point.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Scratch name reassigned before each placement; its value carries no meaning from one call to
    ''' the next.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Closure prefix set by BLBGetBackNeckClosure: "Zip" when UClosure is 4, otherwise "Back", or
    ''' empty for collar styles 9 and 42. It is prepended to neck, collar, "Empire" and length
    ''' words, so "Zip" with "Knee" gives "ZipKnee".
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' Neck fragment from the back neckline code; for example, BNeckline 3 gives "VNeck", and
    ''' unlisted codes fall back to the BNeckline display text.
    ''' </summary>
    Dim sNeck As String = ""
    ''' <summary>
    ''' Collar fragment; it stays empty when the collar style is 0 or 38, which the code treats as
    ''' no collar.
    ''' </summary>
    Dim sCollar As String = ""
    ''' <summary>
    ''' Length code from BLBGetDrawingLength, refreshed at the start of the main and extension
    ''' routines; the code maps 3 to Long symbols and 2 to Knee symbols.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' Opening symbol name, built whole by BLBGetBackNeckClosure (e.g. "FOpenBFlat") and placed as
    ''' it is rather than concatenated.
    ''' </summary>
    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Main back-neckline routine, which draws in this order: raglan neck, collar or plain neck
    ''' with box pleats, body opening, shoulder plackets, then the extension. The order matters
    ''' because the extension routine recomputes the shared fragments and discards the Sundress/Off
    ''' Shoulder prefixes added here.
    ''' </summary>
    Friend Sub BLBGetNecklineBackDrawing()

        iLength = modBLBDrawingsBack.BLBGetDrawingLength()

        ' Computed before the raglan check so that BNeckline has already been rewritten (e.g.
        ' front neckline 33 forces back 17) when BLBGetRaglanBackDrawing reads it.
        BLBGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)


        'COLLARS
        If (modStructures.udtStyle.SleeveStyle = 21) Then
            BLBGetRaglanBackDrawing()
        End If

        ' Collar styles 0 and 38 take the no-collar path; every other collar style goes to
        ' BLBGetCollarBackDrawing.
        Select Case udtStyle.CollarStyle
            Case 0, 38
                Select Case udtStyleText.UStyle
                    ' These prefixes change only the fields used before the extension call
                    ' recomputes them. For example, a zipped Sundress has sClosure "Zip", which
                    ' becomes "SundressZip"; with sNeck "Straight" it places
                    ' "SundressZipStraight". An unzipped Off Shoulder with back neckline 3 places
                    ' "OffShoulderBackVNeck".
                    Case "Sundress", "Off Shoulder"
                        If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"
                        If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
                        If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt
                        If udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
                        If udtStyleText.UStyle = "Off Shoulder" Then sOpenExt = "OffShoulder" & sOpenExt
                        SymbolName = sClosure & sNeck
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyleText.BodiceStyle
                            ' Spaghetti strap styles place a back symbol only when zipped; other
                            ' closures draw nothing here.
                            Case "Spaghetti Strap"
                                If (modStructures.udtStyle.UClosure = 4) Then 'Zipper
                                    SymbolName = "ZipSpaghettiBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' A zipped spaghetti Sports Top gets its extension here,
                                    ' because the Sports Top check near the end returns before the
                                    ' general extension call.
                                    If udtStyleText.UStyle = "Sports Top" Then BLBGetNecklineExtensionBackDrawing()
                                End If
                            ' Bandeau likewise draws only for zipper closure code 4.
                            Case "Bandeau"
                                Select Case modStructures.udtStyle.UClosure
                                    Case 4
                                        SymbolName = "ZipBandeau"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                ' For a collarless style both branches place sClosure plus sNeck;
                                ' the prefix ("Zip" only for closure 4, "Back" otherwise) is what
                                ' tells the names apart.
                                If modStructures.udtStyle.UClosure = 0 Then 'don't show zipper on drawing
                                    If modStructures.udtStyle.CollarStyle = 0 Or modStructures.udtStyle.CollarStyle = 38 Then 'none
                                        SymbolName = sClosure & sNeck
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = sClosure & sCollar
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = sClosure & sNeck 'Zipper
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

                ' Box pleat extras for collarless styles: Yoked gets none, cropped and box styles
                ' get the waist-length pleat, and other styles add a centre-front pleat only when
                ' the front neckline is 28.
                If modStructures.udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            SymbolName = ""
                        Case "Crop Top", "Cropped", "Box"
                            SymbolName = "JewelBoxPleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyle.FNeckline
                                Case 28
                                    SymbolName = "CfPleatForJeweled"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

            Case Else
                BLBGetCollarBackDrawing()

        End Select

        'BACK
        If (udtStyleText.UStyle = "Bodysuit") Then
            ' A bodysuit shows the sOpenExt opening only for closure 0; any other closure draws
            ' nothing in this block.
            Select Case modStructures.udtStyle.UClosure
                Case 0
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
            End Select
        Else
            ' A leotard shows its opening and the back crotch piece only when ULength is 0.
            If (udtStyleText.UStyle = "Leotard") Then
                If (modStructures.udtStyle.ULength = 0) Then
                    SymbolName = sOpenExt 'pull in body
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "LeotardBackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Else
                ' Other garments pull the opening line into the body when there is a kick pleat,
                ' empire darts (BDarts 4), CbBackStyle 2 or a box pleat.
                If (modStructures.udtStyle.BKickPleat = True) Or modStructures.udtStyle.BDarts = 4 Or modStructures.udtStyle.CbBackStyle = 2 Or modStructures.udtStyle.CbBoxPleat Then
                    SymbolName = sOpenExt 'pull in body
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            End If

        End If

        'SHOULDER PLACKETS
        If modStructures.udtStyle.ShoulderPlacket = True Then
            ' Shoulder plackets always place two symbols: one matched to the armhole type and one
            ' matched to the back neckline, with SpClassic and SpJewel as the defaults.
            Select Case modStructures.udtStyle.ArmholeType
                Case 4
                    SymbolName = "SpSleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2, 3, 5
                    SymbolName = "SpCasual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpClassic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            Select Case modStructures.udtStyle.BNeckline
                Case 2, 3, 5
                    SymbolName = "SpVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "SpSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

        ' Sports Top returns before the extension so that the zipped spaghetti case does not draw
        ' it twice; other Sports Tops get no extension from this routine.
        Select Case udtStyleText.UStyle
            Case "Sports Top"
                Exit Sub
            Case Else
        End Select

        ' Recomputes the shared fragments, so the Sundress and Off Shoulder prefixes added above
        ' do not reach the empire and length symbols.
        BLBGetNecklineExtensionBackDrawing()

    End Sub
    ''' <summary>
    ''' Draws the back of a collared style and is reached only from the main routine's collar
    ''' branch. It recomputes the fragments first, so it does not depend on what the caller left in
    ''' them.
    ''' </summary>
    Private Sub BLBGetCollarBackDrawing()

        'Collar details
        BLBGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Back necklines 7 and 14 always use the "Back" prefix, even when zipped. For example, a
        ' zipped stand collar gives "BackBStand" there and "ZipBStand" for other necklines.
        Select Case modStructures.udtStyle.BNeckline
            Case 7, 14
                SymbolName = "Back" & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                SymbolName = sClosure & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Hood styles 16, 17 and 41 also place the BJewel neck alongside the hood symbol.
        Select Case udtStyle.CollarStyle
            Case 16, 17, 41
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
        End Select

        If modStructures.udtStyle.CbBoxPleat Then

            ' Pleat length follows iLength: 3 is long, 2 is knee and 1 is short; any other value
            ' places no pleat.
            Select Case iLength
                Case 3
                    SymbolName = "JewelBoxPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "JewelBoxPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    SymbolName = "JewelBoxPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Front neckline 28 gets the centre-front pleat; any other front neckline places
            ' "FOpen" followed by its display text, so that text becomes part of the symbol name.
            Select Case udtStyle.FNeckline
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If


    End Sub

    ''' <summary>
    ''' Fills the four ByRef fragments; callers pass the module fields of the same names, so this
    ''' resets module state. It also writes udtStyle.BNeckline, and every later read of BNeckline
    ''' sees that change.
    ''' </summary>
    Friend Sub BLBGetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)


        'this sub determines the closure style/neck variable to use to make 
        'a polyline.  Ideally,  this will be used for "sleeveless lines"
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""


        ' The back neckline is overridden from the front neckline or style before any fragment is
        ' chosen. Front 4 forces back 4 (Boat), front 33 forces back 17 (Crew), and Sundress
        ' forces 16 (Straight). Sundress is applied last, so it wins over both.
        If modStructures.udtStyle.FNeckline = 4 Then
            modStructures.udtStyle.BNeckline = 4
        End If
        If modStructures.udtStyle.FNeckline = 33 Then
            modStructures.udtStyle.BNeckline = 17
        End If
        If udtStyleText.UStyle = "Sundress" Then modStructures.udtStyle.BNeckline = 16

        'add the closure type
        Select Case modStructures.udtStyle.UClosure
            ' Only closure code 4 yields "Zip"; every other code, including 0, yields "Back".
            Case 4 'zipper
                sClosure = "Zip"
            Case Else
                sClosure = "Back"
        End Select

        ' Listed codes map to fixed fragments; any other code, such as 2 or 6, uses the BNeckline
        ' display text directly.
        Select Case modStructures.udtStyle.BNeckline
            Case 1
                sNeck = "BJewel"
            Case 4
                sNeck = "Boat"
            Case 17
                sNeck = "Crew"
            Case 3
                sNeck = "VNeck"
            Case 5
                sNeck = "CurvedVee"
            Case 16
                sNeck = "Straight"
            Case 13
                sNeck = "Sabrina"
            Case 15
                sNeck = "RacingBack"
            Case Else
                sNeck = udtStyleText.BNeckline
        End Select

        ' Collar fragments are set only for real collars. Paths with no match leave sCollar and
        ' sOpenExt empty from the reset above, for example open collar 1 with a CollarStyleLine
        ' outside 1 to 3. Collar 40 sets sCollar but no sOpenExt.
        If modStructures.udtStyle.CollarStyle <> 0 And modStructures.udtStyle.CollarStyle <> 38 Then 'none,  jewel neck
            Select Case modStructures.udtStyle.CollarStyle
                Case 1 'open collar
                    Select Case modStructures.udtStyle.CollarStyleLine

                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select

                Case 2, 3, 7, 13, 14, 15, 18, 21, 25, 26, 27, 32, 36
                    sCollar = "BFlat" 'BFlatCollar
                    sOpenExt = "FOpenBFlat"

                Case 4, 5, 6, 10, 23, 37, 43
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"

                ' Henley collar 42 picks its back from the front neckline (3 is vee, 2 is scoop,
                ' anything else jewel). It clears sClosure so that sClosure plus sCollar is just
                ' the Henley name.
                Case 42
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3
                            sCollar = "BackHenleyVee"
                        Case 2
                            sCollar = "BackHenleyScoop"
                        Case Else
                            sCollar = "BackHenleyJewel"
                    End Select
                    sClosure = "" 'no need for closure thing
                    sOpenExt = ""

                Case 8, 11, 29, 45
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                ' Turtleneck clears sClosure so that sClosure plus sCollar is just "BTurtleNeck";
                ' sOpenExt stays empty.
                Case 9
                    sCollar = "BTurtleNeck" 'Back is the same as the front
                    sClosure = ""

                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 41
                    sCollar = "BSportHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 17
                    sCollar = "BLooseHood"
                    sOpenExt = "FOpenBLooseHood"
                Case 19, 20
                    sCollar = "BSailor"
                    sOpenExt = "FOpenBSailor"
                Case 40
                    sCollar = "BScoop"
                Case 12
                    ' Criss Cross styles draw ruffle collar 12 and flounce collar 22 as a plain
                    ' jewel back.
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BRuffle"
                            sOpenExt = "FOpenBRuffle"
                    End Select
                Case 22
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BFlounce"
                            sOpenExt = "FOpenBFlounce"
                    End Select
                Case 24
                    sCollar = "BScoop" 'Oct 13, 2010 added collar line number
                    sOpenExt = "FOpenBScoop"

                Case 30
                    sCollar = "BDarted"
                    sOpenExt = "FOpenBDarted"
                Case 39
                    sCollar = "BPleated"
                    sOpenExt = "FOpenBPleated"
                Case 35 'NO STYLE TO TEST WITH one could have a gathered collar w/no neck
                    sCollar = "BGathered" 'Oct 13, 2010
                    sOpenExt = "FOpenBGathered"
                Case 34
                    sCollar = "Boat" 'Nov 10, 2010
                    sOpenExt = "FOpenBoat"
                Case Else
                    sCollar = "BJewel"
                    sOpenExt = "FOpenBJewel"
            End Select
        End If

        ' Collarless styles take their opening from the back neckline; unlisted codes such as 4 or
        ' 6 build "FOpen" followed by the neckline display text.
        If modStructures.udtStyle.CollarStyle = 0 Or modStructures.udtStyle.CollarStyle = 38 Then
            Select Case modStructures.udtStyle.BNeckline
                Case 1 'Jewel
                    sOpenExt = "FOpenBJewel"
                Case 17 'Crew
                    sOpenExt = "FOpenCrew"
                Case 2 'Scoop
                    sOpenExt = "FOpenScoop"
                Case 3 'VNeck
                    sOpenExt = "FOpenVNeck"
                Case 5 'Curved Vee
                    sOpenExt = "FOpenCurvedVee"
                Case 16
                    sOpenExt = "FOpenStraight"
                Case 15 'Racing Back
                    sOpenExt = "FOpenRacingBack"
                Case Else
                    sOpenExt = "FOpen" & udtStyleText.BNeckline
            End Select
        End If

        ' Bodice style is applied last, so Halter, Bandeau and Spaghetti Strap override whatever
        ' opening the neckline or collar chose.
        Select Case udtStyleText.BodiceStyle

            Case "Halter"
                sOpenExt = "HalterFOpenBack"
                Exit Select
            Case "Bandeau"
                sOpenExt = "FOpenBandeau" 'sure why not
                Exit Select
            Case "Spaghetti Strap"
                sOpenExt = "SpaghettiFOpenBack"
            Case Else
                'Does not need addition
        End Select

    End Sub

    ''' <summary>
    ''' Draws the back empire waist line; it is called from the extension routine, which has just
    ''' recomputed the same fragments.
    ''' </summary>
    Friend Sub BLBGetEmpireExtensionBackDrawing()

        BLBGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        If udtStyleText.UStyle = "Bodysuit" Then

            ' Unzipped bodysuits draw the opening plus sClosure and "Empire" ("BackEmpire" unless
            ' the collar cleared the prefix); zipped ones get their empire line from the closure
            ' switch at the end.
            If modStructures.udtStyle.UClosure <> 4 Then 'not zipper on body

                SymbolName = sOpenExt
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End If

        ElseIf udtStyleText.UStyle = "Leotard" Then
            ' The outer test lets through leg style 5 or length 0, and the inner one keeps only
            ' lengths 0 and 3. So length 3 draws only with leg style 5, and leg style 5 at length
            ' 2 draws nothing.
            If (modStructures.udtStyle.LeotardLegStyle = 5) Or (modStructures.udtStyle.ULength = 0) Then
                Select Case modStructures.udtStyle.ULength
                    Case 0, 3 'sleeveless leotard show opening(leg holes actually)

                        If modStructures.udtStyle.UClosure <> 4 Then 'not zipper on body

                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = sClosure & "Empire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select
            End If
            'Leave this part alone.  Dress me is trying to work with the wrong
            'drawing.  Changing this will screw things up on dressme

        Else
            ' Other garments get the empire line only with BDarts 4 or CbBackStyle 2.
            If modStructures.udtStyle.BDarts = 4 Or modStructures.udtStyle.CbBackStyle = 2 Then 'Add Empire Darts 0 None 1 One piece with facing 2 With Elastic 3 Allround Elastic 4 Approx. Fit
                'Waist Line
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If
        ' Every zipped style places sClosure plus "Empire" ("ZipEmpire" unless the collar cleared
        ' the prefix) at any length, since all three length branches build the same name.
        Select Case modStructures.udtStyle.UClosure
            Case 4 'zip
                Select Case modStructures.udtStyle.ULength
                    Case 1, 2, 4
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'long
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select
    End Sub


    ''' <summary>
    ''' Draws the parts below the neckline: the empire line, the closure length piece, then an
    ''' opening piece. It refreshes iLength and the fragments first, so it works when called from
    ''' the main, halter or Sports Top paths, and it drops any prefixes the caller added.
    ''' </summary>
    Friend Sub BLBGetNecklineExtensionBackDrawing()

        iLength = modBLBDrawingsBack.BLBGetDrawingLength()
        BLBGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        BLBGetEmpireExtensionBackDrawing()

        ' Lengths 3 and 2 give sClosure plus "Long" or "Knee" (e.g. "ZipKnee"); any other length
        ' gives "Jumpsuit" for bodysuits and "Short" otherwise.
        Select Case iLength
            Case 3
                SymbolName = sClosure & "Long"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = sClosure & "Knee"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                If udtStyleText.UStyle = "Bodysuit" Then
                    SymbolName = sClosure & "Jumpsuit"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = sClosure & "Short"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

        End Select


        ' A kick pleat, CbBackStyle 2 or empire darts add an open piece that matches the length.
        ' Unlike the main routine's body-opening check, a box pleat alone does not trigger it.
        If modStructures.udtStyle.BKickPleat = True Or modStructures.udtStyle.CbBackStyle = 2 Or modStructures.udtStyle.BDarts = 4 Then
            Select Case iLength
                Case 2
                    SymbolName = "OpenKnee"
                Case 3
                    SymbolName = "OpenLong"
                Case Else
                    SymbolName = "OpenShort"

            End Select
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
    End Sub

    ''' <summary>
    ''' Draws the raglan neck piece. It reads BNeckline as already rewritten by
    ''' BLBGetBackNeckClosure in the main routine, so the call order matters.
    ''' </summary>
    Friend Sub BLBGetRaglanBackDrawing()

        ' Collarless styles choose by back neckline, with the V-neck split by closure (overlap
        ' closure 3 gives the Sng variant). Collared styles choose by collar code and fall back to
        ' RaglanBFlatCollar.
        If modStructures.udtStyle.CollarStyle = 0 Or modStructures.udtStyle.CollarStyle = 38 Then

            Select Case modStructures.udtStyle.BNeckline
                Case 17
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3
                    Select Case modStructures.udtStyle.UClosure
                        Case 3 'overlap
                            SymbolName = "SngRaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 2
                    SymbolName = "RaglanScoopNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 6
                    SymbolName = "RaglanSquareNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "RaglanBJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case modStructures.udtStyle.CollarStyle

                Case 42
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Ruffle collar 12 uses RaglanBRuffle only with front neckline 1; any other front
                ' neckline gives the ruffle collar piece.
                Case 12
                    Select Case modStructures.udtStyle.FNeckline
                        Case 1
                            SymbolName = "RaglanBRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else

                            SymbolName = "RaglanRuffleCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 29
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 24, 40
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 22
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4, 5, 6, 8, 10, 16, 17, 23, 31, 33, 37, 41, 43
                    SymbolName = "RaglanBackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 1 'open collar
                    Select Case modStructures.udtStyle.CollarStyleLine
                        Case 3
                            SymbolName = "RaglanBScalloped"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanBFlatCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 19, 20
                    SymbolName = "RaglanBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "RaglanBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)



            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the halter back: closure 4 selects Zip names and anything else selects Back names.
    ''' Front necklines 11, 12, 34 and 35 choose the collar variant, and 12, 34 and 35 also add the
    ''' collar seam. It ends with the extension routine, which fills the fragments itself.
    ''' </summary>
    Friend Sub BLBGetHalterNecklineBackDrawing()


        Select Case modStructures.udtStyle.UClosure
            Case 4


                Select Case modStructures.udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "ZipHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "ZipHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case modStructures.udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else

                End Select
            Case Else

                Select Case modStructures.udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "BackHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "BackHalter"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case modStructures.udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else

                End Select
        End Select

        BLBGetNecklineExtensionBackDrawing()


    End Sub


    ''' <summary>
    ''' Draws swimwear back necklines from fixed names rather than the shared fragments, so it does
    ''' not depend on BLBGetBackNeckClosure having run.
    ''' </summary>
    Friend Sub BLBGetSwimwearNecklineBackDrawing()

        Try

            ' Named codes get matching Back symbols, and all other codes draw BackJewel.
            Select Case modStructures.udtStyle.BNeckline

                Case 2
                    SymbolName = "BackScoop"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "BackVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "BackCurvedVee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "BackBoat"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "BackSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 15
                    SymbolName = "BackRacingBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    If modStructures.udtStyle.BNeckline <> 15 Then
                        SymbolName = "BackJewel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select

            ' Leg style 5 or Maillot at length 0 adds the front opening for the neckline, the
            ' BackEmpire line and, unless the leg style is 5, the crotch piece. Necklines outside
            ' the listed codes get no opening symbol, and length 3 draws nothing extra.
            If modStructures.udtStyle.LeotardLegStyle = 5 Or udtStyleText.UStyle = "Maillot" Then 'Legostyle 5 IS No leg openings
                Select Case modStructures.udtStyle.ULength
                    Case 0

                        Select Case modStructures.udtStyle.BNeckline

                            Case 1
                                SymbolName = "FOpenJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FOpenScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FOpenVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "FOpenCurvedVee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FOpenBoat" 'jumpsuit
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6
                                SymbolName = "FOpenSquare"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 15

                                SymbolName = "FOpenRacingBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select


                        SymbolName = "BackEmpire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        ' Reached here only when the leg style is not 5, which in this block means
                        ' a Maillot; leg style 5 skips the crotch.
                        If modStructures.udtStyle.LeotardLegStyle <> 5 Then 'no leg openings

                            SymbolName = "LeotardBackCrotch"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If


                    Case 3

                End Select
            End If

        Catch excError As Exception
            ' The exception is passed to GeneralError together with the current method's name.
            Dim stEXCstring As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(stEXCstring, excError)
        End Try
    End Sub

End Module
