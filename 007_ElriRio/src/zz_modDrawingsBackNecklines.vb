Option Strict Off
Option Explicit On
Imports DevExpress.XtraRichEdit.Model
Imports System.Runtime.InteropServices

Module modDrawingsBackNecklines

    Dim SymbolName As String = ""

    Dim dpP0 As Point2d

    Dim sClosure As String = ""

    Dim sNeck As String = ""

    Dim sCollar As String = ""

    Dim iLength As Integer = 0

    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Clears all four outputs and rebuilds them from the current style, so any prefix a caller
    ''' added earlier (such as "Sundress" in GetNecklineBackDrawing) is lost on the next call. It
    ''' also writes back into udtStyle.BNeckline, and that change stays after the call.
    ''' </summary>
    Friend Sub GetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""
        If udtStyle.FNeckline = 4 Then udtStyle.BNeckline = 4 'no crew front, so boat
        If udtStyle.FNeckline = 21 Then udtStyle.BNeckline = 17 'off ruff front, so crew back
        If udtStyleText.UStyle = "Sundress" Then udtStyle.BNeckline = 16  'no back yet

        Select Case giGarmentType
            Case 13, 14
                ' UClosure codes differ from BClosure codes: here 6 is snap and 4 is zip, while
                ' under BClosure 3 is snap, 1 is zip and 4 is overlap.
                Select Case udtStyle.UClosure
                    Case 6
                        sClosure = "Sng"
                    Case 4
                        sClosure = "Zip"
                    Case Else
                        sClosure = "Back"
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 3
                        sClosure = "Sng"
                    Case 1
                        sClosure = "Zip"
                    Case 4
                        sClosure = "BOverlap"
                    Case Else
                        sClosure = "Back"
                End Select
        End Select

        Select Case udtStyle.BNeckline
            Case 1
                sNeck = "BJewel"
            Case 4
                sNeck = "Boat"
            Case 17
                sNeck = "Crew"
            Case 7
                sNeck = "BDiamond"
            Case 14
                sNeck = "BKeyhole"
            Case 3
                sNeck = "VNeck"
            Case 5
                sNeck = "CurvedVee"
            Case 16
                sNeck = "Straight"
            Case Else
                ' The fallback uses the neckline text itself as the name fragment, so that text
                ' must match a stored symbol name exactly.
                sNeck = udtStyleText.BNeckline
        End Select
        If udtStyle.BClosure = 2 Then
            Select Case udtStyle.CollarStyle
                Case 29
                    sCollar = "BackRibbing"
                Case 0, 38
                    sCollar = ""
                Case Else
                    sCollar = "BShelleyNeck"
            End Select
        End If

        ' For collars other than 0 and 38, this block overwrites the sCollar value set by the
        ' shelley check above whenever a case assigns it.
        If Not (udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38) Then
            Select Case udtStyle.CollarStyle
                Case 1 'Flat collar
                    Select Case udtStyle.CollarStyleLine
                        ' CollarStyleLine values other than 1 to 3 leave sCollar and sOpenExt as
                        ' they were before this block.
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select
                Case 2, 13, 7, 14, 15, 18, 21, 25, 26, 27, 32, 36, 42
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"
                Case 3, 4, 5, 6, 10, 37, 41
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"
                Case 40
                    Select Case udtStyle.FNeckline
                        Case 3
                            sCollar = "BackHenleyVee"
                        Case 2
                            sCollar = "BackHenleyScoop"
                        Case Else
                            sCollar = "BackHenleyJewel"
                    End Select
                    ' The Henley collar symbol carries its own closure, so the closure is cleared.
                    ' GetCollarBackDrawing then places "BackHenleyVee" and not
                    ' "BackBackHenleyVee".
                    sClosure = ""
                    sOpenExt = ""
                Case 8, 11, 23, 29
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                Case 9
                    sCollar = "BTurtleNeck"
                    ' Same for the turtleneck: the placed name is just "BTurtleNeck".
                    sClosure = ""
                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 39
                    sCollar = "BSportHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 17
                    sCollar = "BLooseHood"
                    sOpenExt = "FOpenBLooseHood"
                Case 19, 20
                    sCollar = "BSailor"
                    sOpenExt = "FOpenBSailor"
                Case 45
                    sCollar = "BScoop"
                Case 12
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
                    sCollar = "BScoop"
                    sOpenExt = "FOpenBScoop"
                Case 30
                    sCollar = "BDarted"
                    sOpenExt = "FOpenBDarted"
                Case 43
                    sCollar = "BPleated"
                    sOpenExt = "FOpenBPleated"
                Case 35
                    sCollar = "BGathered"
                    sOpenExt = "FOpenBGathered"
                Case 34
                    sCollar = "Boat"
                    sOpenExt = "FOpenBoat"
                Case Else
                    sCollar = "BJewel"
                    sOpenExt = "FOpenBJewel"
            End Select
        End If

        ' With no collar, the open-front extension follows the back neckline instead of the
        ' collar.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            Select Case udtStyle.BNeckline
                Case 1
                    sOpenExt = "FOpenBJewel"
                Case 17
                    sOpenExt = "FOpenCrew"
                Case 2
                    sOpenExt = "FOpenScoop"
                Case 7
                    sOpenExt = "FOpenBDiamond"
                Case 3
                    sOpenExt = "FOpenVNeck"
                Case 5
                    sOpenExt = "FOpenCurvedVee"
                Case 14
                    sOpenExt = "FOpenBKeyhole"
                Case 16
                    sOpenExt = "FOpenStraight"
                Case Else
                    ' Same rule: "FOpen" plus the neckline text must name a stored symbol.
                    sOpenExt = "FOpen" & udtStyleText.BNeckline
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the back neckline. It reads udtStyle, udtStyleText and giGarmentType, and
    ''' may rewrite udtStyle.BNeckline through GetBackNeckClosure.
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()

        iLength = GetDrawingLength()
        ' The four module fields are passed ByRef and rebuilt from scratch here, so no value from
        ' an earlier call carries over.
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' The style prefixes below only reach symbols placed before the next GetBackNeckClosure
        ' call. GetCollarBackDrawing and the extension routines rebuild the fields without them.
        If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"

        ' Example: a Sundress with BClosure 3 gives sClosure "SundressSng", which with sNeck
        ' "Straight" places "SundressSngStraight".
        If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
        If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt

        If udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
        If udtStyleText.UStyle = "Off Shoulder" Then sOpenExt = "OffShoulder" & sOpenExt

        If udtStyleText.UStyle = "Strapped" Then sClosure = "Strapped" & sClosure

        If udtStyleText.UStyle = "Bib Top" Then sClosure = "BibTop" & sClosure
        If udtStyleText.UStyle = "Bib Top" Then sNeck = "Straight"
        ' Bib Top and Tie Top replace the open extension with a fixed name, whatever the neckline
        ' or collar.
        If udtStyleText.UStyle = "Bib Top" Then sOpenExt = "BibTopFOpenStraight"

        If udtStyleText.UStyle = "Tie Top" Then sClosure = "TieTop" & sClosure
        If udtStyleText.UStyle = "Tie Top" Then sNeck = "Scoop"
        If udtStyleText.UStyle = "Tie Top" Then sOpenExt = "TieTopFOpenScoop"

        ' The raglan symbols are placed in addition to the neckline symbols below, not instead of
        ' them. BNeckline here already carries any value forced by the call above.
        If udtStyle.SleeveStyle = 21 Then Call GetRaglanBackDrawing()

        Select Case udtStyle.CollarStyle
            Case 0, 38
                If udtStyle.BClosure = 0 Then 'Neck
                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then 'Back Plain
                        SymbolName = sClosure & sNeck

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else 'Collar at back neck
                        SymbolName = sClosure & sCollar

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ElseIf udtStyle.BClosure = 4 Then 'Back Overlap
                    ' With a back overlap and a plain collar, closure and neckline are two
                    ' separate symbols, e.g. "BOverlap" then "BJewel", not one joined name.
                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                        SymbolName = sClosure
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = sNeck
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "BOverlapCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    SymbolName = sClosure & sNeck
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                If udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.UStyle

                        ' Yoked styles place no box pleat symbol.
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
                ' This call rebuilds sClosure, sNeck, sCollar and sOpenExt. The sOpenExt used
                ' below is then the unprefixed value.
                Call GetCollarBackDrawing()

        End Select

        ' Garment type 5 places the open extension only for back closures 0 and 2. Other types
        ' decide by back neckline and back features.
        If giGarmentType = 5 Then
            Select Case udtStyle.BClosure
                Case 0, 2
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        Else

            Select Case udtStyle.BNeckline

                ' Back necklines 7 and 14 place the open extension only when BClosure is 0.
                Case 7, 14

                    Select Case udtStyle.BClosure

                        Case 0
                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else

                    ' Any one of these back features is enough. A train style of 1 counts only
                    ' with BClosure 0.
                    If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 4 Or udtStyle.CbBoxPleat Or udtStyle.BClosure = 2 Then

                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ElseIf udtStyle.TrainStyle = 1 And udtStyle.BClosure = 0 Then

                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If

            End Select

        End If

        ' A shoulder placket places two symbols, one chosen by armhole type and one by back
        ' neckline.
        If udtStyle.ShoulderPlacket Then

            Select Case udtStyle.ArmholeType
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

            Select Case udtStyle.BNeckline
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

        ' Types 2, 4 and 7 pick the empire or the full extension by style name. Peplum uses empire
        ' only with a waistband. Types 3 and 5 always use the full extension, and any other type
        ' places none.
        Select Case giGarmentType

            Case 2, 4, 7
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Classic Vest", "Crop Top", "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet"
                        Call GetEmpireExtensionBackDrawing()
                    Case "Peplum"
                        If udtStyleText.PeplumStyle = "Waistband" Then
                            Call GetEmpireExtensionBackDrawing()
                        Else
                            Call GetNecklineExtensionBackDrawing()
                        End If
                    Case Else
                        Call GetNecklineExtensionBackDrawing()
                End Select

            Case 3, 5

                Call GetNecklineExtensionBackDrawing()

        End Select

    End Sub

    ''' <summary>
    ''' Draws the back of a non-plain collar, plus hood necklines and box pleat symbols.
    ''' </summary>
    Private Sub GetCollarBackDrawing()

        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Back necklines 7 and 14 always use the "Back" prefix. Example: BClosure 1 with collar 4
        ' gives "ZipBStand", but "BackBStand" for neckline 7.
        Select Case udtStyle.BNeckline
            Case 7, 14
                SymbolName = "Back" & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Else
                SymbolName = sClosure & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Collar styles 16, 17 and 41, which map to the hood symbols, also get the BJewel neckline
        ' under the collar.
        Select Case udtStyle.CollarStyle
            Case 16, 17, 41
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        If udtStyle.CbBoxPleat Then
            ' Only lengths 1 to 3 have a box pleat symbol. Any other iLength places none.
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

            Select Case udtStyle.FNeckline
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    ' Built from the front neckline text, e.g. "FOpen" followed by that name.
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Places the "&lt;closure&gt;Empire" symbol and the pant crotch. The blocks test their
    ''' conditions independently, so a style that meets more than one places the Empire symbol once
    ''' per match.
    ''' </summary>
    Friend Sub GetEmpireExtensionBackDrawing()
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        If giGarmentType = 5 Then
            If udtStyle.BClosure = 0 Then
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

            If udtStyle.BClosure = 0 Or udtStyle.BClosure = 2 Then
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        ElseIf udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 4 Then
            SymbolName = sClosure & "Empire"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        Select Case udtStyle.BClosure
            Case 1, 3, 2, 4
                ' With a train style of 2, ULength 3 skips the Empire symbol. Every other length
                ' places it.
                Select Case udtStyle.ULength
                    Case 1, 2, 4
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If udtStyle.TrainStyle <> 2 Then
                            SymbolName = sClosure & "Empire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        Select Case udtStyle.BNeckline
            Case 7, 14
                If udtStyle.BClosure = 0 Then
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Places the length, gusset, train and open symbols below the neckline. It also draws the
    ''' empire extension first.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()

        ' Recomputed here because this routine is also reached from GetHalterNecklineBackDrawing,
        ' which does not set iLength.
        iLength = GetDrawingLength() 'full dress limit

        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        Call GetEmpireExtensionBackDrawing()

        Select Case udtStyle.TrainStyle

            ' Train style 2 places only "OpenShort", and only when ULength is 4. No length symbol
            ' is placed otherwise.
            Case 2

                If udtStyle.ULength = 4 Then
                    SymbolName = "OpenShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case Else

                ' Lengths 3 and 2 give Long and Knee. Any other value gives Short, or for garment
                ' type 5 Jumpsuit, but only with closures 1 and 3.
                Select Case iLength

                    Case 3
                        SymbolName = sClosure & "Long"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = sClosure & "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case giGarmentType
                            Case 5
                                Select Case udtStyle.BClosure
                                    Case 1, 3
                                        SymbolName = sClosure & "Jumpsuit"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                SymbolName = sClosure & "Short"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        Select Case udtStyle.BClosure

            Case 2

                ' Back neckline 17 or collar style 29 takes the crew gusset. Every other BClosure
                ' 2 case takes the plain gusset.
                If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                    SymbolName = "CrewBackGusset"
                Else
                    SymbolName = "BackGusset"
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        Select Case udtStyle.TrainStyle

            Case 1

                Select Case udtStyle.BClosure

                    ' A zip closure places no Empire or open symbol for a train of style 1. The
                    ' train hem seam below is still placed.
                    Case 1
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                            Case 3
                                SymbolName = "OpenLong"
                            Case Else
                                SymbolName = "OpenShort"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.TrainHemline

                    Case 1
                        ' ULength 4 selects the "Drop" variant of each train seam.
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        Select Case udtStyle.BNeckline

            Case 14, 7
                Select Case udtStyle.BClosure

                    ' Zip and snag closures place no open symbol for back necklines 7 and 14.
                    Case 1, 3
                    Case Else
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                            Case 3
                                SymbolName = "OpenLong"
                            Case Else
                                SymbolName = "OpenShort"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Else

                ' These are the same back features tested in GetNecklineBackDrawing, apart from
                ' the train rule.
                If udtStyle.BKickPleat Or udtStyle.CbBackStyle = 2 Or udtStyle.BClosure = 2 Or udtStyle.BDarts = 4 Then

                    Select Case udtStyle.TrainStyle
                        Case 2
                            If udtStyle.ULength = 4 Then
                                SymbolName = "OpenShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            Select Case iLength
                                Case 2
                                    SymbolName = "OpenKnee"
                                Case 3
                                    SymbolName = "OpenLong"
                                Case Else
                                    SymbolName = "OpenShort"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Raglan back neck symbols. It reads the neckline and closure fields as already set by
    ''' GetBackNeckClosure, and does not call it itself.
    ''' </summary>
    Friend Sub GetRaglanBackDrawing()

        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then  ' No Style

            Select Case udtStyle.BNeckline

                Case 17
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3
                    ' Only the V neck has a snag closure variant.
                    Select Case udtStyle.BClosure
                        Case 3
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

            Select Case udtStyle.CollarStyle

                Case 42
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 12
                    Select Case udtStyle.FNeckline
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

                Case 1
                    Select Case udtStyle.CollarStyleLine
                        Case 3
                            SymbolName = "RaglanBScalloped"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanBFlatCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 19, 20  ' BSailor
                    SymbolName = "RaglanBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "RaglanBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

    End Sub

End Module
