' Drafts toddler skirt, culotte and yoke-jeans pattern pieces as lines, arcs and markings on the
' active CAD drawing. Each piece builder computes its corner points into shared module fields,
' then draws them on layer 108 (front), 112 (back) or 132 (yoke). Each Front builder for the
' straight, gathered and flared skirts ends by calling its Back partner, so one call drafts both
' halves. Those builders hand the same fields to the two closure helpers for the centre-line,
' extension and hem-allowance work. Some pieces read values an earlier piece left behind, so call
' order matters: the back yoke before the jeans yoke, and the culotte front before its back.
Option Explicit On

Imports CADEngineCameo.NET
Imports AltaTia.modStructures
Module modToddlerStyles
    ''' <summary>
    ''' FExtension and BExtension are filled by GetExtensions and read by the closure helpers and
    ''' the circle and handkerchief skirts as the width of the front or back closure extension.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private CfHem, CbHem, SideBackHem As Point2d
    Private FSidePivot, BSidePivot As Point2d
    Private FHip, BHip As Double
    Private CrotchPt, CenterHem, FSideHem, BSideHem As Point2d
    Private InseamDiff As Double
    Private InseamAtKnee, SsAtKnee As Point2d
    ''' <summary>
    ''' Receives the return of gActiveCAD.Last; the result is never tested, and each call is
    ''' followed directly by an XData call on glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean
    ''' <summary>
    ''' YokeSideWaist and BackYokePt are set by ToddlerYokeJeansBack and then read by
    ''' ToddlerJeansYoke without being recomputed, so the yoke piece depends on the back being
    ''' drafted first.
    ''' </summary>
    Private YokeSideWaist, BackYokePt As Point2d
    Private FWaistLen, BWaistLen, dYokeWidth As Double
    Private FMidCrotch, BMidCrotch As Point2d
    Private CfWaistPt, CenterWaist As Point2d
    Private BSideWaist, BCrotchPt As Point2d
    Private FWaist, BWaist, SDart As Double
    Private Sideseam, CFront, CBack, Crotch As Double
    Private dAngle As Double
    Private FGrain, BGrain, FHem, BHem As Double
    Private FDart, BDart As Double
    Private FCrotchExt, BCrotchExt As Double
    Private CbWaistPt, FSideWaist As Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points shared by every routine here; each step sets both
    ''' coordinates before use, so values left by an earlier call never carry into a new shape.
    ''' </summary>
    Private LDart1, DartPt1, RDart1, dpP0, dpP1, dpP2 As Point2d
    Private Ss, Inseam As Point2d
    Private LegLength, ArcLength As Double
    Private CrotchInt, MidCrotch As Point2d
    Private FMidHip, BMidHip As Point2d
    Private FCrotchPt As Point2d
    Private DartAngle As Double
    Private P0, P1, P2, P3, P4, P5 As Point2d
    Private FSideHip, BSideHip As Point2d
    ''' <summary>
    ''' Draws the front centre edge for the chosen upper closure, plus the side and centre
    ''' hem-allowance marks when seams are on. The caller must already have set CfWaistPt, CfHem,
    ''' FSideWaist and FSideHem. The front runs from X = 0 toward negative X, so the side marks sit
    ''' to the left (−SeamAll) and the closure extension sits to the right (+FExtension).
    ''' </summary>
    Private Sub DrawToddlerSkirtFrontClosure(ByVal HemAllowance As Double)
        Call GetExtensions(FExtension, BExtension)
        Select Case udtStyle.UClosure
            Case MCLOSURES.cClosed, MCLOSURES.cSnap, MCLOSURES.cRaglan
                ' Closed, snap and raglan closures draw a plain centre front and tag that line
                ' with mirror-line XData, leaving no extension.
                Call DrawCF(CfWaistPt, CfHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
            Case MCLOSURES.cLapover
                ' Lapover draws a rectangle to the right of the centre front, FExtension wide and
                ' as tall as the piece: a top edge at waist level, an outer vertical edge, and a
                ' hemline across the bottom.
                Call DrawCF(CfWaistPt, CfHem)
                'Rectangle to show the extension
                dpP1.X = CfWaistPt.X + FExtension : dpP1.Y = CfWaistPt.Y
                Call AddLineBP(CfWaistPt, dpP1)
                dpP0.X = CfWaistPt.X + FExtension : dpP0.Y = CfWaistPt.Y
                dpP1.X = CfHem.X + FExtension : dpP1.Y = CfHem.Y
                Call AddLineBP(dpP0, dpP1)
                dpP1.X = CfHem.X + FExtension : dpP1.Y = CfHem.Y
                Call DrawHemline(CfHem, dpP1)
            Case MCLOSURES.cMetalZipper
                ' Metal zipper gets a plain line with no mirror tag and no extension.
                Call AddLineBP(CfWaistPt, CfHem)
        End Select
        'Seams for the SideSeam  
        If udtSetting.SeamAll > 0 Then
            'Hem marking for side seam
            If udtStyle.HemlineSweep = MSWEEPDIRECTION.cStoF Then
                ' With side-to-front hem sweep, the hem allowance line runs HemAllowance below the
                ' hem from the seam-allowance side to CF. A short vertical mark then closes the
                ' corner at the side. For example, SeamAll 0.5 and HemAllowance 1 put that corner
                ' 0.5 left of the side and 1 below the hem.
                dpP0.X = FSideWaist.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = CfHem.X
                dpP1.Y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                dpP1.X = FSideWaist.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If
            'CF Seam
            Select Case udtStyle.UClosure
                Case MCLOSURES.cClosed, MCLOSURES.cSnap, MCLOSURES.cRaglan
                    ' Extends the centre front up by SeamAll above the waist and down by
                    ' HemAllowance below the hem, so the seam outline reaches the allowance lines.
                    dpP1.X = CfWaistPt.X : dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    Call DrawCF(CfWaistPt, dpP1)
                    dpP1.X = CfHem.X : dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(CfHem, dpP1)
                Case MCLOSURES.cLapover
                    'Rectangle to show the extension
                    dpP0.X = CfHem.X + FExtension + udtSetting.SeamAll : dpP0.Y = CfHem.Y
                    ' For lapover the allowance corner sits beyond the extension: CF plus
                    ' FExtension plus SeamAll. A vertical edge drops from hem level there, and a
                    ' hem allowance line joins it back to CF.
                    dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawCF(dpP0, dpP1)
                    dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                Case MCLOSURES.cMetalZipper
                    ' For a zipper the seam edge sits SeamAll right of CF and runs from waist
                    ' height down to the hem allowance line.
                    dpP0.X = CfHem.X + udtSetting.SeamAll : dpP0.Y = CfWaistPt.Y
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawCF(dpP0, dpP1)
                    dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the front closure helper, driven by the lower closure setting. The back
    ''' piece lies to the right of CbWaistPt, so the extension and centre-back allowances go to its
    ''' left (−BExtension, −SeamAll) and the side allowance goes to its right (+SeamAll). Here it is
    ''' the zipper case that gets the extension rectangle and lapover gets a plain line, the reverse
    ''' of the front helper.
    ''' </summary>
    Private Sub DrawToddlerSkirtBackClosure(ByVal HemAllowance As Double)
        Call GetExtensions(FExtension, BExtension)
        Select Case udtStyle.BClosure
            Case MCLOSURES.cClosed
                ' A closed back gets a centre back tagged as a mirror line, the same as the closed
                ' front.
                Call DrawCB(CbWaistPt, CbHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)

            Case MCLOSURES.cLapover
                Call AddLineBP(CbWaistPt, CbHem)

            Case MCLOSURES.cMetalZipper
                Call DrawCB(CbWaistPt, CbHem)

                ' The extension rectangle for the zipper: top edge at waist level, outer edge
                ' BExtension left of CB, and a hemline back to CbHem.
                dpP0.X = CbWaistPt.X - BExtension : dpP0.Y = CbWaistPt.Y
                Call AddLineBP(CbWaistPt, dpP0)
                dpP0.X = CbWaistPt.X - BExtension : dpP0.Y = CbWaistPt.Y
                dpP1.X = CbHem.X - BExtension : dpP1.Y = CbHem.Y
                Call AddLineBP(dpP0, dpP1)
                dpP1.X = CbHem.X - BExtension
                dpP1.Y = CbHem.Y
                Call DrawHemline(CbHem, dpP1)

        End Select
        If udtSetting.SeamAll > 0 Then
            If udtStyle.HemlineSweep = MSWEEPDIRECTION.cStoF Then
                ' Side-to-front sweep: a vertical mark SeamAll right of the back side seam from
                ' waist to below the hem, then the hem allowance line across to CB.
                dpP0.X = BSideWaist.X + udtSetting.SeamAll
                dpP0.Y = BSideWaist.Y
                dpP1.X = BSideWaist.X + udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = BSideWaist.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = CbHem.X
                dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If
            'CB Seam
            Select Case udtStyle.BClosure
                Case MCLOSURES.cMetalZipper
                    ' Zipper allowance edge sits outside both the extension and the seam
                    ' allowance, at CB − BExtension − SeamAll.
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawCF(dpP0, dpP1)
                    dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                Case MCLOSURES.cLapover
                    dpP0.X = CbHem.X - udtSetting.SeamAll : dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawCF(dpP0, dpP1)
                    dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                Case Else
                    ' Any other closure, including closed, extends the centre back by SeamAll
                    ' above the waist and by HemAllowance below the hem.
                    dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    Call DrawCB(CbWaistPt, dpP1)
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(CbHem, dpP1)
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Drafts the straight skirt front as a rectangle one quarter of chest plus ease wide, then
    ''' drafts the back. For example, chest 22 and ease 2 give SwingWidth 6, and FinLength 14 puts
    ''' the hem at Y = −14. A zero FinLength is replaced with the default knee depth, and that
    ''' change is written into udtSetting, so it lasts beyond this call.
    ''' </summary>
    Friend Sub ToddlerDressSkirtStraightFront()
        Dim SwingWidth, CFront As Double

        Dim HemAllowance As Double = udtSetting.HemWidth
        Try
            If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
            SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            CFront = -udtSetting.FinLength
            ' The waist height depends on the style while the hem stays at −FinLength. An Empire
            ' waist rises by Cf/4 and a drop waist falls to −HipDepth, so with HipDepth 4 and
            ' FinLength 14 the piece is only 10 tall.
            Select Case udtStyleText.UStyle
                Case "Empire Waist Dress"
                    CfWaistPt.X = 0
                    CfWaistPt.Y = udtMeas.Cf / 4
                Case "Drop Waist Dress"
                    CfWaistPt.X = 0
                    CfWaistPt.Y = -udtSetting.HipDepth
                Case Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = 0
            End Select
            FSideWaist.X = -SwingWidth
            FSideWaist.Y = CfWaistPt.Y

            FSideHem.X = -SwingWidth
            FSideHem.Y = CFront

            CfHem.X = 0 : CfHem.Y = CFront

            ' Layer and colour are set before any drawing, so everything the closure helper and
            ' the lines below add goes onto front layer 108.
            gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)

            ' Runs before the waist and side lines so the closure geometry uses the corner points
            ' just computed.
            Call DrawToddlerSkirtFrontClosure(HemAllowance)

            Call AddLineBP(CfWaistPt, FSideWaist)
            Call AddLineBP(FSideWaist, FSideHem)

            Call DrawHemline(CfHem, FSideHem)
            ' gdFHemline records the straight hem width from CF to the side seam.
            gdFHemline = LINELENGTH(CfHem, FSideHem)

            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

            dpP0.X = FSideWaist.X + 2
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Straight Skirt Front"
            Call DrawText(dpP0, 108)
            dpP0.X = 0
            dpP0.Y = -3
            ' Passes layer 108 and a fixed offset to SeparatePieces before the back is drafted.
            Call SeparatePieces(108, dpP0)
            ' Drafting the front always continues into the back, so callers need only the Front
            ' entry point.
            Call ToddlerDressSkirtStraightBack()
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the straight skirt back with the same width and length rules as the front, placed at
    ''' X = −gdBodyWidth. Its side lies SwingWidth to the right, so with gdBodyWidth 20 and
    ''' SwingWidth 6 the back spans X −20 to −14. It repeats the FinLength default so it also works
    ''' when called on its own.
    ''' </summary>
    Friend Sub ToddlerDressSkirtStraightBack()
        Dim SwingWidth, CFront As Double

        Dim HemAllowance As Double = udtSetting.HemWidth
        Try
            If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
            SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            CFront = -udtSetting.FinLength
            Select Case udtStyleText.UStyle
                Case "Empire Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = udtMeas.Cf / 4
                Case "Drop Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = -udtSetting.HipDepth
                Case Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = 0
            End Select
            ' The back side seam is vertical; waist and hem share the same X.
            BSideWaist.X = -(gdBodyWidth - SwingWidth)
            BSideWaist.Y = CbWaistPt.Y

            BSideHem.X = BSideWaist.X
            BSideHem.Y = CFront
            CbHem.X = CbWaistPt.X : CbHem.Y = CFront

            gActiveCAD.SetLayer(-1, 112) : gActiveCAD.SetColor(-1, colLBack)

            Call DrawToddlerSkirtBackClosure(HemAllowance)

            Call AddLineBP(CbWaistPt, BSideWaist)
            Call AddLineBP(BSideWaist, BSideHem)
            Call DrawHemline(CbHem, BSideHem)
            gdBHemline = LINELENGTH(CbHem, BSideHem)

            If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2

            gsPieceName = "Straight Skirt Back"
            Call DrawText(dpP0, 112)
            ' The separation offset scales with the body width and is handed to SeparatePieces
            ' with layer 112.
            dpP0.X = -(gdBodyWidth / 2)
            dpP0.Y = -3
            Call SeparatePieces(112, dpP0)
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the gathered skirt front. It is a rectangle whose width is SkirtGathers times the
    ''' quarter-chest swing width, so 2 × 6 gives a 12-wide panel to gather down. CFront here is the
    ''' module-level field, not a local, and uses SkirtFinLength for the plain "Skirt" style and
    ''' FinLength otherwise.
    ''' </summary>
    Friend Sub ToddlerGatheredSkirtFront()
        Dim SwingWidth, SkirtGatherWidth As Double

        Dim HemAllowance As Double = udtSetting.HemWidth
        If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
        SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        If udtStyleText.UStyle = "Skirt" Then
            CFront = -udtSetting.SkirtFinLength
        Else
            CFront = -udtSetting.FinLength
        End If
        SkirtGatherWidth = (udtSetting.SkirtGathers * SwingWidth)
        Select Case udtStyleText.UStyle
            Case "Empire Waist Dress"
                CfWaistPt.X = 0
                CfWaistPt.Y = udtMeas.Cf / 4
            Case "Drop Waist Dress"
                CfWaistPt.X = 0
                CfWaistPt.Y = -udtSetting.HipDepth
            Case Else
                CfWaistPt.X = 0
                CfWaistPt.Y = 0
        End Select
        FSideWaist.X = -SkirtGatherWidth
        FSideWaist.Y = CfWaistPt.Y

        FSideHem.X = -SkirtGatherWidth
        FSideHem.Y = CFront

        CfHem.X = 0 : CfHem.Y = CFront

        ' The recorded front waist length is half of waist plus ease, e.g. (20 + 1) / 2 = 10.5,
        ' independent of the gathered panel width.
        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 2

        gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)

        Call DrawToddlerSkirtFrontClosure(HemAllowance)

        Call AddLineBP(CfWaistPt, FSideWaist)
        Call AddLineBP(FSideWaist, FSideHem)

        Call DrawHemline(CfHem, FSideHem)
        gdFHemline = LINELENGTH(CfHem, FSideHem)

        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)

        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Gathered Skirt Front"
        Call DrawText(dpP0, 108)
        dpP0.X = 0
        dpP0.Y = -5
        Call SeparatePieces(108, dpP0)
        ' Continues straight into the gathered back, which relies on FinLength having been
        ' defaulted here.
        Call ToddlerGatheredSkirtBack()
    End Sub
    ''' <summary>
    ''' Gathered back: same gathered width and length rules as the front, placed from −gdBodyWidth.
    ''' It has no FinLength default of its own, so when called alone a zero FinLength gives a
    ''' zero-length piece for non-"Skirt" styles.
    ''' </summary>
    Friend Sub ToddlerGatheredSkirtBack()
        Dim SwingWidth, SkirtGatherWidth, CFront As Double

        Dim HemAllowance As Double = udtSetting.HemWidth
        Try
            SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            SkirtGatherWidth = (udtSetting.SkirtGathers * SwingWidth)
            If udtStyleText.UStyle = "Skirt" Then
                CFront = -udtSetting.SkirtFinLength
            Else
                CFront = -udtSetting.FinLength
            End If
            Select Case udtStyleText.UStyle
                Case "Empire Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = udtMeas.Cf / 4
                Case "Drop Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = -udtSetting.HipDepth
                Case Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = 0
            End Select

            ' The side sits SkirtGatherWidth to the right of the centre back, e.g. −(20 − 12) =
            ' −8.
            BSideWaist.X = -(gdBodyWidth - SkirtGatherWidth)
            BSideWaist.Y = CbWaistPt.Y

            BSideHem.X = BSideWaist.X
            BSideHem.Y = CFront
            CbHem.X = CbWaistPt.X : CbHem.Y = CFront

            gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 2

            gActiveCAD.SetLayer(-1, 112) : gActiveCAD.SetColor(-1, colLBack)

            Call DrawToddlerSkirtBackClosure(HemAllowance)

            Call AddLineBP(CbWaistPt, BSideWaist)
            Call AddLineBP(BSideWaist, BSideHem)
            Call DrawHemline(CbHem, BSideHem)
            gdBHemline = LINELENGTH(CbHem, BSideHem)

            If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2

            gsPieceName = "Gathered Skirt Back"
            Call DrawText(dpP0, 112)

            ' This offset is further left than the straight back's, at −(gdBodyWidth + 5), and is
            ' handed to SeparatePieces with layer 112.
            dpP0.X = -(gdBodyWidth + 5)
            dpP0.Y = -5
            Call SeparatePieces(112, dpP0)
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the flared skirt front by starting from the straight rectangle and swinging the side
    ''' seam outward about the side waist by an angle derived from HemFlare, then closing the hem
    ''' with an arc. HemAllowance here is taken from SeamAll rather than HemWidth. The closure
    ''' helper runs before the flare rotation, so its side-hem marks use the unrotated side
    ''' position.
    ''' </summary>
    Friend Sub ToddlerFlaredSkirtFront()
        Dim SwingWidth, RotationAngle, CFront As Double
        Dim SidePivot As Point2d

        Dim HemAllowance As Double = udtSetting.SeamAll
        If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
        SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        CFront = -udtSetting.FinLength
        Select Case udtStyleText.UStyle
            Case "Empire Waist Dress"
                CfWaistPt.X = 0
                CfWaistPt.Y = udtMeas.Cf / 4
            Case "Drop Waist Dress"
                CfWaistPt.X = 0
                CfWaistPt.Y = -udtSetting.HipDepth
            Case Else
                CfWaistPt.X = 0
                CfWaistPt.Y = 0
        End Select
        FSideWaist.X = -SwingWidth
        FSideWaist.Y = CfWaistPt.Y

        FSideHem.X = -SwingWidth
        FSideHem.Y = CFront
        CfHem.X = 0 : CfHem.Y = CFront

        RotationAngle = 0

        gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)

        Call DrawToddlerSkirtFrontClosure(HemAllowance)

        Call AddLineBP(CfWaistPt, FSideWaist)

        ' INCHtoRAD turns the HemFlare amount, measured against the side-waist-to-hem line, into
        ' the angle dAngle.
        dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
        SidePivot.X = FSideWaist.X : SidePivot.Y = FSideWaist.Y
        LegLength = LINELENGTH(SidePivot, FSideHem)
        ' LinePt keeps the side seam length but turns it by −dAngle about the waist. Hemline
        ' length is therefore gained at the hem without shortening the side seam.
        Call LinePt(SidePivot, FSideHem, LegLength, -dAngle, FSideHem)
        Call AddLineBP(SidePivot, FSideHem)

        ' The arc passes through CfHem, a point 3 units toward the side on the same level, and the
        ' moved side hem. This keeps the curve starting level at CF.
        dpP1.X = CfHem.X - 3 : dpP1.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP1, FSideHem)
        ' Hem length is the arc length plus gdFHemlineExt.
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Flared Skirt Front"
        Call DrawText(dpP0, 108)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - 3
        Call SeparatePieces(108, dpP0)
        ' Continues into the flared back.
        Call ToddlerFlaredSkirtBack()
    End Sub
    ''' <summary>
    ''' Flared back: the same construction as the front, mirrored. The side seam turns by +dAngle so
    ''' it flares outward to the right, away from the centre back.
    ''' </summary>
    Friend Sub ToddlerFlaredSkirtBack()
        Dim SwingWidth, CFront As Double

        Dim HemAllowance As Double = udtSetting.SeamAll
        Try
            GetExtensions(FExtension, BExtension)
            If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
            SwingWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            CFront = -udtSetting.FinLength
            Select Case udtStyleText.UStyle
                Case "Empire Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = udtMeas.Cf / 4
                Case "Drop Waist Dress"
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = -udtSetting.HipDepth
                Case Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = 0
            End Select
            BSideWaist.X = -(gdBodyWidth - SwingWidth)
            BSideWaist.Y = CbWaistPt.Y
            BSideHem.X = BSideWaist.X : BSideHem.Y = CFront
            CbHem.X = CbWaistPt.X : CbHem.Y = CFront

            gActiveCAD.SetLayer(-1, 112) : gActiveCAD.SetColor(-1, colLBack)

            Call DrawToddlerSkirtBackClosure(HemAllowance)

            Call AddLineBP(CbWaistPt, BSideWaist)
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
            BSidePivot.X = BSideWaist.X : BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            ' Turns the back side seam about BSidePivot by the positive angle; the front uses the
            ' negative one.
            Call LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)

            ' Hem arc guide point sits 3 units to the right of CbHem, toward the back side,
            ' matching the front's level start at the centre.
            dpP1.X = CbHem.X + 3
            dpP1.Y = CbHem.Y
            Call AddArcBP(CbHem, dpP1, BSideHem)
            ' gdFHemlineExt is added to the back hem length, as it is on the front.
            gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Flared Skirt Back"
            Call DrawText(dpP0, 112)

            dpP0.X = -gdBodyWidth : dpP0.Y = CbWaistPt.Y - 3
            Call SeparatePieces(112, dpP0)
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a full circle skirt as a half-ring. The inner arc is a semicircle of radius cir
    ''' centred at (0, FinalFinLength), and the outer arc has radius cir + FinalFinLength about the
    ''' same centre. For example, waist 20 plus ease 1 gives cir = 21 / 2π ≈ 3.34, so with length 10
    ''' the outer radius is ≈ 13.34. cir is the circumference divided by 2π, so the inner edge
    ''' length equals the waist measure.
    ''' </summary>
    Friend Sub ToddlerCircleSkirt()
        Dim cir As Double
        ' This is a Double, so each fractional length assigned below is kept as given, as in the
        ' handkerchief skirt.
        Dim FinalFinLength As Double

        gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)
        Call GetExtensions(FExtension, BExtension)
        If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth
        Select Case udtStyleText.UStyle

            Case "Skirt"

                ' For the "Skirt" style a yoked skirt hangs from the hip, so it uses the hip
                ' measure and subtracts HipDepth from the length. Any LStyle other than Circle or
                ' Yoked leaves cir and FinalFinLength at 0.
                Select Case udtStyleText.LStyle
                    Case "Circle"
                        cir = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                        FinalFinLength = udtSetting.SkirtFinLength
                    Case "Yoked"
                        cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        FinalFinLength = udtSetting.SkirtFinLength - udtSetting.HipDepth
                End Select
                ' Each waist quarter is recorded as a quarter of waist plus ease, with front and
                ' back equal.
                gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                gdBWaistLength = gdFWaistLength
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Empire Waist Dress"
                        cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        FinalFinLength = udtSetting.SkirtFinLength + udtMeas.Cf / 4
                    Case "Drop Waist Dress"
                        cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        FinalFinLength = udtSetting.SkirtFinLength - udtSetting.HipDepth
                    Case Else
                        ' For other dress styles the radius comes from the bodice waist lengths
                        ' already in gdFWaistLength and gdBWaistLength; doubling their sum gives
                        ' the full waist.
                        cir = ((gdFWaistLength + gdBWaistLength) * 2) / 6.28318530717958
                        FinalFinLength = udtSetting.FinLength
                End Select
        End Select
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength

        ' The inner arc runs from (−cir, F) through (0, F − cir) to (cir, F); all three points lie
        ' cir from (0, F).
        dpP0.X = -cir
        dpP0.Y = FinalFinLength
        dpP1.X = 0
        dpP1.Y = (FinalFinLength - cir)
        dpP2.X = cir
        dpP2.Y = FinalFinLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        ' The two horizontal radial edges close the ring between the arcs. With a lapover, the
        ' right edge is drawn as centre front with an extension rectangle FExtension above it.
        Select Case udtStyle.LClosure
            Case MCLOSURES.cLapover
                dpP0.X = -cir
                dpP0.Y = FinalFinLength
                dpP1.X = -(cir + FinalFinLength)
                dpP1.Y = FinalFinLength
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = cir
                dpP0.Y = FinalFinLength
                dpP1.X = cir + FinalFinLength
                dpP1.Y = FinalFinLength
                Call DrawCF(dpP0, dpP1)
                'Rectangle to show the extension
                dpP0.X = cir
                dpP0.Y = FinalFinLength + FExtension
                dpP1.X = FinalFinLength + cir : dpP1.Y = FinalFinLength + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = cir
                dpP0.Y = FinalFinLength
                dpP1.X = cir
                dpP1.Y = FinalFinLength + FExtension
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = FinalFinLength + cir
                dpP0.Y = FinalFinLength + FExtension
                dpP1.X = FinalFinLength + cir
                dpP1.Y = FinalFinLength
                Call AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = -cir
                dpP0.Y = FinalFinLength
                dpP1.X = -(cir + FinalFinLength)
                dpP1.Y = FinalFinLength
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = cir
                dpP0.Y = FinalFinLength
                dpP1.X = cir + FinalFinLength
                dpP1.Y = FinalFinLength
                Call AddLineBP(dpP0, dpP1)

        End Select
        ' The outer hem arc's middle point (0, −cir) lies F + cir below the centre (0, F),
        ' matching the end points' radius.
        dpP0.X = -(cir + FinalFinLength)
        dpP0.Y = FinalFinLength
        dpP1.X = 0
        dpP1.Y = -cir
        dpP2.X = FinalFinLength + cir
        dpP2.Y = FinalFinLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 3
        dpP0.Y = FinalFinLength - 3
        gsPieceName = "Skirt Front/Back"
        giBodySideXData = 209
        Call DrawStyleText(dpP0, 108)

        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
        ' Yoked circle skirts are separated with a small fixed offset; all others move down by
        ' FinLength + 5.
        If udtStyleText.LStyle = "Yoked" Then
            dpP0.X = -5
            dpP0.Y = -3
        Else
            dpP0.X = -5
            dpP0.Y = -(udtSetting.FinLength + 5)
        End If
        Call SeparatePieces(108, dpP0)

    End Sub
    ''' <summary>
    ''' Drafts a handkerchief skirt as a square of side cir + FinalFinLength with a quarter circle
    ''' of radius cir cut from the corner at the origin. Two of its straight edges are tagged with a
    ''' copy count of 3. cir and the length follow the same rules as the circle skirt, except that
    ''' "Handkerchief" replaces "Circle".
    ''' </summary>
    Friend Sub ToddlerHandkerchiefSkirt()

        Dim cir, FinalFinLength As Double

        Try
            gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)

            Call GetExtensions(FExtension, BExtension)

            If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtDefault.KneeDepth

            Select Case udtStyleText.UStyle
                Case "Skirt"
                    Select Case udtStyleText.LStyle
                        Case "Handkerchief"
                            cir = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                            FinalFinLength = udtSetting.SkirtFinLength
                        Case "Yoked"
                            cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                            FinalFinLength = udtSetting.SkirtFinLength - udtSetting.HipDepth
                    End Select
                    gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                    gdBWaistLength = gdFWaistLength
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Empire Waist Dress"
                            cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                            FinalFinLength = udtSetting.SkirtFinLength + udtMeas.Cf / 4
                        Case "Drop Waist Dress"
                            cir = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                            FinalFinLength = udtSetting.SkirtFinLength - udtSetting.HipDepth
                        Case Else
                            cir = ((gdFWaistLength + gdBWaistLength) * 2) / 6.28318530717958
                            FinalFinLength = udtSetting.FinLength
                    End Select
            End Select
            gdFrontWaist = gdFWaistLength
            gdBackWaist = gdBWaistLength
            ' The top edge from (cir, 0) to (cir + F, 0) is a centre front for lapover, with an
            ' extension rectangle FExtension above it, and a plain line otherwise.
            Select Case udtStyle.UClosure
                Case MCLOSURES.cLapover
                    dpP0.X = cir
                    dpP0.Y = 0
                    dpP1.X = cir + FinalFinLength
                    dpP1.Y = 0
                    Call DrawCF(dpP0, dpP1)
                    'Rectangle to show the extension
                    dpP0.X = cir : dpP0.Y = FExtension
                    dpP1.X = cir + FinalFinLength : dpP1.Y = FExtension
                    Call AddLineBP(dpP0, dpP1)

                    dpP0.X = cir : dpP0.Y = FExtension
                    dpP1.X = cir : dpP1.Y = 0
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = cir + FinalFinLength : dpP0.Y = FExtension
                    dpP1.X = cir + FinalFinLength : dpP1.Y = 0
                    Call AddLineBP(dpP0, dpP1)

                Case Else
                    dpP0.X = cir
                    dpP0.Y = 0
                    dpP1.X = cir + FinalFinLength
                    dpP1.Y = 0
                    Call AddLineBP(dpP0, dpP1)

            End Select

            ' The waist quarter circle is centred at the origin and runs from (0, −cir) to (cir,
            ' 0). Its middle point P0 comes from LinePt turning the first radius by gd45Angle.
            dpP0.X = 0 : dpP0.Y = 0
            dpP1.X = 0 : dpP1.Y = -cir
            dpP2.X = cir : dpP2.Y = 0

            Call LinePt(dpP0, dpP1, cir, gd45Angle, P0)
            Call AddArcBP(dpP1, P0, dpP2)

            ' For a yoked style a filled rectangle marks the arc's midpoint, found by walking half
            ' the arc length from its start.
            If udtStyleText.LStyle = "Yoked" Then
                LegLength = LENGTHOFARC(dpP1, P0, dpP2)
                Call LocatePtArc(dpP1, P0, dpP2, LegLength / 2, dpP0)
                Call FilledRectangleMarking(dpP0)
            End If

            ' Left edge drops from the waist arc to the bottom corner, then the bottom and right
            ' edges close the square.
            dpP0.X = 0
            dpP0.Y = -cir
            dpP1.X = 0
            dpP1.Y = -(cir + FinalFinLength)
            Call AddLineBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' This edge and the right edge get a copy count of 3 through SetNumCopiesXData; the
            ' bottom edge does not.
            Call SetNumCopiesXData(glEHandle0, 3)

            dpP0.X = 0
            dpP0.Y = -(cir + FinalFinLength)
            dpP1.X = cir + FinalFinLength
            dpP1.Y = -(cir + FinalFinLength)
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = cir + FinalFinLength
            dpP0.Y = -(cir + FinalFinLength)
            dpP1.X = cir + FinalFinLength
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 3)

            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            dpP0.X = cir : dpP0.Y = -cir
            gsPieceName = "Handkerchief Skirt"
            Call DrawStyleText(dpP0, 108)

            ' The separation offset depends on the dress style and, for plain skirts, on whether
            ' the skirt is yoked. All offsets scale with FinLength.
            Select Case udtStyleText.UStyle
                Case "Empire Waist Dress"
                    dpP0.X = -(udtSetting.FinLength + 5)
                    dpP0.Y = 0
                Case "Drop Waist Dress"
                    dpP0.X = -(udtSetting.FinLength + 5)
                    dpP0.Y = -udtSetting.FinLength / 1.5
                Case "Two Piece Dress"
                    dpP0.X = -(udtSetting.FinLength + 5)
                    dpP0.Y = -(udtSetting.FinLength / 2)
                Case Else
                    If udtStyleText.LStyle = "Yoked" Then
                        dpP0.X = -(udtSetting.FinLength * 3)
                        dpP0.Y = (udtSetting.FinLength * 2)
                    Else
                        dpP0.X = -(udtSetting.FinLength + 5)
                        dpP0.Y = 0

                    End If
            End Select
            Call SeparatePieces(108, dpP0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the front of toddler yoke jeans: waist or casing, side seam to hip, hip mark, knee
    ''' line, grainline, and crotch curve. The side seam, inseam and hem are handed to the shared
    ''' pant routines. GetPantDimensions fills every front and back point, and the knee-line routine
    ''' uses the slack leg points from SlackFrontPantLength, so these three calls must come first.
    ''' </summary>
    Friend Sub ToddlerYokeJeans()

        Try
            gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            Call SlackFrontPantLength(Ss, Inseam)

            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' A straight waist fit moves the hip point directly under the side waist, making the
            ' upper side seam vertical.
            If udtStyle.WaistFit = MFIT.cStraight Then FSideHip.X = FSideWaist.X

            Select Case udtStyle.LWaist
                Case MWAISTBAND.cContour, MWAISTBAND.cSaddle
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    Call AddLineBP(FSideWaist, CfWaistPt)
            End Select


            ' The front waist length is measured straight from side to CF even when a casing is
            ' drawn.
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

            ' A swayed fit curves the side seam through a point 0.25 above the hip.
            Select Case udtStyle.WaistFit
                Case MFIT.cSWayed
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Case Else
                    Call AddLineBP(FSideWaist, FSideHip)
            End Select
            ' The short line below the hip runs 1 + HipShape down, with a filled hip marker at its
            ' top.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            Call AddLineBP(FSideHip, dpP1)
            Call FilledRectangleMarking(FSideHip)
            ' Knee line appears only when the finished length exceeds KneeDepth − gdCrotchDepth.
            ' For example, 12 − 7 = 5, so a length of 6 draws it and 5 does not.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                Call DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            ' The grainline runs FGrain right of the hip point, from hip level to 2 above the hem
            ' side point.
            dpP0.X = FSideHip.X + FGrain : dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain : dpP1.Y = Ss.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            ' Crotch length adds the straight CF segment to the arc length from mid-hip to crotch
            ' point.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Call AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            Call DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            If udtMeas.SeatedFigure Then
                Call DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtStyle.LClosure = 9 Then Call CutOnFlyFront(CfWaistPt, FMidHip)
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

            ' The label goes halfway between CF at X = 0 and the side hip.
            dpP0.X = (FSideHip.X) / 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the lower back of yoke jeans. The yoke seam runs from one third down the centre back
    ''' across to the side, and the piece is drawn only below it. It leaves BackYokePt and
    ''' YokeSideWaist for ToddlerJeansYoke, which it then calls.
    ''' </summary>
    Friend Sub ToddlerYokeJeansBack()

        gActiveCAD.SetLayer(-1, 112) : gActiveCAD.SetColor(-1, colLBack)

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Call SlackBackPantLength(Ss, Inseam)

        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        If udtStyle.WaistFit = MFIT.cStraight Then BSideHip.X = BSideWaist.X

        ' The yoke point sits one third of the way from waist to mid-hip along CB, so a 6-long CB
        ' gives a point 2 down.
        LegLength = LINELENGTH(CbWaistPt, BMidHip)
        Call Locate(CbWaistPt, BMidHip, LegLength / 3, BackYokePt)

        Select Case udtStyle.WaistFit
            Case MFIT.cSWayed
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                ' With a sway fit, the side point is found 1.5 along the sway arc and then set to
                ' the yoke height. Only the part of the side curve below the yoke is drawn.
                Call LocatePtArc(BSideWaist, dpP1, BSideHip, 1.5, YokeSideWaist)
                YokeSideWaist.Y = BackYokePt.Y
                Call AddArcBP(BSideHip, dpP1, YokeSideWaist)
            Case Else
                ' Otherwise the yoke side point lies directly above the hip at the yoke height.
                YokeSideWaist.X = BSideHip.X : YokeSideWaist.Y = BackYokePt.Y
                Call AddLineBP(BSideHip, YokeSideWaist)

        End Select

        ' yoke length
        Call AddLineBP(BackYokePt, YokeSideWaist)
        ' gdYokeLength holds the straight yoke seam length.
        gdYokeLength = LINELENGTH(BackYokePt, YokeSideWaist)


        dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        Call AddLineBP(BSideHip, dpP1)
        Call FilledRectangleMarking(BSideHip)

        dpP0.X = BSideHip.X - BGrain : dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain : dpP1.Y = Ss.Y + 2
        Call DrawGrainline(dpP0, dpP1)
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            Call DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        ' Only the CB segment below the yoke is drawn on this piece.
        Call AddLineBP(BMidHip, BackYokePt)
        ' The crotch length uses the full CB from waist to mid-hip, so it includes the part that
        ' belongs to the yoke.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        Call DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = BackYokePt.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)
        ' The separation offset reuses FSideHip.X from GetPantDimensions, which is the front side
        ' hip.
        dpP0.X = FSideHip.X : dpP0.Y = 0
        Call SeparatePieces(112, dpP0)
        Call ToddlerJeansYoke()
    End Sub
    ''' <summary>
    ''' Draws the back yoke on layer 132, bounded by upper CB, waist or casing, upper side seam, and
    ''' the yoke seam. GetPantDimensions refreshes the waist and hip points, but BackYokePt and
    ''' YokeSideWaist are taken as ToddlerYokeJeansBack left them.
    ''' </summary>
    Friend Sub ToddlerJeansYoke()

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        gActiveCAD.SetLayer(-1, 132) : gActiveCAD.SetColor(-1, colYBack)

        If udtStyle.WaistFit = 3 Then BSideHip.X = BSideWaist.X

        Call AddLineBP(CbWaistPt, BackYokePt)

        Select Case udtStyle.LWaist
            Case MWAISTBAND.cContour, MWAISTBAND.cSaddle
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                Call AddLineBP(BSideWaist, CbWaistPt)
        End Select


        ' The back waist length is measured straight from CB to side, whether or not a casing is
        ' drawn.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        ' These two lines share YokeSideWaist with the lower back, so yoke and back meet at the
        ' same seam.
        Call AddLineBP(BSideWaist, YokeSideWaist)
        Call AddLineBP(BackYokePt, YokeSideWaist)


        If udtSetting.SeamAll > 0 Then Call AddSeams(132, colYBack, True)
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 0.25
        gsPieceName = "Jeans Yoke"
        Call DrawText(dpP0, 132)
        dpP0.X = FSideHip.X : dpP0.Y = 3
        Call SeparatePieces(132, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts the darted culotte front. After the dimensions are fetched, the side waist and side
    ''' hem are swung about the dart point by an angle from PantFlare, flaring the leg. The crotch
    ''' curve, straight inseam and curved hem are then drawn. Its side seam length is stored for the
    ''' back to match, so this must run before ToddlerDartedCulottesBack.
    ''' </summary>
    Friend Sub ToddlerDartedCulottes()

        Try
            gActiveCAD.SetLayer(-1, 108) : gActiveCAD.SetColor(-1, colLFront)

            Call GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            Call CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            ' Crotch is depth plus ease, and the mid-hip point sits half of it below the waist,
            ' adjusted by FCrotchHeight.
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            CenterHem.X = CrotchPt.X
            CenterHem.Y = 0
            FMidHip.X = udtSetting.FCrotchWidth
            FMidHip.Y = CfWaistPt.Y - (Crotch / 2) + udtSetting.FCrotchHeight

            gdFWaistLength = FWaist

            dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
            dpP1.X = 0 : dpP1.Y = 0
            ' The flare angle is measured against a vertical line from waist height to Y = 0.
            DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

            ' Locate moves CenterHem toward CrotchPt by the distance minus PantsFinLength, leaving
            ' the inseam PantsFinLength long. For example, a distance of 10 and a length of 6 move
            ' it 4.
            InseamDiff = LINELENGTH(CenterHem, CrotchPt)
            Call Locate(CenterHem, CrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            'Rotate in order to get the dart legs
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            ' Rotating the side waist about the dart point by −DartAngle keeps its distance from
            ' the point and opens the side outward.
            Call LinePt(DartPt1, FSideWaist, LegLength, -DartAngle, FSideWaist)

            Call AddLineBP(CfWaistPt, FSideWaist)
            ' The side hem is found by dropping from the moved side waist to hem level and turning
            ' that line by the same angle.
            dpP0.X = FSideWaist.X : dpP0.Y = CenterHem.Y
            LegLength = LINELENGTH(FSideWaist, dpP0)
            Call LinePt(FSideWaist, dpP0, LegLength, -DartAngle, FSideHem)

            Call AddLineBP(FSideWaist, FSideHip)
            Call AddLineBP(FSideHip, FSideHem)

            ' The stored side seam length is both segments, waist to hip and hip to hem; the back
            ' uses it at its own side seam.
            gdFSideseamLength = LINELENGTH(FSideHip, FSideHem) + LINELENGTH(FSideWaist, FSideHip)

            Call FilledRectangleMarking(FSideHip)

            ' The grainline is centred halfway from CF to the side hip and runs from 2 below the
            ' waist to 2 above the hem.
            dpP0.X = (FSideHip.X) / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = (FSideHip.X) / 2
            dpP1.Y = CenterHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            'Crotchline
            dpP1.X = FMidHip.X
            ' The crotch arc passes 0.25 below the mid-hip point on its way to the crotch point.
            dpP1.Y = FMidHip.Y - 0.25
            Call AddArcBP(FMidHip, dpP1, CrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, CrotchPt)
            ' A button fly draws markings along the CF instead of a plain line.
            Select Case udtStyle.LClosure
                Case MCLOSURES.cButtonFly
                    Call DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Insam
            Call AddLineBP(CenterHem, CrotchPt)

            'Hemline
            dpP1.X = CenterHem.X - 1
            ' The hem curve bends through a point 1 unit left of the inseam hem.
            dpP1.Y = CenterHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)

            ' The knee line is centred on FSideHip.X + FGrain and is FHem + 2 × KneeCir wide, so
            ' FHem 8 and KneeCir 0.5 give 9. Its height is KneeDepth below the waist, raised by
            ' SsDrop.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = (FSideHip.X) + FGrain - (FHem / 2) - udtSetting.KneeCir
                dpP0.Y = (FSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop
                dpP1.X = (FSideHip.X) + FGrain + (FHem / 2) + udtSetting.KneeCir
                dpP1.Y = (FSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop
                Call DrawKneeline(dpP0, dpP1)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)

            End If
            If udtStyle.LClosure = 9 Then Call CutOnFlyFront(CfWaistPt, FMidHip)
            ' The flared hemline outline is drawn only when seams are on, just before the
            ' allowances are added.
            If udtSetting.SeamAll > 0 Then
                Call DrawPantFlaredFrontHemline(FSideHip, FSideHem, CenterHem)
                Call AddSeams(108, colLFront, True)
            End If
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)
        Catch exc As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the darted culotte back by mirroring the front: the side swings by +DartAngle about
    ''' the same front dart point, and the side seam is matched to the front. It reads
    ''' gdFSideseamLength, so ToddlerDartedCulottes must have run first.
    ''' </summary>
    Friend Sub ToddlerDartedCulottesBack()

        gActiveCAD.SetLayer(-1, 112) : gActiveCAD.SetColor(-1, colLBack)

        Call GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, CrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Call CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        ' The back mid-hip sits BCrotchWidth right of CB and half the crotch depth down, adjusted
        ' by BCrotchHeight.
        BMidHip.X = CbWaistPt.X + udtSetting.BCrotchWidth
        BMidHip.Y = CbWaistPt.Y - (Crotch / 2) + udtSetting.BCrotchHeight
        gdBWaistLength = BWaist

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = 0 : dpP1.Y = 0
        DartAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        ' The inseam hem starts BCrotchExt left of CB at Y = 0 and is then pulled to
        ' PantsFinLength from the back crotch point.
        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0

        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Call Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        'Rotate in order to get the dart legs
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        ' The positive angle swings the back side to the right, the mirror of the front's
        ' −DartAngle.
        Call LinePt(DartPt1, BSideWaist, LegLength, DartAngle, BSideWaist)
        dpP0.X = BSideWaist.X : dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(BSideWaist, dpP0)
        Call LinePt(BSideWaist, dpP0, LegLength, DartAngle, BSideHem)
        ' BSideWaist is moved along the side line so it sits gdFSideseamLength from the side hem.
        ' Front and back side seams therefore end equal in length.
        Call Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHip)
        Call AddLineBP(BSideHip, BSideHem)

        Call AddLineBP(CbWaistPt, BSideWaist)
        ' The back hip uses an outline rectangle marker where the front uses a filled one.
        Call RectangleMarking(BSideHip)

        'Insam
        Call AddLineBP(CenterHem, BCrotchPt)
        'Hemline
        dpP1.X = CenterHem.X + 0.25
        ' The back hem curve bends through a point 0.25 right of the inseam hem, toward the side,
        ' and gdBHemline is its arc length.
        dpP1.Y = CenterHem.Y
        Call DrawHemlineCurve(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        ' Crotch length adds the straight CB to the arc from the crotch point through 0.25 below
        ' mid-hip.
        Call AddLineBP(BMidHip, CbWaistPt)
        LegLength = LINELENGTH(BMidHip, CbWaistPt)
        dpP1.X = BMidHip.X : dpP1.Y = BMidHip.Y - 0.25
        Call AddArcBP(BCrotchPt, dpP1, BMidHip)
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        ' The grainline runs parallel to CB, 2 inside it, from 2 above the hem to 2 below the
        ' waist.
        dpP0.X = CbWaistPt.X + 2 : dpP0.Y = CenterHem.Y + 2
        dpP1.X = CbWaistPt.X + 2 : dpP1.Y = CbWaistPt.Y - 2
        Call DrawGrainline(dpP0, dpP1)

        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            ' The back knee line is centred on BSideHip.X − BGrain with the same width rule as the
            ' front.
            dpP0.X = (BSideHip.X - BGrain) - (BHem / 2) - udtSetting.KneeCir
            dpP0.Y = (BSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop
            dpP1.X = (BSideHip.X - BGrain) + (BHem / 2) + udtSetting.KneeCir
            dpP1.Y = (BSideWaist.Y - udtSetting.KneeDepth) + udtSetting.SsDrop
            Call DrawKneeline(dpP0, dpP1)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawPantFlaredBackHemline(BSideHip, BSideHem, CenterHem)
            Call AddSeams(112, colLBack, True)
        End If

        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)
        ' The separation offset scales with PantFlare, 4.5 × PantFlare to the left, so wider
        ' flares move the back further.
        dpP0.X = -(4.5 * udtSetting.PantFlare)
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)
    End Sub
End Module
