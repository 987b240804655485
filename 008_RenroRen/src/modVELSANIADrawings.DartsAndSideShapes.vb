' Chooses which named drawing symbols to place at the shared point dpP0 for front dress and pant
' pattern pieces: princess seams, torso and waist darts or pleats, trouser leg outlines and side
' seams, all by branching on fields of udtStyle and udtStyleText. Every placement first writes the
' name into the shared SymbolName and then calls PlaceDrawingSymbolBP, so a single feature is
' often built from several symbols, such as a lower side plus knee and long extensions. Length
' extensions read the shared iLength. The dress and side-shape routines load it from
' VELSANIAGetDrawingLength, the pant routine loads it from PantLenOption, and each routine that
' reads it sets it first. The pant routine reuses the front torso routine for its lower darts.
' Codes that match no Case place nothing, and no routine reports what it drew.
Imports System.Math
Imports Microsoft.VisualBasic.FileIO

Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Places the front princess seam, torso darts and waist darts for a dress in three independent
    ''' passes over udtStyle. FDarts picks the princess line, then ULength picks torso darts, then
    ''' ULength 1 with the lower style picks waist darts. Later passes read FDarts again, so a
    ''' princess style (FDarts 1 or 2) suppresses the dart pairs for ULength 0 and 4. Example:
    ''' FDarts 0, ULength 4, NumFTorsoDarts 1 and FWaistPleats False place UpperWaistDart1R,
    ''' UpperWaistDart1L, WaistDart1R and WaistDart1L, and nothing from the first pass.
    ''' </summary>
    Friend Sub VELSANIAGetDressFrontDartsDrawing()
        Dim Option1 As Integer
        Dim DartStr As String = "Dart"
        ' DartStr is spliced into every torso and waist symbol name, so this one flag switches the
        ' whole set between dart and pleat symbols. For example, NumFTorsoDarts 1 with
        ' FWaistPleats True yields UpperWaistPleat1R and UpperWaistPleat1L. Princess, Empire and
        ' Pleats symbols keep fixed names.
        If udtStyle.FWaistPleats = True Then DartStr = "Pleat"
        ' VELSANIAGetDrawingLength values 2 and 3 drive the knee and long extensions below. Other values
        ' add none.
        iLength = modVELSANIADrawingsBack.VELSANIAGetDrawingLength
        ' FDarts 1 picks the upper princess line from the style text and neckline, and FDarts 2
        ' picks it from ArmholeType. Any other value places no princess symbols in this pass. Both
        ' branches then add the same Empire and length-dependent princess symbols.
        Select Case udtStyle.FDarts
            Case 1
                Dim tempStr = udtStyleText.UStyle
                ' Every style other than Sundress gets ShoulderPrincess. A Sundress gets a
                ' neckline-specific princess only for FNeckline 3 or 22; any other neckline places
                ' no upper princess line, though the Empire and length symbols below still follow.
                Select Case tempStr
                    Case "Sundress"
                        Select Case udtStyle.FNeckline
                            Case 3 'Planning note: Neckline is same in front and back so we might drop the F prefix.
                                SymbolName = "SunVNeckPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 22 'Planning note: Neckline is same in front and back so we might drop the F prefix.
                                SymbolName = "SunSqNeckPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        SymbolName = "ShoulderPrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' An FWaistStyle of 3 adds the skirt-side Empire dart on top of whichever princess
                ' line was chosen above.
                If udtStyle.FWaistStyle = 3 Then
                    SymbolName = "EmpireSkirtDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' ULength 4 and 0 both place the short and Empire princess segments, ULength 1
                ' places only the Empire segment, and other lengths place nothing here. Only
                ' ULength 0 extends the seam by iLength. For example, ULength 0 with iLength 3
                ' places PrincessShort, EmpirePrincess, PrincessKnee and PrincessLong, while
                ' iLength 2 stops after PrincessKnee.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 2
                ' ArmholeType values 1, 2, 4 and 0 each select their own armscye princess symbol.
                ' Any other value leaves the upper princess line undrawn, while the Empire and
                ' length symbols below are still placed.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleevelessArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "JumperArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                If udtStyle.FWaistStyle = 3 Then
                    SymbolName = "EmpireSkirtDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Mirrors the length handling of the FDarts 1 branch symbol for symbol, so a
                ' change to one needs the same change in the other.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
        ' Second pass: torso darts by ULength, drawn only when NumFTorsoDarts is 1; any other
        ' count places nothing in this pass. ULength 1 places the upper pair whatever FDarts is.
        ' ULength 0 and 4 place the upper and waist pairs only without a princess seam. ULength 3
        ' places both pairs plus Empire darts.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "UpperWaist" & DartStr & "1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & DartStr & "1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 0, 4
                ' FDarts 0 means the first pass drew no princess line, so these darts are placed.
                ' With FDarts 1 or 2, the princess symbols from the first pass stand alone, and
                ' any FDarts value other than 0 also skips this block.
                If udtStyle.FDarts = 0 Then
                    Select Case udtStyle.NumFTorsoDarts
                        Case 1
                            SymbolName = "UpperWaist" & DartStr & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & DartStr & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & DartStr & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & DartStr & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 3
                Select Case udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "UpperWaist" & DartStr & "1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & DartStr & "1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Only the bodice-side Empire dart depends on FDarts; EmpireSkirtDart
                        ' below is placed for every FDarts value whenever this count matches.
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "EmpireBodiceDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "EmpireSkirtDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Third pass: waist darts are handled only for ULength 1, and only for the four listed
        ' lower styles or Pleated; other lower-style texts place nothing. The count picks one
        ' numbered R/L pair, not a cumulative set, so NumFWaistDarts 2 gives WaistDart2R and
        ' WaistDart2L without the 1 pair. Counts outside 1 to 3 place nothing.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyleText.LStyle
                    Case "Classic", "Yoked", "Inset Hem", "Scarf Hem"
                        Option1 = udtStyle.NumFWaistDarts
                        Select Case Option1
                            Case 1
                                SymbolName = "Waist" & DartStr & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & DartStr & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Waist" & DartStr & "2R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & DartStr & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Waist" & DartStr & "3R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & DartStr & "3L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Pleated"
                        ' Pleated uses one fixed Pleats symbol; neither NumFWaistDarts nor DartStr
                        ' is consulted.
                        SymbolName = "Pleats"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Places front torso (upper) and waist (lower) darts, with each group switched on by its
    ''' Boolean flag. For a given count, the right-side symbols are placed first, then the left side
    ''' in a second Select on the same count, and numbered darts accumulate, so a count of 3 places
    ''' 1, 2 and 3. In the upper group, dart 1 is dropped when FDarts is 1 or 2, except on the left
    ''' for ULength 3. In the lower group, that rule applies only when there is a single waist dart.
    ''' </summary>
    Friend Sub VELSANIAGetFrontTorsoDartsDrawing(bUpperDarts As Boolean, bLowerDarts As Boolean)
        Dim Option1 As Integer
        Dim DartStr As String = "Dart"
        If udtStyle.FWaistPleats = True Then DartStr = "Pleat"
        With udtStyle
            ' The empty Case 1, 2 arms place nothing, so a princess style skips dart 1, while Case
            ' Else (including FDarts 0) draws it. A count outside 1 to 3 places no upper darts on
            ' either side.
            If bUpperDarts Then
                Select Case .NumFTorsoDarts
                    Case 1
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Darts 2 and 3 are placed whatever FDarts is, so with a princess style
                        ' and NumFTorsoDarts 2, only UpperWaistDart2R is placed on the right.
                        SymbolName = "UpperWaist" & DartStr & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "UpperWaist" & DartStr & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & DartStr & "3R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Left side of the same upper count. Unlike the right side, a single left dart 1
                ' is still drawn under a princess style when ULength is 3. So NumFTorsoDarts 1,
                ' FDarts 2 and ULength 3 place UpperWaistDart1L with no 1R partner.
                Select Case .NumFTorsoDarts
                    Case 1
                        Select Case .FDarts
                            Case 1, 2
                                Select Case .ULength
                                    Case 3 'Planning Note: We need to draw one more UpWaistDart. This will get a little tricky...
                                        SymbolName = "UpperWaist" & DartStr & "1L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                End Select
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "UpperWaist" & DartStr & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "UpperWaist" & DartStr & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "UpperWaist" & DartStr & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & DartStr & "3L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

            ' The lower group copies NumFWaistDarts into Option1 for the right side, then selects
            ' on NumFWaistDarts again for the left. FDarts suppresses dart 1 only when the count
            ' is 1; with 2 or 3 darts, dart 1 is placed on both sides whatever FDarts is. Example:
            ' NumFWaistDarts 1 with FDarts 1 places no waist darts, while NumFWaistDarts 2 with
            ' FDarts 1 places 1R, 2R, 1L and 2L.
            If bLowerDarts Then
                Option1 = .NumFWaistDarts
                Select Case Option1
                    Case 1
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                SymbolName = "Waist" & DartStr & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "Waist" & DartStr & "1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Waist" & DartStr & "1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "3R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case .NumFWaistDarts
                    Case 1
                        Select Case .FDarts
                            Case 1, 2
                            Case Else
                                ' For the Wrap Dress text style, the single left waist dart is
                                ' left off while the right one is kept, so that style ends up with
                                ' one waist dart. The check does not apply to counts 2 and 3.
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "Waist" & DartStr & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 2
                        SymbolName = "Waist" & DartStr & "1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Waist" & DartStr & "1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & DartStr & "3L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Places front pant darts and pleats, plus the trouser leg outline in the waist-pleat case. A
    ''' skort panel takes a separate path that draws right-side waist darts only. Otherwise LDarts
    ''' selects box pleats (3), waist darts (1) or waist pleats (2), and other LDarts values place
    ''' nothing.
    ''' </summary>
    Friend Sub VELSANIAGetPantFrontDarts()
        Dim Option1 As String
        Dim iNumWaistDarts As Integer
        Dim sLDart As String
        ' iLength is shared module state. Here it holds the pant length option (1 to 5 below)
        ' rather than VELSANIAGetDrawingLength, so its meaning depends on which method last set it.
        iLength = udtStyle.PantLenOption
        ' With SkortPanel set, the fixed names WaistDart1R to WaistDart3R are used whatever
        ' FWaistPleats is, and no left-side darts are placed. Count 3 places 3R before 1R and 2R,
        ' giving the same three symbols as the other counts build up to.
        If udtStyle.SkortPanel = True Then
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "WaistDart3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            With udtStyle
                Select Case .LDarts
                    Case 3
                        'Planning Note: We need a new approach that will allow the user choose the number of Pleats, their spacing and size. 
                        'When 'Control Pleats' button is pressed, indicating that that pleats will be applied to a bodice or pant piece, 
                        'The program will label the pleats with number (ex: Waist Pleat1) and place them at the same relative distance
                        'as the waist darts. Therefore we will not show them on the base pattern.
                        SymbolName = "BoxPleats" 'name symbol
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'Waist darts          
                        ' The three jeans-like lower styles use one combined hip-waist symbol per
                        ' dart count instead of separate numbered darts. Counts outside 1 to 3
                        ' place nothing.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                            Select Case udtStyle.NumFWaistDarts
                                Case 1
                                    SymbolName = "HipWaistDart1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HipWaistDart2"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HipWaistDart3"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Other styles reuse the front torso routine for the lower darts only,
                            ' so its princess suppression, Wrap Dress rule and Dart/Pleat naming
                            ' from FWaistPleats all apply here too. A count of zero skips the
                            ' call.
                            If udtStyle.NumFWaistDarts > 0 Then VELSANIAGetFrontTorsoDartsDrawing(False, True)
                        End If
                    Case 2 'Waist pleats
                        ' Jeans-like styles take one HipWaistPleats symbol whatever the count.
                        ' Other styles get TrouserPleats1 for one pleat and TrouserPleats1 plus
                        ' TrouserPleats2 for two. Counts other than 1 or 2 place no pleat symbols.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                            SymbolName = "HipWaistPleats"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyle.NumFWaistDarts
                                Case 1
                                    SymbolName = "TrouserPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TrouserPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TrouserPleats2"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                        ' The leg outline is drawn only in this waist-pleat branch, and it is
                        ' skipped entirely when ULength is 2. iLength values 1 to 4 select
                        ' TrousersShorts, TrousersBermuda, TrousersKnee and TrousersCapri. Value 5
                        ' lets PantLegStyle pick the leg shape, and values outside 1 to 5 place no
                        ' outline.
                        Select Case udtStyle.ULength
                            Case 2
                            Case Else
                                Select Case iLength
                                    Case 1
                                        SymbolName = "TrousersShorts"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TrousersBermuda"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrousersKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "TrousersCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        ' PantLegStyle 2 and 4 both map to the plain Trousers
                                        ' symbol. Styles 1, 3 and 5 have their own symbols, and
                                        ' any other value draws no full-length leg.
                                        Select Case udtStyle.PantLegStyle
                                            Case 2
                                                SymbolName = "Trousers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 1
                                                SymbolName = "TrousersSlim"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TrousersFlared"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 5
                                                SymbolName = "TrousersBootCut"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "Trousers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Places the side seam for a front piece as an upper side plus a lower side chosen by WaistFit
    ''' and HemlineSweep, then adds knee and long extensions when iLength is 2 or 3. WaistFit 1 and
    ''' 2 share the semi-fitted symbols and WaistFit 3 uses the unfitted ones; any other WaistFit
    ''' places nothing. Sleeve styles 31 and 32 swap in a kimono upper side, except in the unfitted
    ''' flared case.
    ''' </summary>
    Friend Sub VELSANIAGetSideShapeDrawing()
        iLength = modVELSANIADrawingsBack.VELSANIAGetDrawingLength
        With udtStyle
            Select Case .WaistFit
                Case 1, 2 'Planning note: Sleeve type will apply to kimono based on sleeve choices at a later date.
                    ' The semi-fitted upper side is settled before HemlineSweep is read, so it is
                    ' placed even when the hem sweep matches none of the cases below; only the
                    ' lower side is then missing.
                    Select Case .SleeveStyle
                        Case 31, 32
                            SymbolName = "KimonoSemiFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case .HemlineSweep
                        Case 1 ' StraightLine
                            SymbolName = "SemiFittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Extensions add up: iLength 3 places both StraightKnee and
                            ' StraightLong, iLength 2 places only StraightKnee, and any other
                            ' value leaves just the lower side.
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 ''Flared
                            ' For a flared hem, the lower side itself depends on length. iLength 2
                            ' or 3 keeps SemiFittedLowerSide and adds FlaredKnee, plus FlaredLong
                            ' for 3. Any other length swaps in the single
                            ' SemiFittedFlaredLowerSide.
                            Select Case iLength
                                Case 3
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedFlaredLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 'Planning Note: Semi-Straight, like what a fitted jacket can have, might be an item we add back in the future.
                            ' For a tapered hem, lengths 3 and 2 start from different lower sides:
                            ' SemiFittedLowerSide and FittedLowerSide. Any other length places
                            ' SemiFittedLowerSide alone.
                            Select Case iLength
                                Case 3
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' The long variant pairs StraightKnee with TaperedLong, so
                                    ' TaperedKnee appears only at iLength 2.
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 3
                    ' Unfitted shapes choose the upper side inside each HemlineSweep arm rather
                    ' than once up front, so a HemlineSweep outside 1 to 3 places no side at all
                    ' for WaistFit 3.
                    Select Case .HemlineSweep
                        Case 1 'Straight
                            ' Both arms place UnfittedLowerSide; only the upper side changes with
                            ' the sleeve style.
                            If .SleeveStyle = 31 Or .SleeveStyle = 32 Then
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            ' A flared unfitted side never reads SleeveStyle. iLength 2 or 3
                            ' places the plain unfitted upper and lower sides plus the flared
                            ' extensions. Any other length uses the UnfittedFlaredUpperSide and
                            ' UnfittedFlaredLowerSide pair instead.
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UnfittedFlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedFlaredLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            If .SleeveStyle = 31 Or .SleeveStyle = 32 Then
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' The tapered lower side depends on length. iLength 3 places
                            ' UnfittedLowerSide with StraightKnee and TaperedLong, and iLength 2
                            ' places UnfittedLowerSide with TaperedKnee. Other lengths use the
                            ' single UnfittedTaperedLowerSide in place of UnfittedLowerSide.
                            Select Case iLength
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UnfittedTaperedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Places the jumpsuit side: a waistline symbol for ULength 1 or 3, then a fixed upper and
    ''' lower side chosen by WaistFit. It neither sets nor reads iLength and ignores HemlineSweep,
    ''' so no knee, long or flared variants are drawn. A WaistFit outside 1 to 3 places no sides,
    ''' though ULength 1 or 3 still falls through to an unfitted waistline symbol.
    ''' </summary>
    Friend Sub VELSANIAGetJumpsuitSideShapeDrawing()
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyle.WaistFit
                    Case 1, 2 'Fitted or Semi-Fitted waist shape in paterns with  > 2 pieces 
                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else ' Unfitted waist shape in paterns with > 2 pieces 
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3  'Empire waist shape in paterns with > 2 pieces 
                Select Case udtStyle.WaistFit
                    Case 1, 2
                        SymbolName = "SemiFittedEmpireWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "UnfittedEmpireWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' This second Select runs for every ULength, so the sides are placed even when no
        ' waistline symbol was placed above.
        Select Case udtStyle.WaistFit
            Case 1, 2 'Fitted or Semi-Fitted waist shape in paterns with  > 2 pieces 
                Select Case udtStyle.SleeveStyle
                    Case 31, 32
                        SymbolName = "KimonoSemiFittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SemiFittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "SemiFittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 3  'Planning note: Unfitted and Semi-Straight are used in joined pieces only. 
                Select Case udtStyle.SleeveStyle
                    Case 31, 32
                        SymbolName = "KimonoUnfittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "UnfittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "UnfittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select
    End Sub

End Module
