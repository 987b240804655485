' Picks drawing symbols for a style's neckline, collar and front extension, reading the shared
' udtStyle and udtStyleText records and the global giGarmentType. Both routines use nested Select
' Case blocks to turn style fields into a symbol name. They write that name to the shared
' SymbolName and pass it with dpP0 to PlaceDrawingSymbolBP, so every call relies on SymbolName
' being set just before it. CYVERAGetJumpsuitNecklineDrawing passes at most one neckline or collar
' symbol and then always passes PantCrotch. CYVERAGetNecklineExtensionDrawing passes the closure
' extension and its knee and long pieces, chosen from the length code returned by
' CYVERAGetDrawingLength. Neither routine returns a value; all output goes through
' PlaceDrawingSymbolBP.
Partial Module modCYVERADrawings
    '
    Friend Sub CYVERAGetJumpsuitNecklineDrawing()
        '
        'General use for both dresses and jumpsuits.
        '
        If udtStyle.CollarStyle = enumCollarStyleAll.catNone Then
            'Open Neckline
            Select Case udtStyle.FNeckline
                ' With no collar, the neckline alone picks the symbol. cntNonJeweled and
                ' cntOpenJewel both give "OpenJewel", so these two necklines draw the same. Each
                ' case assigns SymbolName first and then makes the call, and at most one symbol is
                ' placed in this block.
                Case enumNecklineAll.cntNonJeweled
                    SymbolName = "OpenJewel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenJeweledVee
                    'Open - Jeweled Vee Neck
                    SymbolName = "OpenJeweledVee"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenJewel
                    'Open - Jewel Neck
                    SymbolName = "OpenJewel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenScoop
                    'Open - Scoop Neck
                    SymbolName = "OpenScoop"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenVNeck
                    'Open - V Neck
                    SymbolName = "OpenVNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenCurvedVee
                    'Open - Curved Vee
                    SymbolName = "OpenCurvedVee"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenBoat
                    'Open - Boat Neck
                    SymbolName = "OpenBoat"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenVeeBoat
                    'Open - VeeBoat Neck
                    SymbolName = "OpenVeeBoat"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumNecklineAll.cntOpenSquare
                    'Open Square
                    SymbolName = "OpenSquare"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' This is the neckline value cntLapel, taken only when CollarStyle is catNone. The
                ' collar styles catLapel and catLapelCollar are handled separately in the fitted
                ' branch below.
                Case enumNecklineAll.cntLapel
                    'Open Lapel
                    SymbolName = "OpenLapel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Shawl necklines branch again on ShawlType, and notch shawls branch a third time
                ' on NotchShape. Only the round, wing and notch types draw here.
                Case enumNecklineAll.cntShawlNeck    'Open Shawl
                    Select Case udtStyle.ShawlType
                        Case enumShawlType.catRoundShawl
                            SymbolName = "OpenShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumShawlType.catWingShawl
                            SymbolName = "OpenWingShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' A notch shawl whose NotchShape is not one of the three listed
                        ' enumNotchShape members draws no neckline symbol. PantCrotch is still
                        ' placed after the block.
                        Case enumShawlType.catNotchShawl
                            Select Case udtStyle.NotchShape
                                Case enumNotchShape.catVshape
                                    SymbolName = "OpenVNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case enumNotchShape.catSquareShape
                                    SymbolName = "OpenSquareNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case enumNotchShape.catRoundShape
                                    SymbolName = "OpenRoundNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Any other ShawlType places nothing here, so the garment gets only
                        ' PantCrotch from this routine.
                        Case Else
                            'Do nothing or add something else.
                    End Select
                ' These necklines, and any value reaching the empty Case Else (for example
                ' cntSurplice), draw no neckline symbol here. Surplice and tied halter necklines
                ' get their symbols only in CYVERAGetNecklineExtensionDrawing.
                Case enumNecklineAll.cntOpenStrapless
                    'Do nothing
                Case enumNecklineAll.cntCamisole
                    'Do nothing
                Case enumNecklineAll.cntBalloon
                    'Do nothing
                Case enumNecklineAll.cntHalterNeckTied
                    'Do nothing
                Case enumNecklineAll.cntHalterNeckClosed
                    'Do nothing
                Case enumNecklineAll.cntSpaghetti1
                    'Do nothing
                Case enumNecklineAll.cntSpaghetti2
                    'Do nothing
                Case enumNecklineAll.cntNoShoulder
                    'Do nothing
                Case enumNecklineAll.cntWallis
                    'Do nothing
                Case Else
            End Select
        Else
            'Fitted Neckline
            Select Case udtStyle.CollarStyle 'Collar Style.
                ' Semi-fitted collars draw only when CollarStyleLine is catConventional or
                ' catWingTip. Any other line value places nothing for the collar.
                Case enumCollarStyleAll.catSemiFitted 'Semi-Fitted
                    Select Case udtStyle.CollarStyleLine
                        Case enumCollarStyleLine.catConventional
                            SymbolName = "FOpenConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumCollarStyleLine.catWingTip
                            SymbolName = "FOpenWingTip"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' catLapel and catShawl reuse "FOpenConvertible", the same symbol as a
                ' conventional semi-fitted collar. The catLapelCollar and catShawlCollar cases
                ' further down choose more detailed symbols.
                Case enumCollarStyleAll.catLapel
                    SymbolName = "FOpenConvertible"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catShawl
                    SymbolName = "FOpenConvertible"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case enumCollarStyleAll.catMandarin
                    SymbolName = "FOpenMandarin"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catBand
                    SymbolName = "FOpenBand"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catNehru
                    SymbolName = "FOpenNehru"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' This gives the same "FOpenWingTip" symbol as a semi-fitted collar with the
                ' catWingTip line.
                Case enumCollarStyleAll.catWingTip
                    SymbolName = "FOpenWingTip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catKnitBand
                    SymbolName = "FOpenKnitBand"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catTurtleNeck
                    SymbolName = "TurtleNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catTabCollar
                    SymbolName = "TabCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' A Henley collar also reads FNeckline. For example, cntOpenCurvedVee gives
                ' "HenleyVee" and cntOpenScoop gives "HenleyScoop". A neckline outside the five
                ' listed places no Henley symbol.
                Case enumCollarStyleAll.catHenleyNeckline
                    Select Case udtStyle.FNeckline
                        Case enumNecklineAll.cntNonJeweled, enumNecklineAll.cntOpenJewel
                            SymbolName = "HenleyJewel"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumNecklineAll.cntOpenScoop
                            SymbolName = "HenleyScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumNecklineAll.cntOpenVNeck, enumNecklineAll.cntOpenCurvedVee
                            SymbolName = "HenleyVee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case enumCollarStyleAll.catFittedHood
                    SymbolName = "FOpenFittedHood"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catRibbing
                    SymbolName = "FOpenRibbing"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catVNeckCollar
                    SymbolName = "FOpenVNeckCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catSailor
                    SymbolName = "FOpenSailor"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catSailorInset
                    SymbolName = "FOpenSailorInset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catItalien
                    SymbolName = "FOpenItalian"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catScoop
                    SymbolName = "FOpenScoopCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case enumCollarStyleAll.catStandFall
                    SymbolName = "FOpenStandFall"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Lapel collars use three nested numeric tests: LapelStyle, then LapelShape, then
                ' NotchShape. In each test only the value 2 is singled out, and every other value
                ' takes the Else path.
                Case enumCollarStyleAll.catLapelCollar 'Lapel Collar.
                    ' Only LapelStyle 2 takes the two-piece path. The value 1, and any other value
                    ' including 0, falls to the one-piece Case Else.
                    Select Case udtStyle.LapelStyle ' 1-One piece collar; 2-Two piece collar 
                        ' In the two-piece names after "SngPeaked", the first word reflects
                        ' LapelShape and the second reflects NotchShape. For example, LapelShape 2
                        ' with NotchShape 1 gives "SngPeakedCloverStraight".
                        Case 2
                            'Two-Piece collar. Default enumNotchType.catStandardNotch
                            Select Case udtStyle.LapelShape
                                Case 2 'Clover Leaf shape.
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngPeakedCloverClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngPeakedCloverStraight"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' With a straight lapel and a straight notch (neither value is 2),
                                ' the two-piece result is "SngLapelPeaked" rather than a
                                ' Straight/Straight name.
                                Case Else
                                    ' Here NotchShape is compared with the literal 2, while the
                                    ' shawl branches compare it with enumNotchShape members. The
                                    ' same field value can therefore send the two kinds of collar
                                    ' down different paths.
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngPeakedStraightClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelPeaked"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The one-piece path has the same four outcomes as the two-piece path,
                        ' without "Peaked" in the name.
                        Case Else
                            'One-Piece collar. Default enumNotchType.catStandardNotch
                            Select Case udtStyle.LapelShape
                                ' Example: LapelShape 2 with NotchShape 2 gives "SngLapelClover",
                                ' and LapelShape 2 with any other notch gives
                                ' "SngLapelCloverStraight".
                                Case 2 'Clover Leaf shape.
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngLapelClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelCloverStraight"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' Example: LapelShape 1 with NotchShape 2 gives
                                    ' "SngLapelStraightClover". If neither value is 2, the result
                                    ' is plain "SngLapel".
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngLapelStraightClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapel"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' This mirrors the open shawl neckline above, with an "F" prefix on each symbol.
                ' There is no Case Else, so an unlisted ShawlType or NotchShape places no collar
                ' symbol.
                Case enumCollarStyleAll.catShawlCollar 'Open Shawl Collar.
                    Select Case udtStyle.ShawlType
                        Case enumShawlType.catRoundShawl ' Round
                            SymbolName = "FOpenShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumShawlType.catWingShawl ' Wing
                            SymbolName = "FOpenWingShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case enumShawlType.catNotchShawl ' Notch
                            Select Case udtStyle.NotchShape
                                Case enumNotchShape.catVshape
                                    SymbolName = "FOpenVNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case enumNotchShape.catSquareShape
                                    SymbolName = "FOpenSquareNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case enumNotchShape.catRoundShape
                                    SymbolName = "FOpenRoundNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Any CollarStyle value not listed in this Select falls through with nothing
                ' placed. The routine still goes on to PantCrotch.
                Case enumCollarStyleAll.catRevereCollar
                    SymbolName = "FOpenRevere"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        'Crotch outline symbol - dart. Default for both assemblies; dress si, but might change later.
        SymbolName = "PantCrotch"
        ' PantCrotch is placed for every garment and every collar, including dresses and
        ' combinations that matched no neckline symbol. Garment type 5 can also get PantCrotch
        ' again from CYVERAGetNecklineExtensionDrawing.
        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
    End Sub

    ''' <summary>
    ''' Places the front extension symbol for the closure or neckline. It then adds length pieces
    ''' from iLength: code 2 adds a knee piece, and code 3 adds both knee and long pieces. Any other
    ''' code adds none, except for zippers, where it selects the short symbol.
    ''' </summary>
    Friend Sub CYVERAGetNecklineExtensionDrawing()
        '
        'This was taken from original, but I do not see any calls to extensions in automated program section. Save for later.
        '
        '
        iLength = CYVERAGetDrawingLength()
        ' iLength is assigned before either early exit, so the shared value is updated even when a
        ' V-hem or non-split peplum draws nothing. Because a V-hem returns here, a type-5 garment
        ' with that hem also gets none of the PantCrotch calls below.
        Select Case udtStyle.HemShape
            Case enumHemShape.catsubVHem 'V-Hem has no extension
                Return
        End Select
        ' Both tests are evaluated because And does not short-circuit. A style text of "Peplum"
        ' with udtStyle.PeplumStyle other than catSplitPeplum exits here, so only split peplums or
        ' non-peplum styles go on.
        If udtStyleText.UStyle = "Peplum" And udtStyle.PeplumStyle <> enumPeplumStyle.catSplitPeplum Then
            Return
        End If
        ' Surplice and tied halter necklines are handled first. Every other neckline is decided by
        ' the closure code in UClosure.
        Select Case udtStyle.FNeckline ' Extensions      
            'Surplice Extensions is reversed since overlaped fraction it is over lay which depends on the longest end.
            Case enumNecklineAll.cntSurplice
                ' Garment type 5 gets the jumpsuit variant of the surplice extension, and every
                ' other type gets the generic one. The length pieces that follow are the same for
                ' both.
                Select Case giGarmentType
                    Case 5
                        SymbolName = "SurpliceJumpsuitExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SurpliceExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Length pieces are added on top of the base extension. For example, iLength 3
                ' places the base, the knee and the long symbol, three calls in all. Any iLength
                ' other than 2 or 3 leaves only the base.
                Select Case iLength
                    Case 2
                        SymbolName = "SurpliceExtensionKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SurpliceExtensionKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SurpliceExtensionLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For a tied halter, garment type 5 places PantCrotch with no extension or length
            ' pieces. Other types get the hide-a-zipper extension set.
            Case enumNecklineAll.cntHalterNeckTied
                Select Case giGarmentType
                    Case 5
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HidExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HidExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' UClosure is matched against bare numbers, and the trailing comments give each code's
            ' meaning. An unlisted code places nothing.
            Case Else
                Select Case udtStyle.UClosure
                    ' Closure 0 draws no extension. Only garment type 5 gets a PantCrotch call
                    ' here, in addition to the one from CYVERAGetJumpsuitNecklineDrawing.
                    Case 0 ' Closure type
                        If giGarmentType = 5 Then
                            SymbolName = "PantCrotch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Wraparound has no garment-type split, so jumpsuits and dresses get the same
                    ' "OpenExtension" set.
                    Case 15  ' Wraparound Extensions.
                        SymbolName = "OpenExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OpenExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "OpenExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Buttons, snaps, double-breasted snaps and hide-a-zipper all follow one
                    ' pattern. Type 5 picks a jumpsuit base and other types pick a generic base,
                    ' then the shared knee and long pieces follow.
                    Case 8 ' Buttons.
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "BpJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "BpExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BpExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "BpExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 1 ' Snaps.
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "SngJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "SngExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SngExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SngExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 ' Double Breast snaps.
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "DblJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "DblExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DblExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "DblExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Zippers have no separate base symbol; the length code alone picks the symbol
                    ' set. Garment type 4 uses the "JacketZipper" symbols and every other type
                    ' uses "ZipperExtension".
                    Case 3 ' Zipper.
                        Select Case iLength
                            Case 2 ' Knee.
                                Select Case giGarmentType
                                    Case 4
                                        ' A peplum only gets this far when udtStyle.PeplumStyle is
                                        ' catSplitPeplum. These symbols are placed for a peplum
                                        ' only if the text field udtStyleText.PeplumStyle also
                                        ' reads something other than "Split".
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtensionKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtensionKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                            ' For long zippers, garment type 4 places only "JacketZipperLong".
                            ' Other types place both the knee and long zipper pieces, so the
                            ' jacket set has one piece fewer.
                            Case 3 ' Long.
                                Select Case giGarmentType
                                    Case 4
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperLong"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtensionKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "ZipperExtensionLong"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtensionKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "ZipperExtensionLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                            ' The short zipper symbol is used for every iLength other than 2 or 3,
                            ' including 1, 0 or any unexpected value.
                            Case Else 'Short
                                Select Case giGarmentType
                                    Case 4
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperShort"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperShort"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtension"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtension"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                        End Select
                    ' This uses the same hide-a-zipper symbols as the tied halter for non-type-5
                    ' garments, but here type 5 gets "HidJumpsuitExtension" instead of PantCrotch.
                    Case 7 ' Hide-a-zipper.
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "HidJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HidExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HidExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Apron (4), open (5) and hook-and-eye (6) closures are matched but place no
                    ' symbol. The result is the same as for an unlisted closure code.
                    Case 4
                        'Apron Extension
                    Case 5 'Open
                    Case 6 'Hook & eye 
                End Select
        End Select
    End Sub
End Module
