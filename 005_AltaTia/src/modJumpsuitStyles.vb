''' <summary>
''' Drafts the bib, strap and bodice pattern pieces for overalls, oversized coveralls, dress bib
''' tops and sheath bib tops as lines and arcs on the active CAD drawing. Each Front routine gathers
''' body measurements through GetChest, GetWaist, GetHip and related helpers, draws its piece on
''' layer 100 with X running negative from a center front at zero, then calls its Back partner. The
''' Back partner draws on layer 104, offset by gdBodyWidth, and shifts the piece aside with
''' SeparatePieces. The module-level fields are shared scratch state: dpP0 to dpP2 are reused as
''' point buffers, and values such as Depth or HemAllowance set by a front routine are still read by
''' its back routine. Only the front routines trap errors and report them through GeneralError, so a
''' back routine called from its front has its exceptions reported under the front's name.
''' </summary>
Module modJumpsuitStyles
   Private FrontFinLength, BackFinLength As Double
   Private BArmDepth As Point2d
   Private FExtension, BExtension As Double
   Private FMidCrotch, BMidCrotch As Point2d, FMidHip, BMidHip As Point2d
   Private CfWaistPt, CbWaistPt As Point2d, BSideWaist, FSideHip, BSideHip As Point2d, FCrotchPt, BCrotchPt As Point2d, CfNeckPt, CbNeckPt As Point2d
   Private FSideWaist As Point2d, ArmShelf As Double, MidChest, ArmscyeTop, ArmscyeBottom As Point2d, ShoulderLeft, ShoulderRight As Point2d, NeckPt As Point2d
   Private ShoulderPt, LArmMid, UarmMid As Point2d
   Private SideDartAngle As Double, SideDartCenter, SideDartPt, WaistDartPt As Point2d, WaistDartAngle As Double, WaistDartCenter As Point2d, SideTop, SideBottom, WaistLeftDart, WaistRightDart As Point2d
   Private dpP0, dpP1, dpP2 As Point2d, bReturnVal As Boolean = False, Ff, FSw, Depth As Double, BChest, Chest, FChest, FShHt, FinLength As Double, HemAllowance As Double, Crotch As Double
   Private FHip4, FHip, BHip, Bhip2, Grain As Double, Cb, BShHt, Hip, CFront, CBack As Double, FArmDepth As Point2d, FWaist, BWaist As Double
   Private P0 As Point2d, CbWaist As Double
   Friend Sub OverallsFront()
      Dim Length As Double = 0.0
      Try
         GetChest(FChest, BChest)
         GetWaist(FWaist, BWaist)
         GetHip(FHip, BHip)
         CalcNeckline()
         CalcNeckShoulderPoints()
         ' The finished bib length sits half the hip depth below the y=0 chest line and is
         ' negative because the piece hangs downward; a HipDepth of 8 gives -4.
         FinLength = -(udtSetting.HipDepth / 2)
         HemAllowance = udtSetting.HemWidth
         ' Half the front width plus design ease, trimmed by 1/4 and widened by the chest-width
         ' setting; FWidth 14, ease 0.5 and FChestWidth 0.25 give 7.5, so the bib top edge ends at
         ' x=-7.0.
         Length = (udtMeas.FWidth / 2) + gdDesignEase - 0.25 + udtSetting.FChestWidth
         GetExtensions(FExtension, BExtension)
         gActiveCAD.SetLayer(-1, 100)
         gActiveCAD.SetColor(-1, colUFront)
         CfNeckPt.X = 0
         CfNeckPt.y = udtMeas.Cf - 3
         ' The center-front neck point is 3 below the Cf measurement and is the start of the
         ' center-front line and of the top edge drawn next.
         DrawAlternateCenterFront(CfNeckPt, FinLength, FExtension, 0, 100, colUFront)
         dpP0.X = 0
         dpP0.y = udtMeas.Cf - 3
         dpP1.X = -(Length - 0.5)
         dpP1.y = udtMeas.Cf - 3
         AddLineBP(dpP0, dpP1)
         ' A three-point arc from the top corner, through a point 1/4 lower, down to the armhole
         ' depth at (-FChest, 0.5) shapes the bib side.
         dpP0.X = -(Length - 0.5)
         dpP0.y = udtMeas.Cf - 3
         dpP1.X = -(Length - 0.5)
         dpP1.y = udtMeas.Cf - 3.25
         dpP2.X = -FChest
         dpP2.y = 0.5
         AddArcBP(dpP2, dpP1, dpP0)
         dpP0.X = -FChest
         dpP0.y = 0.5
         dpP1.X = -FHip
         dpP1.y = -(udtSetting.HipDepth + 1)
         ' Markings run from the chest point down to the hip point one inch below hip depth.
         DrawMarkings(dpP0, dpP1)
         ' These three lines add a rectangular button extension beyond the side, ButtonWidth*2
         ' plus SeamAll wide; ButtonWidth 0.5 and SeamAll 0.625 put its outer edge 1.625 past
         ' FChest.
         dpP0.X = -FChest
         dpP0.y = 0.5
         dpP1.X = -(FChest + (udtSetting.ButtonWidth * 2) + udtSetting.SeamAll)
         dpP1.y = 0.5
         AddLineBP(dpP0, dpP1)
         dpP0.X = -(FChest + (udtSetting.ButtonWidth * 2) + udtSetting.SeamAll)
         dpP0.y = 0.5
         dpP1.X = -(FChest + +(udtSetting.ButtonWidth * 2) + udtSetting.SeamAll)
         dpP1.y = -(udtSetting.HipDepth + 1)
         AddLineBP(dpP0, dpP1)
         dpP0.X = -(FChest + (udtSetting.ButtonWidth * 2) + udtSetting.SeamAll)
         dpP0.y = -(udtSetting.HipDepth + 1)
         dpP1.X = -FHip
         dpP1.y = -(udtSetting.HipDepth + 1)
         AddLineBP(dpP0, dpP1)
         ' The label height is Cf less a third of Cb less one; Cf 16 and Cb 15 give 10.
         Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
         dpP0.X = -3
         dpP0.y = Depth
         gsPieceName = "Front"
         DrawStyleText(dpP0, 100)
         ' The slacks front is drafted before the back bib, and OverallsBack runs inside this Try.
         OverallSlacksFront()
         OverallsBack()
      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralError(st, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Drafts a strap piece on layer 132 and the back bib on layer 104, moves the back bib with
   ''' SeparatePieces and then drafts the coverall slacks back.
   ''' </summary>
   Friend Sub OverallsBack()
      Dim MidChest As Point2d, NeckPt As Point2d, ShoulderPt As Point2d, Length As Double, ShoulderLength As Double, BackSlope As Double
      Dim InnerSeam As Double, OuterSeam As Double, ButtonPlacket As Double, ButtonholePlacket As Double, CrotchPlacket As Double, InnerOpening As Double
      Dim ReinforcementStrip As Double, ReinforcementStripnew As Double, BSeatLength As Double, Cfdepth As Double, Cbdepth As Double
      ' locate the clac waist point on the waist
      GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, Length,
                       ShoulderLength, BSeatLength, BackSlope, InnerSeam, OuterSeam, ButtonPlacket, ButtonholePlacket, CrotchPlacket, InnerOpening, ReinforcementStrip)
      ' Recomputed here so the back uses the same half-hip-depth length as the front.
      FinLength = -(udtSetting.HipDepth / 2)
      'get back hip and front hip values
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
      ' Works out to Depth + 0.375 + Cb/2; with Depth 10 and Cb 15 the center back top is 17.875.
      Cb = Depth + 1 - (udtMeas.Cb / 2) + udtMeas.Cb - 0.625
      ' Half of half the neck circumference plus one, less one; NeckCir 14 gives ((15/2)-1)/2 =
      ' 3.25.
      Dim NeckBone As Double = ((((udtMeas.NeckCir + 1) / 2) - 1) / 2), dpP3 As Point2d, dpMidPt As Point2d
      ' The back neck point sits NeckBone less 1/4 inside the body width, one inch above the Cb
      ' height computed above.
      dpP0.X = gdBodyWidth - (NeckBone - 0.25)
      dpP0.y = Depth + 1 - (udtMeas.Cb / 2) + udtMeas.Cb - 0.625 + 1
      ' locate the back shoulder point on the body
      dpP1.X = gdBodyWidth - (udtMeas.BWidth / 2) + gdDesignEase
      dpP1.y = gdpBShldPt.y
      ' locate mid point between the two points above for the O.Seam
      dpP2.X = -dpP0.X
      dpP2.y = dpP0.y
      dpP3.X = -dpP1.X
      dpP3.y = dpP1.y
      LocateMid(dpP2, dpP3, dpMidPt)
      ' locate point on the seam 3/4" away from the neckline
      Locate(dpMidPt, dpP2, 3 / 4, dpP0)
      ' locate point on the seam 3/4" away from the shoulder
      Locate(dpMidPt, dpP3, 3 / 4, dpP1)
      'set draw layer as line ref below is in the body width and first pnt is bk neck pt
      gActiveCAD.SetLayer(-1, 132)
      gActiveCAD.SetColor(-1, colYBack)
      ' locate the center back fin at depth
      dpP2.X = -gdBodyWidth
      dpP2.y = Cb - 3
      Locate(dpP0, dpP2, -8, dpP0)
      AddLineBP(dpP2, dpP0)
      ' locate the seamallowance at the center back fin parallel to cb
      Locate(dpP0, dpP2, 1.5, dpP3)
      ' dpP3 is first placed 1.5 along the strap and then offset 1.5 at gdRAngle to give the width
      ' of the strap end.
      LinePt(dpP0, dpP3, 1.5, gdRAngle, dpP3)
      AddLineBP(dpP1, dpP3)
      AddLineBP(dpP0, dpP3)
      ' locate intersection of side seam of front and back bodice 1/4" away from bk
      Locate(dpP1, dpP3, -0.25, P0)
      ' construct back arc for the shoulder seam
      dpP2.X = -gdBodyWidth
      dpP2.y = Cb - 3
      dpP3.X = -FChest
      dpP3.y = 0.5
      ' dpP2 is moved 5 along the line from the center back top toward the front chest point,
      ' where the arc ends.
      Locate(dpP2, dpP3, 5, dpP2)
      'neckline arc of bk pnt 1 1/4 below neck
      AddArcBP(dpP1, P0, dpP2)
      dpP3.X = -gdBodyWidth
      dpP3.y = Cb - 3
      AddLineBP(dpP2, dpP3)
      ' The handle of the entity just drawn is fetched so that a copy count of 3 can be attached
      ' to it as XData.
      bReturnVal = gActiveCAD.Last(glEHandle0)
      SetNumCopiesXData(glEHandle0, 3)
      dpP2.X = -(gdBodyWidth - 1)
      dpP2.y = Cb - 3
      gsPieceName = "Strap"
      DrawText(dpP2, 132)
      ' Seam allowances are only added when the setting is positive; layer 132 holds only the
      ' strap, so only it is affected.
      If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
      ' Switching to layer 104 keeps the back bib separate from the strap for the SeparatePieces
      ' call below.
      gActiveCAD.SetLayer(-1, 104)
      gActiveCAD.SetColor(-1, colUBack)
      'create back bodice from the style variables
      dpP2.X = -gdBodyWidth
      dpP2.y = Cb - 3
      dpP3.X = -(gdBodyWidth - BChest)
      dpP3.y = 0.5
      AddLineBP(dpP2, dpP3)
      'center back fill
      dpP2.X = -gdBodyWidth
      dpP2.y = Cb - 3
      dpP3.X = -gdBodyWidth
      dpP3.y = FinLength
      AddLineBP(dpP2, dpP3)
      dpP2.X = -(gdBodyWidth - BChest)
      dpP2.y = 0.5
      dpP3.X = -(gdBodyWidth - BHip)
      dpP3.y = -(udtSetting.HipDepth + 1)
      DrawMarkings(dpP2, dpP3)
      ' These lines draw the back button extension, built like the front one but measured from the
      ' back chest and hip widths.
      dpP2.X = -(gdBodyWidth - BChest)
      dpP2.y = 0.5
      dpP3.X = -((gdBodyWidth - BChest) - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
      dpP3.y = 0.5
      AddLineBP(dpP2, dpP3)
      dpP2.X = -((gdBodyWidth - BChest) - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
      dpP2.y = 0.5
      dpP3.X = -((gdBodyWidth - BHip) - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
      dpP3.y = -(udtSetting.HipDepth + 1)
      AddLineBP(dpP2, dpP3)
      dpP2.X = -((gdBodyWidth - BHip) - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
      dpP2.y = -(udtSetting.HipDepth + 1)
      dpP3.X = -(gdBodyWidth - BHip)
      dpP3.y = -(udtSetting.HipDepth + 1)
      AddLineBP(dpP2, dpP3)
      dpP2.X = -(gdBodyWidth - 1)
      dpP2.y = Depth
      gsPieceName = "Back"
      DrawText(dpP2, 104)
      'we translate the back pt from 104 to 120 by modifying the global offset
      GetSeparatePiecesBackOffset(dpP2)
      SeparatePieces(104, dpP2)
      ' The X offset chosen for the back is kept globally for later pieces.
      gdBackXOffset = dpP2.X
      'Coverall Slacks
      CoverallSlacksBack()
   End Sub
   ''' <summary>
   ''' Drafts a boxy front whose side falls straight from shoulder height at hip width; the neckline
   ''' and center front come from DrawNecklineFront, and OversizedCoverallBack is called at the end.
   ''' </summary>
   Friend Sub OversizedCoverallFront()
      Try
         gActiveCAD.SetLayer(-1, 100)
         gActiveCAD.SetColor(-1, colUFront)
         Select Case giGarmentType
            ' Garment type 5 stops at half the hip depth with only a seam allowance as hem; every
            ' other type uses the finished-length setting and the hem width.
            Case 5 'sheath bib top
               ' get the finished length
               FrontFinLength = -(udtSetting.HipDepth / 2)
               HemAllowance = udtSetting.SeamAll
            Case Else
               HemAllowance = udtSetting.HemWidth
               FrontFinLength = -udtSetting.FinLength
         End Select
         GetHip(FHip, BHip)
         DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
         NeckPt.X = gdpFNeckPt.X
         NeckPt.y = gdpFNeckPt.y
         ' Using FHip for both the shoulder and side-waist X keeps the side seam vertical.
         ShoulderPt.X = -FHip
         ShoulderPt.y = gdpFShldPt.y
         FSideWaist.X = -FHip
         FSideWaist.y = -udtSetting.HipDepth
         AddLineBP(NeckPt, ShoulderPt)
         ' The front shoulder length is stored globally for use elsewhere.
         gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
         AddLineBP(ShoulderPt, FSideWaist)
         'draw the text at -5 so it does not interfere with any seam allowances or design linework
         Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
         dpP0.X = -5
         dpP0.y = Depth + 4
         gsPieceName = "Front"
         DrawStyleText(dpP0, 100)
         'Draws the oversized Coverall/Jumpsuit back
         OversizedCoverallBack()
      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralError(st, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Sets the back finished length by garment type, draws the back neckline, then a straight back
   ''' side at hip width, and moves the piece with SeparatePieces.
   ''' </summary>
   Friend Sub OversizedCoverallBack()
      Select Case giGarmentType
         Case 5 'sheath bib top
            'get the finished length
            BackFinLength = -(udtSetting.HipDepth / 2)
            HemAllowance = udtSetting.SeamAll
         ' HemAllowance is only set in Case 5, so for type 3 and all others it keeps the value the
         ' front routine left.
         Case 3 'sheath polo dress
            BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
         Case Else 'top and dress to hip
            'get the finished length
            BackFinLength = -udtSetting.FinLength
      End Select
      GetHip(FHip, BHip)
      DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
      gActiveCAD.SetLayer(-1, 104)
      gActiveCAD.SetColor(-1, colUBack)
      'draw bk shldr from point to point
      ShoulderPt.X = -(gdBodyWidth - BHip)
      ' The front shoulder height is used so that the front and back side seams start at the same
      ' level.
      ShoulderPt.y = gdpFShldPt.y
      AddLineBP(gdpBNeckPt, ShoulderPt)
      BSideWaist.X = -(gdBodyWidth - BHip)
      BSideWaist.y = -udtSetting.HipDepth
      AddLineBP(BSideWaist, ShoulderPt)
      'draw the text at x=-3 so that it does not interfere with the design linework
      dpP0.X = -(gdBodyWidth - 3)
      ' Depth is the value last stored by the front routine; the label goes two above it.
      dpP0.y = Depth + 2
      gsPieceName = "Back"
      DrawText(dpP0, 104)
      GetSeparatePiecesBackOffset(dpP0)
      SeparatePieces(104, dpP0)
      gdBackXOffset = dpP0.X
   End Sub
   ''' <summary>
   ''' Drafts a dress bib front from neck to arm depth to side waist, draws the hem line for the
   ''' matching garment types, adds seams, and then drafts the back and the straps.
   ''' </summary>
   Friend Sub DressBibTopFront()
      Dim length As Double = 0.0
      Try
         ' Front and back finished lengths and the hem allowance all come from the skirt settings.
         GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
         GetChest(FChest, BChest)
         GetWaist(FWaist, BWaist)
         GetHip(FHip, BHip)
         GetExtensions(FExtension, BExtension)
         GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
         ' With FWidth 14, ease 0.5 and FChestWidth 0.25, FSw is 7.5 and Chest is 7.5, so the top
         ' edge ends at x=-7.0.
         FSw = (udtMeas.FWidth / 2) + gdDesignEase
         Chest = FSw - 0.25 + udtSetting.FChestWidth
         CfNeckPt.X = 0
         CfNeckPt.y = udtMeas.Cf - 3
         ' The armhole arc ends two above the chest line at the front chest width.
         FArmDepth.X = -FChest
         FArmDepth.y = 2
         DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
         dpP0.X = 0
         dpP0.y = udtMeas.Cf - 3
         dpP1.X = -(Chest - 0.5)
         dpP1.y = udtMeas.Cf - 3
         AddLineBP(dpP0, dpP1)
         dpP0.X = -(Chest - 0.5)
         dpP0.y = udtMeas.Cf - 3
         dpP1.X = -(Chest - 0.5)
         dpP1.y = udtMeas.Cf - 3.25
         AddArcBP(FArmDepth, dpP1, dpP0)
         AddLineBP(FArmDepth, FSideWaist)
         dpP0.X = 0
         dpP0.y = FrontFinLength
         ' For a sheath bib top the hem line is only drawn when the length style is 1; every other
         ' garment type always gets it.
         Select Case giGarmentType
            Case 5 'sheath bib top
               Select Case udtStyle.ULength
                  Case 1 'waistline
                     AddLineBP(dpP0, FSideWaist)
               End Select
            Case Else
               AddLineBP(dpP0, FSideWaist)
         End Select
         dpP0.X = -3
         dpP0.y = udtMeas.Cf - 5
         gsPieceName = "Front"
         DrawStyleText(dpP0, 100)
         If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
         ' The back is drafted first, then the strap style is forced to 1 so StraightStraps draws
         ' straight straps.
         DressBibTopBack()
         udtStyle.StrapStyle = 1
         StraightStraps()
      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralError(st, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Recomputes every measurement so it does not depend on the values the front left, then draws
   ''' the back bib outline, label and seams and moves the piece.
   ''' </summary>
   Friend Sub DressBibTopBack()
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
      GetExtensions(FExtension, BExtension)
      GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
      ' The back top width is half the back width less 1/4 plus the back chest-width setting.
      Chest = (udtMeas.BWidth / 2) - 0.25 + udtSetting.BChestWidth
      CbNeckPt.X = -gdBodyWidth
      CbNeckPt.y = udtMeas.Cb - 5
      ' The back armhole depth point uses the back hip width and the same y=2 as the front.
      BArmDepth.X = -(gdBodyWidth - BHip)
      BArmDepth.y = 2
      DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
      gActiveCAD.SetLayer(-1, 104)
      gActiveCAD.SetColor(-1, colUBack)
      dpP1.X = -(gdBodyWidth - (Chest - 0.5))
      dpP1.y = udtMeas.Cb - 5
      AddLineBP(CbNeckPt, dpP1)
      dpP0.X = -(gdBodyWidth - (Chest - 0.5))
      dpP0.y = udtMeas.Cb - 5
      dpP1.X = -(gdBodyWidth - (Chest - 0.5))
      dpP1.y = udtMeas.Cb - 5.25
      AddArcBP(BArmDepth, dpP1, dpP0)
      AddLineBP(BArmDepth, BSideWaist)
      dpP0.X = -gdBodyWidth
      dpP0.y = BackFinLength
      Select Case giGarmentType
         Case 5 'sheath bib top
            Select Case udtStyle.ULength
               Case 1 'waistline
                  AddLineBP(dpP0, BSideWaist)
            End Select
         Case Else
            AddLineBP(dpP0, BSideWaist)
      End Select
      dpP0.X = -4
      dpP0.y = Depth
      gsPieceName = "Bib Top Back"
      dpP0.X = -(gdBodyWidth - 2)
      dpP0.y = udtMeas.Cb - 7
      gsPieceName = "Bib Back"
      DrawText(dpP0, 104)
      ' Seams are added before SeparatePieces so that they move with the piece.
      If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
      GetSeparatePiecesBackOffset(dpP0)
      SeparatePieces(104, dpP0)
   End Sub

   ''' <summary>
   ''' Drafts a sheath bib front with optional waist darts, skirt and casing, then the back and
   ''' straight straps.
   ''' </summary>
   Friend Sub SheathBibTopFront()
      Dim length As Double = 0.0
      Try
         GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
         GetChest(FChest, BChest)
         GetWaist(FWaist, BWaist)
         GetHip(FHip, BHip)
         GetExtensions(FExtension, BExtension)
         GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
         FSw = (udtMeas.FWidth / 2) + gdDesignEase
         Chest = FSw - 0.25 + udtSetting.FChestWidth
         CfNeckPt.X = 0
         CfNeckPt.y = udtMeas.Cf - 3
         FArmDepth.X = -FChest
         FArmDepth.y = 2
         DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
         gActiveCAD.SetLayer(-1, 100)
         gActiveCAD.SetColor(-1, colUFront)
         dpP1.X = -(Chest - 0.5)
         dpP1.y = udtMeas.Cf - 3
         AddLineBP(CfNeckPt, dpP1)
         dpP0.X = -(Chest - 0.5)
         dpP0.y = udtMeas.Cf - 3
         dpP1.X = -(Chest - 0.5)
         dpP1.y = udtMeas.Cf - 3.25
         AddArcBP(FArmDepth, dpP1, dpP0)
         ' For waist fit 3 with hemline sweep 2 no side line is drawn; the side waist is moved up
         ' to the arm depth point so the skirt starts there.
         If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
            'cone
            FSideWaist.X = FArmDepth.X
            FSideWaist.y = FArmDepth.y
         Else
            AddLineBP(FArmDepth, FSideWaist)
         End If
         ' In the cone case both points are equal, so the stored side seam length is 0.
         gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
         ' Darts are drafted only when at least one front torso dart is requested.
         If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
         Select Case giGarmentType
            Case 5
               'bib top
            Case Else
               ' Garment type 5 ends at the bodice, and every other type gets a skirt hung from
               ' the side waist.
               DrawSheathFrontSkirt(FSideWaist, FHip)
         End Select
         If udtStyle.Casing = True Then DrawFrontWaistCasing(FChest)
         If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
         dpP0.X = -3
         dpP0.y = udtMeas.Cf - 5
         gsPieceName = "Front"
         DrawStyleText(dpP0, 100)
         ' The back is drafted before the straps, and the strap style is fixed at 1.
         SheathBibTopBack()
         udtStyle.StrapStyle = 1
         StraightStraps()
      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralError(st, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Mirrors the sheath front for the back, with back darts, skirt and casing, then moves the
   ''' piece with SeparatePieces.
   ''' </summary>
   Friend Sub SheathBibTopBack()
      GetChest(FChest, BChest)
      GetWaist(FWaist, BWaist)
      GetHip(FHip, BHip)
      GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
      GetExtensions(FExtension, BExtension)
      GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
      Chest = (udtMeas.BWidth / 2) - 0.25 + udtSetting.BChestWidth
      CbNeckPt.X = -gdBodyWidth
      CbNeckPt.y = udtMeas.Cb - 5
      BArmDepth.X = -(gdBodyWidth - BHip)
      BArmDepth.y = 2
      DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
      gActiveCAD.SetLayer(-1, 104)
      gActiveCAD.SetColor(-1, colUBack)
      dpP1.X = -(gdBodyWidth - (Chest - 0.5))
      dpP1.y = udtMeas.Cb - 5
      AddLineBP(CbNeckPt, dpP1)
      dpP0.X = -(gdBodyWidth - (Chest - 0.5))
      dpP0.y = udtMeas.Cb - 5
      dpP1.X = -(gdBodyWidth - (Chest - 0.5))
      dpP1.y = udtMeas.Cb - 5.25
      AddArcBP(BArmDepth, dpP1, dpP0)
      ' The same cone rule as the front: the back side waist is moved to the arm depth point, and
      ' no side line is drawn.
      If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
         'cone
         BSideWaist.X = BArmDepth.X
         BSideWaist.y = BArmDepth.y
      Else
         AddLineBP(BArmDepth, BSideWaist)
      End If
      dpP0.X = -(gdBodyWidth - 2)
      dpP0.y = udtMeas.Cb - 7
      gsPieceName = "Bib Top Back"
      DrawText(dpP0, 104)
      ' Back darts are only drafted when at least one is requested, after the label is placed.
      If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
      Select Case giGarmentType
         Case 5
            'bib top
         Case Else
            DrawSheathBackSkirt(BSideWaist, BHip)
      End Select
      If udtStyle.Casing = True Then DrawBackWaistCasing(BChest)
      ' For garment type 5 the back gets no seam allowance here, even when SeamAll is positive.
      If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
      GetSeparatePiecesBackOffset(dpP0)
      SeparatePieces(104, dpP0)
   End Sub

End Module
