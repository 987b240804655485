Imports CalvaNia.modGlobals
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modArmholeCalculations
Imports CalvaNia.modMeasures
Imports CalvaNia.modStructures
Imports CalvaNia.modPatterns
Imports CalvaNia.modDrawings
Imports CalvaNia.modControlArrays
Imports CalvaNia.modAAConvert
Imports CalvaNia.modStartUp
Imports CalvaNia.modDesignSettingsHTML
Imports CalvaNia.modGarmentMeasurementsHTML
Imports CalvaNia.modDefaultsStructures

Module modDraw

    ''' <summary>
    ''' Sets both the default and the current tummy adjustment, overwriting any user setting. When
    ''' waist exceeds chest, it is half the difference; for example, 40 and 36 give 2. Otherwise it
    ''' is 0.
    ''' </summary>
    Friend Sub GetTummyAdjustment()

        If udtMeas.WaistCir > udtMeas.ChestCir Then
            udtDefault.TummyAdj = (udtMeas.WaistCir - udtMeas.ChestCir) / 2
            udtSetting.TummyAdj = udtDefault.TummyAdj
        Else
            udtDefault.TummyAdj = 0
            udtSetting.TummyAdj = udtDefault.TummyAdj
        End If


    End Sub

    ''' <summary>
    ''' The measurements the drafts read that a chart does not hold, worked out from the loaded
    ''' chart (the sibling libraries' DrawWomen, with the members this program reads).
    ''' </summary>
    Friend Sub DrawWomen()
        udtMeas.Cf = udtMeas.Cb - 1.5
        ' Front width is always half an inch under back width.
        udtMeas.FWidth = udtMeas.BWidth - 0.5
        'make safe when waist is larger than hip
        If udtMeas.WaistCir > udtMeas.HipCir Then udtMeas.HipCir = udtMeas.WaistCir
        ' Example: Height 64 and Cb 16 give a side seam of 64 - 16 - 8 = 40.
        gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        udtSetting.DartPtHorz = udtMeas.BustPoint * 0.5
        udtSetting.DartPtVert = udtMeas.BustDepth
        udtShell.BraCupSize = udtMeas.BraCupSize
        udtMeas.UnderBust = GetShellUnderbustMeasurement()
        udtMeas.ShLth = ((udtMeas.FWidth - udtMeas.NeckCir / 3.14159265358979) * 0.5) - 0.625
        gdShWrist = udtMeas.Height * 0.35
        gdWristCir = 7
    End Sub

    ''' <summary>
    ''' Drafts the chosen style, as the sibling libraries' UpdateStyle does for their garments: the
    ''' bodice front and back with the chosen neckline (and the collar cut on with it) and closures,
    ''' then the facings of the collar or neckline, moved beside the bodice.
    ''' </summary>
    Friend Sub UpdateStyle()
        Dim BustAdj As Double = 0
        Dim FExtension As Double = 0
        Dim BExtension As Double = 0
        Dim HemAllowance As Double = 0
        Dim CfNeckPt, CbNeckPt, MovePt As Point2d

        giFBodySide = 0
        giBBodySide = 0
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
        ' The front slope measure is Cf + 3, plus the shoulder height setting.
        gdFSlope = udtMeas.Cf + 3 + udtSetting.ShoulderHeight
        ' Only chest ease above 3 adds design ease, one eighth of the excess.
        If udtSetting.ChestEase > 3 Then gdDesignEase = (udtSetting.ChestEase - 3) / 8 Else gdDesignEase = 0
        gActiveCAD.ClearDrawing()

        CalcNeckline()
        BustCupAdjustment(BustAdj)
        CalcNeckShoulderPoints(BustAdj)
        GetExtensions(FExtension, BExtension)
        GetHemAllowance(HemAllowance)
        ' The neckline lengths from the neck points, for the collars cut to them.
        GetCfNeckPoint(CfNeckPt)
        GetCbNeckPoint(CbNeckPt)
        CalcNeckLength(CfNeckPt, CbNeckPt)

        Select Case udtStyleText.UStyle
            Case "Bandeau", "Strapless"
                ' No neckline: the centre edges start an inch above the arm depth, as the
                ' siblings' bandeau bodices draw them.
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cb / 2 + BustAdj * 2 + 1.5
                DrawAlternateCenterFront(CfNeckPt, -udtSetting.FinLength, FExtension, HemAllowance, lyUFront, colUFront)
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = CfNeckPt.Y
                DrawAlternateCenterBack(CbNeckPt, -udtSetting.FinLength, HemAllowance, BExtension, lyUBack, colUBack)
            Case Else
                ' The front first, as the siblings draft: a cowl back neckline takes the length
                ' its funnel or built-up front sets (gdTempLength).
                DrawFrontNeckline(BustAdj, 0, -udtSetting.FinLength, lyUFront, colUFront)
                DrawCenterFront(0, BustAdj, -udtSetting.FinLength, FExtension, HemAllowance, lyUFront, colUFront)
                DrawBackNeckline(-udtSetting.FinLength, lyUBack, colUBack)
                DrawCenterBack(-udtSetting.FinLength, HemAllowance, BExtension, lyUBack, colUBack)
        End Select

        ' The collar's facing (005's DrawCollar): a shawl collar's by its shawl type; with no collar
        ' the neckline picks it.
        Select Case udtStyle.CollarStyle
            Case 27
                Select Case udtStyle.ShawlType
                    Case 1 : ShawlFacing()
                    Case 2 : WingShawlFacing()
                    Case 3 : NotchedShawlFacing()
                    Case 4 : ScallopedShawlFacing()
                End Select
            Case 0
                If udtStyle.FNeckline = 14 Then BandNeckFacing() Else DrawFacing()
        End Select
        MovePt.X = gdBodyWidth * 2 : MovePt.Y = 0
        SeparatePieces(129, MovePt)
        SeparatePieces(139, MovePt)

        gActiveCAD.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' The neckline facings the style takes (005's DrawFacing, with the facings this program
    ''' drafts): shirts take shirt facings, the others dart or no-dart facings by their darts.
    ''' </summary>
    Friend Sub DrawFacing()
        Select Case udtStyleText.UStyle
            Case "Casual Shirt", "Oversized Shirt", "Caftan", "Oversized"
                ShirtNecklineFacings()
            Case "Criss Cross"
                BackNecklineFacings()
            Case Else
                If udtStyle.FDarts = 0 Then NoDartNecklineFacings() Else SheathNecklineFacings()
        End Select
    End Sub

End Module
