Module modDrawingsNecklines

    ''' <summary>
    ''' Scratch name shared by every method here. Each branch assigns it just before placing, so a
    ''' branch that assigns nothing leaves the previous name in it; that is why some branches set it
    ''' to "" and test it before placing.
    ''' </summary>
    Dim SymbolName As String
    ''' <summary>
    ''' Length class returned by GetDrawingLength. The methods compare it with 3 and 2 and choose
    ''' the "Long" and "Knee" symbol variants from it, with other values falling to a short or
    ''' default branch.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' The fragment fields are filled through the ByRef arguments of GetNeckClosure. Callers pass
    ''' these same fields, so the module values change, and GetNecklineDrawing, GetCollarDrawing and
    ''' GetNecklineExtensionDrawing then prefix or replace sClosure in place until the next
    ''' GetNeckClosure call resets it.
    ''' </summary>
    Dim sClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    Dim sOpenExt As String = ""
    ''' <summary>
    ''' Anchor point passed unchanged to every PlaceDrawingSymbolBP call in the module.
    ''' </summary>
    Dim dpP0 As Point2d

    ''' <summary>
    ''' sets the closure, neckline, collar and front opening names used to build the symbol names
    ''' </summary>
    Friend Sub GetNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)

        'reset necklines
        sClosure = ""
        ' The reset matters because each later stage assigns a fragment only on some branches.
        ' Codes that no branch handles, such as closure 13, end with an empty fragment rather than
        ' the value left by the previous call.
        sNeck = ""
        sCollar = ""
        sOpenExt = ""
        ' Used only as the Case value that tests udtStyle.CollarBand in the closing-panel stage
        ' below.
        Dim launch As Boolean = True

        '***-----------------------------------------------------------------------------------------***
        'set closure definitions
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.UClosure
            ' The stages below run in order, and each can overwrite what an earlier one wrote:
            ' closure, neckline, collar, front opening by neckline, closing panel by collar,
            ' special combinations, then the bandeau rule. Closure codes not listed here, such as
            ' 13, leave sClosure empty.
            Case 1:     sClosure = "Sng"
            Case 20:    sClosure = "Dbl"
            Case 2:     sClosure = "Zip"
            Case 7:     sClosure = "Back"
            Case 21:    sClosure = "Bp"
            Case 22:    sClosure = "Hid"
            Case 0, 3:  sClosure = "Back" 'catch-all
            Case 12:    sClosure = "Dia"
            Case 13:    sClosure = "Surplice"
            Case 14:    sClosure = ""

            Case 11: 'no closure
                sClosure = ""
        End Select

        '***-----------------------------------------------------------------------------------------***
        'set neckline definitions
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.FNeckline
            Case 19:    'Empire
                Select Case udtStyle.ULength
                    Case 2, 4
                        sNeck = "EmpireSurpliceNeck"
                    Case Else
                        sNeck = "SurpliceNeck"
                End Select
            Case 2:     'Jeweled Vee
                sNeck = "JeweledVee"
            Case 15:    'Crew
                sNeck = "Crew"
            Case 4:     'V Neck
                sNeck = "VNeck"
            Case 5:     'Curved Vee
                sNeck = "CurvedVee"
            Case 7: 'boatneck
                sNeck = "VeeBoat"
            Case 21:    'BuiltUp
                sNeck = "BuiltUp"
            Case 23:    'Pleated Cowl
                sNeck = "PleatedCowl"
            Case 29:    'Vee Front Back Cap
                sNeck = "VeeFront"

            ' These necklines have no fixed fragment. The display text in udtStyleText.FNeckline
            ' becomes sNeck, so every name built from sNeck for them contains that text verbatim.
            Case 8, 28: 'Sweetheart & Bardot
                sNeck = udtStyleText.FNeckline
            Case 9:     'Square
                sNeck = udtStyleText.FNeckline
            Case 27:    'Stepped
                sNeck = udtStyleText.FNeckline
            Case 16:    'Funnel
                sNeck = udtStyleText.FNeckline
            Case 18:    'Straight
                sNeck = udtStyleText.FNeckline
            Case 14:    'Sabrina
                sNeck = udtStyleText.FNeckline
            Case 13:    'HorseShoe
                sNeck = udtStyleText.FNeckline
            Case 17:    'Shelley
                sNeck = udtStyleText.FNeckline
            Case 24:    'Sally
                sNeck = udtStyleText.FNeckline

            ' Select Case takes the first Case that matches, so 15 is already caught by the Crew
            ' branch above and only 25 and 26 reach this one.
            Case 15, 25, 26: 'Jewels
                sNeck = "Jewel"
            ' Case Is = 100 behaves like Case 100. Neckline 100 leaves no neckline fragment; the
            ' front-open stage and GetRaglanDrawing handle the same code separately.
            Case Is = 100: 'no neck
                sNeck = ""
            ' Any neckline code not listed above uses its display text as the fragment, as the
            ' named text cases do.
            Case Else: sNeck = udtStyleText.FNeckline
        End Select
        '***-----------------------------------------------------------------------------------------***
        'set collar definitions
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.CollarStyle
            ' Collar codes 0 and 38 leave no collar fragment. GetNecklineDrawing treats these same
            ' two codes as the no-collar path and draws neckline symbols instead of calling
            ' GetCollarDrawing.
            Case 0
                sCollar = ""
            Case 38:        'Wide V Collar - no collar (associates with neckline 100)
                sCollar = ""
            Case 1:         'Dress Shirt, Dbl Hook, Poloshirt
                ' A CollarStyleLine outside 1 to 3 assigns nothing, so sCollar stays empty from
                ' the reset.
                Select Case udtStyle.CollarStyleLine
                    Case 1:     If udtStyle.CollarBand Then sCollar = "DressShirt" Else sCollar = "Convertible"
                    Case 2:     If udtStyle.CollarBand Then sCollar = "DressShirt" Else sCollar = "WingTip"
                    Case 3:     If udtStyle.CollarBand Then sCollar = "ScallopedBand" Else sCollar = "Scalloped"
                End Select
            Case 50:        'Cowl Collar
                sCollar = "CowlCollar"
            Case 42:        'Dress Shirt Collar
                sCollar = "DressShirt"
            Case 7:         'Hooded V Collar
                sCollar = "WingTip"
            Case 36:        'StandFall
                sCollar = "StandFall"
            Case 8:         'Knit BandRibbing
                sCollar = "KnitBand"
            Case 41:
                sCollar = "MockTurtleneck"
            Case 10:        'BowTie
                sCollar = "BowTie"
            Case 11:        'Tabbed Collar
                sCollar = "TabCollar"
                ' Clearing sClosure here does not always last. For necklines 10 to 12, the
                ' special-combination stage sets it again for closures 0, 1, 2 and 3.
                sClosure = ""
            Case 32:        'WrappedTie
                ' With a centre-front box pleat, sOpenExt is cleared here, but the two
                ' front-opening stages below run later and may assign it again. The closing-panel
                ' stage skips collar 32 only when the pleat is on.
                If udtStyle.CFBoxPleat Then
                    sCollar = "WrappedTieBoxPleat"
                    sOpenExt = ""
                Else
                    sCollar = "WrappedTie"
                End If
            Case 14:        'PeterPan
                sCollar = "PeterPan"
            Case 49:        'Square
                sCollar = "SquareCollar"
            Case 16:        'FittedHood
                sCollar = "FittedHood"
            Case 17:        'LooseHood
                sCollar = "LooseHood"
            Case 39:        'Sport Hood
                sCollar = "SportHood"
            Case 24:        'Scoop
                sCollar = "ScoopNeck"
            Case 25:        'Square
                sCollar = "SquareNeck"
            Case 34:        'BoatNeck
                sCollar = "BoatNeck"
            Case 18:        'VeeNeck
                sCollar = "VeeNeck"
            Case 20:
                sCollar = "InsetSailor"
            Case 31:
                sCollar = "InsetCowl"
            Case 23:
                sCollar = "VeeRibbing"
            Case 33:        'Triangle Drape
                sCollar = "TriangleDrape"
                ' Triangle drape clears both closure and opening. The closing-panel stage sets
                ' sOpenExt to "" again for collar 33, so the opening ends empty whatever the
                ' neckline stage chose.
                sClosure = ""
                sOpenExt = ""
            Case 40:        'Henley
                ' The Henley name follows the front neckline. Neckline 2, and any neckline not
                ' listed, leaves sCollar empty. The closure is cleared for every Henley.
                Select Case udtStyle.FNeckline
                    Case 1, 15:  sCollar = "HenleyJewel"
                    Case 3:     sCollar = "HenleyScoop"
                    Case 4:     sCollar = "HenleyVNeck"
                    Case 5:     sCollar = "HenleyCurvedVee"
                    Case 2: 'no collar
                End Select
                sClosure = ""
            Case 29:        'Ribbing
                ' Only a scoop neckline (3) gets its own ribbing name; every other neckline shares
                ' the plain one.
                Select Case udtStyle.FNeckline
                    Case 3:     sCollar = "RibbingScoop"
                    Case Else:  sCollar = "Ribbing"
                End Select
            Case 19:        'Sailor
                sCollar = "Sailor"
            Case 27:        'Shawl
                ' A ShawlType outside 1 to 4 leaves sCollar empty. So does ShawlType 3 with a
                ' NotchShape outside 1 to 3.
                Select Case udtStyle.ShawlType
                    Case 1:
                        sCollar = "Shawl"
                    Case 2:
                        sCollar = "WingShawl"
                    Case 3:
                        Select Case udtStyle.NotchShape
                            Case 1:     sCollar = "VNotchShawl"
                            Case 2:     sCollar = "SquareNotchShawl"
                            Case 3:     sCollar = "RoundNotchShawl"
                        End Select
                    Case 4:     sCollar = "ScallopedShawl"
                End Select
            Case Else
                ' Unlisted collar codes use the collar display text as the fragment.
                sCollar = udtStyleText.CollarStyle
        End Select

        '***-----------------------------------------------------------------------------------------***
        'set front open necklines (closure drawing)
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.FNeckline
            ' Code 15 is grouped with the jewel necklines here, unlike the neckline stage above,
            ' where it maps to "Crew".
            Case 1, 15, 25, 26:
                ' The condition parses as (CollarStyle = 32) = False, so it means "collar is not
                ' 32". A wrapped-tie collar keeps whatever sOpenExt it already has.
                If udtStyle.CollarStyle = 32 = False Then sOpenExt = "FOpenJewel"
            Case 2:     sOpenExt = "FOpenJeweledVee"
            Case 3:     sOpenExt = "FOpenScoop"
            Case 4:     sOpenExt = "FOpenVNeck"
            Case 5:     sOpenExt = "FOpenCurvedVee"
            Case 6:     sOpenExt = "FOpenBoat"
            Case 7:     sOpenExt = "FOpenVeeBoat"
            Case 8, 28: sOpenExt = "FOpenSweetheart" 'neckline 28 (Bardot)
            Case 9:     sOpenExt = "FOpenSquare"
            Case 27:    sOpenExt = "FOpenStepped"
            Case 16:    sOpenExt = "FOpenFunnel"
            Case 21:    sOpenExt = "FOpenBuiltUp"
            Case 18:    sOpenExt = "FOpenStraight"
            Case 14:    sOpenExt = "FOpenSabrina"
            Case 13:    sOpenExt = "FOpenHorseshoe"
            Case 17:    sOpenExt = "FOpenShelley"
            Case 24:    sOpenExt = "FOpenSally"
            ' Neckline 100 gets an opening only for collars 26 and 28. Other collars leave
            ' sOpenExt as it was before this stage.
            Case Is = 100:
                Select Case udtStyle.CollarStyle
                    Case 26: sOpenExt = "FOpenLapel"
                    Case 28: sOpenExt = "FOpenRevere"
                End Select
            ' These necklines assign nothing here. Necklines 10, 11 and 12 get their opening in
            ' the special-combination stage; the others keep the current value or take the
            ' closing-panel value.
            Case 10
            Case 11
            Case 12
            Case 19
            Case 20
            Case 22
            Case 23
        End Select

        '***-----------------------------------------------------------------------------------------***
        'set front closing panel (opening)
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.CollarStyle
            ' This stage runs after the neckline stage, so for the listed collars it replaces the
            ' opening chosen from the neckline. For example, neckline 3 gives "FOpenScoop" above,
            ' and collar 14 then turns it into "FOpenPeterPan". Unlisted collars keep the
            ' neckline's value.
            Case 1, 2, 36:
                Select Case udtStyle.CollarBand
                    ' Case launch compares CollarBand with True. This branch is taken when the
                    ' collar has a band, and Case Else when it has none.
                    Case launch
                        sOpenExt = "FOpenDressShirt"
                    Case Else
                        Select Case udtStyle.FNeckline
                            Case 2:     sOpenExt = "FOpenJeweledVee"
                            Case 4, 5:  sOpenExt = "FOpenConvertibleVNeck"
                            Case Else:  sOpenExt = "FOpenConvertible"
                        End Select
                End Select
            Case 42: sOpenExt = "FOpenDressShirt"
            Case 4, 5, 6, 37, 41:
                Select Case udtStyle.FNeckline
                    Case 2:     sOpenExt = "FOpenJeweledVee"
                    Case 4, 5:  sOpenExt = "FOpenMandarinVNeck"
                    Case Else:  sOpenExt = "FOpenBand"
                End Select
            Case 10: sOpenExt = "FOpenBowTie"
            ' With a box pleat nothing is assigned, so the value from the neckline stage stays.
            Case 32: If Not udtStyle.CFBoxPleat Then sOpenExt = "FOpenWrappedTie"
            Case 7, 8, 30, 35, 43:
                Select Case udtStyle.FNeckline
                    Case 2:     sOpenExt = "FOpenJeweledVee"
                    Case Else:  sOpenExt = "FOpenDarted"
                End Select
            Case 12
                Select Case udtStyle.FNeckline
                    Case 2:     sOpenExt = "FOpenJeweledVee"
                    Case 3:     sOpenExt = "FOpenRuffleScoop"
                    Case Else:  sOpenExt = "FOpenRuffle"
                End Select
            Case 22
                Select Case udtStyle.FNeckline
                    Case 2:     sOpenExt = "FOpenJeweledVee"
                    Case 4, 5:  sOpenExt = "FOpenFlounceVNeck"
                    Case 3:     sOpenExt = "FOpenRuffleScoop"
                    Case Else:  sOpenExt = "FOpenRuffle"
                End Select
            Case 13:    sOpenExt = "FOpenFlat"
            Case 14:    sOpenExt = "FOpenPeterPan"
            Case 49:    sOpenExt = "FOpenSquareCollar"
            Case 16, 39:     sOpenExt = "FOpenFittedHood"
            Case 17:    sOpenExt = "FOpenLooseHood"
            Case 29
                Select Case udtStyle.FNeckline
                    Case 3:     sOpenExt = "FOpenRibbingScoop"
                    Case 4, 5:  sOpenExt = "FOpenRibbingVNeck"
                    Case Else:  sOpenExt = "FOpenRibbing"
                End Select
            Case 18:    sOpenExt = "FOpenVNeck"
            ' Clears the opening whatever the neckline stage set, matching the clearing done for
            ' collar 33 in the collar stage.
            Case 33:    sOpenExt = ""
            Case 19:    sOpenExt = "FOpenSailor"
            Case 20:    sOpenExt = "FOpenSailorInset"
            Case 21:    sOpenExt = "FOpenItalian"
            Case 24:    sOpenExt = "FOpenScoop"
            Case 25:    sOpenExt = "FOpenSquareNeck"
            Case 34:    sOpenExt = "FOpenBoatNeck"
        End Select

        '***-----------------------------------------------------------------------------------------***
        'set special case for combinations
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.FNeckline
            ' Runs after the collar-driven stages and overrides their results. For necklines 10 to
            ' 12, sNeck becomes the display text. With closure 0 or 3, the closure becomes "Back"
            ' and the opening becomes "FOpen" followed by that text. Closure 7 keeps "Back" from
            ' the closure stage but also gets this opening; other closures change neither.
            Case 10, 11, 12
                sNeck = udtStyleText.FNeckline
                Select Case udtStyle.UClosure
                    Case 0, 3
                        sClosure = "Back"
                        sOpenExt = "FOpen" & sNeck
                    Case 1:     sClosure = "Sng"
                    Case 2:     sClosure = "Zip"
                    Case 7:     sOpenExt = "FOpen" & sNeck
                End Select
            Case 2
                ' Both tests parse as (CollarStyle = n) = False, so the suffix is added for every
                ' collar except 32 and 10. For example, collar 14 gives "PeterPanJeweledVee", and
                ' no collar (code 0) gives just "JeweledVee".
                If udtStyle.CollarStyle = 32 = False And udtStyle.CollarStyle = 10 = False Then
                    sCollar = sCollar & "JeweledVee"
                End If
            Case 4, 5
                Select Case udtStyle.CollarStyle
                    ' For these collars the V-neck name is formed by suffix; for example, collar 7
                    ' gives "WingTipVNeck". Collar 2 gets the suffix on its display text, since
                    ' the collar stage has no fixed name for 2. Other collars, such as 14, keep
                    ' their plain name.
                    Case 1, 2, 4, 6, 7, 22, 29, 36
                        sCollar = sCollar & "VNeck"
                End Select
        End Select

        ' This test comes after every other stage, so a bandeau bodice always ends with this
        ' opening name, whatever the neckline or collar.
        If udtStyleText.BodiceStyle = "Bandeau" Then sOpenExt = "FOpenBandeau"

    End Sub

    '''<summary>
    '''places the neckline drawing symbols, the back closing symbols and, where
    '''required, the collar and neckline extension drawings
    '''</summary>
    Friend Sub GetNecklineDrawing()

        ' Exceptions from the steps below that are not handled inside the called methods are
        ' reported through GeneralError. Symbols placed before the failure stay placed.
        Try

            ' The length read here chooses the box-pleat symbol below; GetNecklineExtensionDrawing
            ' reads it again itself. The fragments are then refilled and, for sleeve style 32, the
            ' raglan neck symbol is placed before any other neckline symbol.
            iLength = GetDrawingLength()
            '***-----------------------------------------------------------------------------------------***
            'ensure closure and neck variables are not empty
            '***-----------------------------------------------------------------------------------------***
            GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
            '***-----------------------------------------------------------------------------------------***
            'raglan drawing
            '***-----------------------------------------------------------------------------------------***
            If udtStyle.SleeveStyle = 32 Then GetRaglanDrawing()
            '***-----------------------------------------------------------------------------------------***
            'add back symbol only for the conventional back opening without a collar
            '***-----------------------------------------------------------------------------------------***
            If udtStyle.UClosure = 7 Then
                ' The back closing symbol is added only for closure 7 with no collar (0 or 38) and
                ' a bodice that is not spaghetti strap. The name is the closure fragment plus the
                ' neckline fragment; for example, closure 7 ("Back") with neckline 4 ("VNeck")
                ' gives "BackVNeck".
                If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                    If udtStyleText.BodiceStyle <> "Spaghetti Strap" Then
                        SymbolName = sClosure & sNeck
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
            End If
            '***-----------------------------------------------------------------------------------------***
            'place neckline symbols when there is no collar, otherwise the collar drawing
            '***-----------------------------------------------------------------------------------------***
            Select Case udtStyle.CollarStyle
                ' The no-collar path picks its names by style first, then by bodice; any other
                ' collar code goes to GetCollarDrawing.
                Case 0, 38
                    Select Case udtStyleText.UStyle
                        Case "Sundress", "Off Shoulder"
                            ' Assigning udtStyle.FNeckline changes the shared style for everything
                            ' that reads it later in this run, including
                            ' GetNecklineExtensionDrawing, which refills the fragments. sNeck was
                            ' computed before this line, so the name built just below still uses
                            ' the earlier neckline fragment.
                            If udtStyleText.UStyle = "Sundress" And udtStyle.FNeckline <> 4 And udtStyle.FNeckline <> 18 Then udtStyle.FNeckline = 4
                            'the following are placement keys for off shoulder/sundress parts
                            If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
                            ' The prefix goes in front of the closure fragment; for example, an
                            ' off-shoulder style with closure 1 and neckline 4 gives
                            ' "OffShoulderSngVNeck". The prefixed sClosure stays in the field
                            ' until the next GetNeckClosure call.
                            If udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
                            SymbolName = sClosure & sNeck
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyleText.BodiceStyle
                                Case "Spaghetti Strap"
                                    ' For example, closure 2 with neckline 15 gives
                                    ' "SpaghettiZipCrew".
                                    sClosure = "Spaghetti" & sClosure
                                    SymbolName = sClosure & sNeck
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case "Bandeau"
                                    ' Bandeau names are fixed and ignore the neckline fragment.
                                    ' Closure 7 also places the bandeau front opening, and every
                                    ' unlisted closure uses the back version.
                                    Select Case udtStyle.UClosure
                                        Case 1
                                            SymbolName = "SngBandeau"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "ZipBandeau"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 7
                                            SymbolName = "BackBandeau"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FOpenBandeau"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackBandeau"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' Plain no-collar case: closure plus neckline. For example,
                                    ' closure 20 with neckline 5 gives "DblCurvedVee".
                                    SymbolName = sClosure & sNeck
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    'add additional neck symbol if available
                                    Select Case udtStyle.FNeckline
                                        ' A second symbol joins the front neckline to certain back
                                        ' necklines. This first group of front necklines uses
                                        ' "JewelForJewel" when the back neckline is 1, 8, 14 or
                                        ' 15.
                                        Case 1, 2, 10, 11, 12, 25, 26, 27, 28
                                            Select Case udtStyle.BNeckline
                                                Case 1, 8, 14, 15
                                                    SymbolName = "JewelForJewel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 3, 4, 5, 8, 9, 13
                                            If udtStyle.BNeckline = 1 Then
                                                ' Placed only with back neckline 1. The name carries
                                                ' the neckline fragment; for example, front neckline
                                                ' 4 gives "JewelForVNeck".
                                                SymbolName = "JewelFor" & sNeck
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                    End Select

                                    ' Box-pleat symbols are chosen by style. Yoked styles place
                                    ' none, and cropped and box styles place the waist version.
                                    ' All other styles follow iLength: 3, 2 and 1 give long, knee
                                    ' and short, and any other value places nothing.
                                    If udtStyle.CFBoxPleat Then
                                        Select Case udtStyleText.UStyle
                                            Case "Yoked"
                                                SymbolName = ""
                                            Case "Crop Top", "Cropped", "Box"
                                                SymbolName = "JewelBoxPleatWaist"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "JewelBoxPleatLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 2
                                                        SymbolName = "JewelBoxPleatKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 1
                                                        SymbolName = "JewelBoxPleatShort"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                                ' Jeweled-vee necklines also get the pleat join.
                                                ' GetCollarDrawing places the same symbol when a
                                                ' collar is present.
                                                Select Case udtStyle.FNeckline
                                                    Case 2
                                                        SymbolName = "CfPleatForJeweled"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                End Select
                                        End Select
                                    End If

                            End Select
                    End Select
                Case Else
                    ' Collar path. GetCollarDrawing refills the fragments itself, so any prefix
                    ' added to sClosure above does not reach it.
                    GetCollarDrawing()
            End Select

            ' Bodysuits place the front opening only for closures 0 and 3. Other styles place it
            ' for necklines 10, 11, 12 and 21 only with closures 0 and 3. For any other neckline,
            ' they place it when the closure is 7, FDarts is 12, or a box pleat is on.
            If udtStyleText.UStyle = "Bodysuit" Then
                Select Case udtStyle.UClosure
                    Case 0, 3
                        SymbolName = sOpenExt
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case udtStyle.FNeckline
                    Case 10, 11, 12, 21
                        Select Case udtStyle.UClosure
                            Case 0, 3
                                SymbolName = sOpenExt
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyle.UClosure = 7 Or udtStyle.FDarts = 12 Or udtStyle.CFBoxPleat Then
                            'accommodate opening for closure detail on
                            'non-jewel front neckline garments
                            If udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                                ' For example, with sOpenExt "FOpenVNeck" this places
                                ' "SpaghettiFOpenVNeck".
                                SymbolName = "Spaghetti" & sOpenExt
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = sOpenExt
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                End Select
            End If

            'add symbols specific to bodysuits, then the neckline extension
            Select Case udtStyleText.UStyle
                ' Closures 0, 3 and 14 get the crotch symbol here. Neckline 30 adds its own
                ' symbols below, independent of this closure test.
                Case "Bodysuit"
                    Select Case udtStyle.UClosure
                        Case 0, 3, 14
                            SymbolName = "PantCrotch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    'adds pant appendage for neck 30
                    If udtStyle.FNeckline = 30 Then
                        ' For neckline 30, length 1 adds the crotch symbol, and lengths 2 and 4
                        ' add the back empire line as well. Other lengths add nothing.
                        Select Case udtStyle.ULength
                            Case 1
                                SymbolName = "PantCrotch"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2, 4
                                SymbolName = "BackEmpire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PantCrotch"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    'add front neckline
                    GetNecklineExtensionDrawing()
                ' Sports tops get no neckline extension. Other non-bodysuit styles get one unless
                ' the closure is 11 or 12.
                Case "Sports Top"
                Case Else
                    Select Case udtStyle.UClosure
                        Case 11, 12
                        Case Else
                            GetNecklineExtensionDrawing()
                    End Select
            End Select

        Catch ex As Exception
            ' GeneralError receives this method's name through reflection, so the report names the
            ' method where the exception was caught.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    '''<summary>
    '''places the drawing of the collar neckline and closing symbols
    '''</summary>
    Friend Sub GetCollarDrawing()

        ' This call sits outside the Try, so an exception while refilling the fragments goes to
        ' the caller's handler rather than this one. The refill also discards any prefix
        ' GetNecklineDrawing added to sClosure.
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        Try

            Select Case udtStyle.FNeckline
                Case 2
                    Select Case udtStyle.CollarStyle
                        Case 10, 32 'WrappedTie & BowTie
                            ' Wrapped tie and bow tie keep the closure prefix; for example,
                            ' closure 1 with collar 10 gives "SngBowTie". These two collars did
                            ' not get the "JeweledVee" suffix in GetNeckClosure.
                            SymbolName = sClosure & sCollar
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' For other collars, sCollar already carries the "JeweledVee" suffix,
                            ' so the collar is placed without a closure prefix and a separate
                            ' closure panel follows. For example, collar 14 with closure 2 places
                            ' "PeterPanJeweledVee" and then "ZipForJeweled". The suffix on
                            ' sClosure lasts until the next refill.
                            SymbolName = sCollar
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'for full front opened with closed back jeweled vee necklines, place a closure panel (jewel)
                            sClosure = sClosure & "ForJeweled"
                            SymbolName = sClosure
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 10, 11, 12
                    ' Necklines 10 to 12 use the "Back" prefix here whatever the closure.
                    SymbolName = "Back" & sCollar
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' Default case: closure plus collar. For example, closure 2 with collar 19
                    ' gives "ZipSailor".
                    SymbolName = sClosure & sCollar
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            Select Case udtStyle.FNeckline
                Case 10, 11, 12
                    'place symbols for neckline with neck style
                    SymbolName = sClosure & "For" & sNeck
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'add a triangular extension for the collar group
                    Select Case udtStyle.CollarStyle
                        ' The triangle extension differs by collar group. Closures 1 and 2 use the
                        ' plain extension, closures 0, 3 and 7 use the front-open one, and other
                        ' closures get none.
                        Case 4, 5, 6, 37, 41 'mandarin (gets band)
                            Select Case udtStyle.UClosure
                                Case 1, 2
                                    SymbolName = "TriangleExtForBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0, 3, 7
                                    SymbolName = "FOpenTriangleExtForBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 16, 17, 39
                            Select Case udtStyle.UClosure
                                ' Setting SymbolName to "" for other closures keeps the test below
                                ' from placing the name left by the previous placement.
                                Case 1, 2: SymbolName = "TriangleExtForHood"
                                Case 0, 3, 7: SymbolName = "FOpenTriangleExtForHood"
                                Case Else: SymbolName = ""
                            End Select
                            If SymbolName <> "" Then PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1, 2, 42
                            Select Case udtStyle.UClosure
                                Case 1, 2: SymbolName = "TriangleExtForShirt"
                                Case 0, 3, 7: SymbolName = "FOpenTriangleExtForShirt"
                                Case Else: SymbolName = ""
                            End Select
                            If SymbolName <> "" Then PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 7, 8, 30, 35, 36, 43
                            Select Case udtStyle.UClosure
                                Case 1, 2: SymbolName = "TriangleExtForDarted"
                                Case 0, 3, 7: SymbolName = "FOpenTriangleExtForDarted"
                                Case Else: SymbolName = ""
                            End Select
                            If SymbolName <> "" Then PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The triangle-drape collar also gets the jewel join symbol, whatever the neckline.
            If udtStyle.CollarStyle = 33 Then
                SymbolName = "JewelForJewel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If

            'add CF neck opening where CFBoxPleat is active
            If udtStyle.CFBoxPleat Then
                ' With a box pleat, jeweled-vee necklines get the pleat join. Other necklines get
                ' "FOpen" plus the neckline display text unless the collar is 32; that test again
                ' parses as (CollarStyle = 32) = False.
                Select Case udtStyle.FNeckline
                    Case 2:
                        SymbolName = "CfPleatForJeweled"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyle.CollarStyle = 32 = False Then
                            SymbolName = "FOpen" & udtStyleText.FNeckline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    '''<summary>
    '''places the empire line drawings for the closure
    '''</summary>
    Friend Sub GetEmpireExtensionDrawing()

        ' Every name here is the closure fragment plus "Empire". There is no Try, so exceptions go
        ' to the caller. Closures with no fragment, such as 13, yield just "Empire".
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' FDarts 12 places the empire line for every closure, before any other test.
        If udtStyle.FDarts = 12 Then 'all-in-one - undarted
            SymbolName = sClosure & "Empire"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' LeotardLegStyle 5 takes precedence over the bodysuit test and places the line only
            ' for lengths 0 and 2.
            If udtStyle.LeotardLegStyle = 5 Then
                Select Case udtStyle.ULength
                    Case 0, 2
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ElseIf udtStyleText.UStyle = "Bodysuit" Then 'general check for all bodysuits
                ' Bodysuits place the line for every neckline except 19 and 20.
                If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 19 Then 'prevent empire on lapel and empire necklines
                    SymbolName = sClosure & "Empire"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Else 'styles with empire details with top closures
                ' Other styles decide by closure. Closures 0 and 3 place the line only with
                ' necklines 10 to 12 or 21; for example, closure 3 with neckline 11 gives
                ' "BackEmpire".
                Select Case udtStyle.UClosure
                    Case 1, 2, 7, 20 'sng, zip, back, dbl
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure 13 has no closure fragment, so lengths 2 and 4 place a bare
                    ' "Empire".
                    Case 13
                        Select Case udtStyle.ULength
                            Case 2, 4
                                SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 0, 3
                        Select Case udtStyle.FNeckline
                            Case 10, 11, 12, 21
                                SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Closures 4 to 6 place nothing, as do closures not listed here.
                    Case 4, 5, 6

                End Select
            End If
        End If

    End Sub

    '''<summary>
    '''places the neckline extension drawings for the garment length
    '''</summary>
    Friend Sub GetNecklineExtensionDrawing()

        ' Reads the length, refills the fragments, then places the empire line. The empire call
        ' refills the fragments once more, which is why the closure corrections below come after
        ' it and do not change the empire name.
        iLength = GetDrawingLength()
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        GetEmpireExtensionDrawing()

        'correct closure designations
        Select Case udtStyle.UClosure
            ' For example, closure 7 places "BackEmpire" above and, with iLength 3, "OpenLong"
            ' below.
            Case 7:             sClosure = "Open"
            Case 2:
                ' Garment type 4 uses the jacket-zip set; every other garment type uses the plain
                ' zip set.
                Select Case giGarmentType
                    Case 4
                        sClosure = "JacketZip"
                    Case Else
                        sClosure = "Zip"
                End Select
        End Select

        'make adjustment for bodysuits
        If udtStyleText.UStyle = "Bodysuit" And udtStyle.UClosure = 1 Then sClosure = ""

        ' A bodysuit with closure 1 drops the closure fragment, so its name is just the length
        ' word. iLength 3 gives long, 2 gives knee, and anything else gives short, or "Jumpsuit"
        ' for garment type 5. For example, closure 2 with garment type 4 and iLength 2 gives
        ' "JacketZipKnee".
        Select Case iLength
            Case 3:
                SymbolName = sClosure & "Long"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = sClosure & "Knee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                If giGarmentType = 5 Then
                    SymbolName = sClosure & "Jumpsuit"
                Else
                    SymbolName = sClosure & "Short"
                End If
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        '***-----------------------------------------------------------------------------------------***
        'place ends of the open closure for necklines 10 to 12
        '***-----------------------------------------------------------------------------------------***
        Select Case udtStyle.FNeckline
            ' For necklines 10 to 12 with closure 0 or 3 the fragment is "Back", so this adds the
            ' open end beside the back piece. With iLength 3 it places "BackLong" above and
            ' "OpenLong" here.
            Case 10, 11, 12
                Select Case udtStyle.UClosure
                    Case 0, 3
                        Select Case iLength
                            Case 3
                                SymbolName = "OpenLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OpenKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' places the neckline drawing for raglans
    ''' </summary>
    Friend Sub GetRaglanDrawing()

        ' Uses the style codes only, not the fragments. Every Select below ends in a Case Else, so
        ' SymbolName is always set and exactly one symbol is placed per call.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            ' No-collar path (0 or 38): the name follows the front neckline. For V and curved-vee
            ' necklines, closures 1 and 20 add the "Sng" and "Dbl" prefixes.
            Select Case udtStyle.FNeckline
                Case 29
                    SymbolName = "RaglanVeeFrontNeck"
                Case 4 'vee neck
                    Select Case udtStyle.UClosure
                        Case 1: SymbolName = "SngRaglanVNeck"
                        Case 20: SymbolName = "DblRaglanVNeck"
                        Case Else: SymbolName = "RaglanVNeck"
                    End Select
                Case 3 'Scoop
                    SymbolName = "RaglanScoopNeck"
                Case 5
                    Select Case udtStyle.UClosure
                        Case 1: SymbolName = "SngRaglanCurvedVeeNeck"
                        Case 20: SymbolName = "DblRaglanCurvedVeeNeck"
                        Case Else: SymbolName = "RaglanCurvedVeeNeck"
                    End Select
                Case 8: SymbolName = "RaglanSweetheartNeck"
                Case 9: SymbolName = "RaglanSquareNeck"
                Case Is = 100: SymbolName = "RaglanLapelNeck"
                Case 15: SymbolName = "RaglanCrewNeck"
                ' Unlisted necklines, including 1, fall back to the jewel-neck symbol.
                Case Else: SymbolName = "RaglanJewelNeck"
            End Select
            PlaceDrawingSymbolBP(SymbolName, dpP0)

        Else

            'symbol for the collar, with its neckline variation
            Select Case udtStyle.CollarStyle

                ' Collar path: the name follows the collar code. Several groups also vary by
                ' neckline, with 2 giving the jeweled-vee form and 4 or 5 the V-neck form.
                Case 4, 5, 37, 41 'mandarin
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanMandarinJeweledVee"
                        Case 4, 5: SymbolName = "RaglanMandarinVNeck"
                        Case Else: SymbolName = "RaglanMandarin"
                    End Select

                Case 6 'Nehru
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanMandarinJeweledVee"
                        Case 4, 5: SymbolName = "RaglanNehruVNeck"
                        Case Else: SymbolName = "RaglanMandarin"
                    End Select

                'Convertible collars
                Case 1, 8, 30, 35, 43
                    Select Case udtStyle.FNeckline
                        Case 4, 5
                            SymbolName = "RaglanConvertibleVNeck"
                        Case Else
                            Select Case udtStyle.CollarStyleLine
                                Case 3: SymbolName = "RaglanScallopedCollar"
                                Case Else: SymbolName = "RaglanConvertible"
                            End Select
                    End Select
                Case 2 'shirts
                    Select Case udtStyle.FNeckline
                        Case 4, 5:  SymbolName = "RaglanConvertibleVNeck"
                        Case Else:  SymbolName = "RaglanShirt"
                    End Select
                Case 50 'Cowl Collar
                    SymbolName = "RaglanCowlCollar"
                Case 3 'Crossover
                    SymbolName = "RaglanCrossover"
                ' Inset-vee and triangle-drape collars reuse the plain raglan V-neck symbol.
                Case 31, 33 'Inset Vee, Triangle Drape
                    SymbolName = "RaglanVNeck"
                Case 42 'Dress Shirt Collar
                    SymbolName = "RaglanDressShirt"
                Case 13, 14 'Flat or Peter Pan Collar
                    SymbolName = "RaglanFlat"
                Case 40 'Henley
                    Select Case udtStyle.FNeckline
                        Case 1: SymbolName = "RaglanHenleyJewel"
                        Case 3: SymbolName = "RaglanHenleyScoop"
                        Case 4, 5: SymbolName = "RaglanHenleyVNeck"
                        Case Else: SymbolName = "RaglanHenleyJewel"
                    End Select
                Case 21 'Italian Dress Collar
                    SymbolName = "RaglanItalianCollar"
                Case 29 'Ribbing
                    Select Case udtStyle.FNeckline
                        Case 3: SymbolName = "RaglanRibbing"
                        Case 4, 5: SymbolName = "RaglanVNeckCollar"
                        Case Else: SymbolName = "RaglanCrewNeck"
                    End Select
                Case 24
                    SymbolName = "RaglanRibbing"
                Case 12 'ruffle
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanMandarinJeweledVee"
                        Case 1: SymbolName = "RaglanJewelFlounce"
                        Case Else: SymbolName = "RaglanRuffleCollar"
                    End Select
                Case 22 'flounce
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanShirtJeweledVee"
                        Case 1: SymbolName = "RaglanJewelFlounce"
                        Case Else: SymbolName = "RaglanFlounce"
                    End Select
                Case 19, 20 'Sailor
                    SymbolName = "RaglanSailor"
                Case 49 'Square
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanSquareJeweledVee"
                        Case Else: SymbolName = "RaglanSquareCollar"
                    End Select
                Case 25 'Square
                    SymbolName = "RaglanSquareNeckCollar"
                Case 36 'StandFall
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanShirtJeweledVee"
                        Case 4, 5: SymbolName = "RaglanStandFallVNeck"
                        Case Else: SymbolName = "RaglanStandFall"
                    End Select
                Case 11 'Tabbed Collar
                    SymbolName = "RaglanTabCollar"
                Case 18 'Vee Neck
                    SymbolName = "RaglanVNeckCollar"
                Case 7 'WingTip
                    Select Case udtStyle.FNeckline
                        Case 2: SymbolName = "RaglanJeweledVee"
                        Case 4, 5: SymbolName = "RaglanWingTipVNeck"
                        Case Else: SymbolName = "RaglanWingTip"
                    End Select
                Case 32
                    SymbolName = "RaglanWrappedTieCollar"
                ' Unlisted collars fall back to the jewel-neck symbol.
                Case Else
                    SymbolName = "RaglanJewelNeck"
            End Select
            PlaceDrawingSymbolBP(SymbolName, dpP0)

        End If
    End Sub

    ''' <summary>
    ''' places the collar and arm drawings for crisscross garments
    ''' </summary>
    Friend Sub GetCrissCrossDrawing()

        ' Ruffle (12) and flounce (22) collars place a collar piece and a trim piece; every other
        ' collar places only the arm piece.
        Select Case udtStyle.CollarStyle
            Case 12
                ' WaistFit 3, or no front darts (FDarts 0), selects the unfitted pair; otherwise
                ' the fitted pair is used.
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "CrissCrossCollarUnfittedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossRuffleUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "CrissCrossCollarUnfittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CrissCrossRuffleUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossCollarFittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CrissCrossRuffleFitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case 22
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "CrissCrossCollarUnfittedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossFlounceUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "CrissCrossCollarUnfittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CrissCrossFlounceUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossCollarFittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CrissCrossFlounceFitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case Else
                SymbolName = "CrissCrossArmR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' places the waistband and wrap shape drawings for wrap skirts
    ''' </summary>
    Friend Sub GetSkirtWrapShapeDrawing()

        ' iLength picks the long and knee variants below. For the drop, diagonal, curved, petal
        ' and scalloped shapes, any value other than 3 counts as knee. For shapes 1 and 3, values
        ' other than 3 and 2 place no length symbol.
        iLength = GetDrawingLength()

        ' Garment type 8 with LWaist 2 adds a button waistband, in the hip version for jeans and
        ' hip-hugger styles.
        If giGarmentType = 8 Then
            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                Select Case udtStyle.LWaist
                    Case 2
                        SymbolName = "HipWrapButtonWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case udtStyle.LWaist
                    Case 2
                        SymbolName = "WrapButtonWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        ' Shape codes outside 1 to 6 place nothing here.
        Select Case udtStyle.SkirtWrapShape
            Case 1
                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                    If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    ' This parses as (ULength = 3) = False, so the short extension is placed for
                    ' every length except 3. It is independent of iLength, so ULength 2 with
                    ' iLength 3 places both "WrapExtShort" and "WrapExtLong".
                    If udtStyle.ULength = 3 = False Then
                        SymbolName = "WrapExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
                Select Case iLength
                    Case 3
                        SymbolName = "WrapExtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapExtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2
                ' ULength 3 uses the drop symbols; other lengths use the hip or plain ones, chosen
                ' by leg style.
                Select Case udtStyle.ULength
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "DiagonalDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DiagonalDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "DiagonalHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DiagonalHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3
                                    SymbolName = "DiagonalWrapLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DiagonalWrapKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            Case 3
                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                    If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    If udtStyle.ULength = 3 = False Then
                        SymbolName = "WrapExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
                Select Case iLength
                    Case 3
                        SymbolName = "RoundedLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RoundedKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4
                Select Case udtStyle.ULength
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "CurvedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CurvedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "CurvedHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CurvedHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3
                                    SymbolName = "CurvedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CurvedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            ' Petal shape: ULength 3 gives yoke petals. HemlineSweep 1 is straight and 2 is
            ' flared; any other sweep places nothing.
            Case 6
                If udtStyle.ULength = 3 Then
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        Case 2
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
                End If
            ' Scalloped shape follows the same pattern as the diagonal and curved shapes: drop for
            ' ULength 3, otherwise hip or plain by leg style.
            Case 5
                Select Case udtStyle.ULength
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "ScallopedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScallopedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScallopedHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScallopedHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScallopedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScallopedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' places the back neckline drawings for swimwear
    ''' </summary>
    Friend Sub GetSwimwearNecklineDrawing()

        Try

            ' Necklines not listed here place no back neckline symbol.
            Select Case udtStyle.FNeckline
                Case 1
                    SymbolName = "BackJewel"
                Case 2
                    SymbolName = "BackJeweledVee"
                Case 3
                    SymbolName = "BackScoop"
                Case 4
                    SymbolName = "BackVNeck"
                Case 5
                    SymbolName = "BackCurvedVee"
                Case 6
                    SymbolName = "BackBoat"
                Case 7
                    SymbolName = "BackVeeBoat"
                Case 8
                    SymbolName = "BackSweetheart"
                Case 9
                    SymbolName = "BackSquare"
                Case 18
                    SymbolName = "BackStraight"
                Case Else
                    ' Clearing SymbolName makes the test below skip placement instead of placing
                    ' the name left by an earlier call.
                    SymbolName = ""
            End Select
            If SymbolName <> "" Then PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' LeotardLegStyle 5 adds the back empire line. Length 0 first places the front opening
            ' for necklines 1 to 9 and 28, length 2 places only the empire line, and other lengths
            ' place nothing.
            If udtStyle.LeotardLegStyle = 5 Then
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.FNeckline
                            Case 1
                                SymbolName = "FOpenJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FOpenJeweledVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FOpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "FOpenCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6
                                SymbolName = "FOpenBoat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7
                                SymbolName = "FOpenVeeBoat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 8, 28
                                SymbolName = "FOpenSweetheart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 9
                                SymbolName = "FOpenSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "BackEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BackEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

        Catch ex As Exception
            ' The report carries this method's name through reflection; the back neckline symbol
            ' may already be placed when a later step fails.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
