' Selects named drawing symbols for a garment's sleeve from the current style settings and passes
' each one to PlaceDrawingSymbolBP, then hands off to the left-sleeve and cuff drawings.
' GetSleeveDrawing reads udtStyle and udtStyleText and stores the sleeve length option in iLength.
' It then walks nested Select Case blocks keyed on sleeve style, length, seam, armhole type and
' related fields. Each branch assigns a name to SymbolName and at once passes it, with the shared
' anchor point dpP0, to PlaceDrawingSymbolBP, so the symbols drawn depend only on which branches
' match. An optional gusset symbol comes first, and GetSleeveLeftDrawing and GetSleeveCuffDrawing
' run after every main-sleeve symbol.
Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.IApplication
Imports CADEngineCameo.NET.IDrawing
Imports CADEngineCameo.NET.CBasePoint
Imports CADEngineCameo.NET.CLineSeg
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Windows.Forms
Imports CalvaNia.ToneStyleModule
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports CADEngineCameo.NET.CArc2Pt

Partial Module modDrawings

    ''' <summary>
    ''' Every symbol chosen here, whether gusset, base sleeve or overlay, goes to the same point
    ''' dpP0, so branches that place several symbols stack them on one anchor. The method returns
    ''' nothing. Its whole effect is the ordered series of PlaceDrawingSymbolBP calls plus the two
    ''' closing calls. A SleeveStyle value that no Case lists places no main-sleeve symbol but still
    ''' reaches those closing calls.
    ''' </summary>
    Friend Sub GetSleeveDrawing()

        ' iLength is not declared in this method, so the value written here stays visible after
        ' the call. Every length switch below recognises only 1 to 4, which line up with the
        ' Short, Elbow, Med and Long symbol names. Any other SleeveLenOption, such as 0 or 5,
        ' makes those switches place nothing.
        iLength = udtStyle.SleeveLenOption

        'GUSSET
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then   'gusset
            SymbolName = "SleeveGussetR"
            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If


        'REMAINDER OF SLEEVE DRAWING
        Select Case udtStyle.SleeveStyle

            ' Only the first Case that matches SleeveStyle runs. Style 46 places one fixed symbol
            ' and never reads iLength, the seam or the detachable setting.
            Case 46 'shaped two piece sleeves
                SymbolName = "ShapedTwoPcR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' VB Select Case has no fall-through. A SleeveStyle of 39 or 1 stops at these empty
            ' Case lines and places no main-sleeve symbol, and the Case list that follows does not
            ' apply to them. Only the gusset, left-sleeve and cuff steps outside the switch act
            ' for these two values.
            Case 39 '2/3 to 1 piece
            Case 1 '2/3 to 1 piece
            ' These ten style values share one path that picks a symbol by detachability, length
            ' and seam. Example: SleeveStyle 9, not detachable, iLength 3 and SleeveSeam 6 give
            ' FlaredSleeveMedR. The same settings with SleeveSeam 2 give SetInMedR.
            Case 2, 3, 6, 9, 15, 16, 20, 21, 44, 47

                ' Only style 3 adds DartedCapR. It is placed first, and the length-based set-in
                ' symbol chosen next is still placed after it.
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapR"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' A detachable sleeve has symbols only for iLength 3 and 4, so with iLength 1 or 2
                ' this branch places nothing. In both cases the closing left-sleeve call is also
                ' skipped, because SleeveDetachable is True.
                If udtStyle.SleeveDetachable = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SetInConvertibleMed"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' On the non-detachable path, SleeveSeam 6 picks the flared symbol of the
                    ' given length and any other seam value picks the plain set-in one. Each
                    ' length therefore gives exactly one symbol.
                    Select Case iLength
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                End If

            ' Cape sleeves are chosen by three settings in turn. WaistFit 1 or not is checked
            ' first, then HemlineSweep 2 (flared) or not (straight), then iLength, giving sixteen
            ' reachable branches.
            Case 45 'cape sleeves
                ' Only WaistFit 1 leads to the CapeSlv names. Any other value, including 0, falls
                ' to the Case Else block further down, which uses the CapeSt names for the shorter
                ' lengths.
                Select Case udtStyle.WaistFit
                    Case 1  '2piece option
                        ' HemlineSweep 2 selects the flared set and every other value selects the
                        ' straight set. Example: WaistFit 1, HemlineSweep 2 and iLength 3 place
                        ' CapeSlvFlaredMed.
                        Select Case udtStyle.HemlineSweep
                            Case 2 'flared cape sleeve option
                                Select Case iLength
                                    Case 1
                                        SymbolName = "CapeSlvFlaredShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeSlvFlaredElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeSlvFlaredMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeSlvFlaredLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case Else 'straight cape sleeve
                                Select Case iLength
                                    Case 1
                                        SymbolName = "CapeSlvStraightShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeSlvStraightElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeSlvStraightMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeSlvStraightLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select


                    ' Example: WaistFit 0, HemlineSweep 1 and iLength 2 take the straight branch
                    ' below and place CapeStStraightElbow.
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 2 'flared cape sleeve option
                                Select Case iLength
                                    Case 1
                                        SymbolName = "CapeStFlaredShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeStFlaredElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeStFlaredMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeSlvFlaredLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case Else 'straight cape sleeve
                                Select Case iLength
                                    Case 1
                                        SymbolName = "CapeStStraightShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeStStraightElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeStStraightMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeSlvStraightLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                End Select


            ' A flange sleeve places two symbols per length: the plain set-in sleeve first, then
            ' the matching flange symbol, both at dpP0. For example, iLength 2 gives SetInElbowR
            ' followed by FlangeElbowR. Outside 1 to 4, neither symbol is placed.
            Case 29 'flange sleeve option
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Ruched sleeves map iLength directly to one symbol. The seam, armhole and detachable
            ' settings are not read for this style.
            Case 41 'ruched sleeve option
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Petal, like the cap, Juliet, leg-of-mutton, ruffle and short-flange styles further
            ' down, places one fixed symbol. These styles never read iLength, so changing the
            ' length option has no effect on them.
            Case 4  'petal sleeve
                SymbolName = "PetalR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Bell follows the one-symbol-per-length pattern shared by bishop, puff, circle,
            ' half-circle, slit, offset, lantern and seamed crown. Only the name prefix differs.
            ' Example: iLength 3 gives BellMedR.
            Case 5 'bell option
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Bishop sleeves read only iLength. Example: iLength 1 gives BishopShortR, and a
            ' length option of 0 leaves the style with no symbol.
            Case 26 'bishop option
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Style 31 places ShortCapr whatever the length. It is a separate style from 7 and 27
            ' below, which use their own cap names.
            Case 31 ' short cap sleeve
                SymbolName = "ShortCapr"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 7 passes the string Capr. This differs from style 27's CapR only in letter
            ' case, so keep each spelling exactly as written.
            Case 7 'capr
                SymbolName = "Capr"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Puffed cap is a single fixed symbol, independent of iLength and seam.
            Case 43 'Puffed Capr
                SymbolName = "PuffedCapr"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 27 places two fixed symbols in order: CapR, then CutOnCapR.
            Case 27 'CapR
                SymbolName = "CapR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Puff follows the per-length pattern. Example: iLength 4 gives PuffLongR.
            Case 8  'puff option
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Cowl follows the per-length pattern, except at iLength 4, where the seam setting is
            ' also checked.
            Case 10 'cowl option
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' At long length, a SleeveSeam of 6 replaces the cowl symbol with
                        ' FlaredSleeveLongR, the same name the set-in group uses for a flared long
                        ' sleeve. The shorter cowl lengths ignore the seam.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select


            ' Style 11 splits on ArmholeType: 1 gives the Classic pleat overlay, 2 or 3 give the
            ' Casual one, and any other armhole type places nothing. Within each branch, a base
            ' sleeve chosen by seam is placed first, then the pleat symbol of the same length.
            Case 11 'armhole  type-classic pleated option (sleeve)
                Select Case udtStyle.ArmholeType
                    Case 1 'two piece armhole
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The pleat symbol is placed second, after the base sleeve.
                                ' Example: ArmholeType 1, iLength 1 and SleeveSeam 6 place
                                ' FlaredSleeveShortR, then ClassicPleatedShortR.
                                SymbolName = "ClassicPleatedShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' This branch has the same structure as the classic one, with Casual pleat
                    ' names, and ArmholeType 3 is treated exactly like 2. Example: ArmholeType 3,
                    ' iLength 2 and SleeveSeam 1 give SetInElbowR, then CasualPleatedElbowR.
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "CasualPleatedShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "CasualPleatedElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "CasualPleatedMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "CasualPleatedLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select


                End Select

            ' Circle sleeves place one symbol per length and read no other setting. Example:
            ' iLength 2 gives CircleElbowR.
            Case 12 'circle sleeve option
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Half-circle mirrors circle with the HalfCircle prefix. An iLength of 0 or above 4
            ' leaves it with no symbol.
            Case 28 'Half-Circle
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Slit follows the same per-length mapping. Example: iLength 3 gives SlitMedR.
            Case 36 'Slit
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Offset sleeves use the OffsetSlv prefix. Example: iLength 4 gives OffsetSlvLongR.
            Case 13 'offset sleeve option
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Style 14 and style 35 below are separate styles. Each places a single fixed Juliet
            ' symbol and ignores iLength.
            Case 14 'juliet cap option
                SymbolName = "JulietR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 35
                SymbolName = "JulietPointedR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Leg of mutton places one fixed symbol, whatever length is chosen.
            Case 18 'leg of mutton option
                SymbolName = "LegOMuttonR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Lantern sleeves map iLength to one symbol each. Example: iLength 1 gives
            ' LanternShortR.
            Case 19 'lantern option
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Style 17 uses the OverarmSeam names for each length. Example: iLength 2 gives
            ' OverarmSeamElbowR.
            Case 17 'seamed crown option
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Ruffle places one fixed symbol and reads no length or seam setting.
            Case 25 'ruffle sleeve option
                SymbolName = "RuffleR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 37 is a single fixed symbol. It is separate from style 29, which draws a
            ' set-in sleeve plus a flange per length.
            Case 37 'Short Flange
                SymbolName = "ShortFlangeR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' Styles 22 and 23 are told apart by the text field udtStyleText.UStyle, not by a
            ' numeric field. Only the text Shrug selects set-in symbols, and every other UStyle
            ' text selects kimono symbols.
            Case 22, 23 ' set in sleeve/ kimono option  (sleeve)

                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug sleeve places SetInConvertible whatever iLength
                        ' holds, even 1. This differs from the set-in group, where detachable
                        ' sleeves need iLength 3 or 4.
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "SetInShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        End If

                    Case Else
                        ' Detachable kimono sleeves have only a medium and a long convertible
                        ' symbol, so iLength 1 or 2 places nothing here.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoConvertibleMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoConvertible"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Else

                            ' A non-detachable kimono sleeve places one symbol per length.
                            ' Example: iLength 1 gives KimonoShortR.
                            Select Case iLength
                                Case 1
                                    SymbolName = "KimonoShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select


            ' The peasant names carry no R ending, unlike most sleeve names here. This numeric
            ' style is separate from the UStyle text Peasant tested in the final condition.
            Case 24 'peasant option
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbow"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMed"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' A flared sleeve places one symbol at short and elbow length, but two or three at
            ' medium and long length.
            Case 30 'flared sleeve option
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredSleeveShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FlaredSleeveElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Medium length adds FitFlareMedR after the flared sleeve, and a third symbol
                    ' when SleeveHemShape is 3. So iLength 3 with SleeveHemShape 3 places
                    ' FlaredSleeveMedR, FitFlareMedR and FitGathersMedR in that order; with hem
                    ' shape 1, only the first two are placed.
                    Case 3
                        SymbolName = "FlaredSleeveMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If


                    ' Long length repeats the medium pattern with the Long names.
                    Case 4
                        SymbolName = "FlaredSleeveLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If


                End Select


            ' The two-piece front is drawn only in its long form. It places SetInLongR and
            ' TwoPcFrontLongR whatever iLength holds, even 1 or 0.
            Case 32 'Two-Piece Front
                SymbolName = "SetInLongR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "TwoPcFrontLongR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' The three-piece front is also long-only, choosing Classic for ArmholeType 1 and
            ' Casual for 2 or 3. Any other armhole type places nothing, not even the base
            ' SetInLongR.
            Case 33 'Three Piece Front
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "SetInLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ClassicThreePcLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)


                    Case 2, 3
                        SymbolName = "SetInLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "CasualThreePcLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Flared gored uses both settings: ArmholeType picks Classic (1) or Casual (2 or 3),
            ' and iLength picks the length, one symbol each. Example: ArmholeType 2 with iLength 4
            ' gives CasualFlaredGoredLongR.
            Case 34 'Flared Gored
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2, 3
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select


            ' The drape sleeve depends only on the UStyle text. Off Shoulder gives
            ' OffShoulderDrapedR and any other text gives DrapedSleeveR; the length is not read.
            Case 40 'drape sleeve
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        SymbolName = "OffShoulderDrapedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "DrapedSleeveR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select 'uStyle

            ' Styles 38 and 42 share the fitted-shoulder drawing below. Style 42 alone first adds
            ' a gathers symbol, so it places two symbols where 38 places one.
            Case 38, 42 'off shoulder and off shoulder with gathered sleeve

                ' This inner test is needed because the Case covers two values. SleeveStyle 38
                ' skips straight to the shoulder section.
                If udtStyle.SleeveStyle = 42 Then   '   gather sleeve
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "FullOffShoulderR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

                'fitted shoulder section drawing
                Select Case udtStyleText.UStyle
                    ' For UStyle Off Shoulder, the Knit names are used: SleeveSeam 6 selects the
                    ' flared knit set, any other seam the plain knit set, and iLength picks the
                    ' length. Example: SleeveStyle 42, SleeveSeam 6 and iLength 2 place
                    ' OffShoulderGathersR, then OffShoulderFlaredKnitElbowR.
                    Case "Off Shoulder"
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredKnitShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredKnitElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredKnitMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredKnitLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderKnitShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderKnitElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderKnitMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderKnitLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Every other UStyle text uses the names without Knit, with the same seam and
                    ' length rules. Example: SleeveStyle 38, SleeveSeam 0 and iLength 1 give
                    ' OffShoulderShortR.
                    Case Else
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                End Select

        End Select 'udtStyle.SleeveStyle

        ' The left-sleeve drawing runs only when all three tests hold: UStyle is neither One
        ' Shoulder nor Peasant, and the sleeve is not detachable. It still runs when the switch
        ' above placed nothing, for example for an unlisted SleeveStyle. A detachable shrug places
        ' SetInConvertible and then skips this call.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyleText.UStyle <> "Peasant" And udtStyle.SleeveDetachable = False Then Call GetSleeveLeftDrawing()

        ' The cuff step has no condition and comes last, after the main sleeve and any left-sleeve
        ' drawing. It runs for every style, including detachable, One Shoulder and Peasant ones,
        ' and for length options outside 1 to 4.
        Call GetSleeveCuffDrawing()

    End Sub


End Module
