' Chooses which named back-view drawing symbols to place for a garment's peplum, back darts and
' side silhouette, reading the shared udtStyle and udtStyleText settings and the module-level
' iLength. Every branch works the same way: it assigns a name to the shared SymbolName variable
' and passes it with dpP0 to PlaceBackDrawingSymbolBP, so a drawing is built up as a sequence of
' placements. GetSideShapeBackDrawing sets iLength from GetDrawingLength before branching on it.
' GetPeplumBackDrawing reads iLength without setting it, so it depends on iLength having been
' assigned before it runs. Codes that match no case fall through and place nothing.
Imports System.Math

Partial Module modDrawingsBack

   ''' <summary>
   ''' Draws the bodice part first (belted or not, blouson or fitted), then the peplum shape chosen
   ''' by udtStyleText.PeplumStyle and iLength. An unrecognised PeplumStyle leaves only the bodice
   ''' symbols. An iLength outside 1 to 3 skips the length-specific symbols within a style, but
   ''' Straight and Petal still place FittedLowerSide because it comes before their length switch.
   ''' </summary>
   Private Sub GetPeplumBackDrawing()
      ' With a belted back the bodice gets an Empire symbol before the fitted waistline. The
      ' blouson path (FDarts 11) stops after two symbols, while the fitted path also adds the
      ' upper side and an optional midriff.
      If udtStyle.BeltedBack Then
         If udtStyle.FDarts = 11 Then
            SymbolName = "EmpireBlouson"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "FittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
         Else
            SymbolName = "EmpireFittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            'draw fitted waistline
            SymbolName = "FittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            'draw fitted upper side to hips
            SymbolName = "FittedUpperSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            'draw below hip dart or midriff style
            Select Case udtStyleText.MidriffStyle
               Case "Gathered"
                  SymbolName = "MidriffGathers"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case "Pleated"
                  SymbolName = "MidriffPleats"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case "Cummerbund"
                  SymbolName = "MidriffCummerbund"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         End If
      Else
         ' Without a belted back, the single Blouson symbol stands in for both the fitted
         ' waistline and the upper side, and no midriff choice is drawn on either unbelted path.
         If udtStyle.FDarts = 11 Then
            SymbolName = "Blouson"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
         Else
            'draw fitted waistline
            SymbolName = "FittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            'draw fitted upper side to hips
            SymbolName = "FittedUpperSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
         End If
      End If

      ' Styles that show a fitted lower side place FittedLowerSide before the hem shape. Gathered,
      ' Flounce and Handkerchief omit it at length 1, Graduated, Split and Waistband never place
      ' it, and Pleated places it at every length.
      Select Case udtStyleText.PeplumStyle
         Case "Straight"
            'draw fitted lower side
            SymbolName = "FittedLowerSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Length 3 stacks the knee and long segments and then the long hem. Length 2 stops at
            ' the knee segment plus knee hem. Length 1 places only the short hem.
            Select Case iLength
               Case 3
                  SymbolName = "StraightKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightLongHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  SymbolName = "StraightKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightKneeHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  SymbolName = "StraightShortHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         Case "Gathered"
            ' Gathered at length 1 places only StraightGatheredShort, with no fitted lower side,
            ' and a length outside 1 to 3 places nothing for this style.
            Select Case iLength
               Case 3
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "StraightGatheredLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "StraightGatheredKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  'draw below hip shape
                  SymbolName = "StraightGatheredShort"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         Case "Flounce"
            Select Case iLength
               Case 3
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "CircleSkirtLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "CircleSkirtKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  'draw below hip shape
                  SymbolName = "CircleSkirtShort"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         Case "Graduated"
            Select Case iLength
               Case 3
                  'draw below hip shape
                  SymbolName = "GraduatedBackLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  'draw below hip shape
                  SymbolName = "GraduatedBackKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  'draw below hip shape
                  SymbolName = "GraduatedBackShort"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         ' Split ignores iLength and places a single symbol whatever the length.
         Case "Split"
            'draw below hip shape
            SymbolName = "SplitPeplumBack"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
         Case "Pleated"
            Select Case iLength
               Case 3
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "KnifePleatsLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "KnifePleatsKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "KnifePleatsPeplum"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         ' Petal places the same symbols in the same order as Straight, so the two differ only in
         ' the PeplumStyle text that selects them.
         Case "Petal"
            'draw fitted lower side
            SymbolName = "FittedLowerSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Select Case iLength
               Case 3
                  SymbolName = "StraightKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightLongHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  SymbolName = "StraightKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "StraightKneeHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  SymbolName = "StraightShortHem"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         Case "Handkerchief"
            Select Case iLength
               Case 3
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "HandkerchiefLong"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2
                  'draw fitted lower side
                  SymbolName = "FittedLowerSide"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  'draw below hip shape
                  SymbolName = "HandkerchiefKnee"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1
                  'draw below hip shape
                  SymbolName = "HandkerchiefShort"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
         ' Waistband places the base waistband, then a closure-specific variant. A BClosure
         ' outside 1 to 4 leaves just the base symbol, and iLength is not consulted.
         Case "Waistband"
            SymbolName = "PeplumWaistband"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Select Case udtStyle.BClosure
               Case 3 'sng
                  SymbolName = "SngPeplumWaistband"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 1 'zip
                  SymbolName = "ZipPeplumWaistband"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 2 'f/o
                  ' For the f/o closure a gusset is placed before the waistband variant. BNeckline
                  ' 17 or CollarStyle 29 selects the crew gusset, and any other combination
                  ' selects the plain back gusset.
                  If udtStyle.BNeckline = 17 _
                     Or udtStyle.CollarStyle = 29 _
                     Then
                     SymbolName = "CrewBackGusset"
                  Else
                     SymbolName = "BackGusset"
                  End If
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  SymbolName = "FOpenPeplumWaistband"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Case 4 'b/o
                  SymbolName = "BOverlapPeplumWaistband"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
      End Select
   End Sub

   ''' <summary>
   ''' Places the upper-back dart or princess-seam symbols chosen by BDarts, then the waist darts or
   ''' pleats. The second stage reads BDarts again, so the two stages are coupled. For example, with
   ''' BWaistPleats False, FDarts 3, NumBTorsoDarts 1, BeltedBack False and BDarts 6, the first
   ''' stage places ArmscyePrincess and EmpirePrincess and the second places nothing, because 6 is
   ''' not in the 1, 2, 3, 4, 9 list.
   ''' </summary>
   Friend Sub GetPeplumBackDartsDrawing()
      ' A BDarts value outside 1 to 8, such as 9, places nothing in this stage, but 9 still
      ' qualifies for a waist dart in the stage below.
      Select Case udtStyle.BDarts
         Case 1
            ' Shoulder darts or gathers are suppressed entirely when CollarStyle is 19 or 20 or
            ' FNeckline is 22 or 23.
            If udtStyle.CollarStyle <> 19 _
               And udtStyle.CollarStyle <> 20 _
               And udtStyle.FNeckline <> 22 _
               And udtStyle.FNeckline <> 23 _
               Then
               Select Case udtStyle.BDartShape
                  Case 2 'gathered
                     SymbolName = "ShoulderGathers"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case Else
                     'draw shoulder darts
                     If udtStyle.BClosure = 4 Then
                        SymbolName = "BShoulderDartsL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     Else
                        SymbolName = "BShoulderDartsR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "BShoulderDartsL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End If
               End Select
            End If

         Case 2
            SymbolName = "BNeckDarts"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

         Case 3
            SymbolName = "BArmscyeDarts"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

         Case 4
            SymbolName = "BCenterDarts"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

         ' In cases 5 to 8 a belted back places only the princess seam itself, and an unbelted
         ' back adds the matching Empire symbol after it.
         Case 5
            If udtStyle.BeltedBack Then
               SymbolName = "ShoulderPrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
               SymbolName = "ShoulderPrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "EmpirePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

         Case 6
            If udtStyle.BeltedBack Then
               SymbolName = "ArmscyePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
               SymbolName = "ArmscyePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "EmpirePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

         Case 7
            If udtStyle.BeltedBack Then
               SymbolName = "BNecklinePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
               SymbolName = "BNecklinePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "EmpirePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

         ' Case 8 is the only one that adds panel symbols, each placed after its seam symbol.
         Case 8
            If udtStyle.BeltedBack Then
               SymbolName = "ShoulderPrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "PrincessPanel"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
               SymbolName = "ShoulderPrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "PrincessPanel"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "EmpirePrincess"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               SymbolName = "EmpirePrincessPanel"
               PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
      End Select

      ' Waist pleats and plain waist darts are exclusive branches. In both, BDarts 8 suppresses
      ' the GetBackTorsoDartsDrawing call, and a NumBTorsoDarts outside 1 to 4 draws nothing.
      If udtStyle.BWaistPleats Then
         Select Case udtStyle.NumBTorsoDarts
            Case 1
               ' With one torso dart and a belted back, the pleats become a single Empire symbol
               ' instead of the full torso-darts call.
               If udtStyle.BeltedBack Then
                  SymbolName = "EmpireUpperWaistPleats1"
                  PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               Else
                  'draw waist darts
                  If udtStyle.BDarts <> 8 Then GetBackTorsoDartsDrawing(True, False)
               End If
            Case 2, 3, 4
               'draw waist darts
               If udtStyle.BDarts <> 8 Then GetBackTorsoDartsDrawing(True, False)
         End Select
      Else
         ' When FDarts is 11, the same value that selects the blouson symbols in
         ' GetPeplumBackDrawing, the non-pleated branch draws no waist darts at all.
         If udtStyle.FDarts <> 11 Then
            'draw waist darts
            Select Case udtStyle.NumBTorsoDarts
               Case 1
                  If udtStyle.BeltedBack Then
                     ' With a single torso dart only BDarts 1 to 4 and 9 get a waist dart, so
                     ' BDarts 5 to 8, which placed princess symbols above, get none here.
                     Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4, 9
                           SymbolName = "EmpireBodiceDart"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Else
                     Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4, 9
                           'draw waist darts
                           GetBackTorsoDartsDrawing(True, False)
                     End Select
                  End If
               Case 2, 3, 4
                  'draw waist darts
                  If udtStyle.BDarts <> 8 Then GetBackTorsoDartsDrawing(True, False)
            End Select
         End If
      End If
   End Sub

   ''' <summary>
   ''' Draws the back side silhouette: the upper side to the hips, then, unless a train is set, the
   ''' lower side and hem extension chosen by WaistFit, HemlineSweep and the length. For example,
   ''' WaistFit 1, HemlineSweep 1, a non-kimono sleeve, iLength 1 and HemShape 8 give
   ''' FittedUpperSide, FittedLowerSide and StraightKnee. The same settings with HemShape 0 stop
   ''' after FittedLowerSide.
   ''' </summary>
   Friend Sub GetSideShapeBackDrawing()
      ' iLength is refreshed first because every hem branch below switches on it. Being
      ' module-level, the new value persists after this call.
      iLength = GetDrawingLength()

      ' With any positive TrainStyle only the upper side is placed and no lower side or hem symbol
      ' follows. Here a WaistFit other than 1 or 2 places nothing.
      If udtStyle.TrainStyle > 0 Then
         'draw upper fitted side to hips
         Select Case udtStyle.SleeveStyle
            ' SleeveStyle 22 or 23 selects the kimono variant of the upper side throughout this
            ' method, except in the unfitted flared branch.
            Case 22, 23
               Select Case udtStyle.WaistFit
                  Case 1
                     SymbolName = "KimonoFittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "KimonoUnFittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
            Case Else
               Select Case udtStyle.WaistFit
                  Case 1
                     SymbolName = "FittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "UnfittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
         End Select

      Else
         ' WaistFit values other than 1 and 2 place nothing in the non-train path.
         Select Case udtStyle.WaistFit
            Case 1   'fitted
               'draw upper fitted side to hips
               Select Case udtStyle.SleeveStyle
                  Case 22, 23
                     SymbolName = "KimonoFittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case Else
                     SymbolName = "FittedUpperSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
               ' The fitted upper side is already placed, so a HemlineSweep outside 1 to 3 still
               ' leaves that one symbol.
               Select Case udtStyle.HemlineSweep
                  Case 1  'pin corner
                     'draw lower fitted side from hips
                     SymbolName = "FittedLowerSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     ' HemShape 8 changes the straight extension. At length 3 it drops
                     ' StraightLong so only the knee segment shows. At length 1, or any other
                     ' unmatched length, it adds a StraightKnee that would otherwise be absent.
                     ' Length 2 is unaffected.
                     Select Case iLength
                        Case 3
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           If Not udtStyle.HemShape = 8 Then
                              SymbolName = "StraightLong"
                              PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End If
                        Case 2
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           If udtStyle.HemShape = 8 Then
                              SymbolName = "StraightKnee"
                              PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End If
                     End Select
                  Case 2  'flared or bell hem
                     ' At lengths 3 and 2 the flare sits below FittedLowerSide, with FlaredLong
                     ' placed before FlaredKnee. At any other length FlaredLowerSide replaces the
                     ' fitted lower side altogether.
                     Select Case iLength
                        Case 3
                           'draw lower fitted side
                           SymbolName = "FittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "FlaredLong"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "FlaredKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           'draw lower fitted side
                           SymbolName = "FittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "FlaredKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           'draw lower fitted side
                           SymbolName = "FlaredLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Case 3  'tapered ankle hem
                     ' Tapered follows the flared pattern, except that length 3 puts StraightKnee
                     ' under TaperedLong while length 2 uses TaperedKnee alone.
                     Select Case iLength
                        Case 3
                           'draw lower fitted side
                           SymbolName = "FittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "TaperedLong"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           'draw lower fitted side
                           SymbolName = "FittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "TaperedKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           'draw lower fitted side
                           SymbolName = "TaperedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
               End Select

            Case 2  'unfitted
               ' Unlike the fitted branch, the upper side is placed inside each HemlineSweep case,
               ' so an unmatched HemlineSweep draws nothing at all.
               Select Case udtStyle.HemlineSweep
                  Case 1
                     'draw upper side to hips
                     Select Case udtStyle.SleeveStyle
                        Case 22, 23
                           SymbolName = "KimonoUnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           SymbolName = "UnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                     'draw lower side from hips
                     SymbolName = "UnfittedLowerSide"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                     ' Lengths other than 3 or 2 end at UnfittedLowerSide with no straight
                     ' extension, and HemShape is not consulted anywhere in the unfitted branch.
                     Select Case iLength
                        Case 3
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "StraightLong"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Case 2  'flared or bell hem
                     ' SleeveStyle is not checked here, so kimono sleeves still get
                     ' UnfittedUpperSide. At lengths 3 and 2 the flared segments are placed before
                     ' the side symbols, and other lengths use the flared pair of side symbols
                     ' instead.
                     Select Case iLength
                        Case 3
                           SymbolName = "FlaredLong"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "FlaredKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "UnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "UnfittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "FlaredKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "UnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "UnfittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           'draw upper side to hips
                           SymbolName = "UnfittedFlaredUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           'draw lower side from hips
                           SymbolName = "UnfittedFlaredLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Case 3  'tapered ankle hem
                     'draw upper side to hips
                     Select Case udtStyle.SleeveStyle
                        Case 22, 23
                           SymbolName = "KimonoUnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           SymbolName = "UnfittedUpperSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                     'draw lower side from hips
                     Select Case iLength
                        Case 3
                           SymbolName = "UnfittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "StraightKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "TaperedLong"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "UnfittedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           SymbolName = "TaperedKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                           'draw lower side from hips
                           SymbolName = "UnfittedTaperedLowerSide"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
               End Select
         End Select
      End If
   End Sub

End Module
