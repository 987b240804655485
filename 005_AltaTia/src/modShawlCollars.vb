' Draws the front pattern lines for four shawl-collar variants (plain, scalloped, notched, wing)
' and for the band, Shelley, vest-shawl and Sally necklines. Each variant has a collar or neckline
' routine and a matching facing routine that draws on layer 129. Every routine reads the global
' measurement, setting and style records and the neck and shoulder points, builds geometry in
' module-level scratch fields, and emits it through AddLineBP, AddArcBP and the Draw helpers. The
' facing routines recompute the collar outline themselves, and unmatched Select Case codes leave
' module values from whichever routine ran last.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Module modShawlCollars
    ''' <summary>
    ''' GetHip fills these in the facing routines. FHip is read only as the negated X of the
    ''' vertical and horizontal lines of the HemShape 6 lower edge.
    ''' </summary>
    Dim FHip, BHip As Double
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim CbStylePt As Point2d
    ''' <summary>
    ''' Roll passed to INCHtoRAD when tilting the back neck line. CollarRollType 1 to 4 gives 0 to
    ''' 3, and the Shelley routines fix it at -0.5. Because it is module-level, a CollarRollType
    ''' outside 1 to 4 leaves the value the previous routine stored.
    ''' </summary>
    Dim dRollAmount As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Length scratch that many steps reuse. Each use assigns it first, so no value carries meaning
    ''' between routines.
    ''' </summary>
    Dim LegLength As Double
    Dim FNeckPt As Point2d
    ''' <summary>
    ''' Scratch points shared by every routine. Many geometry calls write their result back into one
    ''' of the points they read, so the order of calls within a routine decides each point's value.
    ''' </summary>
    Dim P0, P1, P2, P3, P4, P5, P6 As Point2d
    Dim P9, P10 As Point2d
    ''' <summary>
    ''' TopNotch, BotNotch, NotchPt and MidNotch are set only by the notched routines, and each
    ''' NotchShape branch recomputes the ones it uses.
    ''' </summary>
    Dim TopNotch As Point2d
    Dim BotNotch As Point2d
    Dim NotchPt As Point2d
    Dim MidNotch As Point2d
    ''' <summary>
    ''' Angle from INCHtoRAD, handed straight to LinePt in each routine that tilts the back neck.
    ''' </summary>
    Dim dAngle As Double

    Dim FExtension, BExtension, BustAdj As Double
    ''' <summary>
    ''' FacingFinLength is the Y where a facing ends, and HemAllowance is how far below it the hem
    ''' seam line sits. Both are module-level and keep earlier values when a garment-type or length
    ''' case sets neither.
    ''' </summary>
    Dim FacingFinLength, HemAllowance As Double
    Dim Distance As Double
    Dim Cb As Double
    ''' <summary>
    ''' Draws the plain shawl collar on the caller's layer and colour: neck markings, the back neck
    ''' tilted by the roll, the center-back collar edge (with a button extension for back closures 3
    ''' and 4), the outer edge to the shoulder, the front roll arc, and two arc markings.
    ''' gdpFNeckPt, gdpFShldPt, gdBNeckLength and gdRAngle must be set before the call, because it
    ''' only reads them.
    ''' </summary>
    Friend Sub ShawlCollar(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Draw Shawl Collar
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Maps CollarRollType 1, 2, 3, 4 to a roll of 0, 1, 2, 3, so type 3 gives 2.0. There is no
        ' Case Else, so any other type keeps the last dRollAmount, which may be the -0.5 the
        ' Shelley routines leave behind.
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        ' FExtension becomes the X of every front-edge point below. BExtension is replaced further
        ' down when the back closure is 3 or 4.
        GetExtensions(FExtension, BExtension)

        ' The front neck point sits on the extension edge at Y = Cf - FNeckDepth. For example, Cf
        ' 17 and FNeckDepth 4 give Y 13.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        ' P6 continues the line from CfNeckPt through the neck point by a further gdBNeckLength,
        ' so it is the untilted direction of the back neck.
        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        ' INCHtoRAD turns the roll amount into the angle by which LinePt swings the back neck off
        ' the neck-to-P6 line.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        ' LinePt places CbNeckPt in the tilted direction at distance LegLength from the neck
        ' point.
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        ' Re-measuring along the tilted line makes the back neck exactly gdBNeckLength long, so
        ' the collar's back neck matches the measured back neckline whatever the roll.
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        ' CbNeckPt is shifted by the bust term in Y and then re-measured, so the back neck keeps
        ' its length of gdBNeckLength after the shift.
        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        ' This back neck seam is the collar's inner edge from the side neck point to center back.
        AddLineBP(gdpFNeckPt, CbNeckPt)

        ' CbStylePt is the outer collar edge at center back. It is set off at a right angle from
        ' the back neck line, then re-measured so it lies exactly CollarWidth from CbNeckPt.
        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 replace the plain center-back line with a center-back marking plus
        ' a button extension drawn beyond it. Every other closure draws a plain line from
        ' CbStylePt to CbNeckPt.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            ' Extension width is half the button plus 0.5, so ButtonWidth 1 gives 1.0. This
            ' overwrites the BExtension from GetExtensions for the rest of the routine.
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            ' The corners are measured from opposite ends of the center-back line with opposite
            ' right-angle signs (gdRAngle here, -gdRAngle for dpP1), so both land on the same side
            ' of it. The three lines below then close a strip BExtension wide.
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        ' P10 lies on the shoulder-to-neck line, extended past the neck point by CollarWidth. For
        ' example, a shoulder length of 5 and a CollarWidth of 3 put P10 8 from the shoulder
        ' point.
        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        ' Roll types 1 and 2 join CbStylePt to P10 with a straight outer edge, and types 3 and 4
        ' use an arc. Any other type draws no outer edge at all.
        Select Case udtStyle.CollarRollType
            Case 1, 2
                AddLineBP(CbStylePt, dpP1)
            Case 3, 4
                ' The middle point of the arc sits 0.25 from CbStylePt toward the neck, turned a
                ' right angle, so the outer edge bows slightly near center back.
                Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
                LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
                AddArcBP(CbStylePt, dpP0, dpP1)
        End Select

        ' The front roll edge is a three-point arc from the front neck point through a point 0.05
        ' out in X and 0.25 up in Y to P10. It therefore leaves the front edge almost straight
        ' before curving to the shoulder.
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = P10.X : dpP2.Y = P10.Y + (BustAdj * 2#)
        AddArcBP(CfNeckPt, dpP1, dpP2)

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        ' P1 and P2 sit 3 and 6 along the line from the neck point toward the unshifted front neck
        ' point. The arc markings below pass through them.
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        ' The two DrawArcMarkings calls pass through P1 offset +0.125 and then -0.125 in X, giving
        ' a pair of marks 0.25 apart through the same P2.
        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Draws the shawl collar facing on layer 129. It repeats ShawlCollar's construction in full,
    ''' then adds the facing's shoulder and inner edges, the front and hem for the garment type, a
    ''' label, optional seams and the back neck facings. It does not read points that ShawlCollar
    ''' left, so the two can run in either order; only values left by unmatched cases carry over.
    ''' </summary>
    Friend Sub ShawlFacing()
        ' Draw Shawl Collar facing
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        GetHip(FHip, BHip)
        ' Chooses where the facing ends by garment type. Types 3 and 5 depend on ULength, and type
        ' 6 or any unlisted type keeps both FacingFinLength and HemAllowance from the previous
        ' routine.
        Select Case giGarmentType
            Case 2, 4, 7, 14
                ' FinLength is negated, so a FinLength of 24 ends the facing at Y -24 with a
                ' HemWidth hem below it.
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
            ' Type 5 sets FacingFinLength only, leaving HemAllowance from the previous routine for
            ' the hem seam lines below.
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        ' Any ULength other than 1 to 3 ends the facing half the hip depth below
                        ' zero. For example, HipDepth 8 gives -4.
                        FacingFinLength = -(udtSetting.HipDepth / 2#)
                End Select
            ' Type 3 covers ULength 0 to 4 only; other lengths keep the previous FacingFinLength.
            ' HemAllowance is always HemWidth for this type.
            Case 3
                Select Case udtStyle.ULength
                    Case 3     'Waist 
                        FacingFinLength = (udtSetting.RaiseWaist)
                    Case 1, 2     'Blouse 
                        FacingFinLength = (-udtSetting.Blousing)
                    Case 4     'Hip 
                        FacingFinLength = (-udtSetting.HipDepth)
                    Case 0     'Long
                        FacingFinLength = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 6
        End Select

        ' Same roll mapping as ShawlCollar, so the facing's back neck tilts by the same amount
        ' when both read the same CollarRollType.
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select


        ' From here to the roll arc the steps repeat ShawlCollar one for one, so the facing's neck
        ' and collar edges coincide with the collar's lines. A change to one copy must be made in
        ' both.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        ' The angle comes from the same roll amount and the same P6 as in ShawlCollar, so the two
        ' back neck lines end at the same point.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 again get the center-back marking and button-extension strip.
        ' BExtension is recomputed rather than taken from the collar routine.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        ' P10 is recomputed here, so the facing does not depend on the P10 left by ShawlCollar.
        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        ' As in the collar routine, only roll types 1 to 4 draw the outer edge, straight for 1 and
        ' 2 and bowed for 3 and 4.
        Select Case udtStyle.CollarRollType
            Case 1, 2
                AddLineBP(CbStylePt, dpP1)
            Case 3, 4
                Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
                LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
                AddArcBP(CbStylePt, dpP0, dpP1)
        End Select

        ' Front roll arc with the same three points as the collar's, so the facing's front edge
        ' follows the collar's roll line.
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = P10.X : dpP2.Y = P10.Y + (BustAdj * 2#)
        AddArcBP(CfNeckPt, dpP1, dpP2)

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)
        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)


        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        ' The facing's shoulder edge runs FacingWidth from the neck point toward the shoulder
        ' point, with the bust term added to the shoulder point's Y. For example, FacingWidth 3
        ' gives a shoulder segment 3 long.
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' The inner edge starts at X = -FacingWidth at front neck level and runs up to the
        ' shoulder end P0, making the facing FacingWidth wide on the far side of X 0.
        dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' HemShape 6 stops the front edge 3 above FacingFinLength and rounds the corner toward the
        ' hip line. Every other shape runs the front and inner edges straight to FacingFinLength
        ' and draws a hem there.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                ' The center-front marking ends 3 above the facing end. For example,
                ' FacingFinLength -24 stops it at -21.
                dpP1.X = 0# : dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension : dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension : dpP0.Y = FacingFinLength + 3#
                ' Arc from the extension edge at FacingFinLength + 3 through (-2.75,
                ' FacingFinLength) to (-3, FacingFinLength). It rounds the front corner down to
                ' the lower edge over 3 in height.
                dpP1.X = -2.75 : dpP1.Y = FacingFinLength
                dpP2.X = -3# : dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                ' The lower edge continues straight from X -3 to X -FHip. For example, FHip 10
                ' makes it 7 long.
                dpP0.X = -3# : dpP0.Y = FacingFinLength
                dpP1.X = -FHip : dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                ' The inner edge stops at FacingFinLength + 3 and is carried across to X -FHip at
                ' that height. The vertical at -FHip drawn below closes the shape.
                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                ' This vertical joins the lower edge and the raised inner line at X -FHip, so the
                ' two edges meet in a closed outline.
                dpP0.X = -FHip : dpP0.Y = FacingFinLength
                dpP1.X = -FHip : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)
            Case Else
                ' UClosure 1, 2 and 7 get a center-front marking at X 0 plus the extension edge at
                ' FExtension, and closure 3 gets a plain line at X 0. Other closures draw no front
                ' edge in this block.
                Select Case udtStyle.UClosure
                    Case 1, 2, 7 'SB, DB
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = FExtension : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                    ' For closure 3 the front edge is a plain line at X 0, not a marking, and no
                    ' extension line is drawn.
                    Case 3 'Lapped'
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                End Select

                ' With a seam allowance, a box of hem seam lines is drawn from SeamAll beyond the
                ' extension edge to SeamAll beyond the inner edge and down by HemAllowance. For
                ' example, FExtension 1, SeamAll 0.5 and FacingWidth 3 span X 1.5 to -3.5.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension : dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    ' The lower seam line sits HemAllowance below the finished hem. For example,
                    ' FacingFinLength -24 with HemAllowance 1.5 puts it at -25.5.
                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If ' seamall > 0 Then

                ' The finished hem runs from the extension edge to the inner edge at
                ' FacingFinLength. It is drawn whether or not seams apply.
                dpP0.X = FExtension : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)

                ' The inner edge is drawn from the hem up to front-neck level, where the edge from
                ' P0 begins.
                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)
        End Select

        ' The label is placed 0.5 inside the inner edge at Y = CollarWidth.
        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = udtSetting.CollarWidth
        ' DrawText is given only a point and a layer, so the piece name has to be in gsPieceName
        ' before the call.
        gsPieceName = CStr("Shawl Collar Facing")
        DrawText(dpP0, 129)

        ' Seam lines are added only when SeamAll is positive, so a zero allowance leaves layer 129
        ' without seams.
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If

        ' The back neck facings are drawn last, after the front facing outline, label and seams
        ' are complete.
        BackNecklineFacings()

    End Sub
    ''' <summary>
    ''' Scalloped version of ShawlCollar. The construction matches up to P10, but the outer edge and
    ''' the front roll edge are drawn as shallow arcs whose middle points are pushed 0.25 in X. The
    ''' outer edge is drawn for every roll type, not only 1 to 4.
    ''' </summary>
    Friend Sub ScallopedShawlCollar(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Draw Scalloped Shawl Collar                   7/28/00
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select


        ' Same front neck point as the plain shawl collar, so scalloped and plain collars share
        ' their back neck and center-back geometry.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        ' The outer edge is one arc from CbStylePt to P10. Its middle point lies 0.25 from P10
        ' toward CbStylePt, moved 0.25 further in X.
        dpP0.X = CbStylePt.X : dpP0.Y = CbStylePt.Y + (BustAdj * 2#)
        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        Locate(dpP1, CbStylePt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CbStylePt, P0, dpP1)

        ' dpP1 and dpP2 give the same three-point roll arc as ShawlCollar. LocateMidArc finds its
        ' midpoint P1, where two scallops meet.
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = P10.X : dpP2.Y = P10.Y + (BustAdj * 2#)
        ' Each half of the roll edge is redrawn as its own arc. The middle point is taken 0.25
        ' from P1 toward that half's far end and moved 0.25 in X, which turns the single roll
        ' curve into two bulges.
        LocateMidArc(CfNeckPt, dpP1, dpP2, P1)
        Locate(P1, dpP2, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(dpP2, P0, P1)

        ' The second scallop runs from the front neck point to P1, bowed the same way as the
        ' first.
        Locate(P1, CfNeckPt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CfNeckPt, P0, P1)

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Facing for the scalloped collar. It repeats ScallopedShawlCollar's outline on layer 129,
    ''' then adds the same shoulder and inner edges, hem handling, label, seams and back neck
    ''' facings as ShawlFacing.
    ''' </summary>
    Friend Sub ScallopedShawlFacing()
        ' Draw Scalloped Shawl Collar Facing                   7/28/00
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)

        GetHip(FHip, BHip)
        ' Same garment-type table as ShawlFacing, with the same carry-over of FacingFinLength and
        ' HemAllowance for type 6 and unlisted types.
        Select Case giGarmentType
            Case 2, 4, 7, 14
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -(udtSetting.HipDepth / 2#)
                End Select
            Case 3
                Select Case udtStyle.ULength
                    Case 3     'Waist 
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2     'Blouse 
                        FacingFinLength = -udtSetting.Blousing
                    Case 4     'Hip 
                        FacingFinLength = -udtSetting.HipDepth
                    Case 0     'Long
                        FacingFinLength = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 6
        End Select

        ' CfNeckPt is set before the roll mapping here. Nothing between the two reads either
        ' value, so the result matches the other routines.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 add the button extension exactly as in the collar routine, so the
        ' facing's center back matches.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        ' Same scalloped outer edge as the collar, so facing and collar share the arc to P10.
        dpP0.X = CbStylePt.X : dpP0.Y = CbStylePt.Y + (BustAdj * 2#)
        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        Locate(dpP1, CbStylePt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CbStylePt, P0, dpP1)

        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = P10.X : dpP2.Y = P10.Y + (BustAdj * 2#)
        ' The roll edge is split at the same arc midpoint as the collar, keeping the two scallops
        ' on the facing aligned with the collar's.
        LocateMidArc(CfNeckPt, dpP1, dpP2, P1)
        Locate(P1, dpP2, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(dpP2, P0, P1)

        Locate(P1, CfNeckPt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CfNeckPt, P0, P1)

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        ' The shoulder edge and inner edge follow, identical to ShawlFacing's, with a segment
        ' FacingWidth long along the shoulder.
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' HemShape 6 gets the raised, rounded lower corner, and other shapes get the straight
        ' front and hem, as in ShawlFacing.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0#
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0#
                dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -2.75
                dpP1.Y = FacingFinLength
                dpP2.X = -3#
                dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = -3#
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -FHip
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)


            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 2, 7 'SB, DB
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = FExtension : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                    Case 3 'Lapped'
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                End Select

                ' Hem seam box SeamAll beyond both edges and HemAllowance deep. It is skipped when
                ' SeamAll is zero or negative.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension : dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If ' seamall > 0 Then

                dpP0.X = FExtension : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = CStr("Shawl Collar Facing")
        DrawText(dpP0, 129)

        ' Seams are added only for a positive allowance, matching the check on the hem seam lines
        ' above.
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If

        ' Back neck facings are drawn after the front facing, as in every facing routine in this
        ' module.
        BackNecklineFacings()

    End Sub
    ''' <summary>
    ''' Shawl collar with a notch cut into the front roll edge. The outer edge is always straight to
    ''' P10, and the roll edge is split at TopNotch and BotNotch. NotchShape 1, 2 and 3 give a
    ''' pointed, a squared or a rounded notch, and any other value draws neither the notch nor the
    ''' roll arcs around it.
    ''' </summary>
    Friend Sub NotchedShawlCollar(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Draw Notched Shawl Collar                   4/5/01
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetExtensions(FExtension, BExtension)
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        ' The outer edge is straight for every roll type here, unlike ShawlCollar, which bows it
        ' for types 3 and 4.
        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        AddLineBP(CbStylePt, dpP1)

        ' The roll arc runs from P10 (dpP0) to the front neck point (dpP2).
        dpP0.X = P10.X : dpP0.Y = P10.Y + (BustAdj * 2#)
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = FExtension : dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        ' The arc's middle point is recomputed as 0.25 from P10 toward the neck and moved 0.1 in
        ' X, so the three points passed to LocatePtArc sit off a straight line in most layouts.
        Locate(dpP0, dpP2, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1
        ' Notch positions are distances along the roll arc from P10. TopNotch sits at NotchDepth,
        ' and P0 sits 0.25 short of it as the middle point of the arc above the notch.
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth - 0.25, P0)
        ' BotNotch sits NotchWidth further along, and P1 sits 0.25 past it. For example,
        ' NotchDepth 2 and NotchWidth 1 put P0, TopNotch, BotNotch and P1 at 1.75, 2, 3 and 3.25.
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth), BotNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25), P1)
        ' A NotchShape of 0 is written back into udtStyle as 1, so the style record itself changes
        ' and later routines read 1.
        If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

        ' Only shapes 1 to 3 draw anything. Each draws the notch and the two remaining roll pieces
        ' on either side of it.
        Select Case udtStyle.NotchShape

            ' Pointed notch: both notch ends are joined to one tip, NotchPt, and the roll pieces
            ' above and below are arcs through P0 and P1.
            Case 1
                ' MidNotch is halfway through the notch along the arc. For example, NotchDepth 2
                ' and NotchWidth 1 give 2.5.
                LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth / 2#), MidNotch)
                ' The tip lies CollarWidth - 0.25 from MidNotch at a right angle to the arc, so
                ' CollarWidth 3 puts it 2.75 in.
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                AddLineBP(TopNotch, NotchPt)
                AddLineBP(BotNotch, NotchPt)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)
            ' Squared notch: each end of the notch gets a right-angle leg CollarWidth / 2 long,
            ' and P2 and P3 are joined across. A CollarWidth of 3 gives legs of 1.5.
            Case 2
                ' The legs are measured from points on the arcs on either side of the notch, then
                ' turned a right angle. The opposite signs make both turn inward.
                LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2#, P2)
                LinePt(TopNotch, P2, udtSetting.CollarWidth / 2#, gdRAngle, P2)
                LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2#, P3)
                LinePt(BotNotch, P3, udtSetting.CollarWidth / 2#, -gdRAngle, P3)
                ' These three lines form the squared cut. The roll pieces outside it follow as
                ' arcs.
                AddLineBP(TopNotch, P2)
                AddLineBP(BotNotch, P3)
                AddLineBP(P2, P3)

                ' The roll pieces outside the squared notch use the same arcs as shape 1.
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)
            ' Rounded notch: the tip is found as in shape 1, and the notch is drawn as arcs from
            ' the tip rather than straight lines.
            Case 3
                LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth / 2#), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                ' P2 lies 0.25 from the tip toward TopNotch and serves as the middle point of the
                ' arc from the tip back to P10, which replaces the upper roll piece.
                Locate(NotchPt, TopNotch, 0.25, P2)
                AddArcBP(NotchPt, P2, dpP0)
                ' The lower side is an arc from the tip through a point 0.25 toward BotNotch to
                ' P3, which lies 1 along the arc past BotNotch.
                Locate(NotchPt, BotNotch, 0.25, P2)
                ' P3 is measured along the lower roll arc (BotNotch, P1, front neck) rather than
                ' the full roll arc.
                LocatePtArc(BotNotch, P1, dpP2, 1#, P3)
                AddArcBP(NotchPt, P2, P3)
                ' P1 is reset to 1.25 past BotNotch and becomes the middle point of the last arc,
                ' from the front neck point to P3.
                LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
                AddArcBP(dpP2, P1, P3)
        End Select

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        dpP2.X = P10.X : dpP2.Y = P10.Y
        Locate(dpP2, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        ' Markings reuse the neck-to-front-neck line at 3 and 6, as in the other shawl routines.
        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    End Sub

    ''' <summary>
    ''' Facing for the notched collar. It recomputes the collar outline and notch on layer 129, then
    ''' adds the shoulder and inner edges, hem handling, label, seams and back neck facings used by
    ''' the other shawl facings.
    ''' </summary>
    Friend Sub NotchedShawlFacing()
        ' Draw Notched Shawl Collar Facing                   4/5/01
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        GetHip(FHip, BHip)
        ' Same garment-type table as ShawlFacing. Type 6 and unlisted types keep the previous
        ' FacingFinLength and HemAllowance.
        Select Case giGarmentType
            Case 2, 4, 7, 14
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -(udtSetting.HipDepth / 2#)
                End Select
            Case 3
                Select Case udtStyle.ULength
                    Case 3     'Waist 
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2     'Blouse 
                        FacingFinLength = -udtSetting.Blousing
                    Case 4     'Hip 
                        FacingFinLength = -udtSetting.HipDepth
                    Case 0     'Long
                        FacingFinLength = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 6
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        ' The roll angle comes from the mapping above. An unmatched CollarRollType uses the last
        ' routine's roll.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        AddLineBP(CbStylePt, dpP1)

        ' The notch is rebuilt from the same arc and settings as in NotchedShawlCollar, so the
        ' facing's notch lines coincide with the collar's.
        dpP0.X = P10.X : dpP0.Y = P10.Y + (BustAdj * 2#)
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2#)
        dpP2.X = FExtension : dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        Locate(dpP0, dpP2, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth - 0.25, P0)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth), BotNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25), P1)
        ' Same normalisation as the collar routine. Whichever routine runs first stores 1 in
        ' udtStyle.
        If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

        ' The notch drawing matches NotchedShawlCollar case for case. A change to a notch shape
        ' must be made in both routines.
        Select Case udtStyle.NotchShape

            Case 1
                LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth / 2#), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                AddLineBP(TopNotch, NotchPt)
                AddLineBP(BotNotch, NotchPt)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)
            Case 2
                LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2#, P2)
                LinePt(TopNotch, P2, udtSetting.CollarWidth / 2#, gdRAngle, P2)
                LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2#, P3)
                LinePt(BotNotch, P3, udtSetting.CollarWidth / 2#, -gdRAngle, P3)
                AddLineBP(TopNotch, P2)
                AddLineBP(BotNotch, P3)
                AddLineBP(P2, P3)

                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)
            Case 3
                LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth / 2#), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                Locate(NotchPt, TopNotch, 0.25, P2)
                AddArcBP(NotchPt, P2, dpP0)
                Locate(NotchPt, BotNotch, 0.25, P2)
                LocatePtArc(BotNotch, P1, dpP2, 1#, P3)
                AddArcBP(NotchPt, P2, P3)
                LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
                AddArcBP(dpP2, P1, P3)
        End Select

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05 : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        dpP2.X = P10.X : dpP2.Y = P10.Y
        Locate(dpP2, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        Distance = System.Math.Abs(((dpP1.Y - dpP0.Y) / 2#) - 2#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 3#)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = System.Math.Abs(((P10.Y - dpP0.Y) / 2#) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)
        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        ' The facing's shoulder segment runs FacingWidth from the neck toward the shoulder point,
        ' with the bust term added to its Y.
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' The HemShape 6 and straight-hem branches match ShawlFacing.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0#
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0#
                dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -2.75
                dpP1.Y = FacingFinLength
                dpP2.X = -3#
                dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = -3#
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -FHip
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)


            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 2, 7 'SB, DB
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = FExtension : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                    Case 3 'Lapped'
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                End Select

                ' Hem seam lines are drawn only when SeamAll is positive and reach SeamAll beyond
                ' the extension and inner edges.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension : dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If ' seamall > 0 Then

                dpP0.X = FExtension : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)
        End Select

        ' The label is placed 0.5 inside the inner edge at Y = CollarWidth. DrawText reads the
        ' name from gsPieceName, which must be set first.
        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = CStr("Shawl Collar Facing")
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If

        ' Back neck facings finish the piece.
        BackNecklineFacings()

    End Sub
    ''' <summary>
    ''' Wing shawl collar. The curved roll edge is replaced by two straight lines that meet at a
    ''' wing point computed directly from settings. The center-back, back neck and outer edges match
    ''' the plain shawl collar.
    ''' </summary>
    Friend Sub WingShawlCollar(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Draw Wing Shawl Collar                   4/23/01
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 draw the center-back marking and a button-extension strip of half
        ' the button width plus 0.5.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        ' The outer edge is straight from CbStylePt to P10 for every roll type.
        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        AddLineBP(CbStylePt, dpP1)

        ' Wing point: X = CollarWidth + FExtension + NotchWidth and Y = Cf - FNeckDepth / 2 - 2 +
        ' NotchDepth, where only FNeckDepth is halved. For example, 3, 1, 1.5, Cf 17, FNeckDepth 8
        ' and NotchDepth 1 give (5.5, 12).
        dpP0.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2# - 2# + udtSetting.NotchDepth
        dpP1.X = P10.X : dpP1.Y = P10.Y
        AddLineBP(dpP0, dpP1)

        ' The second wing line runs from the front neck point on the extension edge, without the
        ' bust term, to the same wing point.
        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2# - 2# + udtSetting.NotchDepth
        AddLineBP(dpP0, dpP1)

        ' Marking points 3 and 6 along the line from the neck point to the front neck point,
        ' offset ±0.125 in X for the two arc markings.
        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3#, P1)
        Locate(gdpFNeckPt, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Facing for the wing collar. It repeats WingShawlCollar's outline on layer 129, then adds the
    ''' shoulder and inner edges, hem handling, label, seams and back neck facings shared with the
    ''' other shawl facings.
    ''' </summary>
    Friend Sub WingShawlFacing()
        ' Draw Wing Shawl Collar Facing                4/23/01
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetExtensions(FExtension, BExtension)
        GetHip(FHip, BHip)
        ' Same garment-type table for the facing end and hem depth as the other shawl facings.
        ' Type 6 and unlisted types keep earlier values.
        Select Case giGarmentType
            Case 2, 4, 7, 14
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -(udtSetting.HipDepth / 2#)
                End Select
            Case 3
                Select Case udtStyle.ULength
                    Case 3     'Waist 
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2     'Blouse 
                        FacingFinLength = -udtSetting.Blousing
                    Case 4     'Hip 
                        FacingFinLength = -udtSetting.HipDepth
                    Case 0     'Long
                        FacingFinLength = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 6
        End Select

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0#
            Case 2
                dRollAmount = 1#
            Case 3
                dRollAmount = 2#
            Case 4
                dRollAmount = 3#
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2#
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X : dpP1.Y = P10.Y + (BustAdj * 2#)
        AddLineBP(CbStylePt, dpP1)

        ' The wing point uses the same formula as the collar, so the facing's wing lines match.
        dpP0.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2# - 2# + udtSetting.NotchDepth
        dpP1.X = P10.X : dpP1.Y = P10.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2# - 2# + udtSetting.NotchDepth
        AddLineBP(dpP0, dpP1)

        ' P1 and P2 are taken from a copy of the neck point. The result is the same 3 and 6 points
        ' the collar uses.
        dpP0.X = gdpFNeckPt.X : dpP0.Y = gdpFNeckPt.Y
        dpP1.X = FExtension : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(dpP0, dpP1, 3#, P1)
        Locate(dpP0, dpP1, 6#, P2)

        dpP1.X = P1.X + 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = P1.X - 0.125 : dpP1.Y = P1.Y + (BustAdj * 2#)
        dpP2.X = P2.X : dpP2.Y = P2.Y + (BustAdj * 2#)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' HemShape 6 gets the raised lower corner reaching to X -FHip, and other shapes get the
        ' straight front and hem.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0# : dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension : dpP0.Y = FacingFinLength + 3#
                dpP1.X = -2.75 : dpP1.Y = FacingFinLength
                dpP2.X = -3# : dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                ' The lower edge starts at X -3, where the corner arc above ends.
                dpP0.X = -3.0# : dpP0.Y = FacingFinLength
                dpP1.X = -FHip : dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -FHip : dpP0.Y = FacingFinLength
                dpP1.X = -FHip : dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)


            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 2, 7 'SB, DB
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = FExtension : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                    Case 3 'Lapped'
                        dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = 0# : dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)
                End Select

                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension : dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll : dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If ' seamall > 0 Then

                dpP0.X = FExtension : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = CStr("Shawl Collar Facing")
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If

        ' Back neck facings finish the piece.
        BackNecklineFacings()

    End Sub


    'NECKLINES

    Friend Sub BandNeckline(ByVal FinLength As Double)

        ' Draws the front band neckline on layer 100, down to the FinLength passed in rather than
        ' one from settings. It uses the front neck point at X 0 for the markings and the roll,
        ' and a fixed roll of 0.5.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        GetExtensions(FExtension, BExtension)


        ' Hem depth: garment types 5 and 3 use SeamAll. Others use HemWidth only for an even hem
        ' with no hemline treatment and a UStyle other than Peplum or Tail Coat. Every other
        ' combination uses SeamAll.
        Select Case giGarmentType
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case 3
                HemAllowance = udtSetting.SeamAll
            Case Else
                ' HemShape 1 is the only shape that can get the wider HemWidth hem.
                Select Case udtStyle.HemShape
                    Case 1 'EVEN
                        ' The comparisons are exact string matches, so a treatment text other than
                        ' "None" in any spelling counts as a treatment and gives a SeamAll hem.
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case udtStyleText.UStyle
                                Case "Peplum", "Tail Coat"
                                    HemAllowance = udtSetting.SeamAll
                                Case Else
                                    HemAllowance = udtSetting.HemWidth
                            End Select
                        Else
                            HemAllowance = udtSetting.SeamAll
                        End If
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
        End Select

        ' dpP1 is the front neck point at X 0. It stays unchanged until the button-extension block
        ' and is also the reference for the roll angle and the center-back offset below.
        dpP1.X = 0#
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        DrawMarkings(gdpFNeckPt, dpP1)

        ' dpP0 is the front neck point on the extension edge and only sets the direction of P6.
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth


        LegLength = LINELENGTH(dpP0, gdpFNeckPt)

        ' P6 extends past the neck point by gdBNeckLength + 0.125.
        Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)
        LegLength = gdBNeckLength + 0.125
        ' The 0.5 roll angle is taken from the X 0 front neck point toward P6, whereas
        ' BandNeckFacing takes it from the neck point.
        dAngle = INCHtoRAD(dpP1, P6, 0.5)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        ' The back neck is trimmed back to exactly gdBNeckLength after the tilt, so the extra
        ' 0.125 only affects the direction.
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        ' CbStylePt is set off at a right angle from the line toward dpP1 (center front at X 0),
        ' not toward the neck point as in the shawl routines.
        LinePt(CbNeckPt, dpP1, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 add the button-extension strip, with BExtension recomputed from
        ' the button width.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        ' P10 is CollarWidth beyond the neck point on the shoulder line. The band's outer edge
        ' runs straight from CbStylePt to it.
        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
        AddLineBP(CbStylePt, P10)

        ' The band's front edge is a straight line from the front neck point on the extension edge
        ' to P10.
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        AddLineBP(dpP0, P10)

        ' The extension edge runs straight down to FinLength, the caller's value.
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        dpP1.X = FExtension
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = FinLength

        ' The hemline runs from the extension edge to X 0 only. This routine draws no side hem.
        dpP1.X = 0#
        dpP1.Y = FinLength
        DrawHemline(dpP0, dpP1)

        ' With seams, the hem seam runs SeamAll beyond the extension and HemAllowance below
        ' FinLength. For example, FinLength -24 and HemAllowance 0.5 put it at -24.5.
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FinLength
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)


            ' The lower seam line runs back to X 0, matching the hemline's extent.
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FinLength - HemAllowance

            dpP1.X = 0#
            dpP1.Y = FinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If


    End Sub
    ''' <summary>
    ''' Draws the band collar facing on layer 129. FacingFinLength is always -FinLength here,
    ''' whatever the garment type. The hem depth is SeamAll for garment types 3 and 5 or for
    ''' HemShape 2, 3, 5 and 8, otherwise HemWidth.
    ''' </summary>
    Friend Sub BandNeckFacing()

        ' Draw Collar facing for Band Neck
        ' Drawn in front view only

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)

        ' Unlike the shawl facings, the end is fixed, so no earlier FacingFinLength carries into
        ' this routine.
        FacingFinLength = -udtSetting.FinLength

        ' HemAllowance is always assigned here, because every branch, including Case Else, sets
        ' it.
        Select Case giGarmentType
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case 3
                HemAllowance = udtSetting.SeamAll
            Case Else
                Select Case udtStyle.HemShape
                    Case 2, 3, 5, 8
                        HemAllowance = udtSetting.SeamAll
                    Case Else
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select


        GetExtensions(FExtension, BExtension)

        GetHip(FHip, BHip)
        ' The shoulder segment is FacingWidth + SeamAll long, so this facing's shoulder edge
        ' already includes the seam allowance, unlike the shawl facings.
        Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth + udtSetting.SeamAll, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' Markings run from the neck point to center front at X 0, with the bust term added to Y.
        dpP1.X = 0#
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        DrawMarkings(gdpFNeckPt, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth

        LegLength = LINELENGTH(dpP0, gdpFNeckPt)

        Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)
        LegLength = gdBNeckLength + 0.125
        ' The 0.5 roll angle is taken from the neck point toward P6, so the back neck tilt can
        ' differ slightly from BandNeckline's.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, 0.5)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        ' The bust shift and re-measure keep the back neck exactly gdBNeckLength long.
        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        ' Outer band edge from CbStylePt to P10, then the front edge from the front neck point to
        ' P10, as in BandNeckline.
        AddLineBP(CbStylePt, P10)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        AddLineBP(dpP0, P10)

        ' The extension edge runs to the facing end, -FinLength.
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        dpP1.X = FExtension
        dpP1.Y = FacingFinLength
        AddLineBP(dpP0, dpP1)

        ' The inner edge is drawn from X -FacingWidth at front neck level to the shoulder end P0.
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' HemShape 6 raises the front corner by 3 and runs the lower edge to X -FHip. Other shapes
        ' draw a center-front marking and a straight hem.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0# : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0# : dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                ' CfNeckPt is set only on this branch, because the band routines do not otherwise
                ' use it. It starts the extension line down to FacingFinLength + 3.
                CfNeckPt.X = FExtension
                CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -2.75
                dpP1.Y = FacingFinLength
                dpP2.X = -3#
                dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = -3#
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -FHip
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)


            Case Else 'Not carmen skirt

                'Center Front
                dpP0.X = 0#
                ' The center-front marking runs from the facing end up to the front neck,
                ' including the bust term.
                dpP0.Y = FacingFinLength
                dpP1.X = 0#
                dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                DrawMarkings(dpP0, dpP1)

                ' Here the hem seam lines and the hemline start at X = CollarWidth rather than at
                ' the extension, so the band width sets the facing's front hem corner.
                If udtSetting.SeamAll > 0.0# Then
                    'Hemline Seam
                    dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = udtSetting.CollarWidth
                    dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)


                    dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength

                    dpP1.X = udtSetting.CollarWidth + udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = FacingFinLength

                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If ' seamall > 0 Then


                ' The hemline spans from X = CollarWidth to the inner edge at -FacingWidth.
                dpP0.X = udtSetting.CollarWidth
                dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)
        End Select


        ' The label sits at X -2.5 and Y = CollarWidth. DrawText reads the name from gsPieceName,
        ' which is set first.
        dpP0.X = -2.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = CStr("Band Collar Facing")
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If


        ' Back neck facings are drawn after the front band facing.
        BackNecklineFacings()

    End Sub
    ''' <summary>
    ''' Draws the Shelley neckline. The center-front neck point is at X 0, and the back neck is
    ''' tilted by a fixed roll of -0.5 and given a collar width at center back. A straight style
    ''' line runs from the center-back style point to center front, with a seam allowance for
    ''' closures 0 and 5.
    ''' </summary>
    Friend Sub ShelleyNeckline(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        'Draws Shelley (Tiffany) Neckline

        Dim j As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)  'Set layer number
        gActiveCAD.SetColor(-1, LayerColor)

        ' A negative roll tilts the back neck the other way from the shawl collars. The value
        ' stays in dRollAmount for the next shawl routine whose CollarRollType is unmatched.
        dRollAmount = -0.5
        GetExtensions(FExtension, BExtension)

        ' Center front is at X 0 here, not on the extension edge.
        CfNeckPt.X = 0#
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)


        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        ' The tilt is computed exactly as in the shawl collars, just with the negative roll.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)
        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' Back closures 3 and 4 add the button-extension strip beside the center-back line.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

        ' UClosure 0 and 5 mark the style line as center front and may add a seam allowance. Every
        ' other closure draws it as a plain line.
        Select Case udtStyle.UClosure
            Case 0, 5

                ' Garment type 5 gets a plain line instead of a center-front marking.
                If giGarmentType = 5 Then
                    AddLineBP(CbStylePt, CfNeckPt)
                Else
                    DrawCF(CbStylePt, CfNeckPt)
                End If

                ' The seam allowance is drawn only for a positive SeamAll and never for garment
                ' type 5.
                If udtSetting.SeamAll > 0.0# And giGarmentType <> 5 Then

                    ' P0 and P1 are the two ends of the style line, each moved SeamAll at a right
                    ' angle. The opposite signs keep both on the same side, so P0–P1 is a parallel
                    ' line one allowance away.
                    Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
                    LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, P0)

                    ' P1 is the offset partner of CbStylePt.
                    Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
                    LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)

                    ' dpP1 at (FExtension, 0) and CfNeckPt define the front line that the offset
                    ' line is cut against.
                    dpP1.X = FExtension
                    dpP1.Y = 0.0#

                    ' FindInt gives j, where the parallel seam line meets that front line, so the
                    ' allowance ends exactly on the front edge.
                    FindInt(P0, P1, CfNeckPt, dpP1, j)

                    ' The seam runs from P1 to j, and j is joined to the neck point by a
                    ' center-front marking.
                    DrawHemlineSeam(P1, j)
                    DrawCF(CfNeckPt, j)

                    ' Measuring -SeamAll from P1 toward P0 places the new P0 SeamAll beyond P1 on
                    ' the side away from the front. This extends the seam line past the style
                    ' point.
                    Locate(P1, P0, -udtSetting.SeamAll, P0)
                    DrawHemlineSeam(P1, P0)

                    ' A right-angle step of SeamAll from that extension closes the allowance at
                    ' the center-back end.
                    LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    DrawHemlineSeam(P0, P1)

                End If ' seamall > 0 Then

            ' Other closures draw the style line without any allowance.
            Case Else
                AddLineBP(CbStylePt, CfNeckPt)
        End Select


    End Sub
    ''' <summary>
    ''' Facing for the Shelley neckline on layer 129. It repeats the neckline and adds the shoulder
    ''' and inner edges. The front edge goes to DrawFrontNoClosure, DrawSingleBreastedClosure or
    ''' DrawFrontZipperClosure by UClosure, with Ja as the facing's lower end at center front. It
    ''' ends with the bottom and inner edges, label, seams and back neck facings.
    ''' </summary>
    Friend Sub ShelleyNecklineFacing()

        Dim j, Ja As Point2d

        'Draws Shelley (Tiffany) Neckline Facing

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        GetHip(FHip, BHip)

        ' UClosure 1, 3 and 17 run the facing to the garment end: -HipDepth / 2 for type 5, else
        ' -FinLength. Any other closure sets FacingFinLength to the positive FacingWidth, which Ja
        ' uses below.
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.UClosure
                    Case 1, 3, 17
                        FacingFinLength = -(udtSetting.HipDepth / 2#)
                    Case Else
                        FacingFinLength = udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 3, 17
                        FacingFinLength = -udtSetting.FinLength
                    Case Else
                        FacingFinLength = udtSetting.FacingWidth
                End Select
        End Select

        ' This facing always uses SeamAll as its hem depth, whatever the garment type.
        HemAllowance = udtSetting.SeamAll

        ' Same fixed -0.5 roll as ShelleyNeckline, so both back neck lines coincide.
        dRollAmount = -0.5

        ' The center-front neck point is at X 0, matching the neckline routine.
        CfNeckPt.X = 0#
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)
        dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then ' If Windowed Button Closure
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

        ' The shoulder segment runs FacingWidth from the neck point toward the bust-adjusted
        ' shoulder point. The inner edge at X -FacingWidth then starts from its end.
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' Closures 0 and 5 mark the style line and, with seams, repeat the neckline's offset
        ' allowance. Other closures draw a plain style line.
        Select Case udtStyle.UClosure
            Case 0, 5 ' For No Closure
                DrawMarkings(CbStylePt, CfNeckPt)

                ' The same parallel-line and FindInt construction as ShelleyNeckline, without that
                ' routine's garment-type-5 exception.
                If udtSetting.SeamAll > 0 Then
                    Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
                    LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, P0)

                    Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
                    LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)

                    dpP1.X = FExtension
                    dpP1.Y = 0.0#

                    FindInt(P0, P1, CfNeckPt, dpP1, j)
                    DrawHemlineSeam(P1, j)
                    DrawCF(CfNeckPt, j)

                    Locate(P1, P0, -udtSetting.SeamAll, P0)
                    DrawHemlineSeam(P1, P0)

                    LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    DrawHemlineSeam(P0, P1)

                    ' With seams, a short hemline is drawn at X = FExtension, from FacingFinLength
                    ' below the neck point down a further HemAllowance.
                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y - FacingFinLength

                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y - FacingFinLength - HemAllowance
                    DrawHemline(dpP0, dpP1)
                End If ' seamall > 0 Then

            Case Else

                AddLineBP(CbStylePt, CfNeckPt)

        End Select

        ' Ja is the facing's bottom at center front. For closures 0 and 5 it is FacingFinLength
        ' below the neck point, so CfNeckPt.Y 13 and FacingWidth 3 give 10. Otherwise
        ' FacingFinLength is used as the Y itself.
        Select Case udtStyle.UClosure
            Case 0, 5
                Ja.X = 0#
                Ja.Y = CfNeckPt.Y - FacingFinLength
            Case Else
                Ja.X = 0#
                Ja.Y = FacingFinLength
        End Select

        ' FNeckPt is a copy of the neck point for the closure routines.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' Closures 0, 5 and 14 use the no-closure drawer, 1 and 2 the single-breasted one, and 3
        ' and 17 the zipper one. Each receives the extension, both neck points, Ja, the hem depth
        ' and the facing layer and colour.
        Select Case udtStyle.UClosure
            Case 0, 5, 14

                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, Ja, HemAllowance, 129, colFacingFront)

            Case 1, 2

                DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, Ja, HemAllowance, 129, colFacingFront)

            Case 3, 17

                DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, Ja, HemAllowance, 129, colFacingFront)

            ' Closure 4, and any value not listed, draws no front edge from the closure routines.
            Case 4 'Print Bands
        End Select

        ' The inner edge runs from Ja's height up to front-neck level at X -FacingWidth.
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = Ja.Y
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        ' The bottom edge joins the extension edge to the inner edge at Ja's height.
        dpP0.X = FExtension
        dpP0.Y = Ja.Y

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = Ja.Y
        AddLineBP(dpP0, dpP1)

        ' The label is placed 0.25 inside the inner edge and 1 below the neck point. DrawText
        ' reads gsPieceName, so the name is set first.
        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 1.0#
        gsPieceName = CStr("Shelley Neck Facing")
        DrawText(dpP0, 129)

        ' Seams are added only for a positive allowance.
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If

        ' Back neck facings finish the piece.
        BackNecklineFacings()

    End Sub
    ''' <summary>
    ''' Draws a separate vest collar piece. It first draws the front neck line on layer 100, then on
    ''' layer 116 a collar whose back edge follows the shoulder angle, with a straight outer edge
    ''' and a short curved front. The collar is labelled, seamed when SeamAll is positive, and
    ''' handed to SeparatePieces with an X offset of 5.
    ''' </summary>
    Friend Sub ShawlVestCollar()


        Dim FBDifference As Double

        ' The bodice's front neck line goes on layer 100, in the front colour, before the layer
        ' changes.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        GetExtensions(FExtension, BExtension)

        ' The front neck point here has no bust term.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        AddLineBP(gdpFNeckPt, CfNeckPt)

        ' Everything from here on, including the label and seams, belongs to layer 116.
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        AddLineBP(FNeckPt, CfNeckPt)
        ' FBDifference comes from CalcAngle on the neck point, the front neck point and the
        ' shoulder point. It is the angle used to swing the collar's back edge off the neckline.
        FBDifference = CalcAngle(FNeckPt, CfNeckPt, gdpFShldPt)
        Locate(FNeckPt, CfNeckPt, udtSetting.CollarWidth, P0)
        ' P10 is CollarWidth from the neck point, turned by -FBDifference from the neckline
        ' direction. The back edge is drawn from the neck point to P10.
        LinePt(FNeckPt, P0, udtSetting.CollarWidth, -FBDifference, P10)
        AddLineBP(FNeckPt, P10)
        ' P0 is a third of the neckline length back from the front neck. For example, a neckline 9
        ' long gives 3.
        LegLength = LINELENGTH(FNeckPt, CfNeckPt)
        Locate(CfNeckPt, FNeckPt, LegLength / 3#, P0)
        ' P1 stands CollarWidth off P0 at a right angle. It is the collar's outer front corner,
        ' which P10 joins with the straight outer edge.
        LinePt(P0, CfNeckPt, LegLength / 3#, gdRAngle, P1)
        Locate(P0, P1, udtSetting.CollarWidth, P1)
        AddLineBP(P10, P1)
        ' P2 lies 0.25 beyond P1 on the side away from P10, so the arc from the front neck through
        ' P2 to P1 bulges slightly past the outer edge line.
        Locate(P1, P10, -0.25, P2)
        AddArcBP(CfNeckPt, P2, P1)


        ' The label sits 1 right and 1 below the neck point. DrawText reads gsPieceName, which is
        ' set first.
        dpP0.X = FNeckPt.X + 1.0#
        dpP0.Y = FNeckPt.Y - 1.0#
        gsPieceName = CStr("Collar")
        DrawText(dpP0, 116)

        ' Seams on layer 116 are added only for a positive allowance, before the piece is
        ' separated.
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(116, colUCollar, True)
        End If


        ' SeparatePieces receives layer 116 and the offset (5, 0) after the collar is complete.
        dpP0.X = 5.0# : dpP0.Y = 0.0#

        SeparatePieces(116, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the Sally neckline from straight pieces: a vertical back neck above the neck point, a
    ''' center-back style point CollarWidth to the side, and a front point P4 placed by FNeckWidth
    ''' and FNeckHeight. No roll or angle is involved.
    ''' </summary>
    Friend Sub SallyNeckline(ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        ' Draws Sally (Chris) Neckline                            7/99

        gActiveCAD.SetLayer(-1, iLayerNum)    'Set layer number
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)

        ' The front neck point is on the extension edge, with the bust term.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)

        ' CbNeckPt is directly above the neck point by gdBNeckLength, so the back neck here is
        ' vertical, not tilted.
        CbNeckPt.X = gdpFNeckPt.X
        CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength
        AddLineBP(gdpFNeckPt, CbNeckPt)

        ' CbStylePt is CollarWidth further in X at the same height.
        CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
        CbStylePt.Y = CbNeckPt.Y

        ' Back closures 3 and 4 add the button-extension strip beside the center-back line.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        ' P3 is CollarWidth in X from the neck point, at the neck point's height.
        P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
        P3.Y = gdpFNeckPt.Y
        AddLineBP(CbStylePt, P3)

        ' P4 is FNeckWidth in X from the neck point and FNeckHeight above the front neck point in
        ' Y. For example, neck X 3, FNeckWidth 2, CfNeckPt.Y 13 and FNeckHeight 1 give (5, 14).
        P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(CfNeckPt, P4)
        ' The outline closes with the front neck line to P4 and the line from P3 to P4.
        AddLineBP(P3, P4)

    End Sub
    ''' <summary>
    ''' Facing for the Sally neckline. It repeats the neckline's straight pieces on layer 129, then
    ''' reuses CbStylePt as the facing's inner corner and builds the inner edge, front and hem by
    ''' HemShape and UClosure. It ends with a label, optional seams and the back neck facings.
    ''' </summary>
    Friend Sub SallyNecklineFacing()

        ' Draws Sally (Chris) Neckline Facing                7/99

        GetExtensions(FExtension, BExtension)

        GetHip(FHip, BHip)
        ' Garment types 3 and 5 set FacingFinLength only for ULength 0 to 4. Other lengths, and
        ' garment type 6, keep the module value from the last routine that set it.
        Select Case giGarmentType
            Case 2, 4, 7, 14
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 3     'Waist 
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 0     'Long
                        FacingFinLength = -udtSetting.FinLength
                    Case 1, 2     'Blouse 
                        FacingFinLength = -udtSetting.Blousing
                    Case 4     'Hip 
                        FacingFinLength = -udtSetting.HipDepth
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 6
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        GetExtensions(FExtension, BExtension)

        ' The facing layer and colour are set after the length and front-point steps, just before
        ' the first line is added.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
        ' Same vertical back neck and center-back style point as SallyNeckline.
        CbNeckPt.X = gdpFNeckPt.X
        CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength
        AddLineBP(gdpFNeckPt, CbNeckPt)
        CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
        CbStylePt.Y = CbNeckPt.Y

        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2#) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            'Draw facing end of button extension and hole extension
            'Draw top of button extension
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)

            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
        P3.Y = gdpFNeckPt.Y
        AddLineBP(CbStylePt, P3)

        P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(CfNeckPt, P4)
        AddLineBP(P3, P4)

        ' The shoulder segment runs FacingWidth from the neck point toward the bust-adjusted
        ' shoulder point.
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2#)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' CbStylePt is reused as the facing's inner corner, FacingWidth left and down from P4. For
        ' example, P4 (5, 14) and FacingWidth 3 give (2, 11). The inner lines below start from it.
        CbStylePt.X = P4.X - udtSetting.FacingWidth
        CbStylePt.Y = P4.Y - udtSetting.FacingWidth
        AddLineBP(CbStylePt, P0)

        ' HemShape 6 raises the lower corner by 3 and reaches to X -FHip. Other shapes get a front
        ' edge by closure, then a common inner edge and hem.
        Select Case udtStyle.HemShape
            Case 6
                ''''   CARMEN SKIRT
                'Center Fronts
                dpP0.X = 0#
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0#
                dpP1.Y = FacingFinLength + 3#
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(CfNeckPt, dpP1)
                dpP0.X = FExtension
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -2.75
                dpP1.Y = FacingFinLength
                dpP2.X = -3#
                dpP2.Y = FacingFinLength
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = -3#
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength + 3#
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                ' The inner edge runs from the corner's height, not from front-neck level as in
                ' the shawl facings.
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CbStylePt.Y
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                dpP0.X = -FHip
                dpP0.Y = FacingFinLength
                dpP1.X = -FHip
                dpP1.Y = FacingFinLength + 3#
                AddLineBP(dpP0, dpP1)

                ' The corner is joined across to the inner edge at X -FacingWidth.
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CbStylePt.Y
                AddLineBP(CbStylePt, dpP1)


            Case Else 'Not carmen skirt
                ' Closures 1, 2, 7 and 8 draw a center-front marking and the extension edge.
                ' Closure 3 draws a plain line from the front neck point to X 0 at the facing end.
                ' Any other value draws that line as a center-front marking, with a short SeamAll
                ' step above the neck point.
                Select Case udtStyle.UClosure
                    Case 1, 2, 7, 8
                        dpP0.X = 0#
                        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2#)
                        dpP1.X = 0#
                        dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)


                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength
                        AddLineBP(dpP0, dpP1)

                        ' The hem seam box reaches SeamAll beyond the extension and the inner edge
                        ' and is HemAllowance deep.
                        If udtSetting.SeamAll > 0 Then

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = FacingFinLength
                            dpP1.X = FExtension
                            dpP1.Y = FacingFinLength
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = FacingFinLength - HemAllowance
                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = FacingFinLength

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP0.Y = FacingFinLength

                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                        End If ' seamall > 0 Then

                    ' Closure 3 draws no extension edge. Its hem seam lines still start at
                    ' FExtension + SeamAll.
                    Case 3
                        dpP1.X = 0#
                        dpP1.Y = FacingFinLength
                        AddLineBP(CfNeckPt, dpP1)

                        ' The seam lines for closure 3 are drawn only for a positive allowance.
                        If udtSetting.SeamAll > 0.0# Then

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = FacingFinLength - HemAllowance
                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = FacingFinLength

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP0.Y = FacingFinLength

                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                        End If ' seamall > 0 Then

                    ' Other closures use the front neck line itself as center front.
                    Case Else
                        dpP1.X = 0#
                        dpP1.Y = FacingFinLength
                        DrawCF(CfNeckPt, dpP1)

                        ' With seams, a SeamAll step is drawn above the neck point. The hem seam
                        ' lines start at FExtension itself rather than FExtension + SeamAll.
                        If udtSetting.SeamAll > 0 Then
                            dpP1.X = CfNeckPt.X
                            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CfNeckPt, dpP1)

                            ' The lower seam line runs from FExtension to SeamAll beyond the inner
                            ' edge, HemAllowance below the facing end.
                            dpP0.X = FExtension
                            dpP0.Y = FacingFinLength - HemAllowance
                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension
                            dpP0.Y = FacingFinLength

                            dpP1.X = FExtension
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP0.Y = FacingFinLength

                            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                            dpP1.Y = FacingFinLength - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If ' seamall > 0 Then

                End Select

                ' The corner-to-inner-edge line, the inner edge down to FacingFinLength and the
                ' hem back to the extension are shared by every closure outside HemShape 6.
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CbStylePt.Y
                AddLineBP(CbStylePt, dpP1)

                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FacingFinLength

                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CbStylePt.Y
                AddLineBP(dpP0, dpP1)

                ' The hemline spans from the extension edge to the inner edge at FacingFinLength.
                dpP0.X = FExtension
                dpP0.Y = FacingFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FacingFinLength
                DrawHemline(dpP0, dpP1)


        End Select

        ' The label is placed 0.25 inside the inner edge and 1 below the front neck point.
        ' gsPieceName is set before DrawText reads it.
        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 1.0#
        gsPieceName = CStr("Sally Neck Facing")
        DrawText(dpP0, 129)

        ' Seams are added only when the allowance is positive.
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(129, colFacingFront, True)
        End If


        ' Back neck facings are drawn last, as in every facing routine here.
        BackNecklineFacings()


    End Sub

End Module
