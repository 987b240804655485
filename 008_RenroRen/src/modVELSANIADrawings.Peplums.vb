' Builds the front sketch of a peplum top by choosing named drawing symbols from the current style
' record and placing each one at the shared point dpP0 through PlaceDrawingSymbolBP.
' VELSANIAGetPeplumDrawing first draws the waistline and upper side, using BeltedFront and
' MidriffStyle. It then draws the lower part, using PeplumStyle, the shared length code iLength
' and, for some styles, the closure code UClosure. VELSANIAGetPeplumFrontDartsDrawing adds
' princess lines and torso darts or pleats, and hands the multi-dart cases to
' VELSANIAGetFrontTorsoDartsDrawing. Both routines only add symbols: they rely on the module-level
' SymbolName, dpP0, udtStyle, udtStyleText and iLength, and leave clearing and showing the canvas
' to their caller.
Imports System.Drawing.Printing.PrintDocument
Imports System.Security
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Frames
Imports CADEngineCameo
Imports CADEngineCameo.DXFRenderer
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports CDSGizmo
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Filtering
Imports System.Diagnostics.CodeAnalysis


Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Each symbol is chosen by setting the shared SymbolName and then calling PlaceDrawingSymbolBP
    ''' with it and dpP0, so the pair must stay together. iLength is read but never set here, so the
    ''' caller must load it with the current length code first (1 short, 2 knee, 3 long). Example:
    ''' belted, MidriffStyle "Pleated", PeplumStyle "Gathered", iLength 1 places six symbols: the
    ''' four belted outline pieces, MidriffPleats, then StraightGatheredSemiFittedShort.
    ''' </summary>
    Private Sub VELSANIAGetPeplumDrawing()

        ' Both branches place SemiFittedWaistline and SemiFittedUpperSide. A belted front also
        ' adds two empire-line pieces and may add a midriff detail.
        If udtStyle.BeltedFront = True Then
            SymbolName = "EmpireSemiFittedWaistline"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedEmpireWaist"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedWaistline"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedUpperSide"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The midriff text is only checked on the belted path. Any text other than the three
            ' labels below, including an empty one, adds no midriff symbol.
            Select Case udtStyleText.MidriffStyle
                Case "Gathered"
                    SymbolName = "MidriffGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "MidriffPleats"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cummerbund"
                    SymbolName = "MidriffCummerbund"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            SymbolName = "SemiFittedWaistline"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedUpperSide"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' The PeplumStyle text must match a Case label exactly. Unmatched text draws no lower
        ' part, so only the waist and upper-side pieces above remain. Straight, Pleated and Petal
        ' place SemiFittedLowerSide for every length. Gathered, Flounce and Handkerchief place it
        ' only for knee and long, because their short symbol already includes the side. Graduated,
        ' Split, Waistband and Scarf Hem never place it.
        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                SymbolName = "SemiFittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                'style length
                Select Case iLength
                    ' A long straight peplum is drawn from three stacked pieces: the knee segment,
                    ' the long extension and the long hem. Knee needs two pieces and short needs
                    ' only the hem.
                    Case 3 'long
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For iLength 1 a single combined short symbol replaces the side-plus-skirt pair used
            ' for knee and long. Any length outside 1 to 3 places nothing.
            Case "Gathered"
                Select Case iLength
                    Case 3 'long
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "StraightGatheredSemiFittedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Flounce"
                Select Case iLength
                    Case 3 'long
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "CircleSkirtSemiFittedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Graduated places exactly one symbol for each length and no separate side line.
            Case "Graduated"
                Select Case iLength
                    Case 3 'long
                        SymbolName = "GraduatedSemiFittedLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "GraduatedSemiFittedKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "GraduatedSemiFittedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Split ignores iLength and always places the same single symbol.
            Case "Split"
                SymbolName = "SplitPeplumSemiFitted"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The lower side is placed before the length check, so it also appears when iLength
            ' matches none of the cases.
            Case "Pleated"
                'style length
                SymbolName = "SemiFittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3 'long
                        SymbolName = "KnifePleatsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "KnifePleatsKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "KnifePleatsPeplum"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Handkerchief"
                Select Case iLength
                    Case 3 'long
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "HandkerchiefSemiFittedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Waistband"
                SymbolName = "PeplumWaistbandSemiFitted"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The waistband symbol is always placed. A closure symbol is added only for
                ' UClosure 1, 2, 3, 7, 8 or 17. Codes 4, 5 and 6 are listed but add nothing, and
                ' any other code also adds nothing.
                Select Case udtStyle.UClosure
                    Case 1 'single breast closure
                        SymbolName = "SngPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'double breast closure
                        SymbolName = "DblPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'Zip closure
                        SymbolName = "ZipPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8  'Bp closure 
                        SymbolName = "BpPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7 'Button hid
                        SymbolName = "HidPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17 'Front open
                        SymbolName = "FOpenPeplumWaistband"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'open dbl breast
                    Case 5 'double breast
                    Case 6 'triple breast
                End Select
            Case "Scarf Hem"
                Select Case iLength
                    Case 3 'long
                        SymbolName = "ScarfHemSemiFittedLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "ScarfHemSemiFittedKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'short
                        SymbolName = "ScarfHemSemiFittedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Petal layers straight-skirt outline pieces with a petal overlay whose symbol depends
            ' on both length and closure.
            Case "Petal"
                'style length
                SymbolName = "SemiFittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Unlike the Waistband case, each closure Select here has a Case Else, so every
                ' UClosure value draws a petal overlay. Code 13 reuses the double-breast symbol,
                ' and any other value, including 0, uses the zip symbol. Example: UClosure 8 with
                ' iLength 3 places StraightLongHem, StraightKnee, StraightLong and then
                ' PetalZipLong.
                Select Case iLength
                    Case 3 'long
                        SymbolName = "StraightLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'style closure
                        Select Case udtStyle.UClosure
                            Case 1 'single breast closure
                                SymbolName = "PetalSngLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'double breast closure
                                SymbolName = "PetalDblLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'Zip closure
                                SymbolName = "PetalZipLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7 'Button hid
                                SymbolName = "PetalHidLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'zip
                                SymbolName = "PetalZipLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' For knee length the hem goes first, then the closure overlay, and the
                    ' StraightKnee outline comes last.
                    Case 2 'knee
                        SymbolName = "StraightKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'style closure
                        Select Case udtStyle.UClosure
                            Case 1 'single breast closure
                                SymbolName = "PetalSngKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'double breast closure
                                SymbolName = "PetalDblKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'Zip closure
                                SymbolName = "PetalZipKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7 'Button hid
                                SymbolName = "PetalHidKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'zip
                                SymbolName = "PetalZipKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' A short petal places no knee outline, only the short hem and the short
                    ' closure overlay.
                    Case 1 'short
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'style closure
                        Select Case udtStyle.UClosure
                            Case 1 'single breast closure
                                SymbolName = "PetalSngShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'double breast closure
                                SymbolName = "PetalDblShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'Zip closure
                                SymbolName = "PetalZipShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7 'Button hid
                                SymbolName = "PetalHidShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'zip
                                SymbolName = "PetalZipShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select


    End Sub
    ''' <summary>
    ''' FDarts 1 draws shoulder princess lines and FDarts 2 draws armscye princess lines. A
    ''' non-belted front also gets EmpirePrincess, and any other FDarts value draws no princess
    ''' line. The torso dart step below runs no matter which FDarts branch is taken.
    ''' </summary>
    Friend Sub VELSANIAGetPeplumFrontDartsDrawing()

        Select Case udtStyle.FDarts
            Case 1
                If udtStyle.BeltedFront = True Then
                    SymbolName = "ShoulderPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ShoulderPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 2
                If udtStyle.BeltedFront = True Then
                    SymbolName = "ArmscyePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ArmscyePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case Else 'none
        End Select

        ' With waist pleats, a single torso dart on a belted front uses the
        ' EmpireUpperWaistPleats1 symbol, while a non-belted front delegates. Without pleats, only
        ' 2 to 4 darts are drawn, so NumFTorsoDarts 1 draws nothing. Example: FWaistPleats False
        ' and NumFTorsoDarts 1 places no dart symbol.
        If udtStyle.FWaistPleats = True Then
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    If udtStyle.BeltedFront = True Then
                        SymbolName = "EmpireUpperWaistPleats1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        ' Every delegation from this method passes the same flag pair (True,
                        ' False), while the skirt routine passes (False, True).
                        VELSANIAGetFrontTorsoDartsDrawing(True, False)
                    End If
                Case 2, 3, 4
                    VELSANIAGetFrontTorsoDartsDrawing(True, False)
                Case Else 'none
            End Select
        Else
            Select Case udtStyle.NumFTorsoDarts
                Case 2, 3, 4

                    VELSANIAGetFrontTorsoDartsDrawing(True, False)
                Case Else 'none
            End Select
        End If

    End Sub
End Module
