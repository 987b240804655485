Partial Module modCYVERADrawings

#Region "Variables"
    '3/3/11
#End Region

#Region "Methods"
    ''' <summary>
    ''' Places at most one pants hemline symbol at dpP0 on the current drawing. Every placement in
    ''' this file passes dpP0, a module field this file never assigns, so all symbols go to the same
    ''' point. The drawing is not cleared first, so calling this twice stacks symbols. Any
    ''' combination with no matching Case places nothing and raises no error.
    ''' </summary>
    Friend Sub CYVERAGetPantsHemlineDrawing()

        'Get Pants Hemline Drawing

        If udtStyleText.LStyle = "Convertible" Then
            'convertible
            Select Case udtStyle.PantsHemline
                ' Convertible styles only have ankle-length symbols, all with the "R" suffix, and
                ' PantLenOption is not consulted. PantsHemline 2 is band, 10 is ribbing, and
                ' anything else is a plain hem.
                Case Is = 2
                    ' Only leg styles 1, 2 and 4 have convertible symbols; 3 and 5 place nothing.
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1
                            'slim band ankle length
                            SymbolName = "SlimBandAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            'tapered band ankle length
                            SymbolName = "TaperedBandAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            'straight band ankle length
                            SymbolName = "StraightBandAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 10
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1
                            'slim ribbing ankle length
                            SymbolName = "SlimRibbingAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            'tapered ribbing ankle length
                            SymbolName = "TaperedRibbingAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            'straight ribbing ankle length
                            SymbolName = "StraightRibbingAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Every other PantsHemline value, including 0, 1 and 5, is drawn as a plain hem
                ' here.
                Case Else
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1
                            'slim hem ankle length
                            SymbolName = "SlimHemAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            'tapered hem ankle length
                            SymbolName = "TaperedHemAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            'straight hem ankle length
                            SymbolName = "StraightHemAnkleR"

                            'Place Pants Hemline
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Leaving here is required. Without it a convertible style would fall into the Select
            ' below, whose Case Else would place a second hemline symbol on top of the "R" one.
            Exit Sub
        End If

        '10/12/11
        Select Case udtStyleText.LStyle
            ' For Sweat Pants, ribbing and band take their length from iLength, while every other
            ' hemline takes it from PantLenOption.
            Case Is = "Sweat Pants"
                Select Case udtStyle.PantsHemline

                    'ribbing
                    Case Is = 10
                        ' iLength is not computed in this method. It holds whatever
                        ' CYVERAGetHemlineTreatment last stored from CYVERAGetDrawingLength, so that
                        ' method must run first. An unset value of 0 matches no Case, and no
                        ' ribbing symbol is placed.
                        Select Case iLength
                            Case Is = 1
                                'ribbing shorts length
                                SymbolName = "SweatPantsRibbingShorts"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'ribbing bermuda length
                                SymbolName = "SweatPantsRibbingBermuda"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'ribbing knee length
                                SymbolName = "SweatPantsRibbingKnee"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'ribbing capri length
                                SymbolName = "SweatPantsRibbingCapri"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5
                                'ribbing ankle length
                                SymbolName = "SweatPantsRibbingAnkle"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'band
                    Case Is = 2
                        ' Same dependence on iLength as the ribbing branch: only 1 to 5 place a
                        ' symbol.
                        Select Case iLength
                            Case Is = 1
                                'band shorts length
                                SymbolName = "SweatPantsBandShorts"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'band bermuda length
                                SymbolName = "SweatPantsBandBermuda"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'band knee length
                                SymbolName = "SweatPantsBandKnee"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'band capri length
                                SymbolName = "SweatPantsBandCapri"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5
                                'band ankle length
                                SymbolName = "SweatPantsBandAnkle"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        ' The default sweat pants hemline ignores PantLegStyle. Capri always uses
                        ' the straight capri symbol and ankle the straight long one, the same
                        ' symbols the generic hem branch uses for leg style 4.
                        Select Case udtStyle.PantLenOption
                            Case Is = 1
                                'shorts length
                                SymbolName = "ShortsHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'bermuda length
                                SymbolName = "BermudaHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'knee length
                                SymbolName = "KneeHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'capri length
                                SymbolName = "StraightCapriHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5
                                'ankle length
                                SymbolName = "StraightHemLong"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' PantLenOption codes in this branch are 1 shorts, 2 bermuda, 3 knee, 4 capri and 5
            ' ankle or long. Only capri and long lengths vary by PantLegStyle; shorter lengths
            ' share one symbol per treatment.
            Case Else
                '4/24/17
                'this section assumes that there is no lining
                Select Case udtStyle.PantsHemline
                    Case Is = 0
                        'hem
                        Select Case udtStyle.PantLenOption
                            Case Is = 1
                                'shorts hem
                                SymbolName = "ShortsHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'bermuda hem
                                SymbolName = "BermudaHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'knee hem
                                SymbolName = "KneeHem"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                '4/25/17
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'capri hem
                                        SymbolName = "CapriHem"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim capri hem
                                        SymbolName = "SlimCapriHem"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        '5/18/15
                                        'flared capri hem
                                        SymbolName = "FlaredCapriHem"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        '5/18/15
                                        'bootcut capri hem
                                        SymbolName = "BootCutCapriHem"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight capri hem
                                        '4/27/17
                                        'changed original design to straight
                                        SymbolName = "StraightCapriHem"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                '4/25/17
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered hem long
                                        SymbolName = "TaperedHemLong"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim hem long
                                        SymbolName = "SlimHemLong"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        '4/25/18
                                        'slack flared hem long
                                        SymbolName = "SlackFlaredHemLong"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        'bootcut hem
                                        SymbolName = "BootCutHemLong"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight hem long
                                        SymbolName = "StraightHemLong"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Stirrups ignore PantLenOption and exist only for leg styles 2 and 1; other
                    ' leg styles place nothing.
                    Case Is = 1
                        'stirrups
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2
                                'tapered stirrups
                                SymbolName = "TaperedStirrups"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1
                                'slim stirrups
                                SymbolName = "SlimStirrups"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2
                        'band
                        Select Case udtStyle.PantLenOption
                            Case Is = 1
                                'band shorts length
                                SymbolName = "BandShorts"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'band bermuda length
                                SymbolName = "BandBermuda"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'band knee length
                                SymbolName = "BandKnee"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'band capri length
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered band capri
                                        SymbolName = "TaperedBandCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim band capri
                                        SymbolName = "SlimBandCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight band capri
                                        SymbolName = "StraightBandCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                'band ankle length
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered band ankle length
                                        SymbolName = "TaperedBandAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim band ankle length
                                        SymbolName = "SlimBandAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight band ankle length
                                        SymbolName = "StraightBandAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Is = 5
                        'cuff
                        Select Case udtStyle.PantLenOption
                            Case Is = 1
                                'shorts cuffs
                                SymbolName = "CuffsShorts"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'bermuda cuffs
                                SymbolName = "CuffsBermuda"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'knee cuffs
                                SymbolName = "CuffsKnee"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'capri cuffs
                                SymbolName = "CuffsCapri"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Only the ankle-length cuff varies by leg style, and only 1, 2 and 4
                            ' are covered. Shorter cuffs ignore PantLegStyle.
                            Case Is = 5
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered cuffs
                                        SymbolName = "TaperedCuffs"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slimmed cuffs
                                        SymbolName = "SlimCuffs"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight cuffs
                                        SymbolName = "StraightCuffs"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Is = 10
                        Select Case udtStyle.PantLenOption
                            Case Is = 1
                                'shorts length
                                SymbolName = "RibbingShorts"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                'bermuda length
                                SymbolName = "RibbingBermuda"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                'knee length
                                SymbolName = "RibbingKnee"

                                'Place Pants Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                'capri length
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered ribbing capri
                                        SymbolName = "TaperedRibbingCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim ribbing capri
                                        SymbolName = "SlimRibbingCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight ribbing capri
                                        SymbolName = "StraightRibbingCapri"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                'ankle length
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        'tapered ribbing ankle length
                                        SymbolName = "TaperedRibbingAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        'slim ribbing ankle length
                                        SymbolName = "SlimRibbingAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        'straight ribbing ankle length
                                        SymbolName = "StraightRibbingAnkle"

                                        'Place Pants Hemline
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Is = 3
                        'elastic
                        '7/3/18
                        'remove elastic hemline
                    Case Is = 4
                        'drawstring
                        '7/3/18
                        'remove drawstring hemline
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Draws nothing unless FYoke is True. YokeSeam picks the yoke family and YokeStyle the shape
    ''' (1 straight, 2 curved, 3 vee, going by the symbol names). Unmatched combinations place
    ''' nothing.
    ''' </summary>
    Private Sub CYVERAGetFrontYokeDrawing()

        'Get Front Yoke Drawing

        'Yoke Seam
        'Yoke Style
        If udtStyle.FYoke = True Then
            Select Case udtStyle.YokeSeam
                ' The neckline yoke has a single symbol here, so YokeStyle is ignored.
                Case Is = 4
                    '12/19/12
                    'neckline to point
                    SymbolName = "NecklineYoke"

                    'Place Yoke
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Is = 5
                    Select Case udtStyle.YokeStyle
                        Case Is = 1
                            'straight tuxedo yoke
                            SymbolName = "TuxedoStraightYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            'curved tuxedo yoke
                            SymbolName = "TuxedoCurvedYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 3
                            'vee tuxedo yoke
                            SymbolName = "TuxedoVeeYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 3
                    'chest yoke
                    Select Case udtStyle.YokeStyle
                        Case Is = 1
                            'straight chest yoke
                            SymbolName = "ChestStraightYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            'curved chest yoke
                            SymbolName = "ChestCurvedYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            'vee chest yoke
                            SymbolName = "ChestVeeYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    '2/22/11
                Case Is = 2
                    Select Case udtStyle.YokeStyle
                        Case Is = 2
                            'shoulder curved yoke
                            SymbolName = "ShoulderCurvedYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Any YokeStyle other than 2 draws the vee shoulder yoke, including 1
                        ' (straight) and 0. This branch has no straight shoulder symbol.
                        Case Else
                            'shoulder vee yoke
                            SymbolName = "ShoulderVeeYoke"

                            'Place Yoke
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 1
                    'traditional seam
                    Select Case udtStyleText.UStyle
                        ' Dolman is matched on the upper style text, UStyle, not the lower style
                        ' text checked in the pants hemline method.
                        Case Is = "Dolman"
                            Select Case udtStyle.YokeStyle
                                Case Is = 1
                                    'dolman straight yoke
                                    SymbolName = "DolmanStraightYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 2
                                    'dolman curved yoke
                                    SymbolName = "DolmanCurvedYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 3
                                    'dolman vee yoke
                                    SymbolName = "DolmanVeeYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case udtStyle.YokeStyle
                                Case Is = 1
                                    'straight yoke
                                    SymbolName = "StraightYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 2
                                    'curved yoke
                                    SymbolName = "CurvedYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 3
                                    'vee yoke
                                    SymbolName = "VeeYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' The western yoke (YokeStyle 5) exists only for non-Dolman
                                ' styles. A Dolman with 5 places nothing.
                                Case Is = 5
                                    '9/9/14
                                    'western yoke
                                    SymbolName = "WesternYoke"

                                    'Place Yoke
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Leg style 3 and any value outside 1, 2, 4 and 5 place nothing.
    ''' </summary>
    Friend Sub CYVERAGetLeotardLegStyleDrawing()

        '4/23/15

        Select Case udtStyle.LeotardLegStyle
            Case Is = 1
                'hip cut leotard leg
                SymbolName = "HipCutFitted"

                'Place Front Leotard Leg
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = 2
                SymbolName = "HighCutFitted"

                'Place Front Leotard Leg
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = 4
                SymbolName = "ThighCutFitted"

                'Place Front Leotard Leg
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = 5
                SymbolName = "LittleBoyFrontFitted"

                'Place Front Leotard Leg
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Ribbing (10) and band (2) are the only treatments drawn, each with sweep 1 straight or 2
    ''' flared. The length code picks the symbol: 3 long, 2 knee, and every other value, including 0
    ''' and 1, falls to the short symbol. iLength is stored even when no symbol is placed.
    ''' </summary>
    Friend Sub CYVERAGetHemlineTreatment()

        ' The result goes into the module field rather than a local because the Sweat Pants branch
        ' of CYVERAGetPantsHemlineDrawing reads it too. Calling this method therefore changes what
        ' that one draws.
        iLength = CYVERAGetDrawingLength()

        Select Case udtStyle.HemlineTreatment
            Case Is = 10 'ribbing
                Select Case udtStyle.HemlineSweep
                    Case Is = 1 'straight
                        Select Case iLength
                            Case Is = 3 'long
                                SymbolName = "StraightRibbingLong"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 'knee
                                SymbolName = "StraightRibbingKnee"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' This catch-all means an unknown length still places a short symbol.
                            ' Unknown sweep or treatment values, by contrast, place nothing.
                            Case Else 'short
                                SymbolName = "StraightRibbingShort"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2 'flared
                        Select Case iLength
                            Case Is = 3 'long
                                SymbolName = "FlaredRibbingLong"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 'knee
                                SymbolName = "FlaredRibbingKnee"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'short
                                SymbolName = "FlaredRibbingShort"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Is = 2 'band
                Select Case udtStyle.HemlineSweep
                    Case Is = 1 'straight
                        Select Case iLength
                            Case Is = 3 'long
                                SymbolName = "StraightBandLong"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 'knee
                                SymbolName = "StraightBandKnee"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'short
                                SymbolName = "StraightBandShort"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2 'flared
                        Select Case iLength
                            Case Is = 3 'long
                                SymbolName = "FlaredBandLong"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 'knee
                                SymbolName = "FlaredBandKnee"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'short
                                SymbolName = "FlaredBandShort"

                                'Place Hemline
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Unlike the other methods here, this one clears the front drawing first, so an accessory
    ''' replaces anything already drawn. An unrecognised UStyle leaves the front empty, but it is
    ''' still shown and zoomed.
    ''' </summary>
    Friend Sub CYVERAGetAccessoriesDrawing()
        '5/29/15
        '12/24/15
        'one button cuffs added

        gsDrawFrontCAD.Visible = False

        'Clear Drawing
        gsDrawFrontCAD.ClearDrawing()

        'check style
        Select Case udtStyleText.UStyle
            ' Style text is compared as a whole string. Each entry maps to one symbol, named as
            ' the text without spaces, except "Chair Caddy" and "Phone/MP3 Case".
            Case Is = "Neck Tie"
                'neck tie

                SymbolName = "NeckTie"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Bow Tie"
                'bow tie

                SymbolName = "BowTie"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Tied Bow Tie"
                'tied bow tie

                SymbolName = "TiedBowTie"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Cummerbund"
                'cummerbund

                SymbolName = "Cummerbund"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Garment Bag"
                'garment bag

                SymbolName = "GarmentBag"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Laundry Bag"
                'laundry bag

                SymbolName = "LaundryBag"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Bottle Carrier"
                'bottle carrier

                SymbolName = "BottleCarrier"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Locker Caddy"
                'locker caddy

                SymbolName = "LockerCaddy"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The style text and symbol name differ here, so the symbol cannot be derived from
            ' UStyle.
            Case Is = "Chair Caddy"
                'armchair caddy

                SymbolName = "ArmchairCaddy"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Armband Case"
                '6/10/16
                'armband case

                SymbolName = "ArmbandCase"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Laptop Case"
                '6/10/16
                'laptop case

                SymbolName = "LaptopCase"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Laptop Sleeve"
                'laptop sleeve

                SymbolName = "LaptopSleeve"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The style text must match exactly, slash included. The symbol name keeps only the
            ' phone part.
            Case Is = "Phone/MP3 Case"
                '6/13/16
                'phone case

                SymbolName = "PhoneCase"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Gadget Case"
                'gadget case

                SymbolName = "GadgetCase"

                'Place Symbol
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        'deselect all
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        ' Visible is restored only here and there is no Try/Finally. An exception from
        ' ClearDrawing or a placement leaves the front drawing hidden.
        gsDrawFrontCAD.Visible = True

        'Zoom To Fit
        gsDrawFrontCAD.ZoomAllTool()

    End Sub
#End Region

End Module
