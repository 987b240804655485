''' <summary>
''' Plane geometry for the editor: distances, points along lines, line intersections, vector angles,
''' degree and radian conversion, and circles through three points. The arc routines share module
''' state: LENGTHOFARC and GetArcData write ArcCenter, GetQuad reads it, and GetArcData sets ArcQuad
''' and the angle fields that GetArcAngle and GetArcSpan read, so each needs the one before it to
''' have run. Results mostly come back through ByRef arguments. Coincident, collinear or parallel
''' input gives Infinity or NaN, not an exception, because all arithmetic is Double.
''' </summary>
Module modEditorCalculations
    Friend ArcCenter As Point2d

    Friend ArcRadius As Double
    ''' <summary>
    ''' GetArcAngle receives this field ByRef and may rewrite it in place.
    ''' </summary>
    Friend StartAngle As Double
    Friend SpanAngle As Double
    ''' <summary>
    ''' Quadrant 1 to 4, or 0 when a point lies level with or straight above or below the centre.
    ''' </summary>
    Friend ArcQuad As Short

    ''' <summary>
    ''' Returns dDistance divided by the gdpP0 to gdpP1 length, because the halving and doubling
    ''' cancel. That is the angle in radians of an arc dDistance long at that radius. Example: 0.5
    ''' on a 10-long line gives 0.05. Coincident points give Infinity or NaN.
    ''' </summary>
    Friend Function CalcRotationAngle(ByRef dDistance As Double) As Double

        Dim lsq As Double
        Dim lh As Double
        Dim fract As Double
        Dim theta As Double

        lsq = ((gdpP1.X - gdpP0.X) ^ 2) + ((gdpP1.Y - gdpP0.Y) ^ 2)
        ' From here lsq holds the distance itself, not its square.
        lsq = Math.Sqrt(lsq)
        lh = dDistance / 2
        fract = lh / lsq
        theta = fract * 2
        CalcRotationAngle = theta

    End Function

    Friend Function DEG2RAD(ByRef Degrees As Double) As Double

        DEG2RAD = Degrees * (3.14159265358979 / 180)

    End Function

    ''' <summary>
    ''' Intersects line dpP1–dpP0 with line dpP2–dpP3. Example: dpP0 (2,0), dpP1 (0,0), dpP2 (1,-1),
    ''' dpP3 (1,1) give a denominator of 4, t = 0.5 and Int1 (1,0).
    ''' </summary>
    Friend Sub FindInt(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d, ByRef dpP3 As Point2d, ByRef Int1 As Point2d)

        'HERE WE GET U OF 2ND 'Level Line'
        Dim Int2 As Double
        Int2 = LINEINTX(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)
        ' Int2 turns from the cross-product denominator into t, where 0 is dpP1 and 1 is dpP0;
        ' parallel lines divide by zero.
        Int2 = LINEINTY(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y, Int2)
        Int1.X = dpP1.X + (Int2 * (dpP0.X - dpP1.X))
        Int1.Y = dpP1.Y + (Int2 * (dpP0.Y - dpP1.Y))

    End Sub

    ''' <summary>
    ''' LineLen cancels out, so dpP2 is dpP1 rotated about dpP0 by dAngle radians and lies at the
    ''' dpP0–dpP1 distance. Example: (0,0), (2,0), π/2 give (0,2).
    ''' </summary>
    Friend Sub LinePt(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef LineLen As Double, ByRef dAngle As Double, ByRef dpP2 As Point2d)

        ' Given a line and an angle from one of its endpoints, compute the
        ' coordinates of the point on the line  that makes the given angle
        ' with the endpoint at distance LineLen from that endpoint.  The angle
        ' is measured in a right hand sense from the line to the new point.
        Dim dx As Double
        Dim dy As Double
        Dim dxunit As Double
        Dim dyunit As Double
        Dim dxprime As Double
        Dim dyprime As Double
        Dim dxrot As Double
        Dim dyrot As Double

        'Calculate the unit vector along line
        dx = dpP1.X - dpP0.X
        dy = dpP1.Y - dpP0.Y
        dxunit = dx / LineLen
        dyunit = dy / LineLen

        'Calculate coords of point in rotated system
        dxprime = LineLen * Math.Cos(dAngle)
        dyprime = LineLen * Math.Sin(dAngle)

        'Rotate unit vector and translate to endpoint of line
        dxrot = dxprime * dxunit - dyprime * dyunit
        dyrot = dxprime * dyunit + dyprime * dxunit
        dpP2.X = dpP0.X + dxrot
        dpP2.Y = dpP0.Y + dyrot

    End Sub


    Friend Function RAD2DEG(ByRef Radians As Double) As Double

        RAD2DEG = Radians / (3.14159265358979 / 180)

    End Function

    ''' <summary>
    ''' Unsigned angle, 0 to π radians; a zero-length vector gives NaN.
    ''' </summary>
    Friend Function Angle(ByRef u1 As Double, ByRef u2 As Double, ByRef V1 As Double, ByRef V2 As Double) As Double

        Dim theAngle As Double
        Dim Temp As Double

        Temp = DOTPROD(u1, u2, V1, V2) / Length(u1, u2) / Length(V1, V2)
        theAngle = ARCCOS(Temp)
        Angle = theAngle

    End Function

    ''' <summary>
    ''' Atan of cross over dot, so the result only spans −π/2 to π/2: (1,0) against (1,1) gives π/4,
    ''' but against (−1,1) gives −π/4.
    ''' </summary>
    Friend Function CalcAngle(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d) As Double

        Dim X1, X2, Y1, Y2, P As Double

        'FOR ARC CALCULATIONS
        X1 = dpP1.X - dpP0.X
        Y1 = dpP1.Y - dpP0.Y
        X2 = dpP2.X - dpP0.X
        Y2 = dpP2.Y - dpP0.Y

        P = ((X1 * X2) + (Y1 * Y2))
        Y2 = ((X1 * Y2) - (X2 * Y1))
        X1 = P
        CalcAngle = Math.Atan(Y2 / X1)

    End Function

    ''' <summary>
    ''' X of the circle centre, by Cramer's rule on the two perpendicular-bisector equations.
    ''' Example: (1,0), (0,1), (−1,0) give DELTA 8 and centre (0,0).
    ''' </summary>
    Friend Function CENTER1(ByRef u1 As Double, ByRef u2 As Double, ByRef V1 As Double, ByRef V2 As Double, ByRef W1 As Double, ByRef W2 As Double) As Double

        Dim Det0 As Double
        Dim Det1 As Double
        Dim Det2 As Double
        Dim Det3 As Double
        Dim Det4 As Double

        Det1 = Math.Pow(u1, 2) - Math.Pow(V1, 2) + Math.Pow(u2, 2) - Math.Pow(V2, 2)
        Det2 = 2 * (u2 - V2)
        Det3 = Math.Pow(u1, 2) - Math.Pow(W1, 2) + Math.Pow(u2, 2) - Math.Pow(W2, 2)
        Det4 = 2 * (u2 - W2)
        Det0 = DET(Det1, Det2, Det3, Det4)
        CENTER1 = Det0 / DELTA(u1, u2, V1, V2, W1, W2)

    End Function

    Friend Function CENTER2(ByRef u1 As Double, ByRef u2 As Double, ByRef V1 As Double, ByRef V2 As Double, ByRef W1 As Double, ByRef W2 As Double) As Double

        Dim Det0 As Double
        Dim Det2 As Double
        Dim Det1 As Double
        Dim Det3 As Double
        Det2 = 2 * (u1 - V1)
        Det1 = Math.Pow(u1, 2) - Math.Pow(V1, 2) + Math.Pow(u2, 2) - Math.Pow(V2, 2)
        Det0 = 2 * (u1 - W1)
        Det3 = Math.Pow(u1, 2) - Math.Pow(W1, 2) + Math.Pow(u2, 2) - Math.Pow(W2, 2)
        CENTER2 = DET(Det2, Det1, Det0, Det3) / DELTA(u1, u2, V1, V2, W1, W2)

    End Function

    ''' <summary>
    ''' The factor 4 makes this the determinant of the doubled coefficients in CENTER1 and CENTER2;
    ''' it is 0 exactly for collinear points.
    ''' </summary>
    Friend Function DELTA(ByRef u1 As Double, ByRef u2 As Double, ByRef V1 As Double, ByRef V2 As Double, ByRef W1 As Double, ByRef W2 As Double) As Double

        Dim Det1 As Double
        Dim Det2 As Double
        Dim Det3 As Double
        Dim Det4 As Double
        Dim Det0 As Double
        Det0 = 4

        Det1 = u1 - V1
        Det2 = u2 - V2
        Det3 = u1 - W1
        Det4 = u2 - W2
        DELTA = Det0 * DET(Det1, Det2, Det3, Det4)

    End Function

    Friend Function DET(ByRef a As Double, ByRef b As Double, ByRef c As Double, ByRef d As Double) As Double

        DET = (a * d) - (b * c)

    End Function

    Friend Function DOTPROD(ByRef u1 As Double, ByRef u2 As Double, ByRef V1 As Double, ByRef V2 As Double) As Double

        DOTPROD = (u1 * V1) + (u2 * V2)

    End Function

    ''' <summary>
    ''' Same intersection as FindInt, parameterised from dpP0: (0,0), (2,0), (1,-1), (1,1) give
    ''' denom −4, U1 0.5 and (1,0). The point may lie outside either segment.
    ''' </summary>
    Friend Sub FindPoint1(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d, ByRef dpP3 As Point2d, ByRef FindPt As Point2d)

        Dim denom As Double
        Dim U1 As Double
        denom = (dpP1.X - dpP0.X) * (dpP2.Y - dpP3.Y) - (dpP1.Y - dpP0.Y) * (dpP2.X - dpP3.X)
        U1 = ((dpP2.X - dpP0.X) * (dpP2.Y - dpP3.Y) - (dpP2.Y - dpP0.Y) * (dpP2.X - dpP3.X)) / denom
        FindPt.X = dpP0.X + U1 * (dpP1.X - dpP0.X)
        FindPt.Y = dpP0.Y + U1 * (dpP1.Y - dpP0.Y)

    End Sub


    ''' <summary>
    ''' Stores the centre and radius of the circle through the three points. ArcStart and ArcSpan
    ''' receive the directions of dpP0 and dpP2 from the centre, 0 to 360 degrees counterclockwise
    ''' from +X; ArcSpan is the end direction, not a swept angle.
    ''' </summary>
    Friend Sub GetArcData(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d, ByRef ArcStart As Double, ByRef ArcSpan As Double)

        'Get Length Of Arc
        Dim dArcLength As Double
        Dim dCell As Point2d

        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)

        'GET RADIUS
        ArcCenter.X = CENTER1(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
        ArcCenter.Y = CENTER2(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

        ArcRadius = LINELENGTH(dpP0, ArcCenter)

        ' CalcAngle's cross over dot cancels this reference's length and sign, which leaves Atan
        ' of the point's dy/dx from the centre.
        dCell.X = 10
        dCell.Y = ArcCenter.Y

        StartAngle = CalcAngle(ArcCenter, dCell, dpP0)

        SpanAngle = CalcAngle(ArcCenter, dCell, dpP2)

        'CONVERT RADIANS TO DEGREES
        StartAngle = RAD2DEG(StartAngle)
        ArcQuad = GetQuad(dpP0)
        ArcStart = GetArcAngle(StartAngle)

        SpanAngle = RAD2DEG(SpanAngle)
        ArcQuad = GetQuad(dpP2)
        ArcSpan = GetArcAngle(SpanAngle)

    End Sub

    Friend Function GetQuad(ByRef ArcPoint As Point2d) As Short


        'DETERNINE QUADRANT
        If ArcPoint.X > ArcCenter.X And ArcPoint.Y > ArcCenter.Y Then
            GetQuad = 1
        ElseIf ArcPoint.X < ArcCenter.X And ArcPoint.Y > ArcCenter.Y Then
            GetQuad = 2
        ElseIf ArcPoint.X < ArcCenter.X And ArcPoint.Y < ArcCenter.Y Then
            GetQuad = 3
        ElseIf ArcPoint.X > ArcCenter.X And ArcPoint.Y < ArcCenter.Y Then
            GetQuad = 4
        End If

    End Function

    ''' <summary>
    ''' Unfolds an Atan result by quadrant: 135° arrives as −45 and returns 90 + (90 − 45) = 135;
    ''' 315° arrives as −45 and returns 315; quadrant 0 returns 0.
    ''' </summary>
    Friend Function GetArcAngle(ByRef ArcAngle As Double) As Double

        Select Case ArcQuad
            Case 1
                If ArcAngle < 0 Then ArcAngle = Math.Abs(ArcAngle)
                GetArcAngle = ArcAngle
            Case 2
                If ArcAngle < 0 Then ArcAngle = 90 - Math.Abs(ArcAngle)
                GetArcAngle = 90 + ArcAngle
            Case 3
                If ArcAngle < 0 Then ArcAngle = 180 - Math.Abs(ArcAngle)
                GetArcAngle = 180 + ArcAngle
            Case 4
                If ArcAngle < 0 Then ArcAngle = 360 - Math.Abs(ArcAngle)
                GetArcAngle = ArcAngle
        End Select

    End Function

    ''' <summary>
    ''' Same unfolding on the SpanAngle field, using whichever point last set ArcQuad.
    ''' </summary>
    Friend Function GetArcSpan() As Double

        Select Case ArcQuad
            Case 1
                If SpanAngle < 0 Then SpanAngle = Math.Abs(SpanAngle)
                GetArcSpan = SpanAngle
            Case 2
                If SpanAngle < 0 Then SpanAngle = 90 - Math.Abs(SpanAngle)
                GetArcSpan = 90 + SpanAngle
            Case 3
                If SpanAngle < 0 Then SpanAngle = 180 - Math.Abs(SpanAngle)
                GetArcSpan = 180 + SpanAngle
            Case 4
                If SpanAngle < 0 Then SpanAngle = 360 - Math.Abs(SpanAngle)
                GetArcSpan = SpanAngle
        End Select
    End Function

    ''' <summary>
    ''' Amount over the dpP0–dpP1 distance, e.g. 0.25 at radius 5 gives 0.05 radians.
    ''' </summary>
    Friend Function INCHtoRAD(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef Amount As Double) As Double


        'USED FOR CALCULATION DOUBLE NEEDLE FINISHES
        Dim lsq As Double
        Dim lh As Double
        Dim fract As Double
        Dim theta As Double

        lsq = ((dpP1.X - dpP0.X) ^ 2) + ((dpP1.Y - dpP0.Y) ^ 2)
        lsq = Math.Sqrt(lsq)
        lh = Amount / 2
        fract = lh / lsq
        theta = fract * 2
        INCHtoRAD = theta

    End Function

    Friend Function Length(ByRef u1 As Double, ByRef u2 As Double) As Double

        Length = Math.Sqrt(Math.Pow(u1, 2) + Math.Pow(u2, 2))

    End Function

    ''' <summary>
    ''' Also leaves the circle's centre in ArcCenter; collinear points return 0 and leave ArcCenter
    ''' unchanged.
    ''' </summary>
    Friend Function LENGTHOFARC(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d) As Double

        ' PURPOSE: COMPUTE THE LENGTH BETWEEN D THREE POINTS
        ' ROUTINES CALLED: ANGLE, CENTER, LENGTH, DELTA
        ' SPECIAL NOTES: P(0) IS AT END OF ARC, P(1) ON ARC,
        ' P(2) IS AT END OF ARC NOT IN SEQUENCE

        Dim u1 As Double
        Dim u2 As Double
        Dim lArcAngle As Double
        Dim V1 As Double
        Dim V2 As Double
        Dim W1 As Double
        Dim W2 As Double


        If DELTA(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y) = 0 Then
            LENGTHOFARC = 0
        Else
            ArcCenter.X = CENTER1(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
            ArcCenter.Y = CENTER2(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
            u1 = dpP0.X - ArcCenter.X
            u2 = dpP0.Y - ArcCenter.Y
            V1 = dpP1.X - ArcCenter.X
            V2 = dpP1.Y - ArcCenter.Y
            W1 = dpP2.X - ArcCenter.X
            W2 = dpP2.Y - ArcCenter.Y

            lArcAngle = Angle(u1, u2, W1, W2)
            ' Angle gives the short way round. If dpP1 is off that arc, the parts don't sum to it,
            ' so the code takes 2π minus it: (1,0), (−1,0), (0,1) give 3π/2.
            If Math.Abs(lArcAngle - Angle(u1, u2, V1, V2) - Angle(V1, V2, W1, W2)) > 0.005 Then lArcAngle = 6.28318530717958 - lArcAngle
            LENGTHOFARC = lArcAngle * Length(u1, u2)
        End If

    End Function

    Friend Function LINEINTX(ByRef P1x As Double, ByRef P1y As Double, ByRef P2x As Double, ByRef P2y As Double, ByRef P3x As Double, ByRef P3y As Double, ByRef P4X As Double, ByRef P4Y As Double) As Double

        LINEINTX = ((P1x - P2x) * (P4Y - P3y)) - ((P1y - P2y) * (P4X - P3x))

    End Function

    ''' <summary>
    ''' Cross of (P4−P2) and (P4−P3) over Int1, the parameter FindInt uses.
    ''' </summary>
    Friend Function LINEINTY(ByRef P1x As Double, ByRef P1y As Double, ByRef P2x As Double, ByRef P2y As Double, ByRef P3x As Double, ByRef P3y As Double, ByRef P4X As Double, ByRef P4Y As Double, ByRef Int1 As Double) As Double

        LINEINTY = (((P4X - P2x) * (P4Y - P3y)) - ((P4Y - P2y) * (P4X - P3x))) / Int1

    End Function

    Friend Function LINELENGTH(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d) As Double

        LINELENGTH = Math.Sqrt(Math.Pow(dpP1.X - dpP0.X, 2) + Math.Pow(dpP1.Y - dpP0.Y, 2))

    End Function

    ''' <summary>
    ''' Example: (0,0), (3,4), 2 give a = 5 and (1.2, 1.6); a negative Distance lands behind dpP0.
    ''' </summary>
    Friend Sub Locate(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef Distance As Double, ByRef dpP2 As Point2d)

        ' Purpose:   Given 2 points and a distance from p(0)
        '        on the line p1 return the coordinate of the
        '        Point2d at that distance
        Dim a As Double

        a = Math.Sqrt(Math.Pow(dpP1.X - dpP0.X, 2) + Math.Pow(dpP1.Y - dpP0.Y, 2))
        dpP2.X = dpP0.X + (Distance / a) * (dpP1.X - dpP0.X)
        dpP2.Y = dpP0.Y + (Distance / a) * (dpP1.Y - dpP0.Y)

    End Sub

    ''' <summary>
    ''' Uses acos x = atan(−x/√(1−x²)) + π/2, so ±1 are handled first to avoid √0 division; 0.5
    ''' gives π/3, and values just past ±1 give NaN.
    ''' </summary>
    Friend Function ARCCOS(ByRef X As Double) As Double


        ' PURPOSE: CALCULATE THE INVERSE COSINE
        ' CONVENTIONS: USE EUCLIDEAN NOT PARAMETRIC ANGLES

        If X = 1 Then
            ARCCOS = 0
        ElseIf X = -1 Then
            ARCCOS = 3.14159265358979
        Else
            ARCCOS = Math.Atan(-X / Math.Sqrt(-X * X + 1)) + 1.570796326794895
        End If


    End Function

    Friend Sub LocateMid(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)

        ' Purpose:   Given 2 points return the coordinate of
        '        the Point2d midway between them

        Dim dLineLength As Double
        Dim YMid As Double

        dLineLength = Math.Sqrt(Math.Pow(dpP1.X - dpP0.X, 2) + Math.Pow(dpP1.Y - dpP0.Y, 2))

        'IF LENGTH IS ZERO, SET IT TO .25
        If dLineLength = 0 Then dLineLength = 1 / 4

        ' YMid over dLineLength is always 0.5; the 0.25 substitute only avoids 0/0, and dpP2 then
        ' equals dpP0.
        YMid = dLineLength / 2
        dpP2.X = (dpP0.X + (YMid / dLineLength) * (dpP1.X - dpP0.X))
        dpP2.Y = (dpP0.Y + (YMid / dLineLength) * (dpP1.Y - dpP0.Y))

    End Sub

    Friend Sub LocateMidArc(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d, ByRef dpReturn As Point2d)

        'LOCATE THE MIDDLE OF AN ARC
        Dim LenArc As Double
        LenArc = LENGTHOFARC(dpP0, dpP1, dpP2)
        ' Collinear points pass a length of 0 to LocatePtArc.
        LocatePtArc(dpP0, dpP1, dpP2, LenArc / 2, dpReturn)

    End Sub

End Module
