''' <summary>
''' Chooses and places named drawing symbols for a garment's neckline, collar, closure, open front
''' extension, raglan neck, strapless top, criss-cross collar and wrap-skirt shape, driven by the
''' shared udtStyle and udtStyleText records and giGarmentType. GetNeckClosure is the central
''' translator: it turns style codes into four name fragments (closure prefix, neck, collar, open
''' extension) held in module fields, and each routine that builds names from those fragments calls
''' it first. GetNecklineDrawing is the broadest entry point; it may call GetRaglanDrawing,
''' GetCollarDrawing and GetNecklineExtensionDrawing, and GetNecklineExtensionDrawing in turn calls
''' GetEmpireExtensionDrawing. Every symbol goes through PlaceDrawingSymbolBP with the shared point
''' dpP0. Several routines first refresh iLength from GetDrawingLength so that length-dependent
''' names pick variants such as Short, Knee and Long.
''' </summary>
Module modDrawingsNecklines
    ''' <summary>
    ''' Drawing-length class returned by GetDrawingLength. Routines compare it with 3, 2 and 1 to
    ''' pick Long, Knee and short-style variants. Only GetNecklineDrawing,
    ''' GetNecklineExtensionDrawing and GetSkirtWrapShapeDrawing refresh it, so GetCollarDrawing
    ''' reads whatever value the most recent of those left.
    ''' </summary>
    Private iLength As Integer = 0
    ''' <summary>
    ''' Name of the symbol about to be placed. It is shared scratch state, overwritten before each
    ''' PlaceDrawingSymbolBP call in this module.
    ''' </summary>
    Private SymbolName As String
    ''' <summary>
    ''' Placement point handed to every PlaceDrawingSymbolBP call here. No routine in this module
    ''' assigns it.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Closure prefix fragment such as Sng, Dbl, Zip or Back. GetNeckClosure writes it through its
    ''' ByRef parameter, and the drawing routines later prefix it (Sundress, Strapped and others),
    ''' suffix it (ForJeweled) or replace it (Wrap, Hid, Open, JacketZip).
    ''' </summary>
    Private sClosure As String = ""
    ''' <summary>
    ''' Neck-shape fragment from GetNeckClosure, holding either a fixed name or the neckline's
    ''' display text. GetNecklineDrawing replaces it with Straight or Scoop for two styles.
    ''' </summary>
    Private sNeck As String = ""
    ''' <summary>
    ''' Collar fragment from GetNeckClosure, possibly suffixed with JeweledVee or VNeck. It is
    ''' joined with sClosure to name collar symbols.
    ''' </summary>
    Private sCollar As String = ""
    ''' <summary>
    ''' Open-extension symbol name (the FOpen names) from GetNeckClosure. It is cleared whenever the
    ''' style has a front yoke.
    ''' </summary>
    Private sOpenExt As String = ""

    ''' <summary>
    ''' Translates the current udtStyle codes into the four name fragments. The parameters share
    ''' their names with the module fields and are ByRef, so they write straight into those fields
    ''' when callers pass them, as every caller in this module does. The result depends only on
    ''' udtStyle and udtStyleText at call time, so repeat calls give the same fragments unless a
    ''' style value changed in between. Later Select blocks overwrite earlier ones: the collar-based
    ''' open extension replaces the neckline-based one, and the closing neckline checks can replace
    ''' all four values.
    ''' </summary>
    Friend Sub GetNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        Dim bb As Boolean = True

        ' Starting from empty fragments means a code that matches no Case leaves an empty string,
        ' not a value left over from a previous call.
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""

        ' Maps the closure code to a prefix. Codes 0, 5 and 15 all yield Back. Codes 14 and 11
        ' yield an empty prefix, so names joined later start directly with the neck or collar
        ' fragment. Unlisted codes such as 4 also stay empty.
        Select Case udtStyle.UClosure
            Case 1  'Single Breasted
                sClosure = "Sng"
            Case 2  'Double Breasted
                sClosure = "Dbl"
            Case 3  'Zipper
                sClosure = "Zip"
            Case 15  'Zipper Open
                sClosure = "Back"
            Case 8  'Back
                sClosure = "Bp"
            Case 7   'Hidden
                sClosure = "Hid"
            Case 0, 5  'unedited or duplicate
                sClosure = "Back"
            Case 12  'Diagonal
                sClosure = "Dia"
            Case 13
                sClosure = "Surplice"
            Case 14
                sClosure = ""
            Case 11
                sClosure = ""    'V-Front
        End Select

        ' Maps the neckline code to a neck fragment. Codes 11 and 12 give an empty neck. Any code
        ' not listed falls to the display text in udtStyleText.FNeckline, so the symbol name then
        ' contains that text exactly.
        Select Case udtStyle.FNeckline
            Case 13
                ' The surplice neck takes its empire variant for ULength 2 or 3, the same lengths
                ' the surplice branch of GetNecklineDrawing treats as empire.
                Select Case udtStyle.ULength
                    Case 2, 3
                        sNeck = "EmpireSurpliceNeck"
                    Case Else
                        sNeck = "SurpliceNeck"
                End Select
            Case 28
                sNeck = "JeweledVee"
            Case 33
                sNeck = "Crew"
            Case 3
                sNeck = "VNeck"
            Case 16
                sNeck = "CurvedVee"
            Case 17
                sNeck = "VeeBoat"
            Case 15
                sNeck = "BuiltUp"
            Case 21
                sNeck = "PleatedCowl"
            Case 29
                sNeck = "VeeFront"
            Case 24, 25
                sNeck = "Jewel"
            Case 11, 12
                sNeck = ""
            Case Else
                sNeck = udtStyleText.FNeckline
        End Select

        ' Maps the collar code to a collar fragment. Codes 0 and 38 leave it empty; that is the
        ' same pair GetNecklineDrawing and GetRaglanDrawing test for no collar. Unlisted codes,
        ' including 2, 4, 5, 6, 12 and 22, take the display text from udtStyleText.CollarStyle.
        Select Case udtStyle.CollarStyle
            Case 0, 38  'unedited or None
                sCollar = ""
            Case 1   'Convertible
                Select Case udtStyle.CollarStyleLine
                    Case 1
                        If udtStyle.CollarBand Then
                            sCollar = "DressShirt"
                        Else : sCollar = "Convertible"
                        End If
                    Case 2
                        If udtStyle.CollarBand Then
                            sCollar = "DressShirt"
                        Else : sCollar = "WingTip"
                        End If
                    Case 3
                        If udtStyle.CollarBand Then
                            sCollar = "ScallopedBand"
                        Else : sCollar = "Scalloped"
                        End If
                End Select
            Case 40  'Cowl Collar
                sCollar = "CowlCollar"

            Case 3      'Dress Shirt
                sCollar = "DressShirt"
            Case 7      'Wingtip
                sCollar = "WingTip"
            Case 36   'Stand Fall
                sCollar = "StandFall"
            Case 8      'Knit Band
                sCollar = "KnitBand"
            Case 43      'Mock Turtleneck
                sCollar = "MockTurtleneck"
            Case 10     'Bow Tie
                sCollar = "BowTie"
            Case 11     'Tab Collar
                sCollar = "TabCollar"
                ' Code 11 also drops the closure prefix, so GetCollarDrawing names the symbol
                ' TabCollar alone, unless the closing neckline checks below set the prefix again.
                sClosure = ""
            Case 32    'Wrapped Tie
                ' With CFBoxPleat set, the collar becomes WrappedTieBoxPleat. The later
                ' collar-based open-extension block assigns FOpenWrappedTie only when CFBoxPleat
                ' is false.
                If udtStyle.CFBoxPleat Then
                    sCollar = "WrappedTieBoxPleat"
                    sOpenExt = ""
                Else : sCollar = "WrappedTie"
                End If
            Case 14     'Peter Pan
                sCollar = "PeterPan"
            Case 15     'Square Collar
                sCollar = "SquareCollar"
            Case 16     'Fitted Hood
                sCollar = "FittedHood"
            Case 17     'Loose Hood
                sCollar = "LooseHood"
            Case 41     'Sportcoat Hood
                sCollar = "SportHood"
            Case 24     'Scoop Neck
                sCollar = "ScoopNeck"
            Case 25     'Square Neck
                sCollar = "SquareNeck"
            Case 34     'Boat Neck
                sCollar = "BoatNeck"
            Case 18     'V Neck
                sCollar = "VeeNeck"
            Case 20     'Inset Sailor
                sCollar = "InsetSailor"
            Case 31     'Inset Cowl Collar
                sCollar = "InsetCowl"
            Case 50     'Vee Ribbing 
                sCollar = "VeeRibbing"
            Case 33    ' Triangle Drape
                sCollar = "TriangleDrape"
                ' The triangle drape clears both the closure and the open extension. The
                ' collar-based open-extension block below clears sOpenExt again, because the
                ' neckline block between them may have filled it.
                sClosure = ""
                sOpenExt = ""
            Case 42  'Henley Neck
                ' The Henley collar picks its variant from the neckline. Neckline codes other than
                ' 1, 33, 2, 3 and 16 leave sCollar empty, and every Henley case drops the closure
                ' prefix.
                Select Case udtStyle.FNeckline
                    Case 1, 33
                        sCollar = "HenleyJewel"
                    Case 2
                        sCollar = "HenleyScoop"
                    Case 3
                        sCollar = "HenleyVNeck"
                    Case 16
                        sCollar = "HenleyCurvedVee"
                End Select
                sClosure = ""
            Case 29  'Ribbing
                ' Ribbing has a separate scoop variant for neckline 2. Its V-neck form comes
                ' later, when VNeck is appended for necklines 3 and 16, giving RibbingVNeck.
                Select Case udtStyle.FNeckline
                    Case 2
                        sCollar = "RibbingScoop"
                    Case Else
                        sCollar = "Ribbing"
                End Select
            Case 19  'Sailor
                sCollar = "Sailor"
            Case 27
                ' The shawl type selects the variant. Type 3 also depends on NotchShape, and
                ' unmatched types or notch shapes leave sCollar empty.
                Select Case udtStyle.ShawlType
                    Case 1  'Shawl
                        sCollar = "Shawl"
                    Case 2  'Wing Shawl
                        sCollar = "WingShawl"
                    Case 3  'Notch Shawl
                        Select Case udtStyle.NotchShape
                            Case 1
                                sCollar = "VNotchShawl"
                            Case 2
                                sCollar = "SquareNotchShawl"
                            Case 3
                                sCollar = "RoundNotchShawl"
                        End Select
                    Case 4  'Scalloped Shawl
                        sCollar = "ScallopedShawl"
                End Select
            Case 26  'Lapel
                ' Lapel names come from three nested choices: LapelStyle (2, 3 or other), then
                ' LapelShape 2 or not, then NotchShape 2 or not. For example, LapelStyle 1 with
                ' LapelShape 2 and NotchShape 1 gives LapelCloverStraight. LapelStyle 3 ignores
                ' NotchShape.
                Select Case udtStyle.LapelStyle
                    Case 2
                        Select Case udtStyle.LapelShape
                            Case 2
                                Select Case udtStyle.NotchShape
                                    Case 2
                                        sCollar = "PeakedCloverClover"
                                    Case Else
                                        sCollar = "PeakedCloverStraight"
                                End Select
                            Case Else
                                Select Case udtStyle.NotchShape
                                    Case 2
                                        sCollar = "PeakedStraightClover"
                                    Case Else
                                        sCollar = "LapelPeaked"
                                End Select
                        End Select
                    Case 3
                        Select Case udtStyle.LapelShape
                            Case 2
                                sCollar = "LapelCloverSquared"
                            Case Else
                                sCollar = "LapelStraightSquared"
                        End Select
                    Case Else
                        Select Case udtStyle.LapelShape
                            Case 2
                                Select Case udtStyle.NotchShape
                                    Case 2
                                        sCollar = "LapelClover"
                                    Case Else
                                        sCollar = "LapelCloverStraight"
                                End Select
                            Case Else
                                Select Case udtStyle.NotchShape
                                    Case 2
                                        sCollar = "LapelStraightClover"
                                    Case Else
                                        sCollar = "Lapel"
                                End Select
                        End Select
                End Select
            Case 28  'Revere 
                ' The revere collar uses only LapelStyle 2 versus other and LapelShape 2 versus
                ' other, giving four names. NotchShape is not consulted.
                Select Case udtStyle.LapelStyle
                    Case 2
                        Select Case udtStyle.LapelShape
                            Case 2
                                sCollar = "ReverePeakedClover"
                            Case Else
                                sCollar = "ReverePeaked"
                        End Select
                    Case Else
                        Select Case udtStyle.LapelShape
                            Case 2
                                sCollar = "RevereClover"
                            Case Else
                                sCollar = "Revere"
                        End Select
                End Select
            Case Else 'user defined
                ' A collar code without its own Case is drawn under its display text, so the
                ' placed name is that text joined with the other fragments.
                sCollar = udtStyleText.CollarStyle
        End Select

        ' First pass at the open extension, keyed on the neckline. Necklines 1, 24, 25 and 33 give
        ' FOpenJewel except with collar 32. Neckline 11 depends on the collar. Unlisted necklines
        ' leave the value empty for the collar pass below.
        Select Case udtStyle.FNeckline
            Case 1, 24, 25, 33
                If udtStyle.CollarStyle <> 32 Then
                    sOpenExt = "FOpenJewel"
                End If
            Case 28
                sOpenExt = "FOpenJeweledVee"
            Case 2
                sOpenExt = "FOpenScoop"
            Case 3
                sOpenExt = "FOpenVNeck"
            Case 16
                sOpenExt = "FOpenCurvedVee"
            Case 4
                sOpenExt = "FOpenBoat"
            Case 17
                sOpenExt = "FOpenVeeBoat"
            Case 5, 27
                sOpenExt = "FOpenSweetheart"
            Case 6
                sOpenExt = "FOpenSquare"
            Case 26
                sOpenExt = "FOpenStepped"
            Case 7
                sOpenExt = "FOpenFunnel"
            Case 15
                sOpenExt = "FOpenBuiltUp"
            Case 22
                sOpenExt = "FOpenStraight"
            Case 23
                sOpenExt = "FOpenSabrina"
            Case 19
                sOpenExt = "FOpenHorseshoe"
            Case 34
                sOpenExt = "FOpenShelley"
            Case 35
                sOpenExt = "FOpenSally"
            Case 11
                ' Neckline 11 gets an open extension only with collar 26 or 28.
                Select Case udtStyle.CollarStyle
                    Case 26
                        sOpenExt = "FOpenLapel"
                    Case 28
                        sOpenExt = "FOpenRevere"
                End Select
            Case 12
                sOpenExt = "FOpenShawl"
        End Select

        ' Second pass, keyed on the collar; anything it assigns replaces the neckline result. For
        ' example, neckline 2 with collar 29 first gets FOpenScoop, then FOpenRibbingScoop here.
        ' Collars without a Case keep the neckline value.
        Select Case udtStyle.CollarStyle
            Case 1, 2, 36
                ' Collars 1, 2 and 36 use the dress-shirt extension when a band is set. Otherwise
                ' they use a convertible extension that follows the V-neck and jeweled-vee
                ' necklines.
                If udtStyle.CollarBand = True Then
                    sOpenExt = "FOpenDressShirt"
                Else
                    Select Case udtStyle.FNeckline
                        Case 28
                            sOpenExt = "FOpenJeweledVee"
                        Case 3, 16
                            sOpenExt = "FOpenConvertibleVNeck"
                        Case Else
                            sOpenExt = "FOpenConvertible"
                    End Select
                End If
            Case 3
                sOpenExt = "FOpenDressShirt"
            Case 4, 5, 6, 37, 43
                Select Case udtStyle.FNeckline
                    Case 28
                        sOpenExt = "FOpenJeweledVee"
                    Case 3, 16
                        sOpenExt = "FOpenMandarinVNeck"
                    Case Else
                        sOpenExt = "FOpenBand"
                End Select
            Case 10  'Bow tie
                sOpenExt = "FOpenBowTie"
            Case 32  'wrapped tie   
                ' With a box pleat, the wrapped tie keeps whatever the neckline pass set. For
                ' neckline 2, for instance, FOpenScoop stays.
                If udtStyle.CFBoxPleat = False Then
                    sOpenExt = "FOpenWrappedTie"
                End If
            Case 7, 8, 30, 35, 39
                Select Case udtStyle.FNeckline
                    Case 28
                        sOpenExt = "FOpenJeweledVee"
                    Case Else
                        sOpenExt = "FOpenDarted"
                End Select
            Case 12
                Select Case udtStyle.FNeckline
                    Case 28
                        sOpenExt = "FOpenJeweledVee"
                    Case 2
                        sOpenExt = "FOpenRuffleScoop"
                    Case Else
                        sOpenExt = "FOpenRuffle"
                End Select
            Case 22
                Select Case udtStyle.FNeckline
                    Case 28
                        sOpenExt = "FOpenJeweledVee"
                    Case 3, 16
                        sOpenExt = "FOpenFlounceVNeck"
                    Case 2
                        sOpenExt = "FOpenRuffleScoop"
                    Case Else
                        sOpenExt = "FOpenRuffle"
                End Select
            Case 13
                sOpenExt = "FOpenFlat"
            Case 14
                sOpenExt = "FOpenPeterPan"
            Case 15
                sOpenExt = "FOpenSquareCollar"
            Case 16, 41
                sOpenExt = "FOpenFittedHood"
            Case 17
                sOpenExt = "FOpenLooseHood"
            Case 29
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        sOpenExt = "FOpenRibbingVNeck"
                    Case 2
                        sOpenExt = "FOpenRibbingScoop"
                    Case Else
                        sOpenExt = "FOpenRibbing"
                End Select
            Case 18
                sOpenExt = "FOpenVNeck"
            Case 33
                ' The triangle drape always leaves this pass with no open extension.
                sOpenExt = ""
            Case 19
                sOpenExt = "FOpenSailor"
            Case 20
                sOpenExt = "FOpenSailorInset"
            Case 21
                sOpenExt = "FOpenItalian"
            Case 24
                sOpenExt = "FOpenScoop"
            Case 25
                sOpenExt = "FOpenSquareNeck"
            Case 34
                sOpenExt = "FOpenBoatNeck"
        End Select

        ' Final adjustments that depend on the neckline and override values from the passes above.
        Select Case udtStyle.FNeckline
            Case 9, 10, 18  'Gathered, Pleated or Darted V-Front
                ' Necklines 9, 10 and 18 use their display text as the neck. With closure 0 or 5,
                ' the closure becomes Back and the open extension becomes FOpen plus that text.
                ' With closure 15, only the open extension is rebuilt and the Back prefix from the
                ' first pass stays. Closures 1 and 3 reassign Sng and Zip, which restores them if
                ' a collar case had cleared the prefix.
                sNeck = udtStyleText.FNeckline
                Select Case udtStyle.UClosure
                    Case 0, 5
                        sClosure = "Back"
                        sOpenExt = "FOpen" & sNeck
                    Case 1  'Single Breasted
                        sClosure = "Sng"
                    Case 3  'Zipper
                        sClosure = "Zip"
                    Case 15  'Zipper Open
                        sOpenExt = "FOpen" & sNeck
                    Case 2  'Double Breasted
                    Case 4  'Vest Front
                End Select
            Case 28 'if jeweled VF
                ' A jeweled vee appends JeweledVee to the collar unless the collar is 32 or 10.
                ' With no collar this gives just JeweledVee. GetCollarDrawing makes the same 10/32
                ' split when it names symbols for this neckline.
                If udtStyle.CollarStyle <> 32 And udtStyle.CollarStyle <> 10 Then  'if not bolo or wrapped tie
                    sCollar = sCollar & "JeweledVee"
                End If
            Case 3, 16 'If V-Neck then check collar for V version
                Select Case udtStyle.CollarStyle
                    Case 1, 2, 4, 6, 7, 22, 29, 36
                        sCollar = sCollar & "VNeck"
                End Select
        End Select
        ' A front yoke removes the open extension, whatever the passes chose.
        If udtStyle.FYoke Then
            sOpenExt = ""
        End If
    End Sub

    ''' <summary>
    ''' Main neckline routine. It refreshes iLength and the fragments, applies style-text prefixes
    ''' and places a raglan neck when needed. It then either draws the no-collar closure and
    ''' neckline symbols itself or hands off to GetCollarDrawing. After that it places the open
    ''' extension under several conditions and finishes with garment-type-specific extensions,
    ''' mostly through GetNecklineExtensionDrawing or GetEmpireExtensionDrawing. For Sundress styles
    ''' it writes udtStyle.FNeckline, which changes every later reading of that field, including in
    ''' other routines.
    ''' </summary>
    Friend Sub GetNecklineDrawing()
        ' The length must be current before the diagonal, V-front and box-pleat branches below
        ' compare it.
        iLength = GetDrawingLength()
        ' Fills the module fields; the prefixes added below build on these values.
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        'added for import
        udtStyle.FNeckline = udtStyle.FNeckline

        ' The style text adds a prefix to the closure fragment or replaces it. For example,
        ' Sundress with closure 0 turns Back into SundressBack, which with a V-neck and no collar
        ' gives SundressBackVNeck.
        Select Case udtStyleText.UStyle
            Case "Wrap Dress"
                sClosure = "Wrap"
            Case "Sundress"
                ' Sundress forces the neckline code to 3 unless it is already 3 or 22. sNeck was
                ' computed from the old code, but every later test here sees 3, and so does every
                ' later GetNeckClosure call, such as the one in GetCollarDrawing.
                If udtStyle.FNeckline <> 3 And udtStyle.FNeckline <> 22 Then
                    udtStyle.FNeckline = 3
                End If
                sClosure = "Sundress" & sClosure
            Case "Off Shoulder"
                sClosure = "OffShoulder" & sClosure
            Case "Strapped"
                sClosure = "Strapped" & sClosure
            Case "Bib Top"
                sClosure = "BibTop" & sClosure
        End Select

        ' Bib Top overrides the neck fragment after its closure prefix is set.
        If udtStyleText.UStyle = "Bib Top" Then
            sNeck = "Straight"
        End If

        Select Case udtStyleText.UStyle
            Case "Tie Top"
                sClosure = "TieTop" & sClosure
        End Select

        ' Tie Top gets both a closure prefix and a fixed Scoop neck, handled outside the first
        ' style Select.
        If udtStyleText.UStyle = "Tie Top" Then
            sNeck = "Scoop"
        End If

        ' Sleeve style 21 places the raglan neck symbol before any neckline or collar symbol.
        If udtStyle.SleeveStyle = 21 Then
            GetRaglanDrawing()
        End If

        'Drawing Closure and Neckline
        Select Case udtStyle.CollarStyle
            ' With no collar, the closure code decides which neckline symbols this routine places
            ' itself.
            Case 0, 38
                Select Case udtStyle.UClosure
                    ' A diagonal closure places three fixed symbols, then a diagonal line matched
                    ' to length. Garment types 3 and 5 choose by ULength. Other garments use the
                    ' waist version for Peplum, and otherwise choose by iLength, where crop and
                    ' box styles at length 1 also get the waist version. Length values that match
                    ' no Case place nothing further.
                    Case 12   'Diagonal
                        SymbolName = "BackJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "JewelForJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "DiagonalJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case giGarmentType
                            Case 3, 5
                                Select Case udtStyle.ULength
                                    Case 0
                                        SymbolName = "DiagonalJumpsuit"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "DiagonalWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3
                                        SymbolName = "DiagonalEmpire"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "DiagonalShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Peplum"
                                        SymbolName = "DiagonalWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case iLength
                                            Case 1
                                                Select Case udtStyleText.UStyle
                                                    Case "Crop Top", "Cropped", "Box"
                                                        SymbolName = "DiagonalWaist"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "DiagonalShort"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case 2
                                                SymbolName = "DiagonalKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DiagonalLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' The V-front follows the same split: garment types 3 and 5 choose by ULength,
                    ' others by style text and then by iLength.
                    Case 11    'V-Front
                        Select Case giGarmentType
                            Case 3, 5
                                Select Case udtStyle.ULength
                                    Case 1
                                        SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3
                                        SymbolName = "VeeFrontEmpire"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "VeeFrontDrop"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 0
                                        SymbolName = "VeeFrontJumpsuit"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case Is = "Cropped"
                                        SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = "Crop Top"
                                        SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case "Box", "Jeans"
                                        SymbolName = "VeeFrontBox"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = "Peplum"
                                        SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case iLength
                                            Case 1
                                                SymbolName = "VeeFrontShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "VeeFrontKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "VeeFrontLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' The surplice sets the name in each branch and places it once after the
                    ' Select. Garment type 5 has its own variants.
                    Case 13  'surplice
                        Select Case giGarmentType
                            Case 5
                                Select Case udtStyle.ULength
                                    Case 2, 3
                                        SymbolName = "EmpireSurpliceJumpsuit"
                                    Case Else
                                        SymbolName = "SurpliceJumpsuit"
                                End Select
                            Case Else
                                Select Case udtStyle.ULength
                                    Case 2, 3
                                        SymbolName = "EmpireSurpliceNeck"
                                    Case Else
                                        SymbolName = "SurpliceNeck"
                                End Select
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure 14 places a band neck, with a separate variant for garment type 5.
                    Case 14  'halter
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "BandNeckForJumpsuit"
                            Case Else
                                SymbolName = "BandNeck"
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' The default no-collar case joins the closure and neck fragments. For
                        ' example, closure 1 with neckline 33 gives SngCrew, and a Wrap Dress with
                        ' neckline 3 gives WrapVNeck.
                        SymbolName = sClosure & sNeck
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Strap-based styles skip the back jewel overlays below.
                        Select Case udtStyleText.UStyle
                            Case "Sundress", "Off Shoulder", "Strapped", "Tie Top", "Bib Top"
                                Exit Select
                            Case Else
                                ' For the first group of necklines, a back neckline of 1, 7, 14 or
                                ' 17 adds JewelForJewel. For the second group, only back neckline
                                ' 1 adds JewelFor plus the neck, for example JewelForVNeck for
                                ' neckline 3.
                                Select Case udtStyle.FNeckline
                                    Case 1, 9, 10, 18, 24, 25, 26, 27, 28
                                        Select Case udtStyle.BNeckline
                                            Case 1, 7, 14, 17
                                                SymbolName = "JewelForJewel"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2, 3, 5, 6, 16, 19
                                        If udtStyle.BNeckline = 1 Then
                                            SymbolName = "JewelFor" & sNeck
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select

                        End Select

                        ' A centre-front box pleat adds a pleat symbol matched to length. Yoked
                        ' places none, and crop and box styles use the waist version whatever
                        ' their length.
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
                                    ' The jeweled vee also gets its pleat overlay, but only on the
                                    ' length-based path.
                                    Select Case udtStyle.FNeckline
                                        Case 28
                                            SymbolName = "CfPleatForJeweled"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                End Select

                'Case other collars
            Case Else
                ' Any other collar goes to GetCollarDrawing. That routine recomputes the
                ' fragments, so the Wrap, Sundress and other prefixes, and the Bib Top or Tie Top
                ' neck set above, do not reach the collar symbols.
                GetCollarDrawing()
        End Select

        ' Places the open extension. Garment type 5 places sOpenExt for closures 0 and 5. Other
        ' garments place it for necklines 9, 10, 15 and 18 with those closures, and otherwise only
        ' for closure 15, front darts 7 or a box pleat. sOpenExt holds the value from the most
        ' recent GetNeckClosure call.
        If giGarmentType = 5 Then
            Select Case udtStyle.UClosure
                Case 0, 5
                    SymbolName = sOpenExt
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case udtStyle.FNeckline
                Case 9, 10, 15, 18
                    Select Case udtStyle.UClosure
                        Case 0, 5
                            SymbolName = sOpenExt
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    If udtStyle.UClosure = 15 Or udtStyle.FDarts = 7 Or udtStyle.CFBoxPleat Then
                        SymbolName = sOpenExt
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If
        '*************************
        '*       Jumpsuits       *
        '*************************
        Select Case giGarmentType
            ' For garment type 5, closures 0, 5 and 14 add the crotch symbol. Neckline 30 adds the
            ' crotch for ULength 1, and for ULength 2 or 3 places BackEmpire before the crotch.
            Case 5  'Jumpsuits
                'draw open extension for pocket, back only, skipped above
                Select Case udtStyle.UClosure
                    Case 0, 5, 14 'back opening
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'plads a CF crotch to back jumpsuit
                If udtStyle.FNeckline = 30 Then
                    Select Case udtStyle.ULength
                        Case 1
                            SymbolName = "PantCrotch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2, 3
                            SymbolName = "BackEmpire"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantCrotch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                'Draw Empire Strap
                If udtStyle.CollarStyle <> 33 And udtStyle.HemShape <> 6 Then
                    ' Skipped for collar 33 and hem shape 6. The extension routine places the
                    ' empire piece before its own length symbol.
                    GetNecklineExtensionDrawing()
                End If

                'Case Skirts
            Case 2, 4, 7 'skirts
                ' For garment types 2, 4 and 7, the listed styles and waistband peplums use the
                ' empire extension, and other peplums use the neckline extension. Otherwise
                ' closures 11 and 12 get nothing, hem shape 6 uses the empire extension, and the
                ' rest use the neckline extension unless the collar is 33.
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Classic Vest", "Crop Top", "Pinafore Vest", _
                           "Box", "Cropped", "Jeans", "Capelet"
                        'Draws Empire Extension
                        GetEmpireExtensionDrawing()
                    Case "Peplum"
                        Select Case udtStyleText.PeplumStyle
                            Case "Waistband"
                                GetEmpireExtensionDrawing()
                            Case Else
                                GetNecklineExtensionDrawing()
                        End Select
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 11, 12
                            Case Else
                                If udtStyle.HemShape = 6 Then  'only waistband panels
                                    GetEmpireExtensionDrawing()
                                Else
                                    If udtStyle.CollarStyle <> 33 Then
                                        GetNecklineExtensionDrawing()  'some extensions are drawn in closure
                                    End If
                                End If
                        End Select
                End Select
            Case 3
                ' Garment type 3 skips the neckline extension for closures 11 and 12. With ULength
                ' 4 and the Inset Panel lower style, it sets sCollar from the closure code instead
                ' of placing an extension.
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyleText.LStyle
                            Case "Inset Panel"
                                Select Case udtStyle.UClosure
                                    Case 1 'single breasted
                                        sCollar = "Extension"
                                    Case 2 'Dbl-breasted
                                        sCollar = "DblExtension"
                                    Case 3 'Zipper
                                        sCollar = "ZipperExtension"
                                    Case 7 'Hidden Button
                                        sCollar = "HidExtension"
                                End Select
                            Case Else
                                If udtStyle.UClosure <> 12 And udtStyle.UClosure <> 11 Then
                                    GetNecklineExtensionDrawing()
                                End If
                        End Select
                    Case Else
                        If udtStyle.UClosure <> 12 And udtStyle.UClosure <> 11 Then
                            GetNecklineExtensionDrawing()
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Places the collar symbol and its companions: a closure-specific version of the collar, a
    ''' closure-For-neck symbol and a triangle extension for necklines 9, 10 and 18, a jewel for the
    ''' triangle drape, the box-pleat overlay and the diagonal closure line. It recomputes the
    ''' fragments first, which discards any prefixes GetNecklineDrawing had set.
    ''' </summary>
    Friend Sub GetCollarDrawing()
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Main collar symbol. Necklines 9, 10 and 18 take Back plus the collar, whatever the
        ' closure. A jeweled vee with collar 10 or 32 takes the plain closure-plus-collar name;
        ' with other collars, the collar is placed alone and followed by the closure plus
        ' ForJeweled. Other necklines join closure and collar, so closure 1 with collar 14 gives
        ' SngPeterPan.
        Select Case udtStyle.FNeckline
            Case 9, 10, 18       'Gathred, Pleated or V-Front
                SymbolName = "Back" & sCollar
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 28
                Select Case udtStyle.CollarStyle
                    Case 10, 32
                        SymbolName = sClosure & sCollar
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = sCollar
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The suffix is written into the sClosure field and stays there until the
                        ' next GetNeckClosure call.
                        sClosure = sClosure & "ForJeweled"
                        SymbolName = sClosure
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Else
                SymbolName = sClosure & sCollar
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        Select Case udtStyle.FNeckline
            Case 9, 10, 18
                ' Necklines 9, 10 and 18 also place the closure joined with For and the neck text.
                ' Then they add a triangle extension chosen by collar family and closure: closures
                ' 1 and 3 get the closed form, 0, 5 and 15 the FOpen form, and 2 and 4 none.
                SymbolName = sClosure & "For" & sNeck
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                '### Add triangle extension for collar and jewel on Jersey angle neckline
                Select Case udtStyle.CollarStyle

                    ' Collars 4, 5, 6, 37 and 43 share the band triangle, the same grouping the
                    ' open-extension pass uses for FOpenBand.
                    Case 4, 5, 6, 37, 43
                        Select Case udtStyle.UClosure
                            Case 1, 3   'single-,zipper-closure
                                SymbolName = "TriangleExtForBand"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0, 5, 15 'opening
                                SymbolName = "FOpenTriangleExtForBand"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'double-breasted
                            Case 4 'Vest Front
                        End Select

                    Case 16, 17, 41
                        Select Case udtStyle.UClosure
                            Case 1, 3   'single-,zipper-closure
                                SymbolName = "TriangleExtForHood"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0, 5, 15 'opening
                                SymbolName = "FOpenTriangleExtForHood"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'double-breasted
                            Case 4 'Vest Front
                        End Select
                    Case 1, 2, 3
                        Select Case udtStyle.UClosure
                            Case 1, 3
                                SymbolName = "TriangleExtForShirt"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0, 5, 15
                                SymbolName = "FOpenTriangleExtForShirt"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                            Case 4 'Vest Front
                        End Select

                    Case 7, 8, 30, 35, 36, 39
                        Select Case udtStyle.UClosure
                            Case 1, 3
                                SymbolName = "TriangleExtForDarted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0, 5, 15
                                SymbolName = "FOpenTriangleExtForDarted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                            Case 4 'Vest Front
                        End Select
                End Select
            Case 28 'jewel
        End Select

        Select Case udtStyle.CollarStyle
            ' The triangle drape adds the jewel symbol; its collar case had already cleared the
            ' closure and open extension.
            Case 33  'Triangle Drape
                SymbolName = "JewelForJewel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'Add CF Box pleat for jewel
        If udtStyle.CFBoxPleat Then
            ' With a box pleat, a jeweled vee gets its pleat overlay. Other necklines place FOpen
            ' plus the neckline display text, except with collar 32, which already has its own
            ' WrappedTieBoxPleat collar.
            Select Case udtStyle.FNeckline
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    If udtStyle.CollarStyle <> 32 Then
                        SymbolName = "FOpen" & udtStyleText.FNeckline
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If

        'add bow on diagonal
        Select Case udtStyle.UClosure
            ' For a diagonal closure, sClosure is reused to hold the length-matched diagonal line
            ' name, overwriting the closure prefix before placement. The choice follows the
            ' diagonal branch of GetNecklineDrawing, except that Peplum has no special case here.
            Case 12
                sClosure = ""
                Select Case giGarmentType
                    Case 3, 5 'jumpsuit or drop dress
                        Select Case udtStyle.ULength
                            Case 0
                                sClosure = "DiagonalJumpsuit"
                            Case 1
                                sClosure = "DiagonalWaist"
                            Case 2, 3
                                sClosure = "DiagonalEmpire"
                            Case 4
                                sClosure = "DiagonalShort"
                        End Select
                    Case Else
                        Select Case iLength
                            Case 1
                                Select Case udtStyleText.UStyle
                                    Case "Crop Top", "Cropped", "Box"
                                        sClosure = "DiagonalWaist"
                                    Case Else
                                        sClosure = "DiagonalShort"
                                End Select
                            Case 2
                                sClosure = "DiagonalKnee"
                            Case 3
                                sClosure = "DiagonalLong"
                        End Select
                End Select
                SymbolName = sClosure
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Places the empire-line piece of the closure, named as the closure fragment plus Empire
    ''' (closure 2 gives DblEmpire). Front darts code 7 always places it. Garment type 5 places it
    ''' except for necklines 13 and 14. Other garments decide by closure code.
    ''' </summary>
    Friend Sub GetEmpireExtensionDrawing()
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        If udtStyle.FDarts = 7 Then
            SymbolName = sClosure & "Empire"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            If giGarmentType = 5 Then
                Select Case udtStyle.FNeckline
                    Case 14, 13
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case udtStyle.UClosure
                    Case 1, 2, 3, 7, 8, 15
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' GetNeckClosure leaves the fragment for closure 14 empty, so the hidden name
                    ' is written out in full here.
                    Case 14
                        SymbolName = "HidEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure 13 places the piece only for ULength 2 or 3, the same lengths that
                    ' choose the empire surplice neck.
                    Case 13
                        Select Case udtStyle.ULength
                            Case 2, 3
                                SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Closures 0 and 5 (fragment Back) place BackEmpire only for necklines 9, 10,
                    ' 18 and 15. Closures not listed, such as 4, 11 and 12, place nothing.
                    Case 0, 5
                        Select Case udtStyle.FNeckline
                            Case 9, 10, 18, 15
                                SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places the front extension running down from the neckline, sized by iLength. It refreshes
    ''' iLength and the fragments, places the empire extension first, then adjusts the closure
    ''' fragment for closures 14, 15 and 3. It then builds names such as closure plus Long, Knee,
    ''' Short or Jumpsuit. Front darts 7, and necklines 9, 10, 15 and 18 with closure 0 or 5, also
    ''' add an Open length symbol.
    ''' </summary>
    Friend Sub GetNecklineExtensionDrawing()
        iLength = GetDrawingLength()
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' GetEmpireExtensionDrawing reruns GetNeckClosure with an unchanged udtStyle, so the
        ' fragments stay the same. The overrides below come after it, so they do not alter the
        ' empire name.
        GetEmpireExtensionDrawing()

        ' These closure overrides apply only to the extension names. Closure 14 becomes Hid
        ' (GetNeckClosure left it empty), 15 becomes Open instead of Back, and 3 becomes JacketZip
        ' for garment type 4. Example: closure 3, garment type 4 and iLength 2 give JacketZipKnee.
        Select Case udtStyle.UClosure
            Case 14  'Hidden Closure
                sClosure = "Hid"
            Case 15
                sClosure = "Open"
            Case 3
                Select Case giGarmentType
                    Case 4
                        sClosure = "JacketZip"
                    Case Else
                        sClosure = "Zip"
                End Select
        End Select

        'Draw Extensions
        Select Case udtStyleText.UStyle
            Case "Strapless"
                ' A strapless style with Styleline 1 uses the Open length symbols instead of
                ' closure-based ones.
                If udtStyle.Styleline = 1 Then 'Bra Top Strapless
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
                Else
                    Select Case iLength
                        Case 3
                            SymbolName = sClosure & "Long" 'closure is set to sClosure, not Cameo Verson
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = sClosure & "Knee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = sClosure & "Short"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    ' These peplum styles place no extension.
                    Case "Petal", "Split", "Handkerchief"

                    Case Else
                        Select Case iLength
                            Case 3
                                SymbolName = sClosure & "Long"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = sClosure & "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = sClosure & "Short"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                Select Case iLength
                    Case 3
                        SymbolName = sClosure & "Long"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = sClosure & "Knee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Lengths other than 3 and 2 fall to the short form, except for garment type
                    ' 5, which uses the Jumpsuit name; closure 1 there gives SngJumpsuit.
                    Case Else
                        Select Case giGarmentType
                            Case 5
                                SymbolName = sClosure & "Jumpsuit"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = sClosure & "Short"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        ' Front darts code 7 adds an Open length symbol on top of the closure-based one.
        If udtStyle.FDarts = 7 Then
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
        End If

        ' Only necklines 9, 10, 15 and 18 continue past this point; the others return.
        Select Case udtStyle.FNeckline
            Case 9, 10, 18, 15
            Case Else
                Exit Sub
        End Select

        ' For those necklines with closure 0 or 5, the Open length symbol sits beside the
        ' Back-based extension; with iLength 3 that is BackLong plus OpenLong.
        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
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
        End If
    End Sub

    ''' <summary>
    ''' Places one raglan neck symbol, chosen from the neckline when there is no collar and from the
    ''' collar otherwise. It reads udtStyle directly rather than the GetNeckClosure fragments, and
    ''' every path sets SymbolName before the single placement.
    ''' </summary>
    Friend Sub GetRaglanDrawing()

        ' The no-collar test matches the 0 and 38 pair used in GetNecklineDrawing. This branch
        ' returns after placing, so the collar Select is skipped.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            Select Case udtStyle.FNeckline
                Case 29
                    SymbolName = "RaglanVeeFrontNeck"
                Case 3
                    ' Only the V and curved-vee necklines have closure-specific variants: closure
                    ' 1 adds the Sng prefix, 2 adds Dbl, and any other closure none.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngRaglanVNeck"
                        Case 2
                            SymbolName = "DblRaglanVNeck"
                        Case Else
                            SymbolName = "RaglanVNeck"
                    End Select
                Case 2
                    SymbolName = "RaglanScoopNeck"
                Case 16
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngRaglanCurvedVeeNeck"
                        Case 2
                            SymbolName = "DblRaglanCurvedVeeNeck"
                        Case Else
                            SymbolName = "RaglanCurvedVeeNeck"
                    End Select
                Case 5
                    SymbolName = "RaglanSweetheartNeck"
                Case 6
                    SymbolName = "RaglanSquareNeck"
                Case 11
                    SymbolName = "RaglanLapelNeck"
                Case 33
                    SymbolName = "RaglanCrewNeck"
                Case Else
                    ' Necklines not listed fall back to the jewel raglan neck.
                    SymbolName = "RaglanJewelNeck"
            End Select

            PlaceDrawingSymbolBP(SymbolName, dpP0)
            Exit Sub
        End If

        'Draw Raglan Collar
        Select Case udtStyle.CollarStyle
            ' Collar families map to raglan names, often with separate forms for V necklines 3 and
            ' 16 and for the jeweled vee 28.
            Case 4, 5, 37, 43  'Mandarin
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanMandarinVNeck"
                    Case 28
                        SymbolName = "RaglanMandarinJeweledVee"
                    Case Else
                        SymbolName = "RaglanMandarin"
                End Select
            Case 6
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanNehruVNeck"
                    Case 28
                        SymbolName = "RaglanMandarinJeweledVee"
                    Case Else
                        SymbolName = "RaglanMandarin"
                End Select
            Case 1, 8, 30, 35, 39 'Convert, WingTip, Darted or Tailored
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanConvertibleVNeck"
                    Case Else
                        Select Case udtStyle.CollarStyleLine
                            Case 3
                                SymbolName = "RaglanScallopedCollar"
                            Case Else
                                SymbolName = "RaglanConvertible"
                        End Select
                End Select
            Case 2  'Dress Shirt 
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanConvertibleVNeck"
                    Case Else
                        SymbolName = "RaglanShirt"
                End Select
            Case 40 'Cowl Collar
                SymbolName = "RaglanCowlCollar"
            Case 23      'Crisscross
                SymbolName = "RaglanCrossover"
            Case 31, 33  'Inset Cowl Collar
                SymbolName = "RaglanVNeck"
            Case 3
                SymbolName = "RaglanDressShirt"
            Case 13, 14 'Flat Collar and Peter Pan Collar
                SymbolName = "RaglanFlat"
            Case 42 'Henley Neck
                Select Case udtStyle.FNeckline
                    Case 1
                        SymbolName = "RaglanHenleyJewel"
                    Case 2
                        SymbolName = "RaglanHenleyScoop"
                    Case 3, 16
                        SymbolName = "RaglanHenleyVNeck"
                    Case Else
                        SymbolName = "RaglanHenleyJewel"
                End Select
            Case 21 'Italian Collar
                SymbolName = "RaglanItalianCollar"
            Case 29  'Ribbing
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanVNeckCollar"
                    Case 2
                        SymbolName = "RaglanRibbing"
                    Case Else
                        SymbolName = "RaglanCrewNeck"
                End Select
            Case 24 'Rolled Collar
                SymbolName = "RaglanRibbing"
            Case 12 'Ruffle Collar
                Select Case udtStyle.FNeckline
                    Case 28
                        SymbolName = "RaglanMandarinJeweledVee"
                    Case 1
                        SymbolName = "RaglanJewelFlounce"
                    Case Else
                        SymbolName = "RaglanRuffleCollar"
                End Select
            Case 22 'Shirt Collar
                Select Case udtStyle.FNeckline
                    Case 28
                        SymbolName = "RaglanShirtJeweledVee"
                    Case 1
                        SymbolName = "RaglanJewelFlounce"
                    Case Else
                        SymbolName = "RaglanFlounce"
                End Select
            Case 19, 20 'Simple Sailor and Inset Sailor Collar
                SymbolName = "RaglanSailor"
            Case 15 'Square Collar
                Select Case udtStyle.FNeckline
                    Case 28
                        SymbolName = "RaglanSquareJeweledVee"
                    Case Else
                        SymbolName = "RaglanSquareCollar"
                End Select
            Case 25
                SymbolName = "RaglanSquareNeckCollar"
            Case 36  'Stand Fall Collar
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanStandFallVNeck"
                    Case 28
                        SymbolName = "RaglanShirtJeweledVee"
                    Case Else
                        SymbolName = "RaglanStandFall"
                End Select
            Case 11 'Tab Collar
                SymbolName = "RaglanTabCollar"
            Case 18
                SymbolName = "RaglanVNeckCollar"
            Case 7 'Wingtip
                Select Case udtStyle.FNeckline
                    Case 3, 16
                        SymbolName = "RaglanWingTipVNeck"
                    Case 28
                        SymbolName = "RaglanJeweledVee"
                    Case Else
                        SymbolName = "RaglanWingTip"
                End Select

            Case 32 'Wrapped Tie Collar
                SymbolName = "RaglanWrappedTieCollar"
            Case 26  'Lapel 
                Select Case udtStyle.LapelStyle
                    ' Lapel styles other than 2 and 3, including values below 1 or above 3, use
                    ' the notch-shape choice, so every lapel style sets a name.
                    Case 1, Is < 1, Is > 3
                        Select Case udtStyle.NotchShape
                            Case 2
                                SymbolName = "RaglanNotchClover"
                            Case Else
                                SymbolName = "RaglanLapelNeck"
                        End Select
                    Case 2
                        Select Case udtStyle.LapelShape
                            Case 2
                                SymbolName = "RaglanLapelPeakedClover"
                            Case Else
                                SymbolName = "RaglanLapelPeaked"
                        End Select
                    Case 3
                        SymbolName = "RaglanLapelSquared"
                End Select

            ' Collars not listed fall back to the jewel raglan neck.
            Case Else
                SymbolName = "RaglanJewelNeck"
        End Select

        PlaceDrawingSymbolBP(SymbolName, dpP0)
    End Sub

    ''' <summary>
    ''' Places the strapless bodice symbols for the current style line and closure, then the
    ''' neckline extension. Collars 22 and 12 use closure plus Strapless plus the collar text.
    ''' Otherwise Styleline 1 to 4 choose a shape symbol and a closure-specific companion; closure 1
    ''' with Styleline 4 places StraplessStraightFront and StraplessSngStraight. Other style lines
    ''' place only the extension.
    ''' </summary>
    Friend Sub GetStraplessNecklineDrawing()
        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        'Collar Style
        Select Case udtStyle.CollarStyle
            ' Collars 12 and 22 have no Case in GetNeckClosure, so sCollar here is their display
            ' text. For collar 22 on necklines 3 and 16, VNeck is appended to it.
            Case 22, 12  'Ruffle or Shirt Collar
                SymbolName = sClosure & "Strapless" & sCollar
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                Select Case udtStyle.Styleline
                    Case 4   'Straight Cut
                        SymbolName = "StraplessStraightFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Strapless" & sClosure & "Straight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'Sweetheart
                        SymbolName = "StraplessSweetheart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Strapless" & sClosure & "VFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' With ULength 4 and closure 4 or 5, a drop-waist piece is added. The
                        ' sweetheart and V-front lines share the VFront closure symbol.
                        If udtStyle.ULength = 4 Then
                            Select Case udtStyle.UClosure
                                Case 4, 5  'Vest Front
                                    SymbolName = "StraplessVFrontDropWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case 2  'V-Front
                        SymbolName = "StraplessVFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Strapless" & sClosure & "VFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.ULength = 4 Then
                            Select Case udtStyle.UClosure
                                Case 4, 5  'Vest Front 
                                    SymbolName = "StraplessVFrontDropWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case 1
                        SymbolName = "StraplessBraTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraplessEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The extension follows in every case, using the fragments just computed plus its own
        ' overrides.
        GetNecklineExtensionDrawing()
    End Sub

    ''' <summary>
    ''' Places criss-cross symbols from udtStyle alone. Collars 12 and 22 draw a collar and a ruffle
    ''' or flounce: unfitted when WaistFit is 2 or FDarts is 0, fitted otherwise. Other collars draw
    ''' only the arm symbol.
    ''' </summary>
    Friend Sub GetCrissCrossDrawing()
        Select Case udtStyle.CollarStyle
            Case 12  ' Ruffle
                Select Case udtStyle.WaistFit
                    Case 2
                        SymbolName = "CrissCrossCollarUnfittedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossRuffleUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossCollarUnfittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleFitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 22
                Select Case udtStyle.WaistFit
                    Case 2
                        SymbolName = "CrissCrossCollarUnfittedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossFlounceUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossCollarUnfittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceFitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                SymbolName = "CrissCrossArmR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Places the wrap extension and shape lines for a wrap skirt. Garment type 8 first gets a
    ''' waistband symbol for waist codes 1, 4, 6 and 8. SkirtWrapShape then selects the family. Each
    ''' family picks a drop (ULength 4), hip (Jeans or Hip Hugger) or plain variant, in Long or Knee
    ''' form from iLength.
    ''' </summary>
    Friend Sub GetSkirtWrapShapeDrawing()
        ' iLength is refreshed here so the Long and Knee choices below use the current length.
        iLength = GetDrawingLength()
        ' Only garment type 8 gets a waistband symbol. Hip styles use the hip version, and waist
        ' codes 5 and 7 place none.
        If giGarmentType = 8 Then
            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                Select Case udtStyle.LWaist
                    Case 1, 4, 6, 8
                        SymbolName = "HipWrapButtonWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5, 7
                End Select
            Else
                Select Case udtStyle.LWaist
                    Case 1, 4, 6, 8
                        SymbolName = "WrapButtonWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5, 7
                End Select
            End If
        End If

        Select Case udtStyle.SkirtWrapShape
            Case 1 'Straight - wrap skirt

                ' For the straight wrap, hip styles place HipWrapExtension only when the shape
                ' text reads Straight or Rounded. Other styles place WrapExtShort except at
                ' ULength 4.
                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                    If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If
                Else
                    If udtStyle.ULength <> 4 Then 'not Drop length, 
                        SymbolName = "WrapExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
                ' A Long or Knee extension is then added for iLength 3 or 2; any other length adds
                ' no further piece.
                Select Case iLength
                    Case 3
                        SymbolName = "WrapExtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapExtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The diagonal wrap has no short form: any iLength other than 3 gets the Knee symbol.
            ' ULength 4 selects the drop names before the hip-style check.
            Case 2 'Diagonal - wrap skirt
                Select Case udtStyle.ULength
                    Case 4
                        Select Case iLength
                            Case 3
                                SymbolName = "DiagonalDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DiagonalDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else  'not Drop length,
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
            ' The rounded wrap follows the straight-wrap rules, with Rounded length symbols.
            Case 3 'Rounded - wrap skirt
                If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                    If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                        SymbolName = "HipWrapExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If
                Else
                    If udtStyle.ULength <> 4 Then 'not Drop length, 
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
            ' The curved wrap follows the diagonal-wrap pattern with Curved names.
            Case 4 'Curved-wrap Skirt
                Select Case udtStyle.ULength
                    Case 4
                        Select Case iLength
                            Case 3
                                SymbolName = "CurvedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CurvedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else  'not Drop length,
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
            Case 6 'curved skirt with petal extension
                ' The petal shape uses the yoke names when the numeric lower style is 6 or ULength
                ' is 4. HemlineSweep 1, 2 and 3 pick straight, flared or tapered, and any other
                ' sweep value places nothing.
                If udtStyle.LStyle = 6 Or udtStyle.ULength = 4 Then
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
                        Case 3
                            Select Case iLength
                                Case 3
                                    SymbolName = "TaperedYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "TaperedYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else  'not yoke version, 
                    ' Without the yoke, hip styles use the PetalHip names and other styles the
                    ' plain Petal names, again Long for iLength 3 and Knee otherwise.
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
                        Case 3
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
                End If
            ' The scalloped wrap follows the diagonal-wrap pattern with Scalloped names.
            Case 5 'scalloped skirt
                Select Case udtStyle.ULength
                    Case 4
                        Select Case iLength
                            Case 3
                                SymbolName = "ScallopedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScallopedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else  'not Drop length,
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
End Module
