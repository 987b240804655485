' Chooses and places named back-view drawing symbols for pants hems, back waist darts, ribbing or
' band hemline treatments, and back yokes and box pleats. The choices come from the shared style
' records in modStructures, and each chosen name goes through SymbolName to
' modFunctionCalls.PlaceBackDrawingSymbolBP at the point dpP0. Every routine is a tree of Select
' Case branches over coded style fields, and a combination with no matching case places nothing
' and raises no error. The darts routine and the hemline-treatment routine both write the shared
' iLength, which the pants hem routine reads only for Sweat Pants ribbing and band hems, so the
' order in which a caller runs them decides which length symbol appears. The hemline-treatment
' routine can also write PantLenOption back into the style record through CYVERAGetDrawingLength.
Imports DevExpress.XtraEditors.Controls
Imports CADEngineCameo.NET

Partial Module modCYVERADrawingsBack


#Region "Methods"


    ''' <summary>
    ''' Chooses the back pants hem symbol in three tiers. The lower-garment style text picks the
    ''' family (Convertible, Sweat Pants, or any other), PantsHemline picks the finish, and
    ''' PantLenOption, PantLegStyle or, for some Sweat Pants finishes, iLength picks the exact name.
    ''' At most one symbol is placed per call, because each leaf places a single name and no branch
    ''' falls through to another.
    ''' </summary>
    Friend Sub CYVERAGetPantsBackHemlineDrawing()

        ' Convertible styles ignore both PantLenOption and iLength; only the hemline and the leg
        ' style decide the symbol, and every name chosen in this branch ends in L.
        If modStructures.udtStyleText.LStyle = "Convertible" Then
            ' PantsHemline 2 and 10 have their own symbol sets. Any other value, including 0 or 5,
            ' uses the plain hem set under Case Else.
            Select Case modStructures.udtStyle.PantsHemline
                Case 2 ' band
                    ' Only leg styles 1, 2 and 4 have symbols here, so a leg style of 3, 5 or any
                    ' other value leaves the drawing without a hem. For example, PantLegStyle 4
                    ' places StraightBandAnkleL.
                    Select Case modStructures.udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimBandAnkleL"
                            ' SymbolName is reassigned before every call. After the routine
                            ' returns it holds the last name placed, or its earlier value if
                            ' nothing matched.
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedBandAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightBandAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Ribbing covers the same three leg styles as the band case. For example,
                ' PantLegStyle 2 here places TaperedRibbingAnkleL.
                Case 10 ' ribbing
                    Select Case modStructures.udtStyle.PantLegStyle
                        Case 1 ' slim
                            SymbolName = "SlimRibbingAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Tapered
                            SymbolName = "TaperedRibbingAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' straight
                            SymbolName = "StraightRibbingAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The Convertible branch has no cuff or stirrup symbols, so those hemline values
                ' also land here. For example, hemline 5 with leg style 1 places SlimHemAnkleL.
                Case Else
                    Select Case modStructures.udtStyle.PantLegStyle
                        Case 1 ' slim
                            SymbolName = "SlimHemAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Tapered
                            SymbolName = "TaperedHemAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' straight
                            SymbolName = "StraightHemAnkleL"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else
            ' Any style text other than Convertible reaches this branch. Sweat Pants is split out
            ' because its ribbing and band finishes follow iLength rather than PantLenOption.
            Select Case modStructures.udtStyleText.LStyle
                Case "Sweat Pants"

                    ' Only hemlines 10 and 2 have Sweat Pants specific names. Every other hemline
                    ' value falls to the generic hem names chosen from PantLenOption.
                    Select Case modStructures.udtStyle.PantsHemline
                        Case 10

                            ' iLength holds the value last written by CYVERAGetPantBackDarts
                            ' (PantLenOption) or CYVERAGetHemlineTreatment (1 or 5). Calling the
                            ' darts step first makes this match the current length option. Values
                            ' outside 1 to 5 place nothing.
                            Select Case iLength
                                ' When CYVERAGetHemlineTreatment ran last, iLength is 1 for every
                                ' garment type other than 5 or 6, so those types get the shorts
                                ' ribbing here.
                                Case 1
                                    SymbolName = "SweatPantsRibbingShorts"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SweatPantsRibbingBermuda"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SweatPantsRibbingKnee"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SweatPantsRibbingCapri"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    ' CYVERAGetDrawingLength yields 5 for garment types 5 and 6,
                                    ' so after the hemline treatment step those types get the
                                    ' ankle ribbing.
                                    SymbolName = "SweatPantsRibbingAnkle"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select

                        ' The band set maps iLength 1 through 5 to the Shorts, Bermuda, Knee,
                        ' Capri and Ankle band names in that order, the same as the ribbing set.
                        Case 2 ' band

                            Select Case iLength
                                Case 1
                                    SymbolName = "SweatPantsBandShorts"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SweatPantsBandBermuda"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SweatPantsBandKnee"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SweatPantsBandCapri"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SweatPantsBandAnkle"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select

                        ' Other Sweat Pants hemlines read PantLenOption directly, so the darts and
                        ' hemline-treatment steps have no effect here. The names are the generic
                        ' hem symbols shared with the other styles, not SweatPants ones.
                        Case Else

                            Select Case modStructures.udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "ShortsHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BermudaHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KneeHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapriHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' At length 5 this branch places StraightHemLong whatever the leg
                                ' style, while the branch for other styles picks a long hem by leg
                                ' style.
                                Case 5
                                    SymbolName = "StraightHemLong"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select
                    End Select

                ' For every remaining style the hemline value picks the finish: 0 plain hem, 1
                ' stirrups, 2 band, 5 cuffs and 10 ribbing.
                Case Else

                    Select Case modStructures.udtStyle.PantsHemline
                        Case 0
                            ' Shorts, Bermuda and knee lengths use one symbol for all leg styles.
                            ' Only Capri and full length vary by leg style.
                            Select Case modStructures.udtStyle.PantLenOption
                                Case 1 ' shorts
                                    SymbolName = "ShortsHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' Bermuda
                                    SymbolName = "BermudaHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Knee
                                    SymbolName = "KneeHem"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    ' All five leg styles have a Capri hem here. For example,
                                    ' PantsHemline 0, PantLenOption 4 and PantLegStyle 3 place
                                    ' FlaredCapriHem.
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "CapriHem"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'slim
                                            SymbolName = "SlimCapriHem"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'flared
                                            SymbolName = "FlaredCapriHem"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5  'bootcut
                                            SymbolName = "BootCutCapriHem"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightCapriHem"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 5
                                    ' Full length covers the same five leg styles. Flared (3) maps
                                    ' to SlackFlaredHemLong, so a new flared symbol must be named
                                    ' to match that.
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedHemLong"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'slim
                                            SymbolName = "SlimHemLong"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'flared
                                            SymbolName = "SlackFlaredHemLong"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5  'bootcut
                                            SymbolName = "BootCutHemLong"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightHemLong"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Stirrups depend only on leg style, not on length. Only tapered and slim
                        ' have a symbol, so straight, flared or bootcut legs with hemline 1 get no
                        ' hem.
                        Case 1

                            Select Case modStructures.udtStyle.PantLegStyle
                                Case 2  'Tapered
                                    SymbolName = "TaperedStirrups"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1  'slim
                                    SymbolName = "SlimStirrups"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' For band hems, lengths 1 to 3 are independent of leg style. Capri and
                        ' ankle have only tapered, slim and straight variants, so flared (3) and
                        ' bootcut (5) legs place nothing at those lengths.
                        Case 2
                            Select Case modStructures.udtStyle.PantLenOption
                                Case 1 ' shorts
                                    SymbolName = "BandShorts"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' Bermuda
                                    SymbolName = "BandBermuda"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Knee
                                    SymbolName = "BandKnee"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedBandCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'slim
                                            SymbolName = "SlimBandCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightBandCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5 'Ankle
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedBandAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'slim
                                            SymbolName = "SlimBandAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightBandAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Cuffs vary by leg style only at length 5. Lengths 1 to 4 each have a
                        ' single cuff symbol, Capri included, unlike the band and ribbing sets.
                        Case 5

                            Select Case modStructures.udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "CuffsShorts"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "CuffsBermuda"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CuffsKnee"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "CuffsCapri"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' For example, PantsHemline 5, PantLenOption 5 and PantLegStyle 2
                                ' place TaperedCuffs. The same style with PantLenOption 4 places
                                ' CuffsCapri for any leg style.
                                Case 5
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedCuffs"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimCuffs"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightCuffs"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Ribbing mirrors the band layout. For example, PantLenOption 5 with
                        ' PantLegStyle 1 places SlimRibbingAnkle, while PantLegStyle 3 at the same
                        ' length places nothing.
                        Case 10

                            Select Case modStructures.udtStyle.PantLenOption
                                Case 1 'shorts
                                    SymbolName = "RibbingShorts"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda
                                    SymbolName = "RibbingBermuda"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee
                                    SymbolName = "RibbingKnee"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2 ' tapered 
                                            SymbolName = "TaperedRibbingCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 ' slim
                                            SymbolName = "SlimRibbingCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' straight
                                            SymbolName = "StraightRibbingCapri"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                                Case 5 'ankle
                                    Select Case modStructures.udtStyle.PantLegStyle
                                        Case 2 ' tapered 
                                            SymbolName = "TaperedRibbingAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 ' slim
                                            SymbolName = "SlimRibbingAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' straight
                                            SymbolName = "StraightRibbingAnkle"
                                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select
                        Case 3
                        Case 4


                    End Select
                    End Select
        End If
 

    End Sub
    ''' <summary>
    ''' Draws back waist darts by count. Zero, or a count above 3, places nothing. It also stores
    ''' PantLenOption in iLength, which the Sweat Pants hem branch reads, so this should run before
    ''' CYVERAGetPantsBackHemlineDrawing.
    ''' </summary>
    Friend Sub CYVERAGetPantBackDarts()
        'This sub will draw the PantsDarts      
        iLength = modStructures.udtStyle.PantLenOption
        'Darts
        Select Case modStructures.udtStyle.NumBWaistDarts
            ' Each dart count has its own symbol, so one dart symbol is placed per call. A count
            ' of 2 places WaistDart2 once, not WaistDart1 twice.
            Case 1
                SymbolName = "WaistDart1"
                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = "WaistDart2"
                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3
                SymbolName = "WaistDart3"
                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select


    End Sub

    ''' <summary>
    ''' Draws a ribbing or band hemline treatment chosen by HemlineTreatment and HemlineSweep, with
    ''' the length variant taken from iLength. iLength, and possibly PantLenOption, are rewritten
    ''' before the treatment is checked, so they change even when HemlineTreatment is neither 10 nor
    ''' 2 and nothing is drawn.
    ''' </summary>
    Friend Sub CYVERAGetHemlineTreatment()
        ' Overwrites the iLength set by CYVERAGetPantBackDarts. Calling this between the darts and
        ' pants hem steps changes which Sweat Pants symbol is chosen. It also may reset
        ' PantLenOption; see CYVERAGetDrawingLength.
        iLength = CYVERAGetDrawingLength()
        'This Sub will draw the hemline treatment
        Select Case modStructures.udtStyle.HemlineTreatment
            ' Only treatments 10 and 2 draw anything, and within each only sweeps 1 and 2 have
            ' symbols. Any other sweep value places nothing.
            Case 10 'rib
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1 'straight
                        ' Any length other than 3 or 2 gets the Short symbol. For example, a
                        ' return of 1 or 5 from CYVERAGetDrawingLength draws StraightRibbingShort.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightRibbingLong"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightRibbingKnee"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightRibbingShort"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A flared sweep uses the same length mapping as a straight one, only with the
                    ' Flared names.
                    Case 2 'Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredRibbingLong"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredRibbingKnee"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredRibbingShort"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Band follows the same sweep and length layout as ribbing. For example, garment type
            ' 5 with sweep 2 gives iLength 5, which falls to Case Else and places FlaredBandShort.
            Case 2 'band
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1 'straight
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightBandLong"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightBandKnee"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightBandShort"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredBandLong"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredBandKnee"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredBandShort"
                                Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Returns the length code used by the hemline-treatment step: 5 for garment types 5 and 6, and
    ''' 1 for every other type. The local iLength hides the shared variable of the same name, so
    ''' calling this function on its own changes no shared length; only the caller's assignment
    ''' does.
    ''' </summary>
    Friend Function CYVERAGetDrawingLength() As Integer
        Dim iLength As Integer

        Select Case modGlobals.giGarmentType
            Case 5, 6
                ' This writes to the shared style record: an unset (0) PantLenOption becomes 5 for
                ' these garment types and stays 5 afterwards, so later hem steps that read
                ' PantLenOption see the full-length value. A nonzero PantLenOption is left as it
                ' is, yet the return is still 5.
                If modStructures.udtStyle.PantLenOption = 0 Then
                    modStructures.udtStyle.PantLenOption = 5
                End If

                iLength = 5
            Case Else
                ' Other garment types never change PantLenOption, whatever its value.
                iLength = 1
        End Select
        Return iLength
    End Function


    ''' <summary>
    ''' Places up to two independent symbols: a yoke symbol when BYoke is True and a box pleat
    ''' symbol when CbBoxPleat is True, both keyed on YokeSeam. The pleat check does not depend on
    ''' BYoke, so a pleat can be drawn without a yoke. Being Private, it can only be run from within
    ''' modCYVERADrawingsBack.
    ''' </summary>
    Private Sub CYVERAGetBackYokeDrawing()
        'This sub is for back yokes
        If modStructures.udtStyle.BYoke = True Then
            ' Seam 3 gives chest yokes, seam 2 shoulder yokes, and seams 1 and 5 share one set
            ' split by upper style. Seam 4 has no yoke symbol and is handled only by the pleat
            ' block below.
            Select Case modStructures.udtStyle.YokeSeam
                Case 3
                    ' Chest yokes have straight, curved and Vee symbols for YokeStyle 1 to 3.
                    ' Other styles, Western included, place nothing at this seam.
                    Select Case modStructures.udtStyle.YokeStyle
                        Case 1 ' straight
                            SymbolName = "ChestStraightYoke"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' curved
                            SymbolName = "ChestCurvedYoke"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Vee
                            SymbolName = "ChestVeeYoke"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2 ' shoulder
                    ' Shoulder yokes have only two symbols. YokeStyle 2 gives the curved one, and
                    ' every other value, including 1 and 0, gives ShoulderVeeYoke.
                    Select Case modStructures.udtStyle.YokeStyle
                        Case 2 ' curved
                            SymbolName = "ShoulderCurvedYoke"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ShoulderVeeYoke"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 1, 5

                    ' UStyle is compared with the literal Dolman. Any other upper style, empty
                    ' text included, uses the regular yoke names.
                    Select Case modStructures.udtStyleText.UStyle
                        Case Is = "Dolman"
                            ' Dolman yokes cover only YokeStyle 1 to 3.
                            Select Case modStructures.udtStyle.YokeStyle
                                Case 1 ' normal
                                    SymbolName = "DolmanStraightYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' Curved
                                    SymbolName = "DolmanCurvedYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Vee
                                    SymbolName = "DolmanVeeYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case modStructures.udtStyle.YokeStyle
                                Case 1 ' normal
                                    SymbolName = "StraightYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' Curved
                                    SymbolName = "CurvedYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Vee
                                    SymbolName = "VeeYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Western (5) exists only for styles other than Dolman, so a
                                ' Dolman with YokeStyle 5 gets no yoke symbol.
                                Case 5 ' Western
                                    SymbolName = "WesternYoke"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select

        End If

        ' Pleat variants split only into curved (YokeStyle 2 or 3, so Vee counts as curved) and
        ' straight (any other value). Unlike the yoke block, each listed seam places a pleat
        ' whatever the YokeStyle.
        If modStructures.udtStyle.CbBoxPleat = True Then
            Select Case modStructures.udtStyle.YokeSeam
                Case 3 ' chest
                    Select Case modStructures.udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatChestCurved"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "YokePleatChest"
                            Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The shoulder pleat has one symbol whatever the YokeStyle.
                Case 2 ' shoulder
                    SymbolName = "YokePleatShoulder"
                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Seam 4 places two symbols, the neckline pleat and then OpenBJewel. It is the
                ' only branch in this routine that places more than one symbol.
                Case 4
                    SymbolName = "YokePleatNeckline"
                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OpenBJewel"
                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Seams 1 and 5 repeat the Dolman test from the yoke block. A Dolman style draws
                ' YokePleatDolman or YokePleatDolmanCurved, and other styles draw the Armscye
                ' pair.
                Case 1, 5
                    Select Case modStructures.udtStyleText.UStyle
                        Case Is = "Dolman"
                            Select Case modStructures.udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatDolmanCurved"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatDolman"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case modStructures.udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatArmscyeCurved"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatArmscye"
                                    Call modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If


    End Sub

#End Region
End Module
