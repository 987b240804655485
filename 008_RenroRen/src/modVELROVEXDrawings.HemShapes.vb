' Chooses and places the front hem symbols for the current style. VELROVEXGetHemShapeDrawing reads
' the length code from VELROVEXGetDrawingLength and branches on udtStyle.HemShape. Inside each
' shape it branches on the front dart code, the centre-front box pleat flag, the closure code and
' finally the length, so each symbol name combines these choices. A HemShape that matches no
' listed shape is drawn from HemlineSweep as a straight, flared or tapered hem. Every placement
' goes through PlaceDrawingSymbolBP at the same point dpP0, and SymbolName is overwritten before
' each call.
Option Strict Off
Option Explicit On

Imports RenroRen.modStructures

Partial Module modVELROVEXDrawings

    ' The option codes these cases name, numbered as the sibling women's program (CalvaNia)
    ' numbers them; declared here, so they come before the designer's own enums of the same name.
    Private Enum eSweep
        ''' <summary>
        ''' These enums are Private to the module, so their names reach every partial file of
        ''' modVELROVEXDrawings but nothing outside it. Only these three HemlineSweep values draw a
        ''' hem in the fallback branch.
        ''' </summary>
        Stl = 1
        BriteLorA = 2
        LTprD = 3
    End Enum
    ''' <summary>
    ''' The closure codes are not contiguous. UClosure values 0, 4 to 6, and 9 or above have no
    ''' member here, so the V-front branch adds no closure extension for them.
    ''' </summary>
    Private Enum eUClosure
        [Single] = 1
        Dbl = 2
        Zip = 3
        Hid = 7
        BP = 8
    End Enum
    Private Enum eHemShape
        ''' <summary>
        ''' Fish (8) and Fishtail (2) draw different things. Fishtail places a front and back
        ''' shirt-tail pair chosen by length, while Fish places one FishtailFront symbol. Values 0,
        ''' 1, 7 and 11 or above have no member and reach the sweep fallback.
        ''' </summary>
        Fish = 8
        Fishtail = 2
        VFront = 3
        VFrontSmooth = 10
        VSide = 4
        VSideBck = 5
        VHemRND = 6
        EHL = 9
    End Enum
    Private Enum eLYoke
        ''' <summary>
        ''' Gored is 0, so the VSideBck test is true whenever LYoke holds 0, whatever the style text
        ''' says.
        ''' </summary>
        Gored = 0
    End Enum

    ''' <summary>
    ''' Expects udtStyle and udtStyleText to be filled for the current style. It does not clear the
    ''' drawing and does not check that anything was placed. Several cases place nothing, for
    ''' example VHemRND with a closure other than Single, Dbl or Zip, or an unlisted shape with an
    ''' unlisted sweep.
    ''' </summary>
    Friend Sub VELROVEXGetHemShapeDrawing()

        ' Read again here even when the caller has just set iLength, so the method gives the right
        ' length when called on its own. Code 3 selects the Long symbols and 2 the Knee symbols.
        ' Every other value, 0 and 1 included, selects the short ones.
        iLength = VELROVEXGetDrawingLength()

        ' Exactly one case runs. VFront and VFrontSmooth share a case, so the smooth shape draws
        ' the same symbols as VFront.
        Select Case udtStyle.HemShape
            Case eHemShape.Fishtail
                Select Case iLength
                    ' Front and back always come as a pair of the same length.
                    Case 3
                        SymbolName = "ShirtTailFrontLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "ShirtTailFrontKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShirtTailFrontShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The order is hem, then princess extension, then pleat extension, then closure
            ' extension. Example: VFront with FDarts 9, CFBoxPleat True, UClosure Dbl and iLength
            ' 2 places VFrontHemKnee, VFrontPrincessExtShort, VHemPleatExtKnee and
            ' DblVFrontHemExtKnee, in that order.
            Case eHemShape.VFront, eHemShape.VFrontSmooth
                Select Case iLength
                    Case 3
                        SymbolName = "VFrontHemLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "VFrontHemKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "VFrontHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
                ' Only these five dart codes add the princess extension, and it is always the
                ' Short symbol whatever iLength is.
                Select Case udtStyle.FDarts
                    Case 8, 9, 10, 12, 13
                        SymbolName = "VFrontPrincessExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' For lengths other than 2 and 3 the pleat extension is VHemPleatExt, which has no
                ' Short suffix.
                If udtStyle.CFBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "VHemPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "VHemPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "VHemPleatExt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Each of the five closure members has its own Long, Knee and Short set. Any other
                ' UClosure value adds no extension.
                Select Case udtStyle.UClosure
                    Case eUClosure.Single
                        Select Case iLength
                            Case 3
                                SymbolName = "SngVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SngVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.Dbl
                        Select Case iLength
                            Case 3
                                SymbolName = "DblVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.Zip
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ZipVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.Hid
                        Select Case iLength
                            Case 3
                                SymbolName = "HidVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HidVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HidVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.BP
                        Select Case iLength
                            Case 3
                                SymbolName = "BpVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Dart codes 8, 9 and 12 replace the plain side-V hem with the princess one, so only
            ' one of the two sets is ever placed. Codes 10 and 13 extend the V front but select
            ' the plain hem here.
            Case eHemShape.VSide
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        Select Case iLength
                            Case 3
                                SymbolName = "VSideHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "VSideHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "VSideHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 3
                                SymbolName = "VSideHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "VSideHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "VSideHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' These pleat extension symbols are the same ones VSideBck places.
                If udtStyle.CFBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SideVHemPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SideVHemPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SideVHemPleatExtShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The literals 2 and 8 are the Dbl and BP values of eUClosure. Single, Zip and Hid
                ' add nothing to a side-V hem.
                Select Case udtStyle.UClosure
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "DblVSideHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblVSideHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblVSideHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8
                        Select Case iLength
                            Case 3
                                SymbolName = "BpVSideHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpVSideHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpVSideHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The back-side V takes the princess symbols either from dart codes 8, 9 and 12 or,
            ' for any other code, from the gored test. Example: FDarts 0, an LStyle text other
            ' than Gored, LYoke 0 and iLength 2 give SideVHemPrincessKnee, because eLYoke.Gored is
            ' 0.
            Case eHemShape.VSideBck
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Gored" Or udtStyle.LYoke = eLYoke.Gored Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "SideVHemPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SideVHemPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SideVHemPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3
                                    SymbolName = "SideVHemLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SideVHemKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SideVHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

                ' The same pleat rule as VSide applies, and the symbol names are identical.
                If udtStyle.CFBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SideVHemPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SideVHemPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SideVHemPleatExtShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The same closure rule as VSide applies, but with the SideV symbol names.
                Select Case udtStyle.UClosure
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "DblSideVHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblSideVHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblSideVHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8
                        Select Case iLength
                            Case 3
                                SymbolName = "BpSideVHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpSideVHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpSideVHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Fish ignores length, pleat and closure, and places a single symbol.
            Case eHemShape.Fish
                SymbolName = "FishtailFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' This shape draws its round front only through the closure. With a UClosure other
            ' than Single, Dbl or Zip, no symbol at all is placed for it.
            Case eHemShape.VHemRND
                Select Case udtStyle.UClosure
                    Case eUClosure.Single
                        Select Case iLength
                            Case 3
                                SymbolName = "SngRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SngRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.Dbl
                        Select Case iLength
                            Case 3
                                SymbolName = "DblRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eUClosure.Zip
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ZipRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Here the pleat extension is placed before the hem, unlike in the V shapes. The front
            ' and back high-low symbols both follow iLength. For example, iLength 3 with a pleat
            ' places HighLowPleatExtLong, HighLowLong and HighLowBackLong.
            Case eHemShape.EHL
                If udtStyle.CFBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "HighLowPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighLowPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HighLowPleatExt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The front and back selections are kept as separate blocks, so a length always
                ' yields a matching pair.
                Select Case iLength
                    Case 3
                        SymbolName = "HighLowLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "HighLowBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Any hem shape not listed above, including new enum members, falls here and is drawn
            ' by sweep alone. Sweeps other than Stl, BriteLorA and LTprD place nothing.
            Case Else
                ' Example: HemShape 1, which has no member, with HemlineSweep 3 and iLength 1
                ' places TaperedShortHem.
                Select Case udtStyle.HemlineSweep
                    Case eSweep.Stl
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eSweep.BriteLorA
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case eSweep.LTprD
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

End Module
