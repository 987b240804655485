' Draws pattern pieces for several panty styles into the active CAD drawing, with one routine for
' each style. Each routine reads measurements and settings from udtMeas, udtSetting and udtStyle
' and works in one plane: the front center is at X = 0, the back center is at X = -gdBodyWidth,
' and Y grows more negative below the waist. The routines follow the same order. They set the
' layer and color, draw center lines and outlines, store edge lengths in shared gd globals, and
' place labels. They add seams when SeamAll is positive and finish with SeparatePieces. All
' working values are module fields, so every routine overwrites the same state. PantiesFront ends
' by calling PantiesBack.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Imports Statements "

Imports CADEngineCameo.NET
Imports AltaTia.modStructures

#End Region

Module modPanties

#Region " Declarations "


    ''' <summary>
    ''' Receives the result of gActiveCAD.Last each time a center line's handle is fetched into
    ''' glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean
    Private Int1 As Point2d


    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    ''' <summary>
    ''' In WaistHeightPanties and StringBikiniPanties, holds one arc length until it is added into
    ''' gdFLegLength.
    ''' </summary>
    Private TempLegLength As Double
    Private BInseam As Double
    Private dAngle As Double
    Private BCrotch As Double
    Private FCwd As Double
    Private BCwd As Double

    Private Sideseam As Double
    Private CBack As Double
    Private PantHipDepth As Double
    Private FGrain As Double
    Private BGrain As Double
    Private FHem As Double
    Private BHem As Double
    Private BCrotchExt As Double
    Private FDart As Double
    Private BDart As Double
    Private CbDart As Double
    Private CbWaist As Double
    Private nKneeWidth As Double
    ''' <summary>
    ''' Points at one third and 0.67 of the way along the waist line in Bloomers; LinePt uses them
    ''' to move the side waist and leg end points.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private LegLength As Double

    ''' <summary>
    ''' Scratch points reused by every routine and overwritten many times per piece, so each value
    ''' must be used before the next assignment to the same field.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    Private FHip As Double
    Private FCrotchExt As Double
    Private BHip As Double
    Private Abd As Double
    Private AbDepth As Double
    Private FWaist As Double
    Private BWaist As Double
    Private Crotch As Double
    Private FChest As Double
    Private BChest As Double
    Private Inseam As Point2d


    Private CFront As Double
    Private nSideseam As Double
    Private Ss As Point2d
    Private nHipDepth As Double
    Private FInseam As Double
    Private nHipHeight As Double
    ''' <summary>
    ''' Side waist point of the front or back piece; PantiesFront and PantiesBack pass it on to
    ''' FrontLegCut and BackLegCut.
    ''' </summary>
    Private SideAtHip As Point2d

#End Region


    ''' <summary>
    ''' Draws the front piece on the markings layer, with the waist shape chosen by udtStyle.LStyle,
    ''' and then draws the back. Because PantiesBack is called inside this Try, an exception raised
    ''' while drawing the back is also reported under this method's name.
    ''' </summary>
    Friend Sub PantiesFront()

        Try
            gActiveCAD.SetLayer(-1, GL.MARKINGS)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetSwimwearWaist(FWaist, BWaist)
            Call GetSwimwearHip(FHip, BHip)

            ' In styles 2 and 3 the arc points use -FWaist and -FHip as X, so equal values would
            ' put all three on one vertical line; the quarter inch keeps the curve bent, and the
            ' raised FHip is also passed to FrontLegCut.
            If FWaist = FHip Then
                FHip = FWaist + 1 / 4
            End If

            ' Half the crotch length less 1 1/4; a 24 crotch length gives 12 - 1.25 = 10.75.
            Crotch = (udtMeas.CrotchLength / 2) - (5 / 4)
            FInseam = (udtSetting.CrotchWidth / 2)
            nHipDepth = udtSetting.HipDepth - 2

            ' Only styles 1 to 3 set SideAtHip and CFront here; any other value leaves whatever
            ' these fields last held.
            Select Case udtStyle.LStyle
                Case 1
                    ' Style 1 keeps the side at waist level and drops only the center front by
                    ' CfDrop, so the waist line slopes down toward the center.
                    CFront = -udtSetting.CfDrop
                    SideAtHip.X = -FWaist
                    SideAtHip.Y = 0

                Case 2
                    ' With HipDepth 8, nHipDepth is 6 and the side point is found 2 down the curve
                    ' through the waist and hip points.
                    nHipHeight = nHipDepth / 3
                    dpP0.X = -FWaist
                    dpP0.Y = 0
                    dpP1.X = -FHip
                    dpP1.Y = -(nHipDepth - 1 / 4)
                    dpP2.X = -FHip
                    dpP2.Y = -nHipDepth
                    ' LocatePtArc writes the side point into SideAtHip; copying its Y into CFront
                    ' makes the waist line drawn next horizontal.
                    LocatePtArc(dpP0, dpP1, dpP2, nHipHeight, SideAtHip)
                    CFront = SideAtHip.Y

                Case 3
                    ' Style 3 finds the side point halfway down the hip depth, so with nHipDepth 6
                    ' it looks 3 down, and its lower arc points sit higher than in style 2.
                    nHipHeight = nHipDepth / 2
                    dpP0.X = -FWaist
                    dpP0.Y = 0
                    dpP1.X = -FHip
                    dpP1.Y = -(nHipDepth - 1 / 2)
                    dpP2.X = -FHip
                    dpP2.Y = -(nHipDepth - 1 / 8)
                    LocatePtArc(dpP0, dpP1, dpP2, nHipHeight, SideAtHip)
                    CFront = SideAtHip.Y

            End Select


            ' Joins the center front at CFront to the side point; LINELENGTH of the same two
            ' points becomes gdFWaistLength.
            dpP0.X = 0
            dpP0.Y = CFront
            AddLineBP(dpP0, SideAtHip)

            gdFWaistLength = LINELENGTH(dpP0, SideAtHip)
            Call FrontLegCut(SideAtHip, CFront, FWaist, FHip, nHipDepth, FInseam, Crotch)
            ' The DOGS marking runs 1 below the side point, inset 1 from the center and 1 from the
            ' side waist X.
            dpP0.X = -1
            dpP0.Y = SideAtHip.Y - 1

            dpP1.X = -FWaist + 1
            dpP1.Y = SideAtHip.Y - 1
            DrawDOGS(dpP0, dpP1)
            dpP0.X = -4
            dpP0.Y = SideAtHip.Y - 2
            gsPieceName = "Front"
            DrawText(dpP0, GL.MARKINGS)


            If udtSetting.SeamAll > 0 Then AddSeams(GL.MARKINGS, colLFront, True)
            PantiesBack()

        Catch ex As Exception

            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sSource, ex)

        End Try

    End Sub

    Friend Sub PantiesBack()

        ' Mirrors PantiesFront for the back piece, measuring every X from the back center at
        ' -gdBodyWidth. It has no Try of its own, so errors go to the caller.
        gActiveCAD.SetLayer(-1, GL.BACK)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetSwimwearWaist(FWaist, BWaist)
        Call GetSwimwearHip(FHip, BHip)

        ' Same quarter inch as the front, which keeps the style 2 and 3 arc points off one
        ' vertical line.
        If BWaist = BHip Then
            BHip = BWaist + 1 / 4
        End If

        Crotch = (udtMeas.CrotchLength / 2) - (5 / 4)
        BInseam = (udtSetting.CrotchWidth / 2)
        nHipDepth = udtSetting.HipDepth - 2

        Select Case udtStyle.LStyle
            Case 1
                CBack = -udtSetting.CbDrop
                ' -(gdBodyWidth - BWaist) is BWaist to the right of the back center; with
                ' gdBodyWidth 20 and BWaist 7 it is -13.
                SideAtHip.X = -(gdBodyWidth - BWaist)
                SideAtHip.Y = 0

            Case 2
                nHipHeight = nHipDepth / 3
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(nHipDepth - 1 / 4)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -nHipDepth
                LocatePtArc(dpP0, dpP1, dpP2, nHipHeight, SideAtHip)
                CBack = SideAtHip.Y

            Case 3
                nHipHeight = nHipDepth / 2
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(nHipDepth - 1 / 2)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(nHipDepth - 1 / 8)
                LocatePtArc(dpP0, dpP1, dpP2, nHipHeight, SideAtHip)
                CBack = SideAtHip.Y

        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = CBack
        AddLineBP(dpP0, SideAtHip)

        gdBWaistLength = LINELENGTH(dpP0, SideAtHip)
        Call BackLegCut(SideAtHip, CBack, BWaist, BHip, nHipDepth, BInseam, Crotch)
        ' The DOGS marking is inset 1 from the back center and 1 from the side, 1 below the side
        ' point.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = SideAtHip.Y - 1

        dpP1.X = -(gdBodyWidth - (BWaist - 1))
        dpP1.Y = SideAtHip.Y - 1
        DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = SideAtHip.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, GL.BACK)

        If udtSetting.SeamAll > 0 Then AddSeams(GL.BACK, colLBack, True)

        dpP0.X = -4
        dpP0.Y = 0
        ' Called with the point (-4, 0) for the back layer, after seams are added.
        SeparatePieces(GL.BACK, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a front piece, a back piece and a crotch panel, each on its own layer. The waist and
    ''' side seams are rotated by an angle taken from the front center line.
    ''' </summary>
    Friend Sub Bloomers()

        Dim ptLegEnd As Point2d

        Try

            ' Quarter hip reduced by StretchReduction; a 40 hip circumference with 0.9 gives 10 *
            ' 0.9 = 9.
            FHip = ((udtMeas.HipCir / 4)) * udtSetting.StretchReduction
            BHip = ((udtMeas.HipCir / 4)) * udtSetting.StretchReduction
            ' With gdCrotchDepth 10 and StretchReduction 0.9, Crotch is 11.5 * 0.9 = 10.35 and
            ' BCrotch is 12.75 * 0.9 = 11.475.
            Crotch = (gdCrotchDepth + 1.5) * (udtSetting.StretchReduction)
            BCrotch = (gdCrotchDepth + 2.75) * udtSetting.StretchReduction

            FSideWaist.X = -FHip
            FSideWaist.Y = 0
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -(Crotch - 2.5)
            ' The angle comes from the front center line running from the waist down to Crotch -
            ' 2.5. The front uses -dAngle and the back uses +dAngle, so the two pieces turn in
            ' opposite directions.
            dAngle = INCHtoRAD(dpP0, dpP1, 2)

            gActiveCAD.SetLayer(-1, GL.FRONT)
            gActiveCAD.SetColor(-1, colLFront)
            dpP0.X = 0
            ' The center line is lengthened by SeamAll at both ends so it also spans the seam
            ' allowance.
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch - 2.5) - udtSetting.SeamAll
            Call DrawCF(dpP0, dpP1)
            ' The handle fetched into glEHandle0 is the one passed to SetMirrorLineXData, so this
            ' must follow DrawCF directly.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

            dpP0.X = -1 / 8
            dpP0.Y = -4
            DrawFoldlineText(dpP0)
            dpP0.X = 0
            dpP0.Y = 0
            ' With FHip 9, P0 sits 3 and P1 about 6.03 along the waist toward the side.
            LegLength = LINELENGTH(FSideWaist, dpP0)
            Locate(dpP0, FSideWaist, LegLength / 3, P0)
            Locate(dpP0, FSideWaist, LegLength * 0.67, P1)
            LegLength = LINELENGTH(FSideWaist, P0)
            LinePt(P0, FSideWaist, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FSideWaist, P1)
            ' FSideWaist is overwritten here by the output of LinePt, so the waist arc and the
            ' side seam use the moved point, not the original (-FHip, 0).
            LinePt(P1, dpP1, LegLength, -dAngle, FSideWaist)
            AddArcBP(dpP0, P0, FSideWaist)
            gdFrontWaist = LENGTHOFARC(dpP0, P0, FSideWaist)
            dpP0.X = -FHip
            dpP0.Y = -(udtSetting.HipDepth + 3 / 4)
            LegLength = LINELENGTH(dpP0, P0)
            ' The hip corner is turned about P0 and then P1 by the same angle as the waist, giving
            ' the lower end of the side seam in ptLegEnd.
            LinePt(P0, dpP0, udtSetting.HipDepth + 3 / 4, -dAngle, dpP0)
            LegLength = LINELENGTH(dpP0, P1)
            LinePt(P1, dpP0, udtSetting.HipDepth + 3 / 4, -dAngle, ptLegEnd)
            AddLineBP(FSideWaist, ptLegEnd)
            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -1 / 4
            dpP1.Y = -(Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth + 1 / 2)
            dpP2.Y = -(Crotch - 2.25)
            ' The crotch curve and the leg curve both end at (-(CrotchWidth + 1/2), -(Crotch -
            ' 2.25)), which closes the front outline.
            AddArcBP(dpP0, dpP1, dpP2)
            dpP1.X = ptLegEnd.X + 1 / 4
            dpP1.Y = ptLegEnd.Y - 1 / 20
            dpP2.X = -(udtSetting.CrotchWidth + 1 / 2)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(ptLegEnd, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, GL.BACK)
            gActiveCAD.SetColor(-1, colLBack)
            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = 0
            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = -gdBodyWidth
            ' The back center line stops at BCrotch - 4, which is 1.5 * StretchReduction below the
            ' front's Crotch - 2.5.
            dpP1.Y = -(BCrotch - 4) - udtSetting.SeamAll
            Call DrawCB(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -(gdBodyWidth - 1 / 4)
            dpP0.Y = -4
            DrawFoldlineText(dpP0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            LegLength = LINELENGTH(BSideWaist, dpP0)
            Locate(dpP0, BSideWaist, LegLength / 3, P0)
            Locate(dpP0, BSideWaist, LegLength * 0.67, P1)
            LegLength = LINELENGTH(BSideWaist, P0)
            ' Same construction as the front, but with +dAngle, so the back waist turns the other
            ' way.
            LinePt(P0, BSideWaist, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(BSideWaist, P1)
            LinePt(P1, dpP1, LegLength, dAngle, BSideWaist)
            AddArcBP(dpP0, P0, BSideWaist)
            gdBackWaist = LENGTHOFARC(dpP0, P0, BSideWaist)
            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = -(udtSetting.HipDepth + 3 / 4)
            LegLength = LINELENGTH(dpP0, P0)
            LinePt(P0, dpP0, udtSetting.HipDepth + 3 / 4, dAngle, dpP0)
            LegLength = LINELENGTH(dpP0, P1)
            LinePt(P1, dpP0, udtSetting.HipDepth + 3 / 4, dAngle, ptLegEnd)
            AddLineBP(BSideWaist, ptLegEnd)
            dpP0.X = -gdBodyWidth
            dpP0.Y = -(BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 1 / 4)
            dpP1.Y = -(BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth + 5 / 2))
            dpP2.Y = -(BCrotch - 3.625)
            ' The back crotch curve rises 0.375 from BCrotch - 4 to BCrotch - 3.625. It ends
            ' CrotchWidth + 2 1/2 from the back center, where the back leg curve also ends.
            AddArcBP(dpP0, dpP1, dpP2)
            dpP1.X = ptLegEnd.X - 1 / 4
            dpP1.Y = ptLegEnd.Y - 1 / 20
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth + 5 / 2))
            dpP2.Y = -(BCrotch - 3.625)
            AddArcBP(ptLegEnd, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, GL.YBACK)
            gActiveCAD.SetColor(-1, colYBack)
            dpP0.X = 0
            ' The panel's center line starts where the front center line ends, at Crotch - 2.5,
            ' and runs to Crotch + 4.
            dpP0.Y = -(Crotch - 2.5) + udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch + 4) - udtSetting.SeamAll
            Call DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -0.125
            dpP0.Y = -(Crotch + 3)
            DrawFoldlineText(dpP0)
            ' The panel's top edge repeats the three points of the front crotch curve, so the two
            ' seams have the same shape.
            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -1 / 4
            dpP1.Y = -(Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth + 1 / 2)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -udtSetting.CrotchWidth
            dpP0.Y = -Crotch
            dpP1.X = -udtSetting.CrotchWidth
            dpP1.Y = -Crotch + 1 / 4
            dpP2.X = -(udtSetting.CrotchWidth + 1 / 2)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            ' The bottom edge has the same offsets as the back crotch curve: 1/4 across, a 0.375
            ' rise and an end CrotchWidth + 2 1/2 from the center.
            dpP0.X = 0
            dpP0.Y = -(Crotch + 4)
            dpP1.X = -1 / 4
            dpP1.Y = -(Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth + 5 / 2)
            dpP2.Y = -(Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            ' Both side curves of the panel start at (-CrotchWidth, -Crotch), one rising to the
            ' top edge's end and one falling to the bottom edge's end.
            dpP0.X = -udtSetting.CrotchWidth
            dpP0.Y = -Crotch
            dpP1.X = -(udtSetting.CrotchWidth + 1 / 8)
            dpP1.Y = -(Crotch + 1 / 4)
            dpP2.X = -(udtSetting.CrotchWidth + 5 / 2)
            dpP2.Y = -(Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = -3
            dpP0.Y = -2
            gsPieceName = "Front"
            DrawStyleText(dpP0, GL.MARKINGS)
            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = -2
            gsPieceName = "Back"
            DrawText(dpP0, GL.BACK)
            dpP0.X = -1 - (1 / 2)
            dpP0.Y = -(Crotch + 1)
            gsPieceName = "Crotch Panel"
            DrawText(dpP0, GL.YBACK)

            ' Each call adds seams for one layer, so every piece gets seam allowance only when
            ' SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(GL.MARKINGS, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.BACK, colLBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.YBACK, colYBack, True)

            dpP0.X = -8
            dpP0.Y = 0
            ' The back is passed the point (-8, 0) and the crotch panel the point (0, -2), after
            ' their seams are added.
            SeparatePieces(GL.BACK, dpP0)
            dpP0.X = 0
            dpP0.Y = -2
            SeparatePieces(GL.YBACK, dpP0)

        Catch ex As Exception

            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sSource, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a front, back and crotch panel with a straight waist from each center to a shared side
    ''' point set SsDrop below the waist line. It records the back waist and the leg edge lengths in
    ''' globals.
    ''' </summary>
    Friend Sub WaistHeightPanties()

        Try

            Call GetSwimwearHip(FHip, BHip)

            CFront = -udtSetting.CfDrop
            CBack = -udtSetting.CbDrop

            Crotch = gdCrotchDepth + 3 / 2
            BCrotch = gdCrotchDepth + 11 / 4
            FSideWaist.X = -FHip
            FSideWaist.Y = -udtSetting.SsDrop

            gActiveCAD.SetLayer(-1, GL.MARKINGS)
            gActiveCAD.SetColor(-1, colLFront)
            dpP0.X = 0
            dpP0.Y = CFront
            dpP1.X = 0
            dpP1.Y = CFront - (Crotch - 2.5)
            DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -1 / 8
            dpP0.Y = CFront - 4
            DrawFoldlineText(dpP0)
            dpP0.X = 0
            dpP0.Y = CFront
            ' Straight waist from the dropped center front to the side point, then a straight side
            ' seam HipDepth long.
            AddLineBP(dpP0, FSideWaist)
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            AddLineBP(FSideWaist, dpP0)
            dpP0.X = 0
            dpP0.Y = CFront - (Crotch - 2.5)
            dpP1.X = -1 / 4
            dpP1.Y = CFront - (Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1 / 2)
            dpP2.Y = CFront - (Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            ' The leg curve starts at the bottom of the side seam with a middle point 0.15 inward
            ' at the same height and ends where the crotch curve ends. Its length is held in
            ' LegLength for the gdFLegLength total.
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            dpP1.X = FSideWaist.X + 0.15
            dpP1.Y = FSideWaist.Y - udtSetting.HipDepth
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1 / 2)
            dpP2.Y = CFront - (Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, GL.BACK)
            gActiveCAD.SetColor(-1, colLBack)
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack
            dpP1.X = -gdBodyWidth
            dpP1.Y = CBack - (BCrotch - 4)
            DrawCB(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -(gdBodyWidth - 1 / 4)
            dpP0.Y = CBack - 4
            DrawFoldlineText(dpP0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack
            ' The back waist ends at the same FSideWaist point as the front, so both waists meet
            ' the same side seam.
            AddLineBP(dpP0, FSideWaist)
            gdBWaistLength = LINELENGTH(dpP0, FSideWaist)
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            AddLineBP(FSideWaist, dpP0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - (BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 1 / 4)
            dpP1.Y = CBack - (BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 5 / 2))
            dpP2.Y = CBack - (BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            ' The back leg curve's middle point is 1/4 outward, the opposite direction to the
            ' front's 0.15 inward; its length becomes gdBLegLength.
            dpP1.X = FSideWaist.X - 1 / 4
            dpP1.Y = FSideWaist.Y - udtSetting.HipDepth
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 5 / 2))
            dpP2.Y = CBack - (BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            gdBLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, GL.YBACK)
            gActiveCAD.SetColor(-1, colYBack)
            dpP0.X = 0
            ' Crotch - 1/2 - 2 equals Crotch - 2.5, so the panel starts where the front center
            ' line ends and its top edge repeats the front crotch curve.
            dpP0.Y = CFront - (Crotch - 1 / 2 - 2)
            dpP1.X = 0
            dpP1.Y = CFront - (Crotch + 4)
            DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -0.125
            dpP0.Y = CFront - (Crotch + 3)
            DrawFoldlineText(dpP0)
            dpP0.X = 0
            dpP0.Y = CFront - (Crotch - 1 / 2 - 2)
            dpP1.X = -1 / 4
            dpP1.Y = CFront - (Crotch - 1 / 2 - 2)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1 / 2)
            dpP2.Y = CFront - (Crotch - 1 / 4 - 2)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(udtSetting.CrotchWidth / 2)
            dpP0.Y = CFront - Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2)
            dpP1.Y = CFront - Crotch + 1 / 4
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1 / 2)
            dpP2.Y = CFront - (Crotch - 1 / 4 - 2)
            AddArcBP(dpP0, dpP1, dpP2)
            TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            dpP0.X = 0
            dpP0.Y = CFront - (Crotch + 4)
            dpP1.X = -1 / 4
            dpP1.Y = CFront - (Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 5 / 2)
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(udtSetting.CrotchWidth / 2)
            dpP0.Y = CFront - Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2 + 1 / 8)
            dpP1.Y = CFront - (Crotch + 1 / 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 5 / 2)
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            ' Adds the panel's back side curve, the front leg curve and the panel's front side
            ' curve into one total.
            gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2) + LegLength + TempLegLength

            dpP0.X = -6
            dpP0.Y = CFront - 2
            gsPieceName = "Front"
            DrawText(dpP0, GL.MARKINGS)
            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = CFront - 2
            gsPieceName = "Back"
            DrawText(dpP0, GL.BACK)
            dpP0.X = -1 - (1 / 2)
            dpP0.Y = CFront - (Crotch + 1)
            gsPieceName = "Crotch Panel"
            DrawText(dpP0, GL.YBACK)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.MARKINGS, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.BACK, colLBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.YBACK, colYBack, True)

            ' The back is passed (-FHip, 0) and the crotch panel (0, -2).
            dpP0.X = -FHip
            dpP0.Y = 0
            SeparatePieces(GL.BACK, dpP0)
            dpP0.X = 0
            dpP0.Y = -2
            SeparatePieces(GL.YBACK, dpP0)

        Catch ex As Exception

            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sSource, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a front and a back piece with narrowed hips and a deep leg cut; the front runs down to
    ''' form the crotch, so no separate panel is drawn.
    ''' </summary>
    Friend Sub StringBikiniPanties()

        Try

            ' Two thirds of the quarter hip, reduced by stretch; a 40 hip circumference with 0.9
            ' gives 10 * 0.67 * 0.9 = 6.03.
            FHip = (((udtMeas.HipCir / 4)) * 0.67) * udtSetting.StretchReduction
            CFront = gdSideseam - udtSetting.CfDrop
            CBack = gdSideseam - udtSetting.CbDrop
            ' With gdCrotchDepth 10, Crotch is 7.625 and BCrotch 8.875.
            Crotch = gdCrotchDepth - (2 + (3 / 8))
            BCrotch = gdCrotchDepth - (1 + 1 / 8)

            gActiveCAD.SetLayer(-1, GL.FRONT)
            gActiveCAD.SetColor(-1, colLFront)
            dpP0.X = 0
            dpP0.Y = CFront - (3 / 4)
            dpP1.X = 0
            dpP1.Y = CFront - (Crotch + 4)
            Call DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -0.125
            dpP0.Y = CFront - (3 / 4) - 4
            DrawFoldlineText(dpP0)
            dpP0.X = 0
            ' The front waist is horizontal, 3/4 below CFront and FHip long, so gdFWaistLength
            ' equals FHip.
            dpP0.Y = CFront - (3 / 4)
            dpP1.X = -FHip
            dpP1.Y = CFront - (3 / 4)
            AddLineBP(dpP0, dpP1)
            gdFWaistLength = LINELENGTH(dpP0, dpP1)
            dpP0.X = -FHip
            dpP0.Y = CFront - (3 / 4)
            dpP1.X = -(udtSetting.CrotchWidth / 2 + 1 / 8)
            dpP1.Y = CFront - (Crotch - 2.5)
            dpP2.X = -udtSetting.CrotchWidth / 2
            dpP2.Y = CFront - (Crotch - 2.25)
            ' The leg curve runs from the side waist corner down to (-CrotchWidth/2, CFront -
            ' (Crotch - 2.25)); its length is held in LegLength.
            AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' Two curves start at (-(CrotchWidth/2 - 1/8), CFront - Crotch): one rises to the end
            ' of the leg curve and the other falls to the end of the bottom edge.
            dpP0.X = -(udtSetting.CrotchWidth / 2 - 1 / 8)
            dpP0.Y = CFront - Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2 - 1 / 8)
            dpP1.Y = CFront - Crotch + 1 / 4
            dpP2.X = -(udtSetting.CrotchWidth / 2)
            dpP2.Y = CFront - (Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            dpP0.X = -(udtSetting.CrotchWidth / 2 - 1 / 8)
            dpP0.Y = CFront - Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2 - 1 / 8)
            dpP1.Y = CFront - (Crotch + 1 / 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + (3 / 2))
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            ' Adds the lower curve, the leg curve and the short rising curve into one total.
            gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2) + LegLength + TempLegLength
            dpP0.X = 0
            dpP0.Y = CFront - (Crotch + 4)
            dpP1.X = -1 / 4
            dpP1.Y = CFront - (Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + (3 / 2))
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, GL.BACK)
            gActiveCAD.SetColor(-1, colLBack)
            dpP0.X = -gdBodyWidth
            ' The back waist is placed 3/4 above CFront, while its bottom and fold text are
            ' measured from CBack.
            dpP0.Y = CFront + (3 / 4)
            dpP1.X = -gdBodyWidth
            dpP1.Y = CBack - (BCrotch - 4)
            Call DrawCB(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP0.X = -(gdBodyWidth - 1 / 4)
            dpP0.Y = CBack - 2
            DrawFoldlineText(dpP0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = CFront + (3 / 4)
            dpP1.X = -(gdBodyWidth - FHip)
            dpP1.Y = CFront + (3 / 4)
            AddLineBP(dpP0, dpP1)
            ' Horizontal line FHip long, so gdBWaistLength equals FHip.
            gdBWaistLength = LINELENGTH(dpP0, dpP1)
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - (BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 1 / 4)
            dpP1.Y = CBack - (BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + (3 / 2)))
            dpP2.Y = CBack - (BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(gdBodyWidth - FHip)
            dpP0.Y = CFront + (3 / 4)
            ' The back leg curve bends through a point level with the bottom of the center back,
            ' CrotchWidth/2 + 1 5/8 from the back center; its length becomes gdBLegLength.
            dpP1.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 1 + (5 / 8)))
            dpP1.Y = CBack - (BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + (3 / 2)))
            dpP2.Y = CBack - (BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            gdBLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -2
            dpP0.Y = CFront - (1 + 1 / 2)
            gsPieceName = "Front"
            DrawText(dpP0, GL.MARKINGS)
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = CFront
            gsPieceName = "Back"
            DrawText(dpP0, GL.BACK)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.MARKINGS, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(GL.BACK, colLBack, True)

            dpP0.X = 0
            dpP0.Y = -CFront
            ' Only two layers are separated: the front is passed (0, -CFront) and the back (-FHip,
            ' -(CFront + 2)).
            SeparatePieces(GL.FRONT, dpP0)
            dpP0.X = -FHip
            dpP0.Y = -(CFront + 2)
            SeparatePieces(GL.BACK, dpP0)

        Catch ex As Exception

            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sSource, ex)

        End Try

    End Sub

End Module
