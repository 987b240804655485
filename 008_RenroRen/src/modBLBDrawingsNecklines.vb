''' <summary>
''' Picks named drawing symbols for the neckline, collar, closure, front opening, raglan,
''' criss-cross, skirt wrap and swimwear parts of a garment, working from the style codes in
''' modStructures.udtStyle and their display text in udtStyleText. BLBGetNeckClosure turns those
''' codes into four name fragments (closure, neck, collar, opening), which it stores in module
''' fields. The drawing methods join the fragments into a symbol name such as SngVNeck and pass it,
''' with dpP0, to modFunctionCalls.PlaceDrawingSymbolBP. BLBGetNecklineDrawing is the main path: it
''' caches the length, fills the fragments, then calls the raglan, collar and extension methods in a
''' fixed order. The collar, empire and extension methods each call BLBGetNeckClosure again first,
''' so a prefix or suffix one method adds to sClosure does not reach the next. The Sundress branch
''' also writes FNeckline back into the shared style record, and every step after it sees that
''' change.
''' </summary>
Module modBLBDrawingsNecklines
    ''' <summary>
    ''' Scratch holder for the symbol name about to be placed. Every placement here assigns it just
    ''' before the call, so its value between calls means nothing.
    ''' </summary>
    Private SymbolName As String
    ''' <summary>
    ''' Insertion point passed to every PlaceDrawingSymbolBP call in this module. Nothing in the
    ''' module assigns it, so all symbols placed here share the one point.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Cached drawing length code from modBLBDrawingsBack.BLBGetDrawingLength, refreshed by each
    ''' method that branches on it. Branches treat 3 as long and 2 as knee; every other value falls
    ''' to the short or Else path.
    ''' </summary>
    Private iLength As Integer = 0
    ''' <summary>
    ''' sClosure, sNeck, sCollar and sOpenExt are filled by BLBGetNeckClosure through its ByRef
    ''' parameters. Callers may prefix or suffix sClosure, but the change lasts only until the next
    ''' BLBGetNeckClosure call resets all four fields.
    ''' </summary>
    Dim sClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    ''' <summary>
    ''' Holds a complete opening symbol name that starts with FOpen whenever it is non-empty. It is
    ''' placed as it stands or with a Spaghetti prefix, and is never joined to the other fragments.
    ''' </summary>
    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Fills the four fragments from the current style record and places no drawing. The parameter
    ''' names shadow the module fields, and every caller here passes those fields, so the fields are
    ''' what get written. The blocks run in a fixed order and later blocks overwrite earlier ones:
    ''' closure by UClosure, neck by FNeckline, collar by CollarStyle, opening by FNeckline, opening
    ''' overrides by CollarStyle, neckline-specific overrides, and last the Bandeau override.
    ''' Reordering the blocks changes which value wins.
    ''' </summary>
    Friend Sub BLBGetNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        ' neck and closure
        Dim blnConvert As Boolean = True
        ' The reset comes first, so any code not matched by a Select below leaves an empty
        ' fragment rather than a value left from an earlier call or a caller's prefix.
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""

        ' Maps the closure code to a name prefix. Codes 11 and 14, and any code not listed, give
        ' an empty prefix, so later names begin directly with the neck or collar part.
        Select Case modStructures.udtStyle.UClosure
            Case 1
                sClosure = "Sng"
            Case 2
                sClosure = "Dbl"
            Case 3
                sClosure = "Zip"
            Case 15
                sClosure = "Back"
            Case 8  'blouse back
                sClosure = "Bp"
            Case 7 'Pullover Hidden
                sClosure = "Hid"
            Case 0 'Open Front Robe
                sClosure = "Back"
            Case 12 ' diaper
                sClosure = "Dia"
            Case 13
                sClosure = "Surplice"
            Case 14
                sClosure = ""
            Case 11 'crossover
                sClosure = ""
        End Select

        ' Maps the neckline code to the neck fragment. It feeds names such as sClosure & sNeck and
        ' JewelFor & sNeck in BLBGetNecklineDrawing.
        Select Case modStructures.udtStyle.FNeckline
            Case 13 'surplice
                ' The surplice neck chooses by ULength: 2 or 3 gives the empire variant, and any
                ' other length gives the plain one.
                Select Case modStructures.udtStyle.ULength
                    Case 2, 3
                        sNeck = "EmpireSurpliceNeck"
                    Case Else
                        sNeck = "SurpliceNeck"
                End Select
            Case 28 'jeweled vee
                sNeck = "JeweledVee"
            Case 33 'crew neck
                sNeck = "Crew"
            Case 3 'v neck
                sNeck = "VNeck"
            Case 16 'curved vee
                sNeck = "CurvedVee"
            Case 17 'veeboat
                sNeck = "VeeBoat"
            Case 15 ' built up
                sNeck = "BuiltUp"
            Case 21 'pleated cowl
                sNeck = "PleatedCowl"
            Case 29 ' ribbing
                sNeck = "VeeFront"
            ' The range 24 To 25 matches both codes, so both use the Jewel neck fragment.
            Case 24 To 25 ' square neck and scoop neck
                sNeck = "Jewel"
            Case 11, 12 'shawl and lapel both use collar drawings
                ' With an empty neck, a later sClosure & sNeck name is just the closure prefix,
                ' for example Sng.
                sNeck = ""
            Case Else
                ' Any other neckline uses its display text as the fragment, so the symbol name
                ' depends on whatever text udtStyleText.FNeckline holds.
                sNeck = modStructures.udtStyleText.FNeckline
        End Select

        ' Maps the collar code to the collar fragment. The tab collar, triangle drape and Henley
        ' branches also clear sClosure, so their later names carry no closure prefix.
        Select Case modStructures.udtStyle.CollarStyle
            Case 0, 38 'none, none collar and front belt
                sCollar = ""
            Case 1 'convertible
                ' The convertible collar chooses by CollarStyleLine and then CollarBand. A banded
                ' straight or pointed line becomes DressShirt. A CollarStyleLine outside 1 to 3
                ' leaves sCollar empty from the reset.
                Select Case modStructures.udtStyle.CollarStyleLine
                    Case 1 'straight
                        If modStructures.udtStyle.CollarBand Then
                            sCollar = "DressShirt"
                        Else
                            sCollar = "Convertible"
                        End If
                    Case 2 'pointed
                        If modStructures.udtStyle.CollarBand Then
                            sCollar = "DressShirt"
                        Else
                            sCollar = "WingTip"
                        End If
                    Case 3 'scalloped
                        If modStructures.udtStyle.CollarBand Then
                            sCollar = "ScallopedBand"
                        Else
                            sCollar = "Scalloped"
                        End If
                End Select
            Case 40 'cowl collar
                sCollar = "CowlCollar"
            Case 3 'dress shirt collar 3/8"
                sCollar = "DressShirt"
            Case 7 ' wing tip collar 3/8"
                sCollar = "WingTip"
            Case 36 ' standfall
                sCollar = "StandFall"
            Case 8 'knitband 1/2"
                sCollar = "KnitBand"
            Case 43
                sCollar = "MockTurtleneck"
            Case 10 'bowtie
                sCollar = "BowTie"
            Case 11 'tab collar
                sCollar = "TabCollar"
                ' Clearing the closure here means BLBGetCollarDrawing places TabCollar alone
                ' instead of closure plus collar.
                sClosure = ""
            Case 32 'wrapped tie
                ' opens with preceding closure
                If modStructures.udtStyle.CFBoxPleat Then
                    sCollar = "WrappedTieBoxPleat"
                    sOpenExt = ""
                Else
                    sCollar = "WrappedTie" ''    closure called separately
                End If
            Case 14 'peterpan
                sCollar = "PeterPan"
            Case 15 'square collar
                sCollar = "SquareCollar"
            Case 16 ' fitted hood
                sCollar = "FittedHood"  ''not in drawing yet
            Case 17 ' loose hood
                sCollar = "LooseHood"  ''not in drawing yet
            Case 41 ' sport hood
                sCollar = "SportHood" ''not in drawing yet
            Case 24 ' scoop neck
                sCollar = "ScoopNeck"
            Case 25 ' square neck
                sCollar = "SquareNeck"
            Case 34
                sCollar = "BoatNeck"
            Case 18 ' Vneck
                sCollar = "VeeNeck"
            Case 20 ' Inset Sailor
                sCollar = "InsetSailor"
            Case 31
                sCollar = "InsetCowl"
            Case 45
                sCollar = "VeeRibbing"
            Case 33
                sCollar = "TriangleDrape"
                ' Triangle drape clears both the closure and the opening. The opening is cleared
                ' again in the override block, after the neckline block has run.
                sClosure = ""
                sOpenExt = ""
            Case 42
                ' The Henley collar chooses its variant by neckline. A neckline outside 1, 2, 3,
                ' 16 and 33 leaves sCollar empty. The closure prefix is cleared in every case.
                Select Case modStructures.udtStyle.FNeckline
                    Case 1, 33 'jewel/crew
                        sCollar = "HenleyJewel"
                    Case 2 'scoop
                        sCollar = "HenleyScoop"
                    Case 3 ' vneck
                        sCollar = "HenleyVNeck"
                    Case 16
                        sCollar = "HenleyCurvedVee"
                End Select
                sClosure = ""
            Case 29 'Ribbing
                ' Ribbing has a separate drawing only for the scoop neckline (2); every other
                ' neckline uses the plain Ribbing drawing.
                Select Case modStructures.udtStyle.FNeckline
                    Case 2 'scoop
                        sCollar = "RibbingScoop"
                    Case Else
                        sCollar = "Ribbing"
                End Select
            Case 19 'Sailor
                sCollar = "Sailor"
            Case 27 'shawl
                ' The shawl collar nests two levels: ShawlType, and for the notch type also
                ' NotchShape. An unmatched code at either level leaves sCollar empty.
                Select Case modStructures.udtStyle.ShawlType
                    Case 1 'round
                        sCollar = "Shawl"
                    Case 2 'wing
                        sCollar = "WingShawl"
                    Case 3 'notch
                        Select Case modStructures.udtStyle.NotchShape
                            Case 1 'v notch
                                sCollar = "VNotchShawl"
                            Case 2 'sq notch
                                sCollar = "SquareNotchShawl"
                            Case 3 'rd notch
                                sCollar = "RoundNotchShawl"
                        End Select
                    Case 4 'scallop
                        sCollar = "ScallopedShawl"
                End Select
            Case Else
                ' Any other collar uses its display text as the fragment.
                sCollar = modStructures.udtStyleText.CollarStyle
        End Select

        ' opens with preceding closure
        Select Case modStructures.udtStyle.FNeckline
            Case 1, 24, 25, 33 'jewel/ scoop, square, crew
                ' Jewel-type necklines skip FOpenJewel for the wrapped tie collar (32). That
                ' collar gets FOpenWrappedTie from the override block, or no opening when there is
                ' a box pleat.
                If modStructures.udtStyle.CollarStyle <> 32 Then sOpenExt = "FOpenJewel"
            Case 28 'jeweled vee
                sOpenExt = "FOpenJeweledVee"
            Case 2 'scoop
                sOpenExt = "FOpenScoop"
            Case 3 ' vneck
                sOpenExt = "FOpenVNeck"
            Case 16 'curvedVee
                sOpenExt = "FOpenCurvedVee"
            Case 4 'boat
                sOpenExt = "FOpenBoat"
            Case 17 'veeboat
                sOpenExt = "FOpenVeeBoat"
            Case 5, 27 'sweetheart
                sOpenExt = "FOpenSweetheart"
            Case 6 'square
                sOpenExt = "FOpenSquare"
            Case 26 'stepped square
                sOpenExt = "FOpenStepped"
            Case 7 'funnel
                sOpenExt = "FOpenFunnel"
            Case 15 ' built up
                sOpenExt = "FOpenBuiltUp"
            Case 22 'straight
                sOpenExt = "FOpenStraight"
            Case 23 'sabrina
                sOpenExt = "FOpenSabrina"
            Case 19 'horseshoe
                sOpenExt = "FOpenHorseshoe"
            Case 34 'shelley
                sOpenExt = "FOpenShelley"
            Case 35 'sally
                sOpenExt = "FOpenSally"
            Case 11 'lapel
                ' For the lapel neckline, only collars 26 and 28 set an opening here. With other
                ' collars it stays empty unless the collar override block below sets one.
                Select Case modStructures.udtStyle.CollarStyle
                    Case 26 'mannish
                        sOpenExt = "FOpenLapel"
                    Case 28 'revere
                        sOpenExt = "FOpenRevere"
                End Select
            Case 12 'shawl
                sOpenExt = "FOpenShawl"
        End Select

        ' OPENEXT modifiers
        Select Case modStructures.udtStyle.CollarStyle
            Case 1, 2, 36 'convertible
                ' This is a Select Case on the Boolean CollarBand. True takes the dress-shirt
                ' opening; False goes on to the neckline test.
                Select Case modStructures.udtStyle.CollarBand
                    Case True
                        sOpenExt = "FOpenDressShirt"
                    Case Else
                        Select Case modStructures.udtStyle.FNeckline
                            Case 28 'jeweled vee
                                sOpenExt = "FOpenJeweledVee"
                            Case 3, 16 ' vneck, curved vee
                                sOpenExt = "FOpenConvertibleVNeck"
                            Case Else
                                sOpenExt = "FOpenConvertible"
                        End Select
                End Select
            Case 3 'dress shirt
                sOpenExt = "FOpenDressShirt"
            Case 4, 5, 6, 37, 43 'mandarin, italian, nehru
                Select Case modStructures.udtStyle.FNeckline
                    Case 28 'jeweled vee
                        sOpenExt = "FOpenJeweledVee"
                    Case 3, 16 ' vneck, curved vee
                        sOpenExt = "FOpenMandarinVNeck"
                    Case Else
                        sOpenExt = "FOpenBand"
                End Select
            Case 10 'bowtie
                sOpenExt = "FOpenBowTie"
            Case 32 'wrapped tie
                'needed for underlining opening
                If Not (modStructures.udtStyle.CFBoxPleat) Then sOpenExt = "FOpenWrappedTie"
            Case 7, 8, 30, 35, 39
                Select Case modStructures.udtStyle.FNeckline
                    Case 28 'jeweled vee
                        sOpenExt = "FOpenJeweledVee"
                    Case Else
                        sOpenExt = "FOpenDarted"
                End Select
            Case 12 'ruffle
                Select Case modStructures.udtStyle.FNeckline
                    Case 28 'jeweled vee
                        sOpenExt = "FOpenJeweledVee"
                    Case 2 ' scoop
                        sOpenExt = "FOpenRuffleScoop"
                    Case Else
                        sOpenExt = "FOpenRuffle"
                End Select
            Case 22 'flounce
                Select Case modStructures.udtStyle.FNeckline
                    Case 28 'jeweled vee
                        sOpenExt = "FOpenJeweledVee"
                    Case 3, 16 ' vneck, curved vee
                        sOpenExt = "FOpenFlounceVNeck"
                    Case 2 ' scoop
                        sOpenExt = "FOpenRuffleScoop"
                    Case Else
                        sOpenExt = "FOpenRuffle"
                End Select
            Case 13
                sOpenExt = "FOpenFlat"
            Case 14 ' peterpan
                sOpenExt = "FOpenPeterPan"
            Case 15 'square
                sOpenExt = "FOpenSquareCollar"
            Case 16, 41 ' fitted hood
                sOpenExt = "FOpenFittedHood"
            Case 17 ' loose hood
                sOpenExt = "FOpenLooseHood"
            Case 29  'Ribbing (Open Scoop or Vee Front)
                Select Case modStructures.udtStyle.FNeckline
                    Case 3, 16 'VNeck or Curved Vee
                        sOpenExt = "FOpenRibbingVNeck"
                    Case 2 'Scoop
                        sOpenExt = "FOpenRibbingScoop"
                    Case Else
                        sOpenExt = "FOpenRibbing"
                End Select
            Case 18 'Vneck collar
                sOpenExt = "FOpenVNeck"
            Case 33
                ' Triangle drape (33) clears the opening again, undoing whatever the neckline
                ' block set.
                sOpenExt = ""
            Case 19 'Sailor
                sOpenExt = "FOpenSailor"
            Case 20 'Sailor Inset
                sOpenExt = "FOpenSailorInset"
            Case 21 'Italian not in open ext file.
                sOpenExt = "FOpenItalian"
            Case 24 ' ScoopNeck
                sOpenExt = "FOpenScoop"
            Case 25 ' square neck
                sOpenExt = "FOpenSquareNeck"
            Case 34
                sOpenExt = "FOpenBoatNeck"
        End Select

        ' The neckline-specific overrides run after both opening blocks, so their values win.
        Select Case modStructures.udtStyle.FNeckline
            Case 9, 10, 18
                ' For necklines 9, 10 and 18, the neck fragment becomes the display text and the
                ' closure is set again. Closures 0 and 4 become Back with an opening of FOpen plus
                ' that text. Closure 15 keeps its prefix and gets the same opening. Closures 1 and
                ' 3 set the same prefixes as the first block. Closure 2 changes nothing.
                sNeck = modStructures.udtStyleText.FNeckline
                Select Case modStructures.udtStyle.UClosure
                    Case 0, 4
                        sClosure = "Back"
                        sOpenExt = "FOpen" & sNeck
                    Case 1
                        sClosure = "Sng"
                    Case 3
                        sClosure = "Zip"
                    Case 15
                        sOpenExt = "FOpen" & sNeck
                    Case 2
                End Select
            Case 28
                ' Jeweled vee adds JeweledVee to the collar fragment, except for the wrapped tie
                ' (32) and bowtie (10). BLBGetCollarDrawing places those two as closure plus
                ' collar. With no collar, the fragment becomes just JeweledVee.
                If modStructures.udtStyle.CollarStyle <> 32 And modStructures.udtStyle.CollarStyle <> 10 Then
                    sCollar = sCollar & "JeweledVee"
                End If
            Case 3, 16
                ' The V-neck and curved vee add VNeck to the listed collars, for example
                ' Convertible becomes ConvertibleVNeck. BLBGetCollarDrawing then places a name
                ' such as SngConvertibleVNeck.
                Select Case modStructures.udtStyle.CollarStyle
                    Case 1, 2, 4, 6, 7, 22, 29, 36
                        sCollar = sCollar & "VNeck"
                End Select

        End Select
        ' Bandeau is the last step, so it replaces every opening chosen above.
        If modStructures.udtStyleText.BodiceStyle = "Bandeau" Then
            sOpenExt = "FOpenBandeau"
        End If
    End Sub


    ''' <summary>
    ''' Main path for the front neckline. The steps run in this order: cache the length; fill the
    ''' fragments; add the raglan drawing for sleeve style 21; place the closure edge for tops with
    ''' closure 15 and no collar; place either the no-collar symbols or the collar drawing; place
    ''' the front opening; place the bodysuit crotch and empire pieces; then run the extension
    ''' drawings. An exception that no called method handles is sent to GeneralError under this
    ''' method's name, and the placements after it are skipped.
    ''' </summary>
    Friend Sub BLBGetNecklineDrawing()
        ' drawing y is up, x is out
        Try
            ' find length once
            iLength = modBLBDrawingsBack.BLBGetDrawingLength()


            ' assign collar, closure and neck once
            BLBGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

            ' Raglan sleeves place their own neckline drawing in addition to the placements below,
            ' not instead of them.
            If modStructures.udtStyle.SleeveStyle = 21 Then
                BLBGetRaglanDrawing()
            End If


            ' closure edges O P2 to P3 for tops with no collar style
            If modStructures.udtStyle.UClosure = 15 Then
                ' This applies only to closure 15 with no collar (0 or 38), and skips Spaghetti
                ' Strap bodices, which get their own prefixed name further down. For example,
                ' closure Back with neck VNeck places BackVNeck.
                If (modStructures.udtStyle.CollarStyle = 0) Or (modStructures.udtStyle.CollarStyle = 38) Then
                    If modStructures.udtStyleText.BodiceStyle <> "Spaghetti Strap" Then
                        SymbolName = sClosure & sNeck
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
            End If


            ' Collars 0 and 38 take the no-collar path. Every other collar goes to
            ' BLBGetCollarDrawing, which rebuilds the fragments itself.
            Select Case modStructures.udtStyle.CollarStyle
                Case 0, 38 'No Collar, Front Belt
                    '----------------------------------------------------------------
                    ' no collar drawing: opens without jewel extension for sundress neck only
                    '----------------------------------------------------------------
                    Select Case modStructures.udtStyleText.UStyle
                        Case "Sundress", "Off Shoulder"
                            ' Sundress forces FNeckline to 3 unless it is already 3 or 22. This
                            ' writes the shared style record, so the opening step and the
                            ' extension drawings see the V-neck. sNeck was computed from the old
                            ' neckline and keeps that value for the straps name below.
                            If modStructures.udtStyleText.UStyle = "Sundress" And modStructures.udtStyle.FNeckline <> 3 And modStructures.udtStyle.FNeckline <> 22 Then
                                modStructures.udtStyle.FNeckline = 3
                            End If

                            ' The style prefix goes in front of the closure fragment. For example,
                            ' Sundress with closure Sng and neck VNeck gives SundressSngVNeck. The
                            ' prefixed sClosure stays in the field until the extension step resets
                            ' it.
                            If modStructures.udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
                            If modStructures.udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
                            ' straps
                            SymbolName = sClosure & sNeck
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case modStructures.udtStyleText.BodiceStyle
                                Case "Spaghetti Strap"
                                    ' Spaghetti Strap adds a prefix the same way, for example
                                    ' Spaghetti plus Zip plus the neck fragment.
                                    sClosure = "Spaghetti" & sClosure
                                    SymbolName = sClosure & sNeck
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case "Bandeau"
                                    ' Bandeau ignores the neck fragment and uses fixed names
                                    ' chosen by closure. Only closure 15 also places FOpenBandeau
                                    ' here. Any closure other than 1, 3 or 15 falls back to
                                    ' BackBandeau.
                                    Select Case modStructures.udtStyle.UClosure
                                        Case 1
                                            SymbolName = "SngBandeau"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "ZipBandeau"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 15
                                            SymbolName = "BackBandeau"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            ' fopen
                                            SymbolName = "FOpenBandeau"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackBandeau"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' all necks - straight bold band straps
                                    SymbolName = sClosure & sNeck
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' jewel to trace neckline extensions on other side of jewel for some necklines
                                    Select Case modStructures.udtStyle.FNeckline
                                        ' For these necklines, JewelForJewel is placed only when
                                        ' the back neckline is 1, 7, 14 or 17. For the second
                                        ' group, only back neckline 1 adds a drawing, and its name
                                        ' includes the neck fragment, for example JewelForVNeck.
                                        Case 1, 9, 10, 18, 24, 25, 26, 27, 28
                                            Select Case modStructures.udtStyle.BNeckline
                                                Case 1, 7, 14, 17
                                                    SymbolName = "JewelForJewel"
                                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2, 3, 5, 6, 16, 19
                                            If modStructures.udtStyle.BNeckline = 1 Then
                                                SymbolName = "JewelFor" & sNeck
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                    End Select
                                    ' registration drawings
                                    ' pleat underlining and opening
                                    If modStructures.udtStyle.CFBoxPleat Then
                                        ' Yoked tops get no box-pleat drawing; SymbolName is only
                                        ' cleared. Crop Top, Cropped and Box use the waist
                                        ' drawing. All other styles choose by length.
                                        Select Case modStructures.udtStyleText.UStyle
                                            Case "Yoked"
                                                SymbolName = ""
                                            Case "Crop Top", "Cropped", "Box"
                                                SymbolName = "JewelBoxPleatWaist"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                ' Lengths 3, 2 and 1 select the long, knee and short
                                                ' pleat drawings. Any other length places no pleat
                                                ' drawing but still reaches the jeweled-vee check
                                                ' below.
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "JewelBoxPleatLong"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 2
                                                        SymbolName = "JewelBoxPleatKnee"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 1
                                                        SymbolName = "JewelBoxPleatShort"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                                ' fopen
                                                Select Case modStructures.udtStyle.FNeckline
                                                    Case 28
                                                        SymbolName = "CfPleatForJeweled"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                    End If
                            End Select
                    End Select
                    '----------------------------------------------------------------
                    ' END no collar drawing
                    '----------------------------------------------------------------
                Case Else 'has collar style
                    ' BLBGetCollarDrawing rebuilds the fragments before using them, so changes
                    ' made in the no-collar branch above do not affect it.
                    BLBGetCollarDrawing()
            End Select

            '----------------------------------------------------------------
            'fopen attachment
            '----------------------------------------------------------------
            If modStructures.udtStyleText.UStyle = "Bodysuit" Then
                Select Case modStructures.udtStyle.UClosure
                    Case 0
                        SymbolName = sOpenExt
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case modStructures.udtStyle.FNeckline
                    Case 9, 10, 15, 18
                        Select Case modStructures.udtStyle.UClosure
                            Case 0
                                SymbolName = sOpenExt
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If modStructures.udtStyle.UClosure = 15 Or modStructures.udtStyle.FDarts = 7 Or modStructures.udtStyle.CFBoxPleat Then
                            If modStructures.udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                                ' Spaghetti Strap uses a prefixed opening name, for example
                                ' SpaghettiFOpenVNeck.
                                SymbolName = "Spaghetti" & sOpenExt
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = sOpenExt
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                End Select
            End If


            ' Final pieces by style. Bodysuits add PantCrotch for closures 0, 4 and 14, and for
            ' neckline 30 add pieces chosen by ULength. Sports Top adds nothing. Other styles run
            ' the extension drawings unless the closure is 11 or 12.
            Select Case modStructures.udtStyleText.UStyle
                Case "Bodysuit"
                    Select Case modStructures.udtStyle.UClosure
                        Case 0, 4, 14
                            SymbolName = "PantCrotch"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If modStructures.udtStyle.FNeckline = 30 Then
                        Select Case modStructures.udtStyle.ULength
                            Case 1
                                SymbolName = "PantCrotch"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Lengths 2 and 3 place the back empire drawing before the crotch.
                            ' ULength values other than 1, 2 and 3 add nothing here.
                            Case 2, 3
                                'place full empire cb stitching drawing
                                SymbolName = "BackEmpire"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PantCrotch"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    ' Bodysuits always get the extension drawings, whatever the closure, unlike
                    ' the Case Else branch below.
                    BLBGetNecklineExtensionDrawing()
                Case "Sports Top"
                Case Else
                    Select Case modStructures.udtStyle.UClosure
                        Case 11, 12
                        Case Else
                            BLBGetNecklineExtensionDrawing()
                    End Select
            End Select

        Catch ex As Exception

            Dim strProcName As String
            ' The method name comes from reflection, so the report names this method and not a
            ' called one.
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Places the collar and its closure for any collar other than 0 and 38. The fragments are
    ''' rebuilt first, outside the Try, so an exception there goes to the caller's handler. Most
    ''' names are closure plus collar. Necklines 9, 10 and 18 also get triangle extensions, triangle
    ''' drape gets JewelForJewel, and a box pleat adds opening drawings.
    ''' </summary>
    Friend Sub BLBGetCollarDrawing()
        ' begin closure
        BLBGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        Try
            ' Necklines 9, 10 and 18 place Back plus the collar with no closure prefix. The
            ' closure that BLBGetNeckClosure chose for them is used in the next Select, in the For
            ' name.
            Select Case modStructures.udtStyle.FNeckline
                Case 9, 10, 18  ' vee and boat
                    'back collar comes only on cb BU
                    SymbolName = "Back" & sCollar
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Jeweled vee: bowtie and wrapped tie still use closure plus collar, since their
                ' fragment has no JeweledVee suffix. Other collars place the suffixed collar
                ' alone, then the closure with ForJeweled added, for example Sng becomes
                ' SngForJeweled.
                Case 28
                    Select Case modStructures.udtStyle.CollarStyle
                        Case 10, 32
                            ' bowtie and wrapped tie right handled as a closure X axis end fopen
                            SymbolName = sClosure & sCollar
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'back jewel drawing is replaced by jeweled vee collar stitching and extension
                            SymbolName = sCollar
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'base closure or band collar / jeweled vee stitching and extension for closure
                            sClosure = sClosure & "ForJeweled"
                            SymbolName = sClosure
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    'closure collar cd, end fopen, and matching neck
                    SymbolName = sClosure & sCollar
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'closure neckline extensions for O p2 to p3 and collar style for vee and boatneck
            Select Case modStructures.udtStyle.FNeckline
                Case 9, 10, 18
                    ' The closure is joined to the neck display text with For. The collar family
                    ' then picks a triangle extension: closures 1 and 3 take the plain one,
                    ' closures 0 and 15 take the FOpen one, and any other closure places none.
                    SymbolName = sClosure & "For" & sNeck
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case modStructures.udtStyle.CollarStyle
                        Case 4, 5, 6, 37, 43
                            Select Case modStructures.udtStyle.UClosure
                                Case 1, 3 'snap, zip
                                    SymbolName = "TriangleExtForBand"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0, 15
                                    SymbolName = "FOpenTriangleExtForBand"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                            End Select
                        Case 16, 17, 41 '' hood (ext for non existant collar
                            Select Case modStructures.udtStyle.UClosure
                                Case 1, 3 'snap, zip
                                    SymbolName = "TriangleExtForHood"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0, 15
                                    SymbolName = "FOpenTriangleExtForHood"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                            End Select
                        Case 1, 2, 3
                            Select Case modStructures.udtStyle.UClosure
                                Case 1, 3 'snap, zip
                                    SymbolName = "TriangleExtForShirt"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0, 15
                                    SymbolName = "FOpenTriangleExtForShirt"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7, 8, 30, 35, 36, 39
                            Select Case modStructures.udtStyle.UClosure
                                Case 1, 3 'snap, zip
                                    SymbolName = "TriangleExtForDarted"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0, 15
                                    SymbolName = "FOpenTriangleExtForDarted"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Collars listed with empty Case arms place no triangle extension, the
                        ' same as collars not listed at all.
                        Case 9
                        Case 10
                        Case 11
                        Case 12
                        Case 13
                        Case 14
                        Case 15
                        Case 38
                        Case 40
                        Case 42
                    End Select
            End Select

            Select Case modStructures.udtStyle.CollarStyle
                ' Triangle drape (33) adds JewelForJewel whatever the neckline is.
                Case 33
                    SymbolName = "JewelForJewel"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' pleat underlining and opening
            If modStructures.udtStyle.CFBoxPleat Then
                Select Case modStructures.udtStyle.FNeckline
                    Case 28
                        SymbolName = "CfPleatForJeweled"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If Not (modStructures.udtStyle.CollarStyle = 32) Then  ' cannot be wrapped tie as second closure
                            SymbolName = "FOpen" & modStructures.udtStyleText.FNeckline
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            End If

        Catch ex As Exception

            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Places the closure's empire extension, named closure plus Empire, for example DblEmpire. The
    ''' conditions are checked in order and only the first match runs: FDarts 7 always places it;
    ''' leotard leg style 5 needs ULength 0 or 3; bodysuits need a neckline other than 13 and 14;
    ''' other tops are decided by closure code. It has no handler of its own, so exceptions go to
    ''' the caller.
    ''' </summary>
    Friend Sub BLBGetEmpireExtensionDrawing()
        ' neckline extensions   O P1
        BLBGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        'OP1 is for empires
        If modStructures.udtStyle.FDarts = 7 Then
            SymbolName = sClosure & "Empire"
            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
        ElseIf modStructures.udtStyle.LeotardLegStyle = 5 Then ' bodysuit bottom
            Select Case modStructures.udtStyle.ULength
                Case 0, 3
                    SymbolName = sClosure & "Empire"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf (modStructures.udtStyleText.UStyle = "Bodysuit") Then
            If modStructures.udtStyle.FNeckline <> 14 And modStructures.udtStyle.FNeckline <> 13 Then
                SymbolName = sClosure & "Empire"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If
        Else
            Select Case modStructures.udtStyle.UClosure
                Case 1, 2, 3, 15
                    SymbolName = sClosure & "Empire"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Closure 13 maps to Surplice, so this places SurpliceEmpire, and only for ULength
                ' 2 or 3.
                Case 13
                    Select Case modStructures.udtStyle.ULength
                        Case 2, 3
                            SymbolName = sClosure & "Empire"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For necklines 9, 10 and 18, BLBGetNeckClosure has already changed closures 0 and
                ' 4 to Back, so this places BackEmpire.
                Case 0, 4 'O P1
                    Select Case modStructures.udtStyle.FNeckline
                        Case 9, 10, 15, 18
                            SymbolName = sClosure & "Empire"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Places the length extension for the closure. For necklines 9, 10 and 18 with closure 0, it
    ''' also places an Open extension. It refreshes iLength and the fragments, and places the empire
    ''' extension before renaming the closure. Closure 15 becomes Open, and closure 3 becomes
    ''' JacketZip for garment type 4 or Zip otherwise; other closures keep their fragment.
    ''' </summary>
    Friend Sub BLBGetNecklineExtensionDrawing()
        ' closure and fopen extensions
        iLength = modBLBDrawingsBack.BLBGetDrawingLength
        BLBGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        ' This runs before the rename below, so the empire piece uses the BLBGetNeckClosure name,
        ' for example Back for closure 15 rather than Open.
        BLBGetEmpireExtensionDrawing() 'o p1
        Select Case modStructures.udtStyle.UClosure
            Case 15 'open
                sClosure = "Open"
            Case 3 'zipper
                Select Case modGlobals.giGarmentType
                    Case 4
                        sClosure = "JacketZip"
                    Case Else
                        sClosure = "Zip"
                End Select
        End Select
        ' Bodysuits with closure 1 drop the prefix, so the names below are bare, such as Long or
        ' Short.
        If modStructures.udtStyleText.UStyle = "Bodysuit" And modStructures.udtStyle.UClosure = 1 Then
            sClosure = ""
        End If
        ' Lengths 3 and 2 give Long and Knee. Any other length, including 1, gives Jumpsuit for
        ' garment type 5 and Short otherwise. For example, closure 3 with garment type 4 and
        ' length 2 gives JacketZipKnee.
        Select Case iLength
            Case 3
                SymbolName = sClosure & "Long"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = sClosure & "Knee"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                Select Case modGlobals.giGarmentType
                    Case 5 ' jumpsuit
                        SymbolName = sClosure & "Jumpsuit"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = sClosure & "Short"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select
        ' For these necklines with closure 0 the closure fragment is Back, so this adds an Open
        ' piece alongside, for example BackShort plus OpenShort.
        Select Case modStructures.udtStyle.FNeckline
            Case 9, 10, 18 'O  3 bands
                Select Case modStructures.udtStyle.UClosure
                    Case 0
                        Select Case iLength
                            Case 3
                                SymbolName = "OpenLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OpenKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenShort"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Chooses one raglan neckline drawing and places it. Every path in both branches, including
    ''' the Case Else defaults, assigns SymbolName, so each call places exactly one symbol. Without
    ''' a collar (0 or 38), the choice is by neckline, and closures 1 and 2 add Sng or Dbl for the V
    ''' and curved vee. Otherwise the choice is by collar, refined by neckline for several collars.
    ''' This method reads the style record directly and does not use the fragments.
    ''' </summary>
    Friend Sub BLBGetRaglanDrawing()
        ' cutting drawings checked for drafts from punch
        If (modStructures.udtStyle.CollarStyle = 0) Or (modStructures.udtStyle.CollarStyle = 38) Then
            ' find neckline
            Select Case modStructures.udtStyle.FNeckline
                Case 29
                    SymbolName = "RaglanVeeFrontNeck"
                Case 3 'vneck
                    Select Case modStructures.udtStyle.UClosure
                        Case 1
                            'back to front snap
                            SymbolName = "SngRaglanVNeck"
                        Case 2
                            'back to front double
                            SymbolName = "DblRaglanVNeck"
                        Case Else
                            'back to front open/zip
                            SymbolName = "RaglanVNeck"
                    End Select
                Case 2
                    'scoop
                    SymbolName = "RaglanScoopNeck"
                Case 16
                    'curvedvee
                    Select Case modStructures.udtStyle.UClosure
                        Case 1
                            'back to front snap
                            SymbolName = "SngRaglanCurvedVeeNeck"
                        Case 2
                            'back to front double
                            SymbolName = "DblRaglanCurvedVeeNeck"
                        Case Else
                            'back to front zip
                            SymbolName = "RaglanCurvedVeeNeck"
                    End Select
                Case 5
                    'sweetheart
                    SymbolName = "RaglanSweetheartNeck"
                Case 6
                    'square
                    SymbolName = "RaglanSquareNeck"
                Case 11
                    'lapel
                    SymbolName = "RaglanLapelNeck"
                Case 33
                    SymbolName = "RaglanCrewNeck"
                Case Else
                    'JewelNeck
                    SymbolName = "RaglanJewelNeck"
            End Select
            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' is there a collar?
            ' find collar style and neckline for closure
            ' then neckline only - places closure opposite and collar
            ' has both collar and neckline (like vee, boat) will need both closure and neckline
            '                                               ends open - not opposite the closure.
            Select Case modStructures.udtStyle.CollarStyle
                ' Code 6 is not in this group; it has its own arm below with a separate V-neck
                ' drawing.
                Case 4, 5, 37, 43 'mandarin, italian, nehru
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16 'vneck, curvedvee
                            SymbolName = "RaglanMandarinVNeck"
                        Case 28 'jeweled vee
                            SymbolName = "RaglanMandarinJeweledVee"
                        Case Else
                            SymbolName = "RaglanMandarin"
                    End Select
                Case 6 'nehru
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16
                            SymbolName = "RaglanNehruVNeck"
                        Case 28
                            SymbolName = "RaglanMandarinJeweledVee"
                        Case Else
                            SymbolName = "RaglanMandarin"
                    End Select
                ' In this group, V-necks get the convertible V-neck drawing. Other necklines check
                ' CollarStyleLine 3 for the scalloped drawing.
                Case 1, 8, 30, 35, 39 'straight/ pointed/ wide/ full convertable necklines
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16
                            SymbolName = "RaglanConvertibleVNeck"
                        Case Else
                            Select Case modStructures.udtStyle.CollarStyleLine
                                Case 3
                                    SymbolName = "RaglanScallopedCollar"
                                Case Else
                                    SymbolName = "RaglanConvertible"
                            End Select
                    End Select
                Case 2 'convertable
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16
                            SymbolName = "RaglanConvertibleVNeck"
                        Case Else
                            SymbolName = "RaglanShirt"
                    End Select
                Case 40 ' cowl collar
                    SymbolName = "RaglanCowlCollar"
                Case 23
                    SymbolName = "RaglanCrossover"
                Case 31, 33 'inset cowl, triangle drape
                    SymbolName = "RaglanVNeck" 'VNeck as placeholder
                Case 3
                    SymbolName = "RaglanDressShirt"
                Case 13, 14 'flat/ peterpan
                    SymbolName = "RaglanFlat"
                Case 42
                    Select Case modStructures.udtStyle.FNeckline
                        Case 1 'jewel
                            SymbolName = "RaglanHenleyJewel"
                        Case 2 'scoop
                            SymbolName = "RaglanHenleyScoop"
                        Case 3, 16 'vneck, curved
                            SymbolName = "RaglanHenleyVNeck"
                        Case Else
                            SymbolName = "RaglanHenleyJewel"
                    End Select
                Case 21
                    SymbolName = "RaglanItalianCollar"
                Case 29
                    'ribbing
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16 'vneck, curvedvee
                            SymbolName = "RaglanVNeckCollar"
                        Case 2 'scoop
                            SymbolName = "RaglanRibbing"
                        Case Else
                            SymbolName = "RaglanCrewNeck"
                    End Select
                Case 24 ' ribbing no collar?? or band
                    'scoop
                    SymbolName = "RaglanRibbing"
                Case 12
                    'ruffle
                    Select Case modStructures.udtStyle.FNeckline
                        Case 28 'jeweled vee
                            SymbolName = "RaglanMandarinJeweledVee"
                        Case 1 'jewel
                            SymbolName = "RaglanJewelFlounce"
                        Case Else
                            SymbolName = "RaglanRuffleCollar"
                    End Select
                Case 22
                    'flounce
                    Select Case modStructures.udtStyle.FNeckline
                        Case 28 'jeweled vee
                            SymbolName = "RaglanShirtJeweledVee"
                        Case 1 'jewel
                            SymbolName = "RaglanJewelFlounce"
                        Case Else
                            SymbolName = "RaglanFlounce"
                    End Select
                Case 19, 20 'sailor / inset sailor
                    'sailor
                    SymbolName = "RaglanSailor"
                Case 15
                    'square
                    Select Case modStructures.udtStyle.FNeckline
                        Case 28 'jeweled vee
                            SymbolName = "RaglanSquareJeweledVee"
                        Case Else
                            SymbolName = "RaglanSquareCollar"
                    End Select
                Case 25
                    SymbolName = "RaglanSquareNeckCollar"
                Case 36 'standfall
                    Select Case modStructures.udtStyle.FNeckline
                        Case 3, 16  'vneck, curvedvee
                            SymbolName = "RaglanStandFallVNeck"
                        Case 28 'jeweled vee
                            SymbolName = "RaglanShirtJeweledVee"
                        Case Else
                            SymbolName = "RaglanStandFall"
                    End Select
                Case 11 'tab collar
                    SymbolName = "RaglanTabCollar"
                Case 18 'vneck collar
                    SymbolName = "RaglanVNeckCollar"
                Case 7 'wing tip/ wide collar
                    'pointed, wide
                    Select Case modStructures.udtStyle.FNeckline
                        Case 28 'jeweled vee
                            SymbolName = "RaglanJeweledVee"
                        Case 3, 16
                            SymbolName = "RaglanWingTipVNeck"
                        Case Else
                            SymbolName = "RaglanWingTip"
                    End Select
                Case 32 'wrapped tie
                    SymbolName = "RaglanWrappedTieCollar"
                Case Else
                    ' Any collar not listed falls back to the jewel-neck drawing, the same default
                    ' as the no-collar branch.
                    SymbolName = "RaglanJewelNeck"
            End Select
            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If
    End Sub

    ''' <summary>
    ''' Places criss-cross drawings. Ruffle (12) and flounce (22) collars each place a collar
    ''' drawing plus a ruffle or flounce drawing: unfitted when WaistFit is 2 or FDarts is 0, fitted
    ''' otherwise. Any other collar places only CrissCrossArmR. It uses neither iLength nor the
    ''' fragments.
    ''' </summary>
    Friend Sub BLBGetCrissCrossDrawing()

        Select Case modStructures.udtStyle.CollarStyle
            Case 12 'ruffle
                ' WaistFit is checked before FDarts, so a WaistFit of 2 gives the unfitted pair
                ' even when darts are set.
                Select Case modStructures.udtStyle.WaistFit
                    Case 2 'yoked
                        SymbolName = "CrissCrossCollarUnfittedR"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossRuffleUnfitted"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case modStructures.udtStyle.FDarts
                            Case 0 'unfitted
                                SymbolName = "CrissCrossCollarUnfittedR"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleUnfitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedR"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleFitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 22 'flounce
                Select Case modStructures.udtStyle.WaistFit
                    Case 2 'yoked
                        SymbolName = "CrissCrossCollarUnfittedR"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossFlounceUnfitted"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case modStructures.udtStyle.FDarts
                            Case 0 'unfitted
                                SymbolName = "CrissCrossCollarUnfittedR"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceUnfitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedR"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceFitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                SymbolName = "CrissCrossArmR"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select
    End Sub
    ''' <summary>
    ''' Places wrap-skirt drawings: a button waistband for garment type 8, then extension or hem
    ''' drawings chosen by SkirtWrapShape. Jeans and Hip Hugger lower styles take Hip variants
    ''' throughout. ULength 4 takes the Drop or YokePetal variants. Shape codes outside 1 to 6 place
    ''' nothing after the waistband.
    ''' </summary>
    Friend Sub BLBGetSkirtWrapShapeDrawing()
        iLength = modBLBDrawingsBack.BLBGetDrawingLength() ' 1 short, 2 knee, 3 long

        ' Skirt Button waistband
        If modGlobals.giGarmentType = 8 Then
            ' The waistband is placed only with LWaist 1. Jeans and Hip Hugger get the hip
            ' version.
            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                Select Case modStructures.udtStyle.LWaist
                    Case 1
                        SymbolName = "HipWrapButtonWaistband"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case modStructures.udtStyle.LWaist
                    Case 1
                        SymbolName = "WrapButtonWaistband"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        ''SkirtWrapShape


        Select Case modStructures.udtStyle.SkirtWrapShape
            Case 1 'straight
                ' Straight wrap: hip styles add HipWrapExtension only when the shape text is
                ' Straight or Rounded; other styles add WrapExtShort unless ULength is 4. A long
                ' or knee length then adds a second, length-specific piece; length 1 stops at the
                ' short piece.
                If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                    If modStructures.udtStyleText.SkirtWrapShape = "Straight" Or modStructures.udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    If Not (modStructures.udtStyle.ULength = 4) Then
                        SymbolName = "WrapExtShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
                Select Case iLength

                    Case 3 'long
                        SymbolName = "WrapExtLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "WrapExtKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 2 'diagonal
                ' Diagonal: the ULength 4 test comes before the hip-style test. The Else arms
                ' cover every length except 3, so a short length also gets a Knee drawing; for
                ' example, Jeans with length 1 places DiagonalHipKnee.
                Select Case modStructures.udtStyle.ULength
                    Case 4 'trapped - drop to CF
                        Select Case iLength
                            Case 3 'long
                                SymbolName = "DiagonalDropLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'knee
                                SymbolName = "DiagonalDropKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "DiagonalHipLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "DiagonalHipKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "DiagonalWrapLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "DiagonalWrapKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            Case 3 ' rounded
                ' Rounded uses the same first step as straight, then places Rounded length pieces
                ' instead of WrapExt ones.
                If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                    If modStructures.udtStyleText.SkirtWrapShape = "Straight" Or modStructures.udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    If Not (modStructures.udtStyle.ULength = 4) Then
                        SymbolName = "WrapExtShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If

                Select Case iLength
                    Case 3 'long
                        SymbolName = "RoundedLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "RoundedKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 4  'curved
                ' Curved follows the same decision order as diagonal, with Curved names.
                Select Case modStructures.udtStyle.ULength
                    Case 4 'trapped - drop to CF
                        Select Case iLength
                            Case 3 'long
                                SymbolName = "CurvedDropLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'knee
                                SymbolName = "CurvedDropKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "CurvedHipLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "CurvedHipKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "CurvedLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "CurvedKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

            Case 6 ' yoked
                ' Yoked: HemlineSweep 1 or 2 picks straight or flared, and any other sweep places
                ' nothing. ULength 4 uses the YokePetal drawings, which have no hip variant.
                If modStructures.udtStyle.ULength = 4 Then
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1 'straight
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "StraightYokePetalLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "StraightYokePetalKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'flared
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "FlaredYokePetalLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "FlaredYokePetalKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else

                    ' For lengths other than 4, the sweep is checked first and the hip style
                    ' second, and each choice then splits into long or knee by length.
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1 'straight
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3 'long
                                        SymbolName = "StraightPetalHipLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'knee
                                        SymbolName = "StraightPetalHipKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3 'long
                                        SymbolName = "StraightPetalLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'knee
                                        SymbolName = "StraightPetalKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        Case 2 'flared
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3 'long
                                        SymbolName = "FlaredPetalHipLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'knee
                                        SymbolName = "FlaredPetalHipKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3 'long
                                        SymbolName = "FlaredPetalLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'knee
                                        SymbolName = "FlaredPetalKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
                End If
            Case 5  'scallop
                ' Scallop follows the same decision order as diagonal and curved, with Scalloped
                ' names.
                Select Case modStructures.udtStyle.ULength
                    Case 4 'trapped - drop to CF
                        Select Case iLength
                            Case 3 'long
                                SymbolName = "ScallopedDropLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'knee
                                SymbolName = "ScallopedDropKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "ScallopedHipLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "ScallopedHipKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 'long
                                    SymbolName = "ScallopedLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'knee
                                    SymbolName = "ScallopedKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Places the back-neck drawing for the front neckline. For leotard leg style 5, it then places
    ''' the front opening and the back empire drawing, chosen by ULength. Exceptions are reported
    ''' through GeneralError.
    ''' </summary>
    Friend Sub BLBGetSwimwearNecklineDrawing()
        ' backneck


        Try

            ' Only the listed necklines have a back drawing. The others get an empty name, which
            ' the guard below skips, so no placement is attempted.
            Select Case modStructures.udtStyle.FNeckline
                Case 1
                    SymbolName = "BackJewel"
                Case 28
                    SymbolName = "BackJeweledVee"
                Case 2
                    SymbolName = "BackScoop"
                Case 3
                    SymbolName = "BackVNeck"
                Case 16
                    SymbolName = "BackCurvedVee"
                Case 4
                    SymbolName = "BackBoat"
                Case 17
                    SymbolName = "BackVeeBoat"
                Case 5
                    SymbolName = "BackSweetheart"
                Case 6
                    SymbolName = "BackSquare"
                Case 22
                    SymbolName = "BackStraight"
                Case Else
                    SymbolName = ""
            End Select
            'back of front fopen neck extension rH 1/g
            If SymbolName <> "" Then modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' ULength 0 places the front opening for the listed necklines, using the same names as
            ' the first opening block in BLBGetNeckClosure but without its collar overrides, then
            ' BackEmpire. ULength 3 places only BackEmpire. Other lengths add nothing.
            If modStructures.udtStyle.LeotardLegStyle = 5 Then
                Select Case modStructures.udtStyle.ULength
                    Case 0
                        Select Case modStructures.udtStyle.FNeckline
                            Case 1
                                SymbolName = "FOpenJewel"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 28
                                SymbolName = "FOpenJeweledVee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FOpenScoop"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FOpenVNeck"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 16
                                SymbolName = "FOpenCurvedVee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FOpenBoat"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 17
                                SymbolName = "FOpenVeeBoat"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5, 27
                                SymbolName = "FOpenSweetheart"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6
                                SymbolName = "FOpenSquare"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "BackEmpire"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        'place empire back drawing on cb eg princess line
                        SymbolName = "BackEmpire"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            End If

        Catch ex As Exception

            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
