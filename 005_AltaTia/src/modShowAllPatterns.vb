' Turns the current style into pattern pieces, lays them out together and prints them.
' CreatePatternFiles draws each piece of the garment chosen by giGarmentType on its own CAD
' control, writes it as a .las file in the Contents folder and sets a matching gb...File flag when
' the save succeeds. OpenStyle reads those flags and merges the saved files side by side into
' CADAll. LoadDrawingSymbolFiles loads the garment's symbol definitions into CAD2 and CAD3, and
' DeleteInvalidObjects removes very short entities from gActiveCAD. PrintStyle and RePrintStyle
' configure and drive printing through frmPrint.CADAll, and all of these routines share state only
' through globals such as gActiveCAD, giComponentFlag, udtStyle and the file flags.
Imports CADEngineCameo.NET

Module modShowAllPatterns

  Private sMsg As String
  ''' <summary>
  ''' Holds the answer returned by Reminders in PrintStyle. Retail printing goes ahead only when it
  ''' equals 2, which is also the value assigned when no reminder is raised.
  ''' </summary>
  Private iResponse As Integer
  ''' <summary>
  ''' Builds every pattern piece the current style needs and writes each one to its own .las file.
  ''' Each piece follows the same steps: set giComponentFlag and gActiveCAD, call a Draw routine
  ''' that takes no arguments, run CreateBlocks on the active control, call SaveLAS, and set the
  ''' piece's flag only when SaveLAS returns True. This method never sets a flag to False, so a
  ''' failed save leaves the flag at whatever value it already had.
  ''' </summary>
  Friend Sub CreatePatternFiles()
    Try

      Dim bRet As Boolean

      ' The garment type decides which pieces exist. A type with no Case here writes no file and
      ' changes no flag.
      Select Case giGarmentType
        Case EGarment.JumperSet
          'Torso
          giComponentFlag = EComponent.Bodice
          ' The Draw routines take no parameters, so gActiveCAD must already point at the target
          ' control. DrawAccessories, CreateBlocks and SaveLAS below all act on CADTorso.
          gActiveCAD = CADTorso
          DrawAccessories()
          CreateBlocks(gActiveCAD)
          ' Each piece has a fixed path, so every run overwrites the previous Torso.las. OpenStyle
          ' later reads the same name.
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          'Pocket
          If (udtStyle.Pocket1 > 0 Or udtStyle.Pocket5 > 0) Then
            ' For this garment type only Pocket1 and Pocket5 trigger a pocket file, while the
            ' other branches test all nine pocket fields.
            gActiveCAD = CADPocket
            DrawPocket()
            ' In every branch, pocket pieces are saved straight after DrawPocket with no
            ' CreateBlocks call, unlike the other pieces.
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
        ' Slopers write only Torso.las. Sleeve, collar, pocket and facing flags are not touched.
        Case EGarment.Slopers
          'Torso
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' DrawSlopers replaces the garment-specific torso routine. The block and save steps that
          ' follow are the same as in the other branches.
          DrawSlopers()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
        ' The Blouse branch can produce up to five files: torso, sleeve, collar, pocket and
        ' facing, in that order.
        Case EGarment.Blouse
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          'Torso
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' The torso is drawn and saved before any other piece. The warning above applies because
          ' later Draw routines run after it on other controls.
          DrawBlouse()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          'Sleeve
          Select Case udtStyle.SleeveStyle
            ' Sleeve styles 16 and 33 get no sleeve file. Styles 31 and 32 take the cuff route,
            ' and every other value falls through to the style-name check.
            Case 16, 33
              'Nothing
            Case 31, 32
              ' On the cuff route the sleeve control is blocked and saved even when SleeveCuff is
              ' 0 and DrawSleeveCuff is skipped. In that case Sleeve.las holds whatever CADSleeve
              ' contains.
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                DrawSleeveCuff()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              ' The style name is compared as an exact string. The listed names get no sleeve, and
              ' any other name draws a full sleeve with DrawSleeve.
              Select Case udtStyleText.UStyle
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Halter", "Sundress", "Tie Top", "Jumper"
                  'Nothing
                Case Else
                  ' The sleeve is saved without an emptiness check in this branch, so gbSleeveFile
                  ' is set whenever SaveLAS succeeds.
                  gActiveCAD = CADSleeve
                  DrawSleeve()
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
              End Select
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            ' A collar is drawn for any nonzero CollarStyle. giComponentFlag is still Bodice here
            ' because the sleeve step does not change it.
            gActiveCAD = CADCollar
            DrawCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            ' A positive value in any of the nine pocket fields produces one Pocket.las. Zero or
            ' negative values in all of them skip the pocket.
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          'Facing
          giComponentFlag = EComponent.Facing
          ' The facing is drawn under the Facing component flag, and FNeckline selects which
          ' facing routine runs.
          gActiveCAD = CADFacing
          Select Case udtStyle.FNeckline
            ' FNeckline 11 or 12 gives no facing. 8 uses BackNecklineFacings, 14 uses
            ' BandNeckFacing, 20 uses BackNecklineFacings unless BNeckline is 8 or 9, and any
            ' other value uses DrawFacing unless UClosure is 7. For example, FNeckline 20 with
            ' BNeckline 9 writes no Facing.las and leaves gbFacingFile unchanged.
            Case 11, 12
              'Skip
            Case 8
              BackNecklineFacings()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
            Case 14
              BandNeckFacing()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
              'SweetHeart Facing (G20)
            Case 20
              ' Both inequalities must hold, so a BNeckline of either 8 or 9 suppresses the
              ' facing.
              If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                BackNecklineFacings()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            ' This is the default facing path. UClosure 7 suppresses it, so no Facing.las is
            ' written for that closure.
            Case Else
              If udtStyle.UClosure <> 7 Then
                DrawFacing()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
          End Select
          ' Once the pieces are saved, the torso control and Bodice flag are made current again so
          ' later code finds the same context as before the branch started.
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

        ' Dress adds a skirt piece on CADLower to the blouse-like set. It also checks
        ' IsDrawingEmpty in places where the Blouse branch does not.
        Case EGarment.Dress
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          'Torso
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' DrawDressBodice draws the torso piece. It must run first because the sleeve, collar,
          ' skirt and facing below follow it on their own controls.
          DrawDressBodice()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          Select Case udtStyle.SleeveStyle
            ' The sleeve rules match Blouse for 16, 33, 31 and 32. However, every other sleeve
            ' style draws a sleeve here, with no check of the style name.
            Case 16, 33
              'Nothing
            Case 31, 32
              'Sleeve
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                DrawSleeveCuff()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              gActiveCAD = CADSleeve
              DrawSleeve()
              ' The sleeve is blocked and saved only if DrawSleeve left something on the control,
              ' so an empty result leaves gbSleeveFile unchanged.
              If Not gActiveCAD.IsDrawingEmpty Then
                CreateBlocks(gActiveCAD)
                bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                If bRet Then
                  gbSleeveFile = True
                End If
              End If
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            ' Dress switches to the Facing flag before drawing the collar, so DrawCollar runs
            ' under a different component flag here than in the Blouse, Jacket and Jumpsuit
            ' branches.
            giComponentFlag = EComponent.Facing
            gActiveCAD = CADCollar
            DrawCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Skirt
          If udtStyle.ULength <> ELength.Petite Then
            ' The skirt is drawn on CADLower under the Underbody flag for every length except
            ' Petite. A Petite dress therefore writes no Lower.las and leaves gbLowerFile
            ' unchanged.
            giComponentFlag = EComponent.Underbody
            gActiveCAD = CADLower
            DrawDressSkirt()
            CreateBlocks(gActiveCAD)
            ' Lower.las is the same file name used by the Pants and Skirt branches. OpenStyle
            ' reads it through gbLowerFile.
            bRet = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
            If bRet Then
              gbLowerFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            ' The pocket step does not reset giComponentFlag, so DrawPocket sees Underbody when a
            ' skirt was drawn. Otherwise it sees the flag left by the collar or torso step.
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          'Facing
          giComponentFlag = EComponent.Facing
          ' The facing cases are the same as in Blouse, with different emptiness checks per case.
          gActiveCAD = CADFacing
          Select Case udtStyle.FNeckline
            Case 11, 12
              'Skip
            Case 8
              BackNecklineFacings()
              CreateBlocks(gActiveCAD)
              ' Here CreateBlocks runs before the emptiness test. An empty back-neckline facing is
              ' therefore blocked but not saved.
              If Not gActiveCAD.IsDrawingEmpty Then
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            Case 14
              BandNeckFacing()
              ' An empty band neck facing is neither blocked nor saved.
              If Not gActiveCAD.IsDrawingEmpty Then
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            ' The sweetheart facing case has no emptiness check in this branch, so an empty
            ' drawing is still saved.
            Case 20
              'SweetHeart Facing (G20)
              If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                BackNecklineFacings()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            Case Else
              If udtStyle.UClosure <> 7 Then
                DrawFacing()
                ' The test comes after drawing and before blocking, so an empty default facing is
                ' neither blocked nor saved.
                If Not gActiveCAD.IsDrawingEmpty Then
                  CreateBlocks(gActiveCAD)
                  bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                  If bRet Then
                    gbFacingFile = True
                  End If
                End If
              End If
          End Select
          ' The torso control and Bodice flag are restored after the facing, as in the other
          ' upper-body branches.
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

        ' Jacket uses the same torso, collar, pocket and facing steps as Blouse. It differs only
        ' in which sleeve styles draw a full sleeve.
        Case EGarment.Jacket
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' DrawJacket replaces the torso routine. It runs before every other piece, as the
          ' warning above requires.
          DrawJacket()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          ' Only sleeve style 16 skips the sleeve here. Style 33 falls through to the style-name
          ' check below.
          Select Case udtStyle.SleeveStyle
            Case 16
              'Nothing
            Case 31, 32
              'Sleeve
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                DrawSleeveCuff()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              Select Case udtStyleText.UStyle
                ' Hoodie and Warm Up take the cuff route even outside styles 31 and 32. DrawSleeve
                ' is never called for them, and the sleeve control is saved whether or not a cuff
                ' was drawn.
                Case "Hoodie"
                  gActiveCAD = CADSleeve
                  If udtStyle.SleeveCuff > 0 Then
                    DrawSleeveCuff()
                  End If
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
                Case "Warm Up"
                  gActiveCAD = CADSleeve
                  If udtStyle.SleeveCuff > 0 Then
                    DrawSleeveCuff()
                  End If
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
                Case Else
                  ' Any other jacket style draws and saves a full sleeve without an emptiness
                  ' check.
                  gActiveCAD = CADSleeve
                  DrawSleeve()
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
              End Select
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            ' giComponentFlag is still Bodice when the jacket collar is drawn.
            gActiveCAD = CADCollar
            DrawCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          'Facing
          giComponentFlag = EComponent.Facing
          ' The facing cases here are identical to the Blouse facing cases.
          gActiveCAD = CADFacing
          Select Case udtStyle.FNeckline
            Case 11, 12
              'Skip
            Case 8
              BackNecklineFacings()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
            Case 14
              BandNeckFacing()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
              'SweetHeart Facing (G20)
            Case 20
              If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                BackNecklineFacings()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            Case Else
              If udtStyle.UClosure <> 7 Then
                DrawFacing()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
          End Select
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

        ' Jumpsuit follows the Blouse pattern but draws its torso with DrawJumpsuit and can skip
        ' the facing by style name.
        Case EGarment.Jumpsuit
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          'Torso
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' The torso piece must be drawn before the sleeve, collar and pocket below.
          DrawJumpsuit()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          ' Styles 16 and 33 skip the sleeve, and 31 and 32 take the cuff route. Every other style
          ' draws a full sleeve regardless of style name.
          Select Case udtStyle.SleeveStyle
            Case 16, 33
              'Nothing
            Case 31, 32
              'Sleeve
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                DrawSleeveCuff()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              ' The full sleeve is saved without an emptiness check, unlike the Dress branch.
              gActiveCAD = CADSleeve
              DrawSleeve()
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            gActiveCAD = CADCollar
            DrawCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          ' Victorian and Overalls jumpsuits get no facing at all. giComponentFlag then stays
          ' Bodice instead of switching to Facing.
          Select Case udtStyleText.UStyle
            Case "Victorian", "Overalls"
              'Nothing
            Case Else
              'Facing
              giComponentFlag = EComponent.Facing
              ' The facing cases for the remaining styles match the Blouse facing cases.
              gActiveCAD = CADFacing
              Select Case udtStyle.FNeckline
                Case 11, 12
                  'Skip
                Case 8
                  BackNecklineFacings()
                  CreateBlocks(gActiveCAD)
                  bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                  If bRet Then
                    gbFacingFile = True
                  End If
                Case 14
                  BandNeckFacing()
                  CreateBlocks(gActiveCAD)
                  bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                  If bRet Then
                    gbFacingFile = True
                  End If
                  'SweetHeart Facing (G20)
                Case 20
                  If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                    BackNecklineFacings()
                    CreateBlocks(gActiveCAD)
                    bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                    If bRet Then
                      gbFacingFile = True
                    End If
                  End If
                Case Else
                  If udtStyle.UClosure <> 7 Then
                    DrawFacing()
                    CreateBlocks(gActiveCAD)
                    bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                    If bRet Then
                      gbFacingFile = True
                    End If
                  End If
              End Select
          End Select
          ' The Bodice flag and torso control are restored whether or not a facing was made.
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

        ' Pants start directly on the lower control under the Underbody flag. No torso, sleeve,
        ' collar or facing file is written.
        Case EGarment.Pants
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          giComponentFlag = EComponent.Underbody
          gActiveCAD = CADLower
          ' DrawPants draws on CADLower, and CreateBlocks and SaveLAS act on the same control.
          DrawPants()
          CreateBlocks(gActiveCAD)
          bRet = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
          If bRet Then
            gbLowerFile = True
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          ' The branch ends with CADLower active and giComponentFlag still Underbody, rather than
          ' the torso and Bodice restored by the upper-body branches.
          gActiveCAD = CADLower

        ' Skirt mirrors Pants but draws with DrawSkirt. Its only possible outputs are Lower.las
        ' and Pocket.las.
        Case EGarment.Skirt
          giComponentFlag = EComponent.Underbody
          gActiveCAD = CADLower
          DrawSkirt()
          CreateBlocks(gActiveCAD)
          bRet = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
          If bRet Then
            gbLowerFile = True
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          ' CADLower is made active again after a pocket may have switched the control, and the
          ' Underbody flag remains set.
          gActiveCAD = CADLower

          '20220109 - Bathing Suit
        Case EGarment.Swimwear
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          'Torso
          giComponentFlag = EComponent.Bodice
          ' Swimwear writes only Torso.las, drawn under the Bodice flag.
          gActiveCAD = CADTorso
          DrawSwimwear()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If

        ' Infants follow the Jacket layout but use infant-specific sleeve, cuff and collar
        ' routines.
        Case EGarment.Infants
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' DrawInfants draws the torso piece. It must come before the other pieces, as the
          ' warning above requires.
          DrawInfants()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          ' Only style 16 skips outright. Styles 31 and 32 draw infant cuffs, and any other style
          ' draws an infant sleeve unless the style is Sleeper or Raglan.
          Select Case udtStyle.SleeveStyle
            Case 16
              'Nothing
            Case 31, 32
              'Sleeve
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                ' The sleeve control is blocked and saved even when SleeveCuff is 0 and no cuff is
                ' drawn.
                DrawInfantSleeveCuffs()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              Select Case udtStyleText.UStyle
                Case "Sleeper", "Raglan"
                  'Nothing
                Case Else
                  'Sleeve
                  gActiveCAD = CADSleeve
                  ' The sleeve is saved without an emptiness check, so gbSleeveFile depends only
                  ' on the SaveLAS result.
                  DrawInfantSleeve()
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
              End Select
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            gActiveCAD = CADCollar
            ' DrawInfantCollar replaces DrawCollar for this garment type, and it runs under the
            ' Bodice flag.
            DrawInfantCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          ' The facing cases match the Blouse cases, including the BNeckline 8 or 9 exception for
          ' FNeckline 20.
          giComponentFlag = EComponent.Facing
          gActiveCAD = CADFacing
          Select Case udtStyle.FNeckline
            Case 11, 12
              'Skip
            Case 8
              BackNecklineFacings()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
            Case 14
              BandNeckFacing()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
            Case 20
              If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                BackNecklineFacings()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            Case Else
              If udtStyle.UClosure <> 7 Then
                DrawFacing()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
          End Select
          ' The torso control and Bodice flag are restored after the facing step.
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

        ' Toddlers use the same piece sequence as Infants, with toddler-specific drawing routines.
        Case EGarment.Toddlers
          'The order in which the modPatterns.Draw... sub is called matters
          'DO NOT CHANGE THE ORDER...OR AT LEAST BE EXTREMELY CAREFUL!
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso
          ' DrawToddlers draws the torso piece first, before the sleeve, collar, pocket and
          ' facing.
          DrawToddlers()
          CreateBlocks(gActiveCAD)
          bRet = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
          If bRet Then
            gbTorsoFile = True
          End If
          Select Case udtStyle.SleeveStyle
            Case 16
              'Nothing
            Case 31, 32
              'Sleeve
              gActiveCAD = CADSleeve
              If udtStyle.SleeveCuff > 0 Then
                ' DrawToddlerSleeveCuffs replaces the infant cuff routine. The sleeve file is
                ' still saved when SleeveCuff is 0.
                DrawToddlerSleeveCuffs()
              End If
              CreateBlocks(gActiveCAD)
              bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
              If bRet Then
                gbSleeveFile = True
              End If
            Case Else
              Select Case udtStyleText.UStyle
                ' Sleeper and Raglan toddler styles get no separate sleeve file.
                Case "Sleeper", "Raglan"
                  'Nothing
                Case Else
                  'Sleeve
                  gActiveCAD = CADSleeve
                  DrawToddlerSleeve()
                  CreateBlocks(gActiveCAD)
                  bRet = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                  If bRet Then
                    gbSleeveFile = True
                  End If
              End Select
          End Select
          'Collar
          If udtStyle.CollarStyle <> 0 Then
            gActiveCAD = CADCollar
            ' DrawToddlerCollar is used for any nonzero CollarStyle.
            DrawToddlerCollar()
            CreateBlocks(gActiveCAD)
            bRet = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
            If bRet Then
              gbCollarFile = True
            End If
          End If
          'Pocket
          If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
          udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
          udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
          udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
          udtStyle.LPocket > 0 Then
            gActiveCAD = CADPocket
            DrawPocket()
            bRet = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
            If bRet Then
              gbPocketFile = True
            End If
          End If
          'Facing
          giComponentFlag = EComponent.Facing
          ' The toddler facing selection is the same as in the Blouse branch.
          gActiveCAD = CADFacing
          Select Case udtStyle.FNeckline
            Case 11, 12
              'Skip
            Case 8
              BackNecklineFacings()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
            Case 14
              BandNeckFacing()
              CreateBlocks(gActiveCAD)
              bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
              If bRet Then
                gbFacingFile = True
              End If
              'SweetHeart Facing (G20)
            Case 20
              If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                BackNecklineFacings()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
            Case Else
              If udtStyle.UClosure <> 7 Then
                DrawFacing()
                CreateBlocks(gActiveCAD)
                bRet = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                If bRet Then
                  gbFacingFile = True
                End If
              End If
          End Select
          ' The torso control and Bodice flag are restored once all toddler pieces are done.
          giComponentFlag = EComponent.Bodice
          gActiveCAD = CADTorso

      End Select

    Catch ex As Exception
      ' The procedure name is read by reflection for the log, and GeneralErrorNoDialog reports it.
      ' Pieces after the failing step are not created, while flags already set stay set.
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralErrorNoDialog(sProcName, ex)
    Finally

    End Try
  End Sub
  ''' <summary>
  ''' Lays every saved piece file out in CADAll from left to right. Before each merge, if CADAll
  ''' already has content, it selects everything, zooms to that selection, reads the zoom box
  ''' through GetCurrentZoomBP and places the next file 1 unit to the right of the returned
  ''' insertion point's X. ptInsertGarmentName.Y is never assigned here, so every piece is merged at
  ''' the same Y.
  ''' </summary>
  Friend Sub OpenStyle()
    Try

      Dim bRet As Boolean
      Dim sFileName As String

      ' Only pInsertionPoint.X is used from GetCurrentZoomBP. pLowerLeftCorner is filled by the
      ' call but not read afterwards.
      Dim pInsertionPoint, pLowerLeftCorner As Point2d
      Dim ptInsertGarmentName As Point2d

      ' CADAll becomes the active control and is cleared, so pieces from an earlier layout do not
      ' remain under the new one.
      gActiveCAD = CADAll
      gActiveCAD.ClearDrawing()

      ' JumperSet merges Torso.las without checking gbTorsoFile and then handles only the pocket.
      ' Every other type walks six flags in a fixed order: torso, sleeve, collar, lower, pocket,
      ' facing.
      If giGarmentType = EGarment.JumperSet Then
        If Not CADAll.IsDrawingEmpty Then
          bRet = CADAll.SelectAll()
          CADAll.ZoomSelectedTool()
          GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
          ' For example, if GetCurrentZoomBP returns an insertion point with X = 12.5, the next
          ' file is merged at X = 13.5.
          pInsertionPoint.X = pInsertionPoint.X + 1
          ptInsertGarmentName.X = pInsertionPoint.X
        End If

        'Torso
        sFileName = gsSystemPath & "\Contents\Torso.las"
        ' If the drawing was empty, the X is still at its initial value, so the first piece lands
        ' at the starting point.
        CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)

        'Pockets
        If gbPocketFile Then
          ' The measurement is repeated before every merge, so each new piece is placed relative
          ' to everything merged so far, not just the previous piece.
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          ' The pocket file is merged only when CreatePatternFiles managed to save it.
          sFileName = gsSystemPath & "\Contents\Pocket.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
      Else
        'Torso
        If gbTorsoFile Then
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Torso.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
        ' The selection made for measuring is cleared so it does not carry into the next merge or
        ' the final layout.
        bRet = CADAll.DeSelectAll()

        'Sleeve
        If gbSleeveFile Then
          ' A piece whose flag is False is skipped completely, and the next piece is placed from
          ' the current content.
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Sleeve.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
        bRet = CADAll.DeSelectAll()

        'Collar
        If gbCollarFile Then
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Collar.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
        bRet = CADAll.DeSelectAll()

        'Lower
        If gbLowerFile Then
          ' Lower.las comes after the collar, so pants and skirt pieces appear to the right of any
          ' upper-body pieces.
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Lower.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
        bRet = CADAll.DeSelectAll()

        'Pockets
        If gbPocketFile Then
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Pocket.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
        bRet = CADAll.DeSelectAll()

        'Facing
        If gbFacingFile Then
          ' The facing is merged last, so it ends up furthest to the right.
          If Not CADAll.IsDrawingEmpty Then
            bRet = CADAll.SelectAll()
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(pLowerLeftCorner, pInsertionPoint)
            pInsertionPoint.X = pInsertionPoint.X + 1
            ptInsertGarmentName.X = pInsertionPoint.X
          End If

          sFileName = gsSystemPath & "\Contents\Facing.las"
          CADAll.MergeDXFWithPoint(sFileName, ptInsertGarmentName.X, ptInsertGarmentName.Y)
        End If
      End If

      ' After all merges the selection is dropped, NonOverlapSymbols runs with argument 2 over the
      ' combined drawing, and the view is zoomed to fit everything.
      bRet = CADAll.DeSelectAll()
      CADAll.NonOverlapSymbols(2)
      CADAll.ZoomAllTool()
      ' KillTempFiles runs only after every piece file has been merged.
      KillTempFiles()

    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      ' Errors go to GeneralError rather than the NoDialog variant used by CreatePatternFiles. Any
      ' merge after the failure is skipped, along with NonOverlapSymbols, the zoom and
      ' KillTempFiles.
      GeneralError(sProcName, ex)
    End Try
  End Sub
  ''' <summary>
  ''' Removes tiny stray entities from the active drawing. It walks every entity with First and
  ''' Next, selects eGeneric, eLongLine and ePoint entities shorter than 0.15, then erases and
  ''' purges them in one pass and redraws. For example, an entity of length 0.1 is removed, while
  ''' one of exactly 0.15 stays because the test is strictly less than.
  ''' </summary>
  Friend Sub DeleteInvalidObjects()
    Dim bRet As Boolean = False
    Dim lEntID As Long = -1
    Dim lType As Long = -1
    Dim dLength As Double = 0.0
    Dim lCount As Integer = 0
    Dim x As Long = 0
    Try
      ' Deselecting first means the erase below removes only entities chosen by this loop, not
      ' anything that was already selected.
      bRet = gActiveCAD.DeSelectAll()
      ' lEntID carries the current entity id between calls, and the loop continues while First and
      ' then Next report another entity.
      bRet = gActiveCAD.First(lEntID)
      While bRet
        lType = gActiveCAD.GetKind(lEntID)
        Select Case lType
          Case eGeneric, eLongLine, ePoint
            ' EntityLength is asked only for the three listed kinds, and every other kind is never
            ' measured or removed.
            gActiveCAD.EntityLength(lEntID, dLength)
            If dLength < 0.15 Then
              ' The SetSelected result overwrites bRet, but Next reassigns it before the While
              ' test, so only the iteration calls control the loop.
              bRet = gActiveCAD.SetSelected(lEntID, True)
              lCount += 1
            End If
          Case Else
            'Do nothing
        End Select
        bRet = gActiveCAD.Next(lEntID)
      End While

      ' Erase, purge and redraw happen only when something was selected, so a drawing with no
      ' short entities is left as it was and not redrawn.
      If gActiveCAD.IsAnythingSelected Then
        bRet = gActiveCAD.EraseSelected()
        gActiveCAD.PurgeErased()
        bRet = gActiveCAD.DeSelectAll
        gActiveCAD.RedrawTool()
      End If

    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    Finally

    End Try
  End Sub
  ''' <summary>
  ''' Prepares the symbol controls for the current garment. CAD2 and CAD3 are cleared, purged and
  ''' stripped of unused symbol definitions, and all three controls receive the same text height and
  ''' display settings. The garment's symbol .las files are then loaded into CAD2 and CAD3 in
  ''' identical order, and the matching Get...Drawing routine runs last.
  ''' </summary>
  Friend Sub LoadDrawingSymbolFiles()
    Try

      Dim sFileName As String
      Dim bRet As Boolean

      'Symbols
      CAD1.SetTextHeight(-1, udtText.TextHeight)
      CAD1.SetConstructionPoint(False)
      CAD1.SetPreviewMode(True)
      CAD1.ShowScrollBars(False)
      CAD1.SetHandlePoint(False)

      ' The clear, purge and unload steps run before any LoadDXFDefs call, so each garment's
      ' definitions are loaded into controls with no entities.
      CAD2.ClearDrawing()
      CAD2.PurgeErased()
      CAD2.UnloadUnusedSymbolDefinitions()
      CAD2.SetConstructionPoint(False)

      CAD3.ClearDrawing()
      CAD3.PurgeErased()
      CAD3.UnloadUnusedSymbolDefinitions()
      CAD3.SetConstructionPoint(False)

      CAD1.SetTextHeight(-1, udtText.TextHeight)
      CAD1.SetConstructionPoint(False)
      CAD1.SetPreviewMode(True)
      CAD1.ShowScrollBars(False)
      CAD1.SetHandlePoint(False)

      ' CAD2 and CAD3 get the same preview, scroll-bar, handle-point and construction-point
      ' settings as CAD1.
      CAD2.SetTextHeight(-1, udtText.TextHeight)
      CAD2.SetConstructionPoint(False)
      CAD2.SetPreviewMode(True)
      CAD2.ShowScrollBars(False)
      CAD2.SetHandlePoint(False)

      CAD3.SetTextHeight(-1, udtText.TextHeight)
      CAD3.SetConstructionPoint(False)
      CAD3.SetPreviewMode(True)
      CAD3.ShowScrollBars(False)
      CAD3.SetHandlePoint(False)

      'Drawings
      Select Case giGarmentType
        ' Every LoadDXFDefs result overwrites bRet without being tested, so one failed load does
        ' not stop the later loads or the drawing routine.
        Case EGarment.JumperSet
          ' JumperSet loads a single accessories file into both controls.
          sFileName = gsDrawingsPath & "ChildAccessories.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetAccessoriesDrawing()
        Case EGarment.Slopers
          'Drawings
          sFileName = gsDrawingsPath & "SloperSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetSloperDrawing()
        ' Blouse, Dress and Jacket load the same twelve files in the same order, and only the
        ' drawing routine called at the end differs.
        Case EGarment.Blouse
          'Symbols
          sFileName = gsDrawingsPath & "TopSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SkirtSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "HemlineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          ' The drawing routine is the last call in each case, so it runs only after every
          ' definition for that garment is loaded.
          GetBlouseDrawing()
        Case EGarment.Dress
          'Symbols
          sFileName = gsDrawingsPath & "TopSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SkirtSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "HemlineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetDressDrawing()
        Case EGarment.Jacket
          'Symbols
          sFileName = gsDrawingsPath & "TopSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SkirtSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "HemlineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetJacketDrawing()
        ' Jumpsuit combines top and pant files, adds PantySymbols and loads no SkirtSymbols or
        ' HemlineSymbols.
        Case EGarment.Jumpsuit
          'Symbols
          sFileName = gsDrawingsPath & "TopSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PantSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PantHemlines.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PantySymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetJumpsuitDrawing()
        ' Pants load four files: pant, dart, pant hemline and pocket symbols.
        Case EGarment.Pants
          'Symbols
          sFileName = gsDrawingsPath & "PantSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PantHemlines.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetPantsDrawing()
        ' Skirt loads skirt, dart, hemline, pocket and side-seam symbols, with no top or sleeve
        ' files.
        Case EGarment.Skirt
          'Symbols
          sFileName = gsDrawingsPath & "SkirtSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "DartSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "HemlineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetSkirtDrawing()
        ' Swimwear loads only its own symbols and PantySymbols.
        Case EGarment.Swimwear
          'Symbols
          sFileName = gsDrawingsPath & "SwimwearSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PantySymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetSwimwearDrawing()
        ' Infants reuse the general top, neckline, collar and sleeve files alongside
        ' InfantSymbols, but load no LapelCollarSymbols.
        Case EGarment.Infants
          'Symbols
          sFileName = gsDrawingsPath & "TopSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "InfantSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "PocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "HemlineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SideseamSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetInfantsDrawing()
        ' Toddlers load toddler-specific body, skirt, pant and pocket files, and no TopSymbols,
        ' DartSymbols, HemlineSymbols or SideseamSymbols.
        Case EGarment.Toddlers
          'Symbols
          sFileName = gsDrawingsPath & "ToddlerSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "ToddlerSkirtSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "ToddlerPantSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "NecklineSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "CollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "ToddlerPocketSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
          bRet = CAD2.LoadDXFDefs(sFileName)
          bRet = CAD3.LoadDXFDefs(sFileName)
          GetToddlersDrawing()
      End Select
    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      ' Failures are logged without a dialog, and any files after the failing one are not loaded.
      GeneralErrorNoDialog(sProcName, ex)
    Finally

    End Try
  End Sub
  ''' <summary>
  ''' Prints the assembled pattern held in frmPrint.CADAll. It builds the print help page and may
  ''' raise the no-seams reminder. In retail mode it then saves the drawing to a temporary .las
  ''' named after the style, applies the udtPrint options to the control and passes that file to
  ''' PrintFile, and the temporary file is deleted afterwards.
  ''' </summary>
  Friend Sub PrintStyle()

    Dim bRet As Boolean = False
    Dim sFileName As String = ""

    Try

      ' The help page is generated before the reminder check, so it is built even when printing is
      ' later skipped.
      GeneratePrintScreenHelpHTML()

      ' The reminder is raised only when SeamAll is 0 and the PrintNoSeams reminder is enabled.
      ' Otherwise iResponse is set to 2 so printing proceeds without asking.
      If udtSetting.SeamAll = 0 And udtReminders.PrintNoSeams Then
        udtReminders.Reminder = enumReminders.NoSeams
        iResponse = Reminders(2)
      Else
        iResponse = 2
      End If

      ' Outside retail mode nothing is saved or printed and sFileName stays blank, so the Kill
      ' below is skipped.
      If gbRetailMode Then
        If iResponse = 2 Then
          ' An empty drawing writes no file, but PrintFile is still called below, with the blank
          ' name.
          If Not frmPrint.CADAll.IsDrawingEmpty Then
            ' The temporary file goes into the Contents folder and is named from
            ' udtStyle.StyleName.
            sFileName = gsSystemPath & "\Contents\" & udtStyle.StyleName & ".las"
            bRet = frmPrint.CADAll.SaveLAS(sFileName)
          Else
            sFileName = ""
          End If

          ' PrintScale is reset in udtPrint itself, so the stored setting changes as well as the
          ' control's.
          udtPrint.PrintScale = 0
          frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
          frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)
          frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
          frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
          frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)
          frmPrint.CADAll.SetPrintSetup(True)
          frmPrint.CADAll.EnablePrintScale(True)
          frmPrint.CADAll.EnableTileSelect(True)
          frmPrint.CADAll.EnablePieceSelect(True)
          ' When reference marks are turned off, -1 is passed as the mark style in place of
          ' udtPrint.PrintMarkStyle.
          If udtPrint.PrintMarks Then
            frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
          Else
            frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
          End If
          ' PrintFile is called last so every option set above applies to this job.
          frmPrint.CADAll.PrintFile(sFileName)
        End If
      End If

      ' The temporary file is deleted after PrintFile returns. Kill raises an exception if the
      ' file does not exist, and GeneralError then reports it.
      If sFileName <> "" Then
        Kill(sFileName)
      End If

    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    End Try
  End Sub
  ''' <summary>
  ''' Sends an existing print file back to the print control with the same udtPrint options as
  ''' PrintStyle. It adds SetReprint(True) and skips the help page, the reminder and the temporary
  ''' save, and sPrintFileName is passed unchanged to PrintFile.
  ''' </summary>
  Friend Sub RePrintStyle(sPrintFileName As String)

    Try
      ' PrintScale is reset before the gbRetailMode test, so udtPrint changes even when nothing is
      ' printed.
      udtPrint.PrintScale = 0
      If gbRetailMode Then
        frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)
        frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
        frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
        frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)
        frmPrint.CADAll.SetPrintSetup(True)
        frmPrint.CADAll.EnablePrintScale(True)
        frmPrint.CADAll.EnableTileSelect(True)
        frmPrint.CADAll.EnablePieceSelect(True)
        If udtPrint.PrintMarks Then
          frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
        Else
          frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
        End If
        ' SetReprint(True) is set here, and SetPrintHelpFile is not called in this method.
        frmPrint.CADAll.SetReprint(True)
        frmPrint.CADAll.PrintFile(sPrintFileName)
      End If

      ' KillTempFiles runs whether or not anything was printed, but it is skipped if any earlier
      ' step threw.
      KillTempFiles()

    Catch ex As Exception
      Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, ex)
    End Try

  End Sub

End Module
