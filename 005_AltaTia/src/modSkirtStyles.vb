' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modStructures
Imports CADEngine.CAD
Imports CADEngine.Utility
Imports CADEngineCameo
Imports CADEngineCameo.NET
Imports DevExpress.XtraBars.Docking2010
Imports System.Drawing
Imports System.Reflection
Imports VB = Microsoft.VisualBasic

Partial Module modSkirtStyles

    Dim bReturnVal As Boolean = False
    Dim CfWaistPt As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim RDart1 As modStructures.Point2d
    Dim LDart1 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim LegLength As Double
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim RDart3 As modStructures.Point2d
    Dim LDart3 As modStructures.Point2d
    Dim FCenterHem As modStructures.Point2d
    Dim FPanelHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim BPanelHem As modStructures.Point2d
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim RDart2 As modStructures.Point2d
    Dim LDart2 As modStructures.Point2d
    Dim DartPt1 As modStructures.Point2d
    Dim DartPt2 As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim HemAllowance As Double
    Dim CenterHem As modStructures.Point2d
    Dim FExtension As Double
    Dim BExtension As Double
    Dim dFSideseamLength As Double
    Dim DartPt3 As modStructures.Point2d
    Dim dBSideseamLength As Double
    Dim BDartPt1 As modStructures.Point2d
    Private colLayerColor As Color
    Private iLayerNum As Int32 = -1
    Private dAngle As Double = 0.0#
    Private Casing As Double = 0.0#
    Private BCwd As Double = 0.0#
    Private FDart As Double = 0.0#
    Private BDart As Double = 0.0#
    Private FCwd As Double = 0.0#
    Private FInsetLength As Double = 0.0#
    Private BInsetLength As Double = 0.0#
    Private dPanelHeight As Double = 0.0#

    ''' <summary>
    ''' CfWaistPt, CfHem, FSideHem and FExtension are parameters here and hide the module fields of
    ''' the same names. Assignments to these names inside this routine go to the parameters.
    ''' </summary>
    Friend Sub SkirtFrontFacing(ByVal CfWaistPt As Point2d, ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal FExtension As Double)

        'get layer
        GetLayer(iLayerNum, colLayerColor, 13)
        ' FSideHip here is the value left in the module field by an earlier routine. It is
        ' refreshed only later, inside the HemlineSweep 2 branch.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' Draw Front parts
        Select Case udtStyle.HemlineSweep
            Case 2
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
                CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)
            Case 3
                ' This moves the side hem 1 in -X and onto the hem line at Y = 0.
                FSideHem.X -= 1
                FSideHem.Y = 0
        End Select
        Select Case udtStyle.SkirtWrapShape
            Case 4
                ' The inner facing edge runs 1 left of CF, from the waist down to FacingWidth
                ' above the hem.
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = -1
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -4
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        ' dpP1.Y still holds CfHem.Y + FacingWidth from above. Any new assignment
                        ' to dpP1 before this line would move the facing top.
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = CfHem.Y
                ' The wrap edge curves from the extension at the waist, through a point 0.25 below
                ' it, to the CF hem.
                AddArcBP(dpP0, dpP1, dpP2)
            Case 6
                Dim HipEase As Double = 0
                GetHip(FHip, HipEase)
                ' For this wrap shape the side hem is placed at minus the front hip width on the
                ' hem line. It replaces the value computed earlier.
                FSideHem.X = -FHip
                FSideHem.Y = 0
                ' Example: an FDartPosition of 3 gives an extension of 6 at the waist.
                FExtension = udtSetting.FDartPosition * 2
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 0.25
                AddArcBP(dpP0, dpP1, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = CfWaistPt.Y
                AddArcBP(dpP0, dpP1, dpP2)
            Case 5
                Dim ArcLen As Double = 0
                dpP1.X = 0
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -3
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                LegLength = LINELENGTH(CfWaistPt, CfHem)
                ' The CF length is cut into 10 equal scallops. Example: a length of 25 gives 2.5
                ' each, and each scallop bulges 0.5 beyond the extension.
                ArcLen = LegLength / 10
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                For i As Integer = 1 To 10
                    dpP1.X = FExtension + 0.5
                    dpP1.Y = dpP0.Y - ArcLen / 2
                    dpP2.X = FExtension
                    dpP2.Y = dpP0.Y - ArcLen
                    AddArcBP(dpP0, dpP1, dpP2)
                    ' After 10 steps dpP0 sits 10 times ArcLen below the waist. That meets CfHem.Y
                    ' only when the waist and hem points lie on one vertical.
                    dpP0.Y = dpP0.Y - ArcLen
                Next
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                AddLineBP(CfHem, dpP0)
            Case 2
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = -1
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -4
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = CfHem.Y
                ' This wrap shape uses a straight diagonal from the extension at the waist to CF
                ' at the hem.
                AddLineBP(dpP0, dpP1)
            Case 3
                dpP1.X = 0
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -3
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                ' The edge runs straight down to 3 above the hem, then curves onto the hem at half
                ' the extension. Example: an extension of 4 ends the curve at X = 2.
                dpP1.Y = CfHem.Y + 3
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y + 2.75
                dpP2.X = FExtension / 2
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(CfHem, dpP2)
        End Select
        'write facing name
        dpP0.X = 1
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = 1
        dpP1.Y = CfHem.Y + 10
        ' The grainline runs at X = 1, from 2 below the waist to 10 above the hem.
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Wrap Facing Front"
        DrawText(dpP0, sewWrapFacingFront)
        If udtSetting.SeamAll > 0 Then AddSeams(sewWrapFacingFront, colFacingFront, True) 'Add seam allowances
        Select Case giGarmentType
            Case 6
                ' Garment type 6 moves the facing 35 along X; every other type moves it 15.
                dpP0.X = 35
                dpP0.Y = 0
            Case Else
                dpP0.X = 15
                dpP0.Y = 0
        End Select
        SeparatePieces(sewWrapFacingFront, dpP0)
    End Sub

    '+---------------------------------------------------------------------+
    '| ROUTINE:  HandkerchiefSkirt                                         |
    '|                                                                     |
    '| PURPOSE:  Draws a Handkerchief Skirt                                |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    Friend Sub HandkerchiefSkirt()
        Dim Width As Double
        Dim Length As Double
        Dim Length2 As Double
        Dim FClosure As Integer
        Dim BClosure As Integer
        Dim UnusedCir As Double

        Dim CE As Point2d
        Dim SideHem As Point2d
        Dim SeamAllHem As Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetExtensions(FExtension, BExtension)

            Select Case giGarmentType
                Case 3, 16
                    FClosure = udtStyle.UClosure
                    BClosure = udtStyle.BClosure
                    ' A ULength outside 1 to 4, or an LStyle not listed in a case, leaves Width or
                    ' Length at 0.
                    Select Case udtStyle.ULength
                        Case 1
                            Length2 = (gdFStWaistLen + gdBStWaistLen) * 2
                            ' 6.28318530717958 is 2π, so dividing a circumference by it gives the
                            ' radius of a circle with that circumference; the ×2 doubles it.
                            ' Example: 26 / 6.2832 ≈ 4.14, so Width ≈ 8.28.
                            Width = Length2 / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    Length = udtSetting.FinLength
                            End Select

                        Case 2
                            ' WaistLine To Waistband
                            Width = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    Length = udtSetting.FinLength
                            End Select

                        Case 3
                            Width = (gdFWaistLength + gdBWaistLength) * 2 / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    Length = udtSetting.FinLength - udtSetting.HipDepth
                                Case Else
                                    Length = udtSetting.FinLength + udtSetting.RaiseWaist
                            End Select

                        Case 4
                            ' Hipline To Hipline
                            Select Case udtStyle.WaistFit
                                Case 2 ' Shaped Waistline
                                    ' Unlike the other cases there is no ×2 here, so Width is a
                                    ' single radius. Example: 40 / 6.2832 ≈ 6.37.
                                    Width = (gdFStWaistLen + gdBStWaistLen) * 2 / 6.28318530717958
                                Case Else
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                            End Select
                            Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    End Select


                Case 2, 4

                    FClosure = udtStyle.UClosure
                    Width = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958 * 2
                    Length = udtSetting.FinLength

                Case 8, 18

                    FClosure = udtStyle.LClosure

                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                            Length = udtSetting.FinLength - udtSetting.LYokeDepth
                        Case "Handkerchief"
                            Width = (udtSetting.LowWaist + udtSetting.WaistEase) / 6.28318530717958 * 2			 'Lowwaist taken of body not pattern
                            Length = udtSetting.FinLength
                    End Select

                Case 20

                    FClosure = udtStyle.UClosure
                    Select Case udtStyleText.UStyle
                        Case "Anarkali"
                            Length2 = (gdFStWaistLen + gdBStWaistLen) * 2
                            ' WaistLine To Waistband
                            Width = Length2 / 2 / 6.28318530717958 * 2
                        Case Else	  ' Yoked
                            Select Case udtStyle.LWaist
                                Case 3, 12, 15
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                                    ' This also overwrites the module-wide front and back waist
                                    ' lengths with a quarter of the eased hip. Example: hip 38 +
                                    ' ease 2 gives 10 each. The Case Else below uses the eased
                                    ' waist instead.
                                    gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                    gdBWaistLength = gdFWaistLength
                                Case Else
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                                    gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                    gdBWaistLength = gdFWaistLength
                            End Select
                    End Select
                    Length = udtSetting.FinLength

                ' These garment types assign nothing, so Width, Length, FClosure and BClosure stay
                ' 0 and every point below sits at the origin.
                Case 5

                Case 6

                Case 7

                Case 17

                Case 19

            End Select
            ' The piece is laid out as a square. Centre front runs along +X from Width to Width +
            ' Length, the side runs down -Y by the same amounts, and SeamAllHem is the corner
            ' where the two hem lines meet.
            CE.X = Width
            CE.Y = 0
            CfHem.X = Width + Length
            CfHem.Y = 0

            SideHem.X = 0
            SideHem.Y = -Width
            FSideHem.X = 0
            FSideHem.Y = -(Width + Length)
            SeamAllHem.X = Width + Length
            SeamAllHem.Y = -(Width + Length)

            ' BClosure is only read from the style for garment types 3 and 16, so the back
            ' extension can only appear for those.
            If BClosure = 3 Then

                DrawCB(SideHem, FSideHem)

                ' The extension is drawn as a parallel line BExtension to the left, closed at both
                ' ends, with the centre back line kept inside it.
                dpP0.X = SideHem.X - BExtension
                dpP0.Y = SideHem.Y
                dpP1.X = FSideHem.X - BExtension
                dpP1.Y = FSideHem.Y

                AddLineBP(dpP0, dpP1)
                dpP0.X = SideHem.X - BExtension
                dpP0.Y = SideHem.Y
                AddLineBP(SideHem, dpP0)
                dpP1.X = FSideHem.X - BExtension
                dpP1.Y = FSideHem.Y
                AddLineBP(FSideHem, dpP1)
            Else
                AddLineBP(SideHem, FSideHem)
            End If

            Select Case FClosure
                Case 1, 2, 7, 13
                    ' Yoke Closure
                    ' Full Yoke
                    ' Open Fly
                    ' Separate Yoke
                    DrawCF(CE, CfHem)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension
                    dpP1.X = CfHem.X
                    dpP1.Y = FExtension
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension
                    AddLineBP(dpP0, CE)
                    dpP0.X = Width + Length
                    dpP0.Y = FExtension
                    AddLineBP(dpP0, CfHem)

                ' The facing outline sits 1 unit beyond FExtension. A second centre front line at
                ' FExtension marks the true centre inside that wider outline.
                Case 8		 'Seperate Facing
                    DrawCF(CE, CfHem)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension + 1
                    dpP1.X = CfHem.X
                    dpP1.Y = FExtension + 1
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Width
                    dpP0.Y = FExtension + 1
                    AddLineBP(dpP0, CE)
                    dpP0.X = Width + Length
                    dpP0.Y = FExtension + 1
                    AddLineBP(dpP0, CfHem)
                    dpP0.X = Width
                    dpP0.Y = FExtension
                    dpP1.X = Width + Length
                    dpP1.Y = FExtension
                    DrawCF(dpP0, dpP1)

                Case Else
                    ' For LWaist 15 the first HipDepth of the front edge is stepped out by 1 unit.
                    ' The outline runs CE, up 1, across to the hip point, back down, then straight
                    ' on to CfHem.
                    Select Case udtStyle.LWaist
                        Case 15
                            ' Box Pleat Ruffle Skirt
                            ' Pleated Hipline
                            UnusedCir = udtSetting.HipDepth
                            Locate(CE, CfHem, UnusedCir, FSideHip)
                            dpP0.X = CE.X
                            dpP0.Y = CE.Y + 1
                            dpP1.X = FSideHip.X
                            dpP1.Y = FSideHip.Y + 1
                            DrawMarkings(CE, FSideHip)
                            AddLineBP(FSideHip, CfHem)
                            AddLineBP(CE, dpP0)
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP1, FSideHip)
                        Case Else
                            AddLineBP(CE, CfHem)
                    End Select
            End Select							' End of Closure Type

            ' The waist arc runs from SideHem (0, -Width) to CE (Width, 0), passing through P0,
            ' which is found from the origin at gd45Angle and distance Width.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -Width
            LinePt(dpP0, dpP1, Width, gd45Angle, P0)
            AddArcBP(dpP1, P0, CE)

            If udtStyleText.LStyle = "Yoked" Then
                LegLength = LENGTHOFARC(dpP1, P0, CE)
                LocatePtArc(dpP1, P0, CE, LegLength / 2, dpP0)
            End If

            ' The hem is two straight lines meeting at the square corner, not a curve following
            ' the waist arc.
            AddLineBP(FSideHem, SeamAllHem)

            AddLineBP(SeamAllHem, CfHem)

            ' The copy count is attached to the handle Last returns. This call sits directly after
            ' the final outline line and ahead of AddSeams.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 3)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' dpP0 is module-wide scratch, reassigned here for the text position. Anything left in
            ' it above is not used past this point.
            dpP0.X = Width
            dpP0.Y = -Width
            gsPieceName = "Handkerchief Skirt"
            DrawStyleText(dpP0, 108)

            If udtStyleText.LStyle = "Yoked" Then
                GetSeparatePiecesFrontOffset(dpP0)
                SeparatePieces(108, dpP0)
            End If

            Select Case giGarmentType
                Case 16
                    ' Example: with FinLength 30 the separate pieces are placed at (-30, -15).
                    dpP0.X = -udtSetting.FinLength
                    dpP0.Y = -udtSetting.FinLength / 2
                    SeparatePieces(108, dpP0)
                Case 20
                    If udtStyleText.UStyle = "Anarkali" Then
                        dpP0.X = -(Width * 5)
                        dpP0.Y = -4
                        SeparatePieces(108, dpP0)
                    End If
            End Select

        Catch ex As Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub

    Friend Sub CircleSkirt()
        ' Radius2 is an Integer, so every length assigned to it is rounded to a whole unit, half
        ' to even: 24.5 becomes 24.
        Dim Radius2 As Integer = 0
        Dim Radius As Double = 0
        Dim TotalBottomWidth As Double = 0
        Dim uClosure As Integer = 0
        Dim bClosure As Integer = 0

        gActiveCAD.SetLayer(-1, eGarmentPieces.Skirt_Front)
        gActiveCAD.SetColor(-1, colLFront)
        Call GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case 3, 16
                uClosure = udtStyle.UClosure
                bClosure = udtStyle.BClosure

                Select Case udtStyle.ULength
                    Case 1
                        'short
                        TotalBottomWidth = (gdFStWaistLen + gdBStWaistLen) * 2

                        ' The halving and doubling cancel, so this is TotalBottomWidth / 2π. Front
                        ' plus back waist lengths of 14.5 give a width of 29 and a radius of about
                        ' 4.62.
                        Radius = (TotalBottomWidth / 2) / 6.28318530717958 * 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))
                            Case "Circle"
                                Radius2 = (udtSetting.FinLength)
                        End Select

                    Case 2
                        'long
                        Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))
                            Case "Circle"
                                Radius2 = udtSetting.FinLength
                        End Select

                    Case 3
                        'Empire
                        Radius = (gdEmpireFWaistLength + gdEmpireBWaistLength) * 2 / 6.28318530717958
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Radius2 = CInt(udtSetting.FinLength - udtSetting.HipDepth)
                            Case Else
                                Radius2 = CInt(udtSetting.FinLength + udtSetting.RaiseWaist)
                        End Select

                    Case 4
                        'Point 4 - Asymmetric Hemline for 3/31/03
                        Select Case udtStyle.WaistFit
                            Case 2
                                'close fitting at waist
                                Radius = (gdFStWaistLen + gdBStWaistLen) * 2 / 6.28318530717958

                            Case Else
                                'fitting to hip
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        End Select

                        Radius2 = CInt(udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))

                End Select

            Case 8, 18
                ' Only the front closure is taken from LClosure. bClosure stays 0 for every type
                ' other than 3 and 16, so the back edge always gets the plain line.
                uClosure = udtStyle.LClosure

                Select Case udtStyleText.LStyle
                    Case "Circle"
                        Select Case udtStyle.LWaist
                            Case 3, 12
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                                ' Front and back waist lengths both become a quarter of the
                                ' circumference used for the radius.
                                gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                gdBWaistLength = gdFWaistLength
                            Case Else
                                Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                gdBWaistLength = gdFWaistLength
                        End Select
                        Radius2 = udtSetting.FinLength

                    Case "Yoked"
                        Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                        Radius2 = CInt(udtSetting.FinLength - udtSetting.LYokeDepth)
                End Select

            Case 20
                uClosure = udtStyle.UClosure

                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        'Asym Circle Skirt - need to use specific total width that is 'Asym'
                        TotalBottomWidth = (gdFStWaistLen + gdBStWaistLen) * 2

                        Radius = (TotalBottomWidth / 2) / 6.28318530717958 * 2

                    Case Else
                        Select Case udtStyle.LWaist
                            Case 3, 12, 15
                                Radius = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                gdBWaistLength = gdFWaistLength
                            Case Else
                                Radius = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958
                                gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                gdBWaistLength = gdFWaistLength
                        End Select
                End Select

                Radius2 = (udtSetting.FinLength)

            Case 17
            Case 19

        End Select

        'Draw Front Hemline
        dpP0.X = -Radius
        ' The waist arc is centred at (0, Radius2), and its low point is Radius below that centre.
        dpP0.Y = Radius2
        dpP1.X = 0
        dpP1.Y = Radius2 - Radius
        dpP2.X = Radius
        dpP2.Y = Radius2

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Back Closure (Style)
        Select Case bClosure
            Case 3 'It is a slit pant zipper
                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2
                Call DrawCB(dpP0, dpP1)

                dpP0.X = -Radius
                dpP0.Y = Radius2 + BExtension
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -Radius
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = -(Radius + Radius2)
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2 + BExtension
                Call AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = -Radius
                dpP0.Y = Radius2
                dpP1.X = -(Radius + Radius2)
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)
        End Select

        'Front Button Closure
        Select Case uClosure
            ' CF line plus an extension box FExtension high, spanning from the waist arc to the
            ' hem arc.
            Case 1, 2, 7, 13
                'CF
                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2
                Call DrawCF(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2 + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius
                dpP1.Y = Radius2 + FExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius2 + Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

            ' Dropped CF: CF is marked both on the seam line and FExtension above it. The box is
            ' FExtension + 1 high, one unit past the upper CF.
            Case 8
                'Point 5 - Dropped CF for 7/16/03

                'CF
                dpP0.X = Radius
                dpP0.Y = Radius2
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2
                Call DrawCF(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2 + FExtension + 1
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = Radius2 + Radius
                dpP0.Y = Radius2 + FExtension + 1
                dpP1.X = Radius2 + Radius
                dpP1.Y = Radius2
                Call AddLineBP(dpP0, dpP1)

                'CF1
                dpP0.X = Radius
                dpP0.Y = Radius2 + FExtension
                dpP1.X = Radius + Radius2
                dpP1.Y = Radius2 + FExtension
                Call DrawCF(dpP0, dpP1)

            Case Else
                Select Case udtStyle.LWaist
                    ' With LWaist 15 the closure point sits at Radius + HipDepth, which is
                    ' HipDepth out along the CF seam from the waist arc. Radius 6 and HipDepth 8
                    ' give 6 + (6 + 2) = 14. CF is marked from that point back to the waist, and
                    ' the extension box spans the same stretch at FExtension + 1 high.
                    Case 15
                        '1/2 Seat value, would never make the pattern like it is less than 1/2 the Hip value (length)
                        Dim dTempLength As Double = (udtSetting.HipDepth - Radius)

                        'CF
                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2
                        dpP1.X = Radius + Radius2
                        dpP1.Y = Radius2
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2
                        dpP1.X = Radius
                        dpP1.Y = Radius2
                        Call DrawCF(dpP0, dpP1)
                        Call FilledRectangleMarking(dpP0)


                        dpP0.X = Radius
                        dpP0.Y = Radius2 + FExtension + 1
                        dpP1.X = Radius + (Radius + dTempLength)
                        dpP1.Y = Radius2 + FExtension + 1
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius
                        dpP0.Y = Radius2
                        dpP1.X = Radius
                        dpP1.Y = Radius2 + FExtension + 1
                        Call AddLineBP(dpP0, dpP1)

                        dpP0.X = Radius + (Radius + dTempLength)
                        dpP0.Y = Radius2 + FExtension + 1
                        dpP1.X = Radius + (Radius + dTempLength)
                        dpP1.Y = Radius2
                        Call AddLineBP(dpP0, dpP1)

                    Case Else
                        'CF
                        dpP0.X = Radius
                        dpP0.Y = Radius2
                        dpP1.X = Radius + Radius2
                        dpP1.Y = Radius2
                        Call AddLineBP(dpP0, dpP1)

                End Select

        End Select

        'Back Hemline
        dpP0.X = -(Radius + Radius2)
        dpP0.Y = Radius2
        dpP1.X = 0
        ' -Radius equals Radius2 - (Radius + Radius2), so the hem arc is concentric with the waist
        ' arc and lies Radius2 further out.
        dpP1.Y = -Radius
        dpP2.X = Radius2 + Radius
        dpP2.Y = Radius2

        Call AddArcBP(dpP0, dpP1, dpP2)

        'Display Style text 
        dpP0.X = 5
        dpP0.Y = Radius2 - 10
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, eGarmentPieces.Skirt_Front)
        'mark the seam all lines and make this into a seam all piece if need be
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(eGarmentPieces.Skirt_Front, colLFront, True)
        End If

        Select Case giGarmentType
            Case 16
                'move the pattern to its resting place
                dpP0.X = -(Radius * 2)
                dpP0.Y = -(Radius2 * 2)
                Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)

            Case 20
                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        dpP0.X = -(Radius * 2)
                        dpP0.Y = -(Radius2 * 1.5)
                        Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)
                End Select
        End Select

        ' This check is separate from the garment-type move above, so both moves can apply to the
        ' same piece.
        Select Case udtStyleText.LStyle
            Case "Yoked"
                'move the pattern to its resting place
                Call GetSeparatePiecesFrontOffset(dpP0)
                Call SeparatePieces(eGarmentPieces.Skirt_Front, dpP0)
        End Select

    End Sub

    Friend Sub KnifePleatedSkirt()
        Dim dPleatSpacing As Double = 0
        Dim iKnifePleatCount As Integer
        Dim dPleatWidth As Double = 0
        Dim dPleatLeg As Double = 0
        Dim iPleat As Integer
        Dim dKPleatShift As Double = 0
        Dim FWaistMinusFHip As Double = 0
        Dim dSidePanel As Double = 0
        Dim dHemDropAtSeamAxis As Double = 0
        Dim T As Point2d
        Dim dFinLen As Double = 0

        gActiveCAD.SetLayer(-1, eGarmentPieces.Skirt_Front)
        gActiveCAD.SetColor(-1, colLFront)

        Select Case giGarmentType
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 3
                        ' Empire uses half the sum of both empire waist lengths instead of a quarter
                        ' circumference, and lengthens the piece by RaiseWaist.
                        FWaist = (gdEmpireFWaistLength + gdEmpireBWaistLength) / 2
                        dFinLen = udtSetting.SkirtFinLength + udtSetting.RaiseWaist
                    Case Else
                        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                        dFinLen = udtSetting.FinLength
                End Select
            Case Else
                FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                dFinLen = udtSetting.FinLength

        End Select

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        ' Despite the name this is the hip quarter minus the waist quarter, the amount the pleat
        ' legs must take in at the waist. It is negative if the waist quarter is the larger.
        FWaistMinusFHip = FHip - FWaist
        'rounds the number of pleats per quarter
        iKnifePleatCount = CInt((udtStyle.NumPleats / 4) - 1)
        dPleatWidth = udtSetting.PleatWidth
        dPleatSpacing = FHip / iKnifePleatCount
        ' Fold lines run straight up from the hem to 4.5 units below the waistline, then slant to
        ' the waist.
        dPleatLeg = 4.5

        ' Each slanted pleat leg takes this much in at the waist. There are 2 * (count + 1) legs,
        ' two per inner pleat plus one at each edge, so together they remove exactly FHip -
        ' FWaist. Example: hip quarter 10, waist quarter 7.25 and count 3 give 2.75 / 8 = 0.34375
        ' per leg.
        dHemDropAtSeamAxis = FWaistMinusFHip / ((iKnifePleatCount + 1) * 2)
        ' Each pleat group adds one PleatWidth of fabric beyond the hip quarter. Example: hip
        ' quarter 10, count 3 and pleat width 2 give a panel 10 + 4 * 2 = 18 wide.
        dSidePanel = FHip + ((iKnifePleatCount + 1) * dPleatWidth)

        ' Front and back waist lengths both get this same quarter.
        gdFWaistLength = FWaist
        gdBWaistLength = FWaist

        'Draw Left Side Seam and set xdata
        dpP0.X = 0
        dpP0.Y = dFinLen
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' Must come straight after AddLineBP so that Last returns the side seam line just added
        ' and the XData goes onto that line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetNumCopiesXData(glEHandle0, 3)

        FSideHip.X = 0
        FSideHip.Y = dFinLen - udtSetting.HipDepth
        Call RectangleMarking(FSideHip)

        'Draw Waistline
        dpP0.X = 0
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel
        dpP1.Y = dFinLen
        Call AddLineBP(dpP0, dpP1)

        'Draw Side Seam
        dpP0.X = dSidePanel
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        'Draw hemline
        dpP0.X = dSidePanel
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        'Draw waistline pleat setup
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = dFinLen - dPleatLeg
        Call DrawDartLeg(dpP0, dpP1)

        'draws circle marking where dart comes to depth
        Call CircleMarking(dpP1)

        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = dFinLen - dPleatLeg
        dpP1.X = (udtSetting.PleatWidth / 2) + dHemDropAtSeamAxis
        dpP1.Y = dFinLen
        Call DrawDartLeg(dpP0, dpP1)

        'draws the right hand side knife pleat
        dpP0.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP0.Y = dFinLen - dPleatLeg
        dpP1.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dSidePanel - (udtSetting.PleatWidth / 2) - dHemDropAtSeamAxis
        dpP0.Y = dFinLen
        dpP1.X = dSidePanel - (udtSetting.PleatWidth / 2)
        dpP1.Y = dFinLen - dPleatLeg
        Call DrawDartLeg(dpP0, dpP1)
        Call CircleMarking(dpP1)

        ' Inner pleat centres are spaced evenly at dSidePanel / (count + 1). For an 18 wide panel
        ' with count 3 the centres fall at 4.5, 9 and 13.5.
        T.X = dSidePanel / (iKnifePleatCount + 1)
        T.Y = dFinLen

        'puts in the marks that say were to fold each next pleat in the knife group
        For iPleat = 1 To iKnifePleatCount
            'draws the center of the pleat first
            dpP0.X = T.X + dKPleatShift
            dpP0.Y = dFinLen
            dpP1.X = T.X + dKPleatShift
            dpP1.Y = 0
            Call DrawPleatCenter(dpP0, dpP1)

            '----------------------------------------------------------------------
            'LEFT HAND SIDE (INSIDE PLEAT)
            '----------------------------------------------------------------------
            'The left hand side of the pleat fold mark
            dpP0.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)
            Call CircleMarking(dpP0)

            'The right hand side of the mark
            dpP0.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X - (udtSetting.PleatWidth / 2) + dKPleatShift - dHemDropAtSeamAxis
            dpP1.Y = dFinLen
            Call DrawDartLeg(dpP0, dpP1)

            '----------------------------------------------------------------------
            'RIGHT HAND SIDE (OUTSIDE PLEAT)
            '----------------------------------------------------------------------
            'The left hand side of the mark
            dpP0.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)
            Call CircleMarking(dpP0)

            'renders the right hand side of the mark
            dpP0.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift
            dpP0.Y = dFinLen - dPleatLeg
            dpP1.X = T.X + (udtSetting.PleatWidth / 2) + dKPleatShift + dHemDropAtSeamAxis
            dpP1.Y = dFinLen
            Call DrawDartLeg(dpP0, dpP1)

            'sets the indent distance for each mark by the knife pleats
            dKPleatShift = dKPleatShift + dSidePanel / (iKnifePleatCount + 1)
        Next iPleat

        'draws the seam allowance lines around the piece
        If udtSetting.SeamAll > 0 Then
            ' The allowance box sits SeamAll outside the sides and the waist, but HemWidth below
            ' the hem at Y = 0.
            dpP0.X = udtSetting.SeamAll * -1
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = udtSetting.SeamAll * -1
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = udtSetting.SeamAll * -1
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = dSidePanel + udtSetting.SeamAll
            dpP1.Y = dFinLen + udtSetting.SeamAll
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSidePanel + udtSetting.SeamAll
            dpP0.Y = dFinLen + udtSetting.SeamAll
            dpP1.X = dSidePanel + udtSetting.SeamAll
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSidePanel + udtSetting.SeamAll
            dpP0.Y = udtSetting.HemWidth * -1
            dpP1.X = udtSetting.SeamAll * -1
            dpP1.Y = udtSetting.HemWidth * -1
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        'Display Style text
        dpP0.X = CDbl(dSidePanel / 2)
        dpP0.Y = dFinLen - 2.0#
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, eGarmentPieces.Skirt_Front)

    End Sub

    Friend Sub NoDartKnifePleatedSkirt()
        Dim dPleatWidth As Double
        Dim iNumPleats As Integer
        Dim dPleatSpace As Double
        Dim j As Integer
        Dim dX As Double
        Dim dSkirtWidth As Double
        Dim a2dPleatPt As Point2d
        Dim dLength As Double
        Dim dWaist As Double
        ' Every line of this piece goes on the front layer, because one piece serves both front
        ' and back.
        gActiveCAD.SetLayer(-1, LNFrontLayer)
        ' Center Front and CenterBack
        gActiveCAD.SetColor(-1, colLFront)
        ' Garment types with no branch here leave these values at their initial 0.
        Select Case giGarmentType
            Case GarmentType.onePieceKnifeFrontBackSkirt, GarmentType.onePieceKnifePleatedSkirt
                Select Case udtStyleText.UStyle
                    Case "Peplum"
                        ' Halved because one piece labelled "Cut 2" covers half the round. Peplum
                        ' is sized from the waist, and every other one-piece style from the hip.
                        dWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 2
                        dLength = udtSetting.FinLength + udtSetting.RaiseWaist
                    Case Else
                        dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                        dLength = udtSetting.FinLength
                End Select
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                dLength = udtSetting.SkirtFinLength - udtSetting.HipDepth
                            Case Else
                                dWaist = gdEmpireFWaistLength
                                dLength = udtSetting.FinLength + udtSetting.RaiseWaist
                        End Select
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                dWaist = gdFStWaistLen + gdBStWaistLen
                            Case Else
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                        End Select
                        ' E.g. SkirtFinLength 24, HipDepth 8 and RaiseWaist 1 give 24 - (8 - 1) = 17.
                        dLength = udtSetting.SkirtFinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                dLength = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                dLength = udtSetting.FinLength
                        End Select
                End Select
            Case 8
                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                dLength = udtSetting.SkirtFinLength - udtSetting.LYokeDepth
            Case GarmentType.RaisedWaistDress
            Case GarmentType.DroppedWaistDress
            Case GarmentType.EmpireDress
        End Select
        ' Two pleats are subtracted from the half count because the two half pleats at the piece
        ' edges stand in for them. Under Option Strict Off the Double result is rounded to Integer
        ' with banker's rounding, e.g. 12 gives 5 and 7 gives 2.5, which becomes 2.
        iNumPleats = udtStyle.NumPleats / 2 - 1
        dPleatWidth = udtSetting.PleatWidth
        dPleatSpace = dWaist / iNumPleats
        ' The full pleats plus the two half pleats at the edges add iNumPleats + 1 pleat widths,
        ' e.g. 20 + (5 + 1) * 2 = 32.
        dSkirtWidth = dWaist + ((iNumPleats + 1) * dPleatWidth)
        ' In this piece y = 0 is the hem and y = dLength is the waist, running from x = 0 to
        ' dSkirtWidth.
        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dSkirtWidth
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dSkirtWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = dLength
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dSkirtWidth - udtSetting.PleatWidth / 2
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth - udtSetting.PleatWidth / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        'pleats from center front
        a2dPleatPt.X = dSkirtWidth / (iNumPleats + 1)
        a2dPleatPt.Y = dLength
        For j = 1 To iNumPleats

            ' dX starts at 0 because VB initialises locals, so the first pleat sits exactly one
            ' gap in.
            dpP0.X = a2dPleatPt.X + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X + dX
            dpP1.Y = 0
            Call DrawPleatCenter(dpP0, dpP1)

            dpP0.X = a2dPleatPt.X - udtSetting.PleatWidth / 2 + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X - udtSetting.PleatWidth / 2 + dX
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = a2dPleatPt.X + udtSetting.PleatWidth / 2 + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X + udtSetting.PleatWidth / 2 + dX
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dX = dX + (dSkirtWidth / (iNumPleats + 1))
        Next j

        ' The cutting line sits SeamAll outside the sides and the waist, and HemWidth below the
        ' hem. With SeamAll at 0, no cutting line is drawn.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = dSkirtWidth + udtSetting.SeamAll
            dpP1.Y = dLength + udtSetting.SeamAll
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSkirtWidth + udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = dSkirtWidth + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSkirtWidth + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

        End If

        ' The piece name sits 10 in from the left edge and 2 below the waist. The cut count is
        ' placed 3 lower.
        dpP0.X = 10
        dpP0.Y = dLength - 2
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, LNFrontLayer)
        dpP0.Y = dpP0.Y - 3
        gsPieceName = "Cut 2"
        DrawTextToAngle(dpP0, 0)

        ' Moves the finished piece away from the origin so later pieces do not overlap it. The
        ' offsets differ by garment type.
        Select Case giGarmentType
            Case GarmentType.LongDress
                dpP0.X = 0 - dSkirtWidth
                dpP0.Y = -(udtSetting.FinLength + 5)
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case 3, 16
                Select Case udtStyle.LStyle
                    Case 6
                        dpP0.X = 0 - (dSkirtWidth + 2)
                        dpP0.Y = -udtSetting.FinLength
                        Call SeparatePieces(LNFrontLayer, dpP0)
                    Case Else
                        dpP0.X = 0 - (dSkirtWidth + 2)
                        dpP0.Y = 0
                        Call SeparatePieces(LNFrontLayer, dpP0)
                End Select
            Case 8
                dpP0.X = 0 - (dSkirtWidth + 2)
                dpP0.Y = 0
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case GarmentType.onePieceKnifePleatedSkirt, GarmentType.onePieceKnifeFrontBackSkirt
                dpP0.X = 0 - dSkirtWidth
                dpP0.Y = 0 - (dLength + 5)
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case GarmentType.RaisedWaistDress
            Case GarmentType.DroppedWaistDress
            Case GarmentType.EmpireDress
        End Select

    End Sub

    Friend Sub ScarfHemSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' This runs before the waist Select Case, which may move FSideWaist.X. The side break
            ' therefore uses the waist point from GetSkirtDimensions.
            FMidHip.X = -(FWaist * 2)
            FMidHip.Y = udtSetting.FinLength * 0.33

            ' The output is FMidHip itself, so the guide point set above is replaced. For example,
            ' FinLength 24 and FlareDepth 6 give a distance of 18 from the side waist.
            Call Locate(FSideWaist, FMidHip, udtSetting.FinLength - udtSetting.FlareDepth, FMidHip)
            FSideHem.X = FMidHip.X

            Select Case udtStyle.LWaist
                Case 8 ' ELASTIC WAIST
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case 3 ' Fold over casing
                    Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 7 ' NO WAISTLINE DARTS
                    ' With no waist darts, the dart amount stays in the waist width.
                    FSideWaist.X = -(FWaist + FDart)
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case Else ' WAISTLINE DARTS NEEDED
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else
                        ' Any dart count other than 1 to 3 gives a plain waist line FWaist wide.
                        FSideWaist.X = -FWaist
                        Call AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            ' FlareDepth 0 gives a straight side to the hem and a straight hem. A positive value
            ' breaks the side at FMidHip, marks it and shapes the hem.
            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(FSideWaist, FSideHem)
            Else
                Call AddLineBP(FSideWaist, FMidHip)
            End If

            If udtSetting.FlareDepth > 0 Then
                Call AddLineBP(FMidHip, FSideHem)
                Call RectangleMarking(FMidHip)
            End If

            If udtSetting.FlareDepth > 0 Then
                Call SkirtFrontHemShapes(CfHem, FSideHem)
            Else
                Call AddLineBP(CfHem, FSideHem)
            End If

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            Select Case giGarmentType
                Case 3, 16
                    ' YOKE BOTTOM
                    If udtStyle.UClosure = 3 And udtStyle.HemlineTreatment = 0 Then
                        If udtStyle.FKickPleat Then
                            Call DrawFrontKickPleat(0)
                        End If
                    End If
                Case Else
                    If udtStyle.LClosure = 3 And udtStyle.HemlineTreatment = 0 Then ' 3 = wraps
                        If udtStyle.FKickPleat Then
                            Call DrawFrontKickPleat(0)
                        End If
                    End If
            End Select

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Friend Sub ScarfHemSkirtBack()
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        Select Case udtStyle.LWaist
            Case 8 ' ELASTIC WAIST
                Call DrawElasticBackSkirtDarts(BSideWaist)
            Case 3 ' Fold over casing
                Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 4 ' NO WAISTLINE DART
                BSideWaist.X = -(gdBodyWidth - (BWaist + BDart))
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else
                If udtStyle.NumBWaistDarts = 1 Then
                    Call DrawOneBackSkirtDart()
                ElseIf udtStyle.NumBWaistDarts = 2 Then
                    Call DrawTwoBackSkirtDarts()
                ElseIf udtStyle.NumBWaistDarts = 3 Then
                    Call DrawThreeBackSkirtDarts()
                Else
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                    Call AddLineBP(CbWaistPt, BSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End If
        End Select

        ' Unlike the front, this is placed after the dart routines, so the Locate below uses any
        ' BSideWaist those routines set.
        BMidHip.X = -(gdBodyWidth - (BWaist * 2))
        BMidHip.Y = udtSetting.FinLength * 0.33

        Call Locate(BSideWaist, BMidHip, udtSetting.FinLength - udtSetting.FlareDepth, BMidHip)
        BSideHem.X = BMidHip.X

        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(BSideWaist, BSideHem)
        Else
            Call AddLineBP(BSideWaist, BMidHip)
        End If

        If udtSetting.FlareDepth > 0 Then
            Call AddLineBP(BMidHip, BSideHem)
            Call RectangleMarking(BMidHip)
        End If

        If udtSetting.FlareDepth > 0 Then
            Call SkirtBackHemShapes(CbHem, BSideHem)
        Else
            Call AddLineBP(CbHem, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
        End If

        Select Case giGarmentType
            Case 3, 16
                ' YOKE BOTTOM/CLOSURE TUCK
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 Then ' if a zipper is used
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' SEPARATE PIECES BY A GIVEN DISTANCE
        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(112, dpP0)

    End Sub

    Friend Sub PanelSkirtFront()
        Dim LCfDart As Double
        Dim HipPt As New Point2d
        Dim HemPt As New Point2d

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            LCfDart = udtSetting.FinLength + 3

            'calculate skirt dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'the side hip and front hip are assumed to be the same. if not add the logic
            FHip = Math.Abs(FSideHip.X)

            ' For garment types 3 and 16, a WaistFit of 2 or a missing front or back torso dart
            ' averages the stated waist lengths. FHip is set equal to that average, so the panel
            ' has no hip flare. For example, 30 and 34 give 32.
            If giGarmentType = 3 Or giGarmentType = 16 Then 'panel skirt or bustle skirt
                If udtStyle.WaistFit = 2 Then
                    'side front is the average of the stated front and back
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FHip = FWaist
                End If

                If udtStyle.NumFTorsoDarts = 0 Or udtStyle.NumBTorsoDarts = 0 Then
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FHip = FWaist
                End If
            End If

            'style with no shaping
            Select Case udtStyle.LWaist
                ' For these smooth waist styles FWaist ends up equal to FHip, so the waist and hip
                ' widths match.
                Case ShapeConstruction.Smooth, ShapeConstruction.ShearHips, ShapeConstruction.SmoothHipCrv
                    FWaist = (gdFStWaistLen + gdBStWaistLen) / 2
                    FWaist = FHip
            End Select

            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            'adjust the points so the upper front are easier to assign markings to them
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth
            ' With CfWaistPt.X at 0, FWaist 8 and FHip 10, FSideWaist.X is -4, FSideHip.X is -5
            ' and HipPt.X is 1. The hip flare is split evenly, half outside the side and half on
            ' the dart side.
            FSideWaist.X = CfWaistPt.X - FWaist / 2
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X - (FHip - FWaist) / 2
            HipPt.X = (FHip - FWaist) / 2
            ' HipPt.Y has to take FSideHip.Y before the next line moves FSideHip down to the
            ' HipDepth level. Swapping these two lines would change HipPt.
            HipPt.Y = FSideHip.Y
            FSideHip.Y = DartPt1.Y
            ' Both hem points flare 2 further out than their hip points, so the panel widens
            ' toward the hem.
            FSideHem.X = FSideHip.X - 2
            HemPt.X = HipPt.X + 2
            HemPt.Y = FSideHem.Y

            'center front and waist and hip line
            Call AddLineBP(CfWaistPt, FSideWaist)
            ' The handle is read right after the waist line is added, so the copy-count data is
            ' attached to that line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 7)

            Call AddLineBP(FSideWaist, FSideHip)

            Call AddLineBP(HipPt, CfWaistPt)

            'panel side line
            Call AddLineBP(FSideHip, FSideHem)

            'addd the dart
            Call AddLineBP(HipPt, HemPt)

            Call FilledRectangleMarking(FSideHip)

            Call FilledRectangleMarking(HipPt)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2
            dpP1.Y = FSideHem.Y
            Call DrawGrainline(dpP0, dpP1)

            ' The hem comes to a point 3 below the hem line, halfway to the side waist.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FSideHem.Y - 3
            Call AddLineBP(FSideHem, dpP0)
            Call AddLineBP(HemPt, dpP0)

            Call FilledCircleMarking(FSideHem)
            Call FilledCircleMarking(HemPt)

            If udtSetting.SeamAll > 0.0# Then Call AddSeams(SeamCode.FRONT, colLFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Panel"
            Call DrawStyleText(dpP0, PieceNameText.SFRONT)

            'draw the rotated 8-panel skirt facing at the angle of the dart
            Call EightPanelFacing(FSideHip, FSideHem, HipPt, HemPt)

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try

    End Sub

    Friend Sub DressStraightDartedSkirtFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            '
            ' Calculate skirt pattern
            '
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            '
            ' Draw Front parts
            '
            Select Case udtStyle.HemShape
                Case 8
                    ' A fish tail hem replaces the calculated hemline, so CfHem and FSideHem come
                    ' from it instead.
                    GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select
            ' The CF seams are drawn before the darts and side seam, using the hem point just
            ' chosen.
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            If udtStyle.NumFWaistDarts > 0 Then DressFrontWaistDarts()

            AddLineBP(CfWaistPt, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            '
            ' Cut-on train - train is not stitched on
            '
            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Select Case udtStyle.HemShape
                        Case 6
                            ' For this hem shape the CF hem point is moved to X = -3 before the
                            ' straight hem line is drawn. A cut-on train skips this.
                            CfHem.X = -3
                            AddLineBP(CfHem, FSideHem)
                        Case Else
                            SkirtFrontHemShapes(CfHem, FSideHem)
                    End Select
            End Select
            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            If udtSetting.SeamAll > 0 Then AddSeams(sewLeftFront, colLFront, True) 'Add seam allowances
            ' The kick pleat is drawn after the seam allowances have been added.
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
            'write style name
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, sewLeftFront)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block here, so any exception goes to the caller instead of to GeneralError.
    ''' </summary>
    Friend Sub DressStraightDartedSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
            FDart, BDart)
        Select Case udtStyle.HemShape
            Case 8
                GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        If udtStyle.NumBWaistDarts > 0 Then DressBackWaistDarts()
        AddLineBP(CbWaistPt, BSideWaist)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If
        FilledRectangleMarking(BSideHip)
        '
        ' Cut-on train - train is not stitched on
        '
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Select Case udtStyle.HemShape
                    Case 6
                        AddLineBP(CbHem, BSideHem)
                    Case Else
                        SkirtBackHemShapes(CbHem, BSideHem)
                End Select
        End Select
        If udtSetting.SeamAll > 0 Then AddSeams(sewLeftBack, colLBack, True) 'Add seam allowances
        Select Case giGarmentType
            Case 3, 16
                ' Garment types 3 and 16 test BClosure. All other types test LClosure. Both also
                ' need HemlineTreatment 0 and BKickPleat set.
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then DrawBackKickPleat(0)
        End Select
        'write style name
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, sewLeftBack)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(sewLeftBack, dpP0)
    End Sub

	Friend Sub StraightPleatedSkirtFront()
		
		Dim SideHipStart As modStructures.Point2d
		Dim PleatDartPt1 As modStructures.Point2d
		Dim PleatDartPt2 As modStructures.Point2d
		Dim PleatDartPt3 As modStructures.Point2d
		Dim HipCurvePt As modStructures.Point2d
		Dim dHipArc, dSideHemLgth As Double
		
		Try
			
			Call GetLayer(iLayerNum, colLayerColor, 1)
			
			Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
			
			'CALCULATE HEMLINE PANEL
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			'CENTER FRONT SEAM
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			If giGarmentType = 8 Then
				FCwd = udtSetting.FDartPosition
			End If
			
			'SKIRT FRONT PANEL
			
			SideHipStart.X = FSideHip.X
			' This is the hip point before rotation. The side seam is later drawn back to this X
			' at the hem, so the pleats do not widen the hem.
			SideHipStart.Y = FSideHip.Y
			
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y + 0.25
			' The curve length from waist to hip is saved before rotation, so LocatePtArc can put
			' the side waist back at the same distance along the new curve.
			dHipArc = LENGTHOFARC(FSideWaist, dpP0, FSideHip)
			'CALCULATE LENGTH OF THE OUTSEAM HORZIONTAL DRIP
			
			FSideHem.X = FSideHip.X
			FSideHem.Y = 0
			' The hip-to-hem length is saved before rotation, so the rotated hip point can be
			' pulled back onto that length from the hem.
			dSideHemLgth = LINELENGTH(FSideHip, FSideHem)
			
			'INSIDE PANEL
			'INSERT THE MAIN PLEAT
			DartPoint.X = DartPt1.X
			DartPoint.Y = 0
			' dAngle is the turn about DartPoint, the hem point straight below DartPt1, taken from
			' udtSetting.PleatWidth. Every rotation below keeps a point's distance from its pivot,
			' because LegLength is measured first.
			dAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.PleatWidth)
			
			LegLength = LINELENGTH(DartPoint, LDart1)
			' LDart1 is both input and output, so its unrotated position is lost from here on.
			Call LinePt(DartPoint, LDart1, LegLength, dAngle, LDart1)
			LegLength = LINELENGTH(DartPoint, DartPt1)
			Call LinePt(DartPoint, DartPt1, LegLength, dAngle, PleatDartPt1)
			
			'ROTATE THE OUTSEAM PORTION INTO THE PLEAT
			If udtStyle.NumFWaistDarts = 2 Then
				DartPoint.X = DartPt2.X
				DartPoint.Y = 0
				LegLength = LINELENGTH(DartPoint, RDart2)
				Call LinePt(DartPoint, RDart2, LegLength, dAngle, RDart2)
				LegLength = LINELENGTH(DartPoint, DartPt2)
				Call LinePt(DartPoint, DartPt2, LegLength, dAngle, PleatDartPt2)
				LegLength = LINELENGTH(DartPoint, LDart2)
				' LDart2 and the third tip turn by twice dAngle, one share for each pleat. For
				' example, dAngle = 0.05 rad gives 0.10 rad.
				Call LinePt(DartPoint, LDart2, LegLength, dAngle * 2, LDart2)
				LegLength = LINELENGTH(DartPoint, DartPt2)
				Call LinePt(DartPoint, DartPt2, LegLength, dAngle * 2, PleatDartPt3)
			End If
			
			'ROTATE THE OUTER WAISTLINE
			
			LegLength = LINELENGTH(DartPoint, FSideWaist)
			' DartPoint is still the pivot of the last pleat set above. The side waist and hip
			' turn by dAngle per dart, so with zero darts they do not move.
			Call LinePt(DartPoint, FSideWaist, LegLength, dAngle * udtStyle.NumFWaistDarts, FSideWaist)
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y + 0.25
			LegLength = LINELENGTH(DartPoint, dpP0)
			Call LinePt(DartPoint, dpP0, LegLength, dAngle * udtStyle.NumFWaistDarts, HipCurvePt)
			LegLength = LINELENGTH(DartPoint, FSideHip)
			Call LinePt(DartPoint, FSideHip, LegLength, dAngle * udtStyle.NumFWaistDarts, FSideHip)
			
			'AdjUST THE LENGTH OF THE OUTSEAM WAISTLINE SO ITS THE SAME AS PRE ROTATION.
			Call Locate(FSideHem, FSideHip, dSideHemLgth, FSideHip)
			
			'LOCATE SIDE WAIST POINT IN PLACE.
			HipCurvePt.X = FSideHip.X - 0.03
			HipCurvePt.Y = FSideHip.Y + 0.25
			' This moves FSideWaist so that its arc length from FSideHip through HipCurvePt again
			' equals dHipArc.
			Call LocatePtArc(FSideHip, HipCurvePt, FSideWaist, dHipArc, FSideWaist)
			
			'DRAW SKIRT FRONT CENTER WAISTLINE
			Call AddLineBP(CfWaistPt, RDart1) 'waistline front
			' The waist length adds only the straight segments between pleat openings, so the
			' pleat intake is never counted.
			gdFWaistLength = LINELENGTH(CfWaistPt, RDart1)
			
			FCwd = LINELENGTH(CfWaistPt, RDart1)
			
			' DRAW DART
			Call DrawDartLeg(RDart1, DartPt1) 'cf
			Call DrawDartLeg(LDart1, PleatDartPt1) 'close panel seam
			'LOCATE, DRAW & MARK DARTS
			P0 = LocateMid1(RDart1, LDart1)
			' The fold mark starts 0.125 above the middle of the pleat's waist opening and runs to
			' the middle of the two tips.
			P0.Y = P0.Y + 0.125
			Call AddLineBP(RDart1, P0)
			Call AddLineBP(LDart1, P0)
			Call LocateMid(DartPt1, PleatDartPt1, P1)
			Call DrawDartLeg(P0, P1)
			
			If udtStyle.NumFWaistDarts = 2 Then
				Call DrawDartLeg(RDart2, PleatDartPt2) '2nd center front
				Call DrawDartLeg(LDart2, PleatDartPt3) '2nd side front
				Call LocateMid(RDart2, LDart2, P0)
				P0.Y = P0.Y + 0.125
				Call AddLineBP(RDart2, P0)
				Call AddLineBP(LDart2, P0)
				Call LocateMid(PleatDartPt2, PleatDartPt3, P1)
				Call DrawDartLeg(P0, P1)
				Call AddLineBP(LDart1, RDart2)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart1, RDart2)
			End If
			
			If udtStyle.NumFWaistDarts = 2 Then
				Call AddLineBP(LDart2, FSideWaist)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart2, FSideWaist)
			Else
				Call AddLineBP(LDart1, FSideWaist)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart1, FSideWaist)
			End If
			
			Call AddArcBP(FSideWaist, HipCurvePt, FSideHip)
			
			Call FilledRectangleMarking(FSideHip)
			
			' The side seam goes straight down from the rotated hip to the original hip X on the
			' hem.
			FSideHem.X = SideHipStart.X
			FSideHem.Y = 0
			Call AddLineBP(FSideHip, FSideHem)
			
			Select Case udtStyle.TrainStyle
				Case 1
					Call CutOnTrainStraightFront(CfHem, FSideHem)
				Case Else
					Call SkirtFrontHemShapes(CfHem, FSideHem)
			End Select
			
			'ADD FRONT WAIST DART IF SEATED
			If udtMeas.SeatedFigure Then
				Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
			End If
			
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True) 'center front seam
			End If
			
			If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			Call DrawStyleText(dpP0, 108)
			
		Catch ex As Exception
			Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProc, ex)
		End Try
		
	End Sub

	Friend Sub StraightGatheredSkirtFront()
		
		Dim dFullnessAtWaist, dButtonAllow As Double
		
		Try
			
			If udtSetting.ButtonWidth < 0.75 Then dButtonAllow = 0.25
			If udtSetting.ButtonWidth >= 0.75 Then dButtonAllow = 0.5
			Call GetLayer(iLayerNum, colLayerColor, 1)
			
			' This is a quarter of the eased waist times the gather ratio. For example, ratio 2,
			' waist 28 and ease 1 give 2 * 29 / 4 = 14.5.
			dFullnessAtWaist = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			
			CfWaistPt.X = 0
			If udtStyle.ULength = 3 Then
				' Upper length 3 raises the waist by udtSetting.RaiseWaist above the finished
				' length.
				CfWaistPt.Y = udtSetting.SkirtFinLength + udtSetting.RaiseWaist
			Else
				CfWaistPt.Y = udtSetting.SkirtFinLength
			End If
			
			FSideWaist.X = -dFullnessAtWaist
			FSideWaist.Y = CfWaistPt.Y
			FSideHip.X = FSideWaist.X
			' Hip depth is measured from FinLength before the centre front waist is raised or
			' lowered, so that change never moves the hip.
			FSideHip.Y = udtSetting.SkirtFinLength - udtSetting.HipDepth
			
			Select Case udtStyle.FWaistStyle
				Case 2
					' Only the centre front waist moves, up for style 2 and down for style 3. The
					' side waist keeps its height.
					CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
				Case 3
					CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
			End Select
			
			'Calculate hemline panel
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			' Front and back waist lengths both record the ungathered quarter waist, not the
			' gathered width.
			gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			Select Case udtStyle.LWaist
				Case 2, 3, 5, 12
					
					If giGarmentType = 3 Or giGarmentType = 16 Then
						Call AddLineBP(CfWaistPt, FSideWaist) ' waistline front
					Else
						Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
						
					End If
				Case Else
					Call AddLineBP(CfWaistPt, FSideWaist) ' waistline front
					
			End Select
			
			'SIDE FRONT
			
			FSideHem.X = -dFullnessAtWaist
			' With closure 21 or waist style 15, the waist-to-hip part of the side is drawn as
			' markings for the opening, and the seam runs solid only from hip to hem.
			If udtStyle.LClosure = 21 Or udtStyle.LWaist = 15 Then
				Call DrawMarkings(FSideWaist, FSideHip)
				Call AddLineBP(FSideHip, FSideHem)
				Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			Else
				Call AddLineBP(FSideWaist, FSideHem)
			End If
			
			'ADD HEMLINE SHAPES
			Select Case udtStyle.TrainStyle
				Case 1
					Call CutOnTrainStraightFront(CfHem, FSideHem)
				Case Else
					Call SkirtFrontHemShapes(CfHem, FSideHem)
			End Select
			
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True) 'center front seam
			End If
			
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			Call DrawStyleText(dpP0, 108)
			
		Catch ex As Exception
			Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProc, ex)
		End Try
		
	End Sub

    ''' <summary>
    ''' Draws the back from CB at -gdBodyWidth to a side seam placed a quarter of the gathered waist
    ''' away. An exception is reported under this method's name and drawing stops, so lines already
    ''' added stay on the drawing.
    ''' </summary>
    Friend Sub StraightGatheredSkirtBack()
        Dim dFullWaist As Double = 0

        Try

            'if the waist is being gathered, then even though no dart is being cut, the waist at 
            'the side seam still needs to be made smaller to incorporate this extra fullness

            Call GetLayer(iLayerNum, colLayerColor, eLayerTypes.Back)

            ' Example: waist 28 plus ease 1 with gathers of 2 gives 58 / 4 = 14.5 from CB to the
            ' side seam.
            dFullWaist = (udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase)) / 4

            CbWaistPt.X = -gdBodyWidth
            If udtStyle.ULength = 3 Then
                CbWaistPt.Y = udtSetting.SkirtFinLength + udtSetting.RaiseWaist
            Else
                CbWaistPt.Y = udtSetting.SkirtFinLength
            End If

            BSideWaist.X = -(gdBodyWidth - dFullWaist)
            ' Copied before the CB waist style below is applied, so dropping or raising the CB
            ' waist leaves the side waist where it is.
            BSideWaist.Y = CbWaistPt.Y

            BSideHip.X = BSideWaist.X
            ' Measured from FinLength rather than from the waist point, so the Empire raise does
            ' not move the hip.
            BSideHip.Y = udtSetting.SkirtFinLength - udtSetting.HipDepth

            Select Case udtStyle.BWaistStyle
                Case 2
                    CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth 'Dropped CB Waist

                Case 3
                    CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth 'Raised CB Waist
            End Select

            CbHem.X = CbWaistPt.X
            CbHem.Y = 0

            Select Case udtStyle.HemShape
                Case 7
                    CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth 'Raise the CB hemline
            End Select

            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

            ' Only X is forced here. The side hem lies straight below the side waist, so the side
            ' seam is vertical whatever X the hemline call leaves.
            BSideHem.X = BSideWaist.X

            'draw the waistline, dart, and closure
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    'if it is a lowered hip then the darts bottoms if of the 1/2 new waistline
                    'draw waistband or casing depending upon if in abalone or not
                    If giGarmentType = 3 Or giGarmentType = 16 Then
                        Call AddLineBP(CbWaistPt, BSideWaist)
                    Else
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    End If

                Case Else
                    Call AddLineBP(CbWaistPt, BSideWaist)
            End Select

            ' With this closure the side seam is split at the hip so that the placket runs from
            ' waist to hip.
            If udtStyle.LClosure = 21 Or udtStyle.LWaist = 15 Then
                'draw all of the markings for the closure
                Call DrawMarkings(BSideWaist, BSideHip)

                'draw side seam HIp to Hemline
                Call AddLineBP(BSideHip, BSideHem)

                'draw the actual button placket
                Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
            Else
                'draw side seam from waistline to Hemline
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            'draw the CB hemline
            Select Case udtStyle.TrainStyle
                Case 1
                    Call CutOnTrainStraightBack(CbHem, BSideHem) 'Cut All in One Piece
                Case Else
                    Call SkirtBackHemShapes(CbHem, BSideHem)
            End Select

            'mark the back piece for the seam all
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(eGarmentPieces.Skirt_Back, colLBack, True)
            End If

            'display the styling on the screen
            dpP0.X = CbWaistPt.X + 4
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Skirt Back"
            Call DrawText(dpP0, eGarmentPieces.Skirt_Back)

            ' DrawText must run first, because dpP0 still holds the label position when it is
            ' passed on here.
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(eGarmentPieces.Skirt_Back, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Drafts the front of the inset-pleat skirt. The side runs from the waist to the hip and down
    ''' to the panel height, then across to the inset line, which drops to the hem at Y = 0.
    ''' </summary>
    Friend Sub DressInsetPleatsSkirtSideFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' draw center front sewing lines
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            Call DressFrontWaistDarts()

            ' determine width of inset panel
            dPanelHeight = udtSetting.KickPleatHeight
            ' Keeps the top of the inset panel at or below the hip line.
            If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
            ' The inset line sits at the centre-front width plus the dart, left of centre front at
            ' X = 0.
            DartPt1.X = -(FCwd + FDart)

            ' side seam outline
            Call AddLineBP(CfWaistPt, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            Call AddLineBP(FSideHip, dpP0)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            Call AddLineBP(dpP0, dpP1)

            ' Kept in the module field so the back routine can use it to offset the back piece.
            FInsetLength = LINELENGTH(dpP0, dpP1)

            ' inset line
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            FSideHem.X = DartPt1.X
            FSideHem.Y = 0

            Call DrawHemline(FSideHem, CfHem)
            gdHemLength = LINELENGTH(FSideHem, CfHem)
            If udtSetting.SeamAll > 0 Then
                Call DrawStraightFrontHemline(FSideHem)
                Call AddSeams(108, colLFront, True)
            End If

            If udtMeas.SeatedFigure Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If

            If udtStyle.FKickPleat Then
                Call DrawFrontKickPleat(0)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' There is no Try block here, so an exception goes to the caller instead of through
    ''' GeneralError.
    ''' </summary>
    Friend Sub DressInsetPleatsSkirtSideBack()
        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        Call DressBackWaistDarts()

        ' Back X positions are measured in from -gdBodyWidth. For example, gdBodyWidth 20, BCwd 3
        ' and BDart 1 give X = -(20 - 3.5) = -16.5.
        BDartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))

        Call AddLineBP(CbWaistPt, BSideWaist)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP0.X = BSideHip.X
        ' dPanelHeight is not assigned in this routine. It holds the height clamped by the front
        ' routine, so both panels share one height.
        dpP0.Y = dPanelHeight
        Call AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)
        BInsetLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        BSideHem.X = BDartPt1.X
        BSideHem.Y = 0

        ' draw the length of the hemline
        Call DrawHemline(CbHem, BSideHem)
        ' The back hem length includes gdBHemlineExt; the front length in gdHemLength does not.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Call DrawStraightBackHemline(BSideHem)
            Call AddSeams(112, colLBack, True)
        End If
        ' The kick pleat is drawn only with no hemline treatment. Types 3 and 16 need BClosure 1,
        ' and all others need LClosure 4.
        Select Case giGarmentType
            Case 3, 16
                ' YOKE BOTTOM/CLOSURE TUCK
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' The back piece is moved by the front inset width plus seven pleat widths. For example,
        ' an inset of 5 and PleatWidth 1.5 give X = -(5 + 10.5) = -15.5.
        dpP0.X = -(FInsetLength + (7 * udtSetting.PleatWidth))
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)

        ' ADD SIDESEAM FOR BACK SKIRT SECTION
        Call SideseamInsetPanel()

    End Sub

    Friend Sub InsetPleatsSkirtFront()

        '---------------------------------------------------------------------------------
        'Purpose: To draw the inset pleats front skirt style.
        '---------------------------------------------------------------------------------

        Try

            'Set layer value and color
            Call GetLayer(iLayerNum, colLayerColor, 1)

            'Get dimensions for skirt
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Calculate Skirt Dart Points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'Calculate front skirt length.
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Draw the front skirt seamlines
            'start at center front waist point
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'Stitch upper part of front skirt dart
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = CfHem.Y

            FMidHip.X = FSideHip.X
            ' The third point handed to AddArcBP for the side curve sits on the side hip's
            ' vertical, 0.25 above it.
            FMidHip.Y = FSideHip.Y + 0.25

            ' LWaist 3 and 12 move the side waist onto the hip vertical and collapse both dart
            ' ends onto the dart point, so the casing waist is drawn without dart intake. LWaist
            ' values not listed here draw no centre waist line.
            Select Case udtStyle.LWaist
                Case 3, 12
                    FSideWaist.X = FSideHip.X
                    LDart1.X = DartPt1.X
                    RDart1.X = DartPt1.X
                    Call DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case 1, 2, 4, 6, 7, 8, 13
                    Call AddLineBP(CfWaistPt, RDart1)
            End Select

            'Draw right front skirt dart line and stitch it
            Call AddLineBP(RDart1, DartPt1)
            Call AddLineBP(DartPt1, FCenterHem)
            Call FilledRectangleMarking(DartPt1)

            'Draw hemline
            dpP1.X = DartPt1.X
            dpP1.Y = 0

            Call DrawHemline(CfHem, dpP1)

            If udtMeas.SeatedFigure = True Then
                'Draw marking lines for the tuck at the front of skirt.
                'Set first dart control point
                dpP0.X = CfWaistPt.X
                dpP0.Y = FSideHip.Y
                'Set second dart control point
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                Call DrawDartCenter(dpP0, dpP1)

                'Set first marking point
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                'Set second marking point
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y + 0.5
                Call DrawMarkings(dpP0, dpP1)

                'Set first marking point
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                'set second marking point
                dpP1.X = CfWaistPt.X
                dpP1.Y = FSideHip.Y - 0.5
                Call DrawMarkings(dpP0, dpP1)
            End If

            'Draw seamlines for back right side of skirt front
            Call GetLayer(iLayerNum, colLayerColor, 7)

            If giGarmentType = 3 Then '3 = Closure Side for construction.
                ' When the closure side is being drawn and ULength is 3, no side waist line is
                ' drawn.
                If udtStyle.ULength = 3 Then
                Else
                    'Down to the Side Front slash dart receive dart
                    Call AddLineBP(FSideWaist, LDart1)
                End If
            Else
                Select Case udtStyle.LWaist
                    Case 1, 2, 4, 6, 7, 8, 9, 13
                        Call AddLineBP(FSideWaist, LDart1)
                End Select
            End If

            'Draw the side front slash dart
            Call AddLineBP(LDart1, DartPt1)
            Call FilledRectangleMarking(DartPt1)


            ' WaistFit 2 gives a straight side from waist to hip, drawn only as markings when
            ' LClosure is 21. Otherwise the side is curved through the mid-hip point, except for
            ' the casing waists, whose side waist was already moved onto the hip vertical.
            Select Case udtStyle.WaistFit
                Case 2
                    If udtStyle.LClosure = 21 Then
                        Call DrawMarkings(FSideWaist, FSideHip)
                    Else
                        Call AddLineBP(FSideWaist, FSideHip)
                    End If
                Case Else
                    Select Case udtStyle.LWaist
                        Case 3, 12
                            Call AddLineBP(FSideWaist, FSideHip)
                        Case Else
                            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                    End Select
            End Select



            'Stitch lower part of skirt center dart
            Call AddLineBP(DartPt1, FCenterHem)
            'Draw the side front length
            FSideHem.X = FSideHip.X
            ' Y = 0 is the hem level throughout these pieces, and all side and dart lines run down
            ' to it.
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)

            Call FilledRectangleMarking(FSideHip)

            'Draw the side front hemline
            Call DrawHemline(FSideHem, FCenterHem)

            If udtMeas.SeatedFigure = True Then
                'Draw marking lines for the tuck at the front of skirt.
                Call DrawSkirtCrotchTuck(DartPt1, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
                Call DrawStraightSideFrontHemline(DartPt1.X, FSideHip, 0)
                Call AddSeams(109, colLSFront, True)
            End If

            dpP0.X = DartPt1.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 109)


            'Set the separate pieces point 
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(109, dpP0)

        Catch ex As Exception
            ' The method name is passed so that GeneralError can report where the failure
            ' happened; the exception is not rethrown.
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the front routine, this routine has no Try block, so any exception from it or from
    ''' BackInsetPanel reaches the caller.
    ''' </summary>
    Friend Sub InsetPleatsSkirtBack()


        'Purpose: To draw the inset pleats back skirt style.
        '------------------------------------------------------------------------------------
        'Set layer value, width and color
        Call GetLayer(iLayerNum, colLayerColor, 2)

        'Set the measurements for the skirt
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Calculate Skirt dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        'Set back center hem point
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = CbHem.Y

        'Draw the center back 
        Select Case udtStyle.LWaist
            Case 3, 12
                BSideWaist.X = BSideHip.X
                LDart1.X = DartPt1.X
                RDart1.X = DartPt1.X
                Call DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case 1, 2, 4, 6, 7, 8, 13
                Call AddLineBP(CbWaistPt, LDart1)

        End Select
        'Draw the center back length
        dpP1.X = CbWaistPt.X
        ' The centre back stops at the kick pleat height instead of the hem, and the line drawn
        ' across at that height closes the back above the inset panel.
        dpP1.Y = udtSetting.KickPleatHeight

        ' LClosure 4 gives a plain line at centre back, and every other closure uses the DrawCB
        ' style.
        If udtStyle.LClosure = 4 Then
            Call AddLineBP(CbWaistPt, dpP1)
        Else
            Call DrawCB(CbWaistPt, dpP1)
        End If

        'Draw the left back skirt dart lines
        Call AddLineBP(LDart1, DartPt1)

        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight

        Call AddLineBP(dpP0, DartPt1)
        Call FilledRectangleMarking(DartPt1)
        'draw the Kick Pleat Height
        dpP0.X = DartPt1.X
        dpP0.Y = udtSetting.KickPleatHeight

        dpP1.X = CbWaistPt.X
        dpP1.Y = udtSetting.KickPleatHeight

        Call AddLineBP(dpP0, dpP1)

        'Draw bottom seam allowance for back skirt
        If udtSetting.SeamAll > 0 Then
            ' The centre back allowance lines lie at X = -gdBodyWidth. One runs up from the waist
            ' by SeamAll, and the other runs down by SeamAll from the kick pleat height.
            dpP1.X = -gdBodyWidth
            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
            Call DrawCB(CbWaistPt, dpP1)
            'Pleat Vertical seam allowance.
            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.KickPleatHeight

            dpP1.X = -gdBodyWidth
            dpP1.Y = udtSetting.KickPleatHeight - udtSetting.SeamAll

            Call DrawCB(dpP0, dpP1)
        End If

        'Draw right back waist line
        Call GetLayer(iLayerNum, colLayerColor, 8)

        If giGarmentType = 3 Then '3 = Closure Side for construction.

            If udtStyle.ULength = 3 Then
            Else
                'Down to the Side Front slash dart receive dart
                Call AddLineBP(BSideWaist, RDart1)
            End If
        Else

            Select Case udtStyle.LWaist
                Case 1, 2, 4, 6, 7, 8, 13
                    Call AddLineBP(BSideWaist, RDart1)
            End Select
        End If

        'Draw right back skirt dart lines
        Call AddLineBP(RDart1, DartPt1)

        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(DartPt1, dpP1)
        Call FilledRectangleMarking(DartPt1)


        Select Case udtStyle.WaistFit
            Case 2
                If udtStyle.LClosure = 21 Then
                    Call DrawMarkings(BSideWaist, BSideHip)
                Else
                    Call AddLineBP(BSideWaist, BSideHip)
                End If
            Case Else
                Select Case udtStyle.LWaist
                    Case 3, 12
                        Call AddLineBP(BSideWaist, BSideHip)
                    Case Else
                        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
                End Select
        End Select

        'draw side seam length
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        Call AddLineBP(BSideHip, BSideHem)

        Call FilledRectangleMarking(BSideHip)


        dpP1.X = DartPt1.X
        dpP1.Y = 0

        'Draw back hem line
        Call DrawHemline(BSideHem, dpP1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
            Call DrawStraightSideBackHemline(DartPt1.X, BSideHip, 0)
            Call AddSeams(113, colLSBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' Puts the label 1 past the back width plus half the dart from centre back. Example:
        ' gdBodyWidth 10, BCwd 4 and BDart 2 give X = -4.
        dpP0.X = -(gdBodyWidth - (BCwd + BDart / 2 + 1))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, 113)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(113, dpP0)

        ' The Skirt Back is moved 3 further left than the Skirt Side Back and kept at Y = 0, so
        ' the two pieces do not overlap.
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0

        Call SeparatePieces(112, dpP0)

        ' Must stay after the Skirt Side Back label, since BackInsetPanel changes BCwd.
        Call BackInsetPanel()

    End Sub

    '+---------------------------------------------------------------------+
    '| ROUTINE:   ChevronSkirtFront                                        |
    '|                                                                     |
    '| PURPOSE:   draws a Chevron Skirt Front of a skirt                   |
    '+---------------------------------------------------------------------+
    Friend Sub ChevronSkirtFront()
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim UnusedExt As Double

        Try

            GetLayer(iLayerNum, colLayerColor, 1)

            GetHip(FHip, BHip)

            CfWaistPt.X = 0
            UnusedExt = 0

            ' Centre front sits 4 below the side waist, which gives the chevron slope. Example:
            ' FinLength 28 and yoke 4 put the side waist at 24 and CF at 20.
            CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
            FSideWaist.X = -(FHip)
            FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

            ' Each tier's lower edge is the side waist height divided by a tier factor. Example
            ' with a side waist of 24: 1 tier gives side 16 and CF 12; 2 tiers give about 17.98
            ' and 13.98; 3 tiers give 19.2 and 15.2. Other tier counts leave P0 and P1 at the
            ' origin.
            Select Case udtStyle.NumTiers
                Case 1
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / (1.5) - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / (1.5)
                Case 2
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / (1.335) - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / (1.335)
                Case 3
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / 1.25 - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / 1.25
            End Select

            ' Closures 4 and 5 put the front centre on the fold, marked with mirror-line data. The
            ' cut text below adds "On Fold" for the same closures.
            Select Case udtStyle.LClosure
                Case 4, 5
                    DrawCF(CfWaistPt, P0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                Case Else
                    AddLineBP(CfWaistPt, P0)
            End Select			' end of closure type
            AddLineBP(FSideWaist, CfWaistPt)

            ' The copy count goes on the waist line, the last entity drawn at this point.
            Select Case udtStyle.NumTiers
                Case 1
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 2)
                Case 2
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)
                Case 3
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 4)
            End Select

            AddLineBP(FSideWaist, P1)
            AddLineBP(P0, P1)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, False)
            End If

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - (0.25)
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)
            dpP0.Y = dpP0.Y - 1.5
            Select Case udtStyle.NumTiers
                Case 1
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 3 On Fold"
                        Case Else
                            gsPieceName = "Cut 3"
                    End Select
                Case 2
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 4 On Fold"
                        Case Else
                            gsPieceName = "Cut 4"
                    End Select
                Case 3
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 5 On Fold"
                        Case Else
                            gsPieceName = "Cut 5"
                    End Select
            End Select
            DrawTextToAngle(dpP0, 0)

            ' The back is always drawn straight after the front, on its own layer.
            Call ChevronSkirtBack()

        Catch ex As Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub

    Friend Sub AsymmetricalSkirtFront()
        Dim BYokeDepth As Double = 0
        Dim BRightSideWaist, BRightSideHip, BRightSideHem As New Point2d
        Dim FYokeSeam As Double = 0
        Dim BYokeSeam As Double = 0

        Try

            'get layer
            GetLayer(iLayerNum, colLayerColor, 1)
            ' Calculate skirt pattern
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            giFBodySide = 0
            '
            BYokeDepth = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
            ' The yoke corner sits half the front waist away from CF and 4 below the yoke depth.
            P0.X = CfWaistPt.X + FWaist / 2
            P0.Y = CfWaistPt.Y - BYokeDepth - 4
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, BYokeDepth, FSideWaist)
            '
            ' find points to draw right side of pattern
            '
            BRightSideWaist.X = -FSideWaist.X
            BRightSideWaist.Y = FSideWaist.Y
            BRightSideHip.X = -FSideHip.X
            BRightSideHip.Y = FSideHip.Y
            BRightSideHem.X = -FSideHem.X
            BRightSideHem.Y = FSideHem.Y
            '
            ' Draw Front parts
            '
            CfHem.X = P0.X
            AddLineBP(P0, FSideWaist)
            ' Last must come straight after the AddLineBP whose handle is wanted, because it picks
            ' up the most recently added entity.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
            FYokeSeam = LINELENGTH(P0, FSideWaist)
            AddLineBP(P0, CfHem)
            ' This writes the yoke-to-hem length into the shared settings before TriangleGodet
            ' runs at the end of this routine.
            udtSetting.GodetHeight = LINELENGTH(P0, CfHem)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            If udtStyle.HemlineSweep = 3 Then '6 - 6.5 = -0.5; hem at low point; forces hem to FWidth  = 34
                ' This is the mirror of the -1 used for the right side, so both hems move the same
                ' amount away from the hip.
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The hem of both front pieces lies on Y = 0.
            FSideHem.Y = 0
            AddLineBP(FSideHip, FSideHem)
            DrawHemline(FSideHem, CfHem)
            '*** write style name
            dpP0.X = -6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, sewLeftFront)
            '*** end
            '*** draw hemline allowance if asked for ***
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    DrawStraightFrontHemline(FSideHem)
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.HemWidth
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CfHem.X + udtSetting.SeamAll
                    dpP0.Y = CfHem.Y
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                AddSeams(sewLeftFront, colLFront, True) 'Add seam allowances
            End If

            '
            ' make right side of skirt pattern
            '

            'get layer
            'temporarily we draw right side of skirt but it gets separated before going to plot book.
            'this is to deal with a soft glitch in that the weighted fabric graphic only recognizes the shape of an area and boundary when it starts with a line.
            'to resolve this go to modSetLayers.ChangeFabricLayer.
            'there also could be a glitch in that when the graphic starts with an arc one of its 3 points is coincident with the start point of a line and not at the arcs true start point.
            'and for these reasons we started right side of skirt with a line centered on the left end point of the left side 
            GetLayer(iLayerNum, colLayerColor, layerFrontFacings)
            ' This switches the side flag from 0 to 1 before the right piece is drawn. The left
            ' piece must be finished before this line.
            giFBodySide = 1
            '
            ' Draw Front parts
            '
            'I'm starting with a line that continues from the yoke seam, as it relates to f/r same size shapes..
            'and it's hem is exactly 2.375 to 75 higher than outer most hem point, which is needed for those shapes.
            'but that lower point is a tricky thing here, 1 higher and so the side seam length is 1 + the high point.

            AddLineBP(BRightSideWaist, P0)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0) ' do not copy to new Cameo File
            BYokeSeam = LINELENGTH(P0, BRightSideWaist)
            ' The same yoke-to-hem line is added again, so the right piece has its own closed edge
            ' along that seam.
            AddLineBP(P0, CfHem)
            dpP1.X = BRightSideHip.X
            dpP1.Y = BRightSideHip.Y + 0.25
            '
            AddArcBP(BRightSideWaist, dpP1, BRightSideHip)
            FilledRectangleMarking(BRightSideHip)
            If udtStyle.HemlineSweep = 3 Then '6 - 6.5 = -0.5; hem at low point; forces hem to FWidth  = 34
                BRightSideHem.X = BRightSideHip.X - 1
            Else
                BRightSideHem.X = BRightSideHip.X
            End If
            BRightSideHem.Y = 0
            AddLineBP(BRightSideHip, BRightSideHem)
            DrawHemline(BRightSideHem, CfHem)
            '*** write style name
            dpP0.X = 6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Right Front"
            DrawText(dpP0, sewRightFront)
            '*** end
            '*** draw hemline allowance if asked for ***
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y - udtSetting.HemWidth
                    dpP1.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y
                    dpP1.X = CfHem.X - udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y
                    dpP1.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                AddSeams(sewRightFront, colLSFront, True) 'Add seam allowances
            End If
            ' The right front is drawn over the left and is moved apart only after its seams are
            ' added.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(sewRightFront, dpP0)

            ' The yoke depth and both yoke seam lengths are passed on, so the facing is built to
            ' the same measurements as the front pieces.
            AsymmetricalYokeWaistlineFacing(BYokeDepth, FYokeSeam, BYokeSeam)
            StraightDartedYokeSkirtBack()
            TriangleGodet()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the upper front of the tiered skirt, then the back, then the chosen flounce. Every
    ''' step writes shared module fields (P0 to P3, FSideHem and the others), so the order of the
    ''' calls matters.
    ''' </summary>
    Friend Sub FlouncedSkirtFront()
        Dim dTierDepth As Double

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            'Piece Name: Flounced Skirt Front
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.

            ' An LWaist of 3 draws a casing and 8 draws elastic darts. Any other value draws darts
            ' by count, and a count of 0 or above 3 draws a plain waist line.
            Select Case udtStyle.LWaist
                Case 3
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 8
                    'Front Skirt Elastic Darts
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    'Draw the skirt darts that will yield the waist measurement in between CF and Front waist.
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else  'Just draw a straight line if we pass 3 darts.
                        AddLineBP(CfWaistPt, FSideWaist)
                    End If

            End Select

            ' Layer 1 is selected again here, so the rest of the front lands on layer 1 even if a
            ' waist routine switched layers.
            GetLayer(iLayerNum, colLayerColor, 1)

            'OK, similar to the dress/pant instruction, move the Skirt front upper pattern up to mark the hemline piece at 0" Y and Right 0".
            'Move seam allowance line to zero to mark the hem extension line.
            'Have plenty of area for the flounces to piece.. that's the major seam here.. the Hem lines and piece lines.
            'If we keep this piece close to it's vertical origin .. Center Front (0,Y).. and mark the Waist at the zero X="C center" line
            'Keep this marking around (0,20" o so)...(then the hemline will be at Zero X and Zero Y and it will be easy to calculate the Hem and Side Hem Angles that are
            'necessary in cutting out the Hemline pieces.
            'We need x  to just get us out of the way. X = 0? If the waist and hem are both marked at 0" it crowds too much.
            'Lets say we give ourselves '0' Y for the hem and 5" Y for the waist.

            FSideHem.X = FSideHip.X   'Percent of upper front hem width.
            FSideHem.Y = 0
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            ' The hem line sits at Y 0 and both points share X 0, so LegLength is the vertical
            ' distance from the CF waist down to the hem line.
            LegLength = LINELENGTH(dpP0, dpP1)
            ' Only 1, 2 and 3 tiers are handled. For any other count no tier points are set,
            ' FSideHem stays at Y 0, and no CF line or CF extensions are drawn.
            Select Case udtStyle.NumTiers
                Case 1

                    ' The length below the hip is split into NumTiers + 2 equal bands: the tier
                    ' marks use all but the last band, and the last band is left for the flounce.
                    ' For example, a waist at Y 24 with a hip depth of 8 gives (24 - 8) / 3 = 5.33
                    ' for one tier, so P1 ends 5.33 above the hem line.
                    dTierDepth = (LegLength - udtSetting.HipDepth) / 3
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, dTierDepth, P0)
                    Call Locate(dpP0, dpP1, dTierDepth * 2, P1)

                    'Mark the marking points on the left side.
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    ' FSideHem is moved up to the last tier point, so the side seam and the
                    ' hemline below stop where the upper piece ends rather than at Y 0.
                    FSideHem.Y = P1.Y
                    DrawCF(CfWaistPt, P1)
                    ' Last is read straight after DrawCF so that the mirror-line data goes on the
                    ' CF line just drawn. Drawing anything in between would change which entity is
                    ' tagged.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P1.Y - udtSetting.SeamAll
                    DrawCF(P1, dpP0)

                Case 2

                    dTierDepth = (LegLength - udtSetting.HipDepth) / 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dTierDepth, P0)
                    Locate(dpP0, dpP1, dTierDepth * 2, P1)
                    Locate(dpP0, dpP1, dTierDepth * 3, P2)

                    'Mark the marking points on the left side.
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y
                    DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P2.Y - udtSetting.SeamAll
                    DrawCF(P2, dpP0)

                Case 3

                    dTierDepth = (LegLength - udtSetting.HipDepth) / 5
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dTierDepth, P0)
                    Locate(dpP0, dpP1, dTierDepth * 2, P1)
                    Locate(dpP0, dpP1, dTierDepth * 3, P2)
                    Locate(dpP0, dpP1, dTierDepth * 4, P3)

                    'Mark the marking points on the left side.
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    DrawMarkings(P2, dpP0)

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y
                    DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P3.Y - udtSetting.SeamAll
                    DrawCF(P3, dpP0)

            End Select  'End # of Tiers Select

            ' WaistFit 2 gives one straight side line from waist to hem. Every other value curves
            ' from the waist to the hip and then runs straight down.
            Select Case udtStyle.WaistFit
                Case 2  'Average
                    AddLineBP(FSideWaist, FSideHem)   'Add the side hem line.
                Case Else
                    'Mark the side waist point for the elastic skirt.
                    dpP1.X = FSideHip.X
                    ' The arc's middle point sits 0.25 above the hip corner, which keeps the
                    ' waist-to-hip curve close to the side line.
                    dpP1.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
            End Select

            FilledRectangleMarking(FSideHip)

            'Add the hemline.
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            AddLineBP(FSideHem, dpP1)
            ' The hemline runs from the side to X 0, so this equals the absolute value of
            ' FSideHip.X.
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            ' With no seam allowance, the seam pass is skipped.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            'Add the piece name at the desired location.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            'Now draw the style text for this piece.
            Call DrawStyleText(dpP0, 108)

            ' The back is drawn before the flounces, and the flounce routines run only after both
            ' upper pieces exist. FlouncedSkirtBack has no Try of its own, so its errors land in
            ' this Catch and are reported under this method's name.
            FlouncedSkirtBack()

            'Add 1/2 inch to the skirt flounce depth to account for the 1/2 inch waist seam allowance.
            'This allows a constant depth of 4" above the hemline for the front and back flounce to match up at the side seams.
            dTierDepth = dTierDepth + 0.5

            Select Case udtStyleText.SkirtFlounce
                Case "Flounce"
                    CircularRuffles(dTierDepth)
                Case "Gathered"
                    StraightRuffles(dTierDepth)
                Case "Pleated"
                    KnifePleatedHem(dTierDepth)
                Case "Handkerchief"
                    HandkerchiefFlounce(dTierDepth)
                Case "Petal"
                    ' The back width is measured from the CB line at X = -gdBodyWidth. For
                    ' example, with a body width of 20 and the back side hip at X -11, the back
                    ' width is 20 - 11 = 9.
                    PetalHemline(dTierDepth, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
            End Select

        Catch ex As Exception
            Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    Friend Sub SlashWaistSkirt()
        ' One-piece rectangle with a waist slash across its middle. It is 2L + FHip + BHip wide
        ' and 2L tall, where L is the finished length, plus RaiseWaist for ULength 2.
        Dim dpCorner0 As modStructures.Point2d
        Dim dpCorner1 As modStructures.Point2d
        Dim dpCorner2 As modStructures.Point2d
        Dim dpCorner3 As modStructures.Point2d
        Dim dpSlashStart As modStructures.Point2d
        Dim dpSlashEnd As modStructures.Point2d
        ' Constant and variable declarations.
        Dim iCnt As Integer

        ' Make the layer current to sign this piece in.
        gActiveCAD.SetLayer(-1, LFRONTSEAM)
        ' Set the color to the color set for the front.
        gActiveCAD.SetColor(-1, colLFront)
        ' Take the hiplength and multiply it by 2 so that the top of the skirt is the same
        ' as that of the hipline when the garment is constructed.
        ' Set the x and y-values for the top of the skirt.
        ' Call the subroutine that returns all the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        ' FHip is measured from CF at x = 0 and BHip from CB at x = -gdBodyWidth. Example: side
        ' hips at -9.5 and -20.5 with body width 30 both give 9.5.
        FHip = Math.Abs(FSideHip.X)
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)
        Select Case udtStyle.ULength
            Case 2 ' Pants length
                ' iCnt is an Integer, so L is rounded to a whole unit here.
                iCnt = udtSetting.FinLength + udtSetting.RaiseWaist
            Case Else
                iCnt = udtSetting.FinLength
        End Select

        ' Everything is done as meaured.
        ' Set the x and y-coordinate for point 0.
        dpCorner0.X = 0
        dpCorner0.Y = 0
        ' Set the x and y-coordinate for point 1.
        dpCorner1.X = 0
        dpCorner1.Y = iCnt * 2
        ' Set the x and y-coordinate for point 2.
        dpCorner2.X = (iCnt * 2) + (FHip + BHip)
        dpCorner2.Y = 0
        ' Set the x and y-coordinate for point 3.
        dpCorner3.X = (iCnt * 2) + (FHip + BHip)
        dpCorner3.Y = iCnt * 2
        ' Set the x and y-coordinates for the ends of the slash.
        dpSlashStart.X = udtSetting.FinLength
        ' The slash sits FinLength in from the left edge and FinLength up, and is FHip + BHip
        ' long. Example: FinLength 24 and hips of 9.5 give a 67 by 48 rectangle and a slash from
        ' (24, 24) to (43, 24), centered when iCnt equals FinLength. The slash uses FinLength, not
        ' iCnt, so RaiseWaist moves only the rectangle edges.
        dpSlashStart.Y = udtSetting.FinLength
        dpSlashEnd.X = udtSetting.FinLength + (FHip + BHip)
        dpSlashEnd.Y = udtSetting.FinLength
        ' Draw a line from Point 0 to Point 1.
        AddLineBP(dpCorner0, dpCorner1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Only the left edge is tagged do-not-copy; keep gActiveCAD.Last right after it is drawn.
        SetDoNotCopyXData((glEHandle0))
        ' Draw a line from Point 1 to Point 3.
        AddLineBP(dpCorner1, dpCorner3)
        ' Draw a line from Point 3 to Point 2.
        AddLineBP(dpCorner3, dpCorner2)
        ' Draw a line from Point 2 to Point 0.
        AddLineBP(dpCorner2, dpCorner0)

        ' Set the hemline lengths.
        gdFHemline = ((LINELENGTH(dpCorner2, dpCorner0)) / 2)
        ' Both hem lengths are half the bottom edge, e.g. 33.5 for the 67-wide rectangle.
        gdBHemline = gdFHemline
        ' Call the subroutine which draws the marks for markings for the slash.
        Call DrawMarkings(dpSlashStart, dpSlashEnd)
        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        LegLength = LINELENGTH(dpSlashStart, dpSlashEnd)
        ' dpCorner0 is reused for the slash midpoint once the rectangle is drawn. Both slash ends
        ' are then replaced by points LegLength / 2 from the midpoint at 45 degrees and marked a
        ' second time.
        LocateMid(dpSlashStart, dpSlashEnd, dpCorner0)
        LinePt(dpCorner0, dpSlashStart, LegLength / 2, DEG2RAD(45), dpSlashStart)
        LinePt(dpCorner0, dpSlashEnd, LegLength / 2, DEG2RAD(45), dpSlashEnd)
        DrawMarkings(dpSlashStart, dpSlashEnd)

        ' If there is a seamallowance.
        If udtSetting.SeamAll > 0 Then
            ' This is the only AddSeams call in these procedures that passes False.
            AddSeams((LFRONTSEAM), colLFront, False)
        End If
        ' Sign the block by adding the block's name to the CADWindow.
        dpP0.X = udtSetting.FinLength
        dpP0.Y = udtSetting.FinLength / 2
        gsPieceName = "Slash Waist Skirt"
        DrawStyleText(dpP0, LFRONTSEAM)

        ' Add the x and y-values for the location where the piece is separated from
        ' the one preceding it.
        dpP0.X = 5
        dpP0.Y = -(udtSetting.FinLength * 4)
        SeparatePieces((LFRONTSEAM), dpP0)
    End Sub

    Friend Sub SidePanelSkirtFront()
        ' Front with a separate side panel. Half the panel width is taken off the front side seam
        ' and half off the back; the panel itself is drawn by SkirtSidePanel from the back
        ' procedure. This front must run before SidePanelSkirtBack, which reads dFSideseamLength
        ' and FSideHem.
        Try
            ' Make the current layer the one set for the waistline of the front skirt.
            gActiveCAD.SetLayer(-1, LFRONTSEAM)
            ' Set the color to the front block's color.
            gActiveCAD.SetColor(-1, colLFront)
            ' Call the subroutine which calculates the points for the waistline.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' Add the width of the front panel to the side seam to remove the side seam.
            FSideWaist.X = FSideWaist.X + (udtSetting.PantPanelWidth / 2)
            ' The side points move toward CF by half the panel width. Example: PantPanelWidth 4
            ' moves x = -9.5 to -7.5.
            FSideHip.X = FSideHip.X + (udtSetting.PantPanelWidth / 2)
            FSideHem.X = FSideHem.X + (udtSetting.PantPanelWidth / 2)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' Select the casing for the styles of waist finishes.
            Select Case udtStyle.LWaist
                ' Waistband or casing.
                Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    ' Finished.
                Case Else
                    ' Draw a line from the point of the CF to the point at the side seam.
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' After SkirtFrontSeams this value is replaced by the narrowed waist plus half
                    ' the panel width, e.g. 5.25 + 2 = 7.25, so the recorded length includes the
                    ' panel's share.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Call the subroutine to draw the seams and add the hemline width.
            SkirtFrontSeams(CfWaistPt, CfHem)
            ' Draw the place not cutting for the hemline.
            ' Draw a line from the hipline to the hemline.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) + (udtSetting.PantPanelWidth / 2)
            ' Call the subroutine which draws the straight line from the dart
            ' to the FSideHip.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                    ' dFSideseamLength first holds the waist-to-hip line or arc; the hip-to-hem
                    ' line is then added. The total is the height SkirtSidePanel uses for the
                    ' panel.
                    dFSideseamLength = LINELENGTH(FSideWaist, FSideHip)
                Case Else
                    ' Bell shape drawn on waist to hip.
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
                    dFSideseamLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)
            ' Draw a line from the hipline to the hemline.
            AddLineBP(FSideHip, FSideHem)
            dFSideseamLength = dFSideseamLength + LINELENGTH(FSideHip, FSideHem)
            ' Mark the front of the skirt at the hemline for drafting.
            ' Add the Hemline shape.
            ' Call the subroutine to draw the hemline shape.
            SkirtFrontHemShapes(CfHem, FSideHem)
            ' If there is a SeamAllowance then call the subroutine to add the
            ' SeamAllowances.
            If udtSetting.SeamAll > 0 Then
                ' Add the seam allowances.
                AddSeams((LFRONTSEAM), colLFront, True)
            End If

            ' Set the x and y-values for the place where the pieces name is drawn.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            ' Draw the pieces name.
            DrawStyleText(dpP0, LFRONTSEAM)
            ' Set the x and y-values for the place where the piece is separated from
            ' the one preceding it.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces((LFRONTSEAM), dpP0)
        Catch ex As System.Exception
            Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(message, ex)
        End Try
    End Sub

    Friend Sub SidePanelSkirtBack()

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLBack)
        ' Call the subroutine which calculates the points for the waistline.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Remove the side seam changing x.
        BSideWaist.X = BSideWaist.X - (udtSetting.PantPanelWidth / 2)
        ' The back side points move toward CB by half the panel width.
        BSideHip.X = BSideHip.X - (udtSetting.PantPanelWidth / 2)
        BSideHem.X = BSideHem.X - (udtSetting.PantPanelWidth / 2)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' Select the case for the styles of waist finishes.
        Select Case udtStyle.LWaist
            ' Waistband or casing.
            Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CF to the point at the side seam.
                AddLineBP(CbWaistPt, BSideWaist)
                ' After SkirtBackSeams this value is replaced by the narrowed back waist plus half
                ' the panel width.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' Call the subroutine which draws the CB seam line.
        SkirtBackSeams(CbWaistPt, CbHem)
        ' Draw the place not cutting for the hemline.
        ' Draw a line from the hipline to the hemline slightly flared.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist) + (udtSetting.PantPanelWidth / 2)
        ' Call the subroutine which draws the straight line from the dart
        ' to the BSideHip.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
                dBSideseamLength = LINELENGTH(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
                dBSideseamLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHip)
        End Select

        AddLineBP(BSideHip, BSideHem)
        dBSideseamLength = dBSideseamLength + LINELENGTH(BSideHip, BSideHem)

        ' Mark the back of the skirt at the hemline for drafting.
        FilledRectangleMarking(BSideHip)
        ' Draw the hemline shape.
        SkirtBackHemShapes(CbHem, BSideHem)
        ' If there is a SeamAllowance then call the subroutine to add SeamAllowance.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowance.
            AddSeams((LBACKSEAM), colLBack, True)
        End If
        ' Set the x and y-values for the place that name is drawn.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        ' Draw the pieces name.
        DrawText(dpP0, LBACKSEAM)
        ' Set the x and y-values for the place that piece is separated from the next
        ' piece.
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        ' The back separates at the front side hip less the whole panel width.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LBACKSEAM), dpP0)

        ' Uses FSideHip from the GetKnitSkirtDimensions call above, which is not narrowed, and
        ' FSideHem from the front procedure. Only FSideHem.Y is read.
        SkirtSidePanel(FSideHip, FSideHem)

    End Sub

    Friend Sub InsetPleatsSkirtSideFront()

        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            Select Case udtStyle.LWaist
                Case WaistStyle.elasticCasing
                    'elastic casing
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    End If
            End Select

            ' Clamped so the inset panel never starts above the hip line.
            dPanelHeight = udtSetting.KickPleatHeight
            If dPanelHeight > FSideHip.Y Then
                dPanelHeight = FSideHip.Y
            End If
            ' This overrides any DartPt1 left by the dart routines. The panel line sits FCwd +
            ' FDart from CF, e.g. FCwd 3 and FDart 1 give X = -4.
            DartPt1.X = 0 - (FCwd + FDart)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            Call AddLineBP(FSideHip, dpP0)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            Call AddLineBP(dpP0, dpP1)
            ' This is read later to place the back piece when it is separated.
            FInsetLength = LINELENGTH(dpP0, dpP1)
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)
            FSideHem.X = DartPt1.X
            FSideHem.Y = 0
            Call DrawHemline(FSideHem, CfHem)

            ' This is the straight hem from the panel line to CF only.
            gdHemLength = LINELENGTH(FSideHem, CfHem)

            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemline(FSideHem)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(LNFrontLayer, colLFront, True)
            End If

            If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, LNFrontLayer)

        Catch ex As Exception
            Dim ss As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ss, ex)
        End Try
    End Sub

    Friend Sub InsetPleatsSkirtSideBack()
        ' INSET PLEATS ON SIDE BACK
        'calc skirt lengths

        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        'Draw seams and cutting lines
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'back waistline
        Select Case udtStyle.LWaist
            Case WaistStyle.elasticCasing
                'Side back elastic
                Call DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()
                    Case 2
                        Call DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                End Select
        End Select

        ' Measured from the far back edge, e.g. gdBodyWidth 20, BCwd 3 and BDart 1 give -(20 -
        ' 3.5) = -16.5.
        BDartPt1.X = 0 - (gdBodyWidth - (BCwd + BDart / 2))

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP0.X = BSideHip.X
        ' Uses the height clamped in InsetPleatsSkirtSideFront.
        dpP0.Y = dPanelHeight
        Call AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)
        BInsetLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        BSideHem.X = BDartPt1.X
        BSideHem.Y = 0

        Call DrawHemline(CbHem, BSideHem)
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            Call DrawStraightBackHemline(BSideHem)
            Call AddSeams(LNBackLayer, colLBack, True)
        End If

        ' Dresses check the bodice closure BClosure, and skirts check LClosure. The kick pleat
        ' needs no hemline treatment in both.
        Select Case giGarmentType
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then Call DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then Call DrawBackKickPleat(0)
        End Select

        dpP0.X = 0 - (gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, LNBackLayer)

        ' The offset uses the front inset length plus seven pleat widths, e.g. 6 + 7 * 2 moves the
        ' piece 20 to the left.
        dpP0.X = 0 - (FInsetLength + (7 * udtSetting.PleatWidth))
        dpP0.Y = 0
        Call SeparatePieces(LNBackLayer, dpP0)

        Call SideseamInsetPanel()

    End Sub

    '==================================================================================
    '   Date          : 8/8/2020
    '   Description   : Creates the front for the paper bag skirt
    '==================================================================================
    Friend Sub PaperBagSkirtFront()
        ' Any exception is reported through GeneralError and not rethrown, and pieces already
        ' drawn stay on their layers. PaperBagSkirtBack has no handler of its own, so its failures
        ' are caught here too.
        Try

            'get layer settings
            GetLayer(iLayerNum, colLayerColor, 1)

            'calculate skirt dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            '==================================================================================================
            '==================================================================================================
            '################ applies to Woven and Knit
            'apply the front extension
            FExtension = 0

            Casing = 5

            ' Both dart legs are moved onto the dart point's X. The dart becomes one vertical line
            ' that splits the front from the side front.
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X

            ' With a casing closure, the centre front is drawn as CF markings, plus a second
            ' segment SeamAll long above the casing. Any other closure gets a plain line.
            Select Case udtStyle.LClosure
                Case Closure.CasingAll, Closure.MgtCasing
                    'left vertical casing
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y + Casing
                    Call DrawCF(dpP0, dpP1)

                    'right vertical
                    dpP0.X = FExtension: dpP0.Y = CfWaistPt.Y + Casing + udtSetting.SeamAll
                    dpP1.X = FExtension: dpP1.Y = CfWaistPt.Y + Casing
                    Call DrawCF(dpP0, dpP1)

                Case Else

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y + Casing
                    Call AddLineBP(dpP0, dpP1)

            End Select

            'draw the dart line
            dpP0.X = FExtension
            dpP0.Y = CfWaistPt.Y + Casing
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = RDart1.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            'draw the marking down to the waist line
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = RDart1.X
            dpP1.Y = CfWaistPt.Y
            Call DrawMarkings(dpP0, RDart1)

            'draw to waist line to the right most dart
            dpP1.X = RDart1.X
            ' Y = 0 is the hem level for every piece in this region.
            dpP1.Y = 0
            Call AddLineBP(RDart1, dpP1)

            'draw the hem line
            dpP1.X = RDart1.X
            dpP1.Y = 0
            If udtStyle.HemlineTreatment > 0 Then
                Call AddLineBP(CfHem, dpP1)
            Else
                Call DrawHemline(CfHem, dpP1)
            End If
            ' gdHemLength must be set before the side front hem is measured, because gdFHemline
            ' adds it in.
            gdHemLength = LINELENGTH(CfHem, dpP1)

            'draw the front kick pleat
            If udtStyle.FKickPleat = True Then Call DrawFrontKickPleat(0)

            dpP0.X = RDart1.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, PieceNameText.SFRONT)

            '==================================================================================================
            '==================================================================================================
            '#################################################################################################
            '############# SIDE FRONT ############# SIDE FRONT ############# SIDE FRONT ############
            'get layer settings
            GetLayer(iLayerNum, colLayerColor, 3)

            'assume the side front and back waist points are the same uless a difference is needed
            FSideWaist.X = FSideHip.X
            FSideHip.Y = FSideWaist.Y - 13

            'draw the casing vertical markings
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + Casing
            dpP1.X = LDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = LDart1.X
            dpP0.Y = CfWaistPt.Y
            dpP1.X = LDart1.X
            dpP1.Y = CfWaistPt.Y + Casing
            Call AddLineBP(dpP0, dpP1)

            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 13
            Call AddLineBP(LDart1, dpP1)

            'dart side marker line
            Call DrawMarkings(LDart1, FSideWaist)

            'get the waist length
            gdFWaistLength = Math.Abs(RDart1.X) + LINELENGTH(LDart1, FSideWaist)

            'side marking
            Call AddLineBP(FSideWaist, FSideHip)

            'draw the hip line marking
            dpP0.X = FSideHip.X
            ' The hip marking sits 7 below the waist. The rectangle and circle marks give the
            ' matching points for the lower piece.
            dpP0.Y = FSideWaist.Y - 7
            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 7
            Call DrawMarkings(dpP0, dpP1)

            Call FilledRectangleMarking(dpP0)
            Call FilledCircleMarking(dpP1)

            '#############################
            'draw the foldline between the upper and lower side front
            dpP1.X = LDart1.X
            dpP1.Y = LDart1.Y - 13
            Call AddLineBP(dpP1, FSideHip)

            Call DrawTriangleMarking(dpP1)
            Call DrawTriangleMarking(FSideHip)

            'draw the grainline
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3
            dpP1.Y = FSideHip.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            'draw the piece name
            dpP0.X = FSideHip.X + 3.5
            dpP0.Y = CfWaistPt.Y - 3
            gsPieceName = "Upper Side Front and Pocket"
            Call DrawText(dpP0, 111)
            '#########################################################################################

            '#############################################################################################
            '############# SIDE FRONT ############# SIDE FRONT ############# SIDE FRONT ############
            GetLayer(iLayerNum, colLayerColor, 7)

            'draw the dart fold line
            dpP0.X = LDart1.X
            dpP0.Y = LDart1.Y - 7
            dpP1.X = LDart1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            'draw the fold line between the lower side front and lower side front
            'draw the dart fold line
            If udtStyle.HemlineSweep = 3 Then
                'create a slight angle on the side seam from the hem line
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The lower side front starts at the hip marking, 7 below the waist. It overlaps the
            ' upper piece, which runs to 13.
            FSideHip.Y = FSideWaist.Y - 7
            FSideHem.Y = 0
            Call AddLineBP(FSideHip, FSideHem)

            'draw the hip line marking
            dpP0.X = LDart1.X
            dpP0.Y = LDart1.Y - 7
            Call DrawMarkings(FSideHip, dpP0)
            Call FilledRectangleMarking(FSideHip)
            Call FilledCircleMarking(dpP0)

            'draw the piece name
            dpP0.X = FSideHip.X + 3
            dpP0.Y = LDart1.Y - 7.25
            gsPieceName = "Foldline"
            Call DrawTextToAngle(dpP0, 0#)

            '#####################
            'draw the lockstitch markings
            dpP0.X = LDart1.X
            ' The lockstitch box runs 6 up from the hip line, between the dart line and the side.
            dpP0.Y = FSideHip.Y + 6
            dpP1.X = LDart1.X
            dpP1.Y = FSideHip.Y
            Call AddLineBP(dpP0, dpP1)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 6
            Call AddLineBP(FSideHip, dpP1)

            'further back form the side seam
            dpP0.X = LDart1.X
            dpP0.Y = FSideHip.Y + 6
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 6
            Call AddLineBP(dpP0, dpP1)

            'draw triangle markings
            Call DrawTriangleMarking(dpP1)
            Call DrawTriangleMarking(dpP0)

            'draw the leg length line. Just above the hem line
            dpP1.X = LDart1.X
            dpP1.Y = 0
            If udtStyle.HemlineTreatment > 0 Then
                Call AddLineBP(FSideHem, dpP1)
            Else
                Call DrawHemline(FSideHem, dpP1)
            End If
            ' The front hem total is the side front hem plus the centre front hem plus the
            ' extension. LegLength keeps only the side front part.
            gdFHemline = LINELENGTH(FSideHem, dpP1) + gdHemLength + gdFHemlineExt
            LegLength = LINELENGTH(FSideHem, dpP1)

            'draw the grainline
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 3
            dpP1.X = FSideHip.X + 3
            dpP1.Y = 3
            Call DrawGrainline(dpP0, dpP1)

            'draw the piece name
            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - 5
            gsPieceName = "Lower Side Front and Pocket"
            Call DrawText(dpP0, 109)

            'draw the waist tab
            GetLayer(iLayerNum, colLayerColor, 9)
            ' The waist tab is 1.5 deep, with points reaching 1 beyond each end at the 0.75
            ' midline. Its straight length is twice LegLength, so a LegLength of 8 gives 16.
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X + 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X + 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X - (LegLength * 2)
            dpP1.Y = FSideWaist.Y + 1.5
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X - (LegLength * 2)
            dpP1.Y = FSideWaist.Y
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X - (LegLength * 2)
            dpP0.Y = FSideWaist.Y + 1.5
            dpP1.X = FSideWaist.X - (LegLength * 2) - 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FSideWaist.X - (LegLength * 2)
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X - (LegLength * 2) - 1
            dpP1.Y = FSideWaist.Y + 0.75
            Call AddLineBP(dpP0, dpP1)

            'the piece name
            dpP0.X = FSideWaist.X - LegLength
            dpP0.Y = FSideWaist.Y + 0.75
            gsPieceName = "Waist Tab"
            Call DrawText(dpP0, PieceNameText.WaistTab)

            '#########################################################################################################
            'handle the seam allowance
            If udtSetting.SeamAll > 0 Then

                'add seam allowance to the main front
                Call AddSeams(SeamCode.SBFRONT, colLFront, True)
                Call DrawStraightSideFrontHemline(RDart1.X, FSideHip, 0)

                'add the seam allowance to the color block and pockets
                Call AddSeams(SeamCode.FSidWHip, colLCFront, True)

                'add the seam allowance to the front side
                Call AddSeams(SeamCode.FSidLHip, colLSFront, True)

                'add the seam allowance to the front long pocket
                Call AddSeams(SeamCode.YFront, colYFront, True)

            End If

            'separate pieces
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(SeamCode.FSidLHip, dpP0)

            ' Each piece gets its own fixed offset, so the pieces do not overlap once moved.
            dpP0.X = -12
            dpP0.Y = 0
            Call SeparatePieces(SeamCode.FSidWHip, dpP0)

            'determine the separate piece location
            dpP0.X = -18: dpP0.Y = 8
            Call SeparatePieces(SeamCode.YFront, dpP0)

            'draw the side back of the paper bag skirt
            Call PaperBagSkirtBack()

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try
    End Sub

    ''' <summary>
    ''' Builds the wrap skirt. The right front is a half front with a rectangular extension, the
    ''' left front gets a tie tab, and the back is a single piece on the CB mirror line.
    ''' </summary>
    Friend Sub SarongSkirtFront()
        'This is a mere one-layer piece created by taking two 1/2 body skirt fronts and overlapping them, then adding
        'a tab over the left and right sides to bind two tie strings to tie into a knot on the left side.

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
            DrawOneFrontSkirtDart()
            ' The extension stops 2 short of the front waist. For example, an FWaist of 8 gives a
            ' rectangle 6 wide at the waist.
            FExtension = (FWaist - 2)

            'Now that we have the right front piece, (upper right corner at origin (0,0), waist, center eastward, hip curve corner below)
            'we can begin to create the rectangular portion of the right front that extends out by maybe two inches to make up for the
            'overlap of the right half of the left front skirt on the left side of the piece.  Remember that this type of simple skirt DOES
            'have active bias issues that affect poor fitting on the hip side.

            'Add FCwd to FExtension along the X axis to give us the rectangle that matches the left front skirt...
            'create a rectangle that starts from waist corner of actual piece and the intersection with the Y at the hemline with X = FCwd

            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            'Add a line to mark the side seam tie point.
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            ' The tie mark and the extension edge end at Y 5, not at Y 0. The diagonal drawn below
            ' joins the side hem corner at Y 0 to the extension at Y 5.
            dpP1.Y = 5
            DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' The tie mark is flagged do-not-copy, unlike the CF lines of the flounced skirt,
            ' which carry mirror data.
            SetDoNotCopyXData(glEHandle0)

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1) 'Add the CF waist to the adjustment rectangle.
            dpP0.X = FExtension
            dpP0.Y = 5
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1) 'Add the adjustment line extension.

            'Now, add a line from the waist dart to the hip corner.
            'We need to connect the extension point to the lower waist corner.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)  'Add the side waist point.
            CircleMarking(FSideWaist)

            'This is the wrong hip corner piece.. all we want to add is a line from the left hip corner to the right hip corner upper horizontal line.
            dpP1.X = FSideHip.X
            dpP1.Y = 0
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = FExtension
            dpP1.Y = 5
            ' This diagonal closes the right front from the side hem corner up to the bottom of
            ' the extension edge.
            AddLineBP(dpP0, dpP1)

            'Add the piece name at the desired location.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Right Front"
            'Now draw the style text for this piece.
            Call DrawStyleText(dpP0, 108)

            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            'Lets alter the view to match the rest of the bodice. Flip the piece vertical.
            FlipSelectedVertical(108)

            ' The left front and the back are drawn only from here, so any errors they raise are
            ' caught and reported under this method's name.
            SarongLeftSkirtFront()
            SarongSkirtBack()

        Catch ex As Exception
            Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    '##############################################
    '---Subv-St-FroD---                     NEW
    '##############################################
    Friend Sub StraightDartedSkirtBack()
        ' Sets iLayerNum and colLayerColor for the back piece before SkirtBackSeams uses them.
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' Get Dimensions
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Calculate Skirt Hemlines
        Select Case udtStyle.HemShape
            ' HemShape 8 takes the fishtail hem points. Every other value uses the computed
            ' hemline from the side hip.
            Case 8
                Call GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select

        ' draw back seams
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' Stored in a global so the back waist measure is available after this routine ends.
        gdBWaistLength = BWaist

        ' Draw waistline and darts
        Select Case udtStyleText.LStyle
            ' Only these two styles draw a back casing, for LWaist 2, 3, 5 or 12. With any other
            ' style those values fall through to the dart count.
            Case "Front Inset Panel", "U Yoke with Pleat"
                ' added Flat Panel U-Yoke with Pleat 10-20-01 CSt-5035-7
                Select Case udtStyle.LWaist
                    Case 2, 3, 5, 12
                        Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                    Case 8
                        Call DrawElasticBackSkirtDarts(BSideWaist)
                    Case Else
                        ' Only 1 to 3 darts are drawn; any other count gives a plain waist line.
                        Select Case udtStyle.NumBWaistDarts
                            Case 1
                                Call DrawOneBackSkirtDart()
                            Case 2
                                Call DrawTwoBackSkirtDarts()
                            Case 3
                                Call DrawThreeBackSkirtDarts()
                            Case Else
                                ' no darts
                                Call AddLineBP(CbWaistPt, BSideWaist)
                        End Select
                End Select
            Case Else

                Select Case udtStyle.LWaist
                    Case 8
                        Call DrawElasticBackSkirtDarts(BSideWaist)
                    Case Else
                        Select Case udtStyle.NumBWaistDarts
                            Case 1
                                Call DrawOneBackSkirtDart()
                            Case 2
                                Call DrawTwoBackSkirtDarts()
                            Case 3
                                Call DrawThreeBackSkirtDarts()
                            Case Else
                                ' no darts
                                Call AddLineBP(CbWaistPt, BSideWaist)
                        End Select
                End Select
        End Select

        ' Same construction as the front: the hip's X, with Y offset by 0.25.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        '===
        ' hip line
        If giGarmentType = 1 Then
            ' The back hip line starts at −gdBodyWidth, and the end argument lies 2 beyond it in
            ' +X.
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideHip.Y
            gsPieceName = "Hip Line"
            Call DrawSloperMarkings(dpP0, BSideHip, dpP0.X + 2)
        End If

        ' side hemline
        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            ' width of hemline at side
            Call AddLineBP(BSideHip, BSideHem)

        End If
        Call FilledRectangleMarking(BSideHip)
        '=== Train
        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select
        '=== Slacks
        ' add one-way button closure
        If udtStyle.LClosure = 21 Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        ' seated figure
        If udtMeas.SeatedFigure Then
            Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If
        '=== Seam Allowance
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)
        '=== Kick Pleat
        Select Case giGarmentType
            ' Garment types 3 and 16 key the kick pleat on BClosure 1, all others on LClosure 4.
            ' Both also need HemlineTreatment 0 and BKickPleat set.
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And _
                udtStyle.BKickPleat = True Then DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And _
                 udtStyle.BKickPleat = True Then DrawBackKickPleat(0)
        End Select
        '=== Piece Name
        dpP0.X = -(gdBodyWidth - 2)

        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)
        ' seperate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)
    End Sub

    '##############################################
    '---Subv-St-RighD---                     NEW
    '##############################################
    Friend Sub StraightDartedSkirtFront()
        Try
            ' Sets iLayerNum and colLayerColor, which SkirtFrontSeams receives below, so it has to
            ' run first.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' Get Dimensions
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' Calculate Skirt Hemlines
            Select Case udtStyle.HemShape
                ' HemShape 8 takes the fishtail hem points. Every other value uses the computed
                ' hemline from the side hip.
                Case 8
                    Call GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select

            ' draw front seams
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' draw waistline and darts
            Select Case udtStyle.LWaist
                Case 8
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    ' Only 1 to 3 darts are drawn. A count of 0 or above 3 gives a plain waist
                    ' line from center front to side.
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else
                        ' no darts
                        Call AddLineBP(CfWaistPt, FSideWaist)
                    End If
            End Select
            ' Stored in a global so the front waist measure is available after this routine ends.
            gdFWaistLength = FWaist
            ' The mid point keeps the hip's X and sits 0.25 off its Y; a hip at (9, −8) gives (9,
            ' −7.75). The side curve is drawn from the side waist through it to the hip.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            '===
            ' hip line
            If giGarmentType = 1 Then
                ' The front hip line starts at X 0, and the end argument lies 2 beyond it in −X.
                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                gsPieceName = "Hip Line"
                Call DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
            End If

            ' side hip
            Call FilledRectangleMarking(FSideHip)

            ' side hemline
            If udtStyle.SsBoxPleat Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                ' width of hemline at side
                Call AddLineBP(FSideHip, FSideHem)
            End If
            '=== Train
            Select Case udtStyle.TrainStyle
                Case 1
                    Call CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Call SkirtFrontHemShapes(CfHem, FSideHem)
            End Select
            '=== Slacks
            ' draw crotch tuck
            If udtMeas.SeatedFigure = True Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If
            ' add one-way button closure
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            ' seated figure
            If udtMeas.SeatedFigure Then
                Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If
            ' add seam allowance
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            '=== Piece Name
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
        Catch ex As Exception
            Call GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameters share names with module fields, so inside this routine CfWaistPt and FSideHip
    ''' refer to the arguments.
    ''' </summary>
    Friend Sub DrawSkirtCrotchTuck(CfWaistPt As Point2d, FSideHip As Point2d)
        ' center frontpoint to side point of skirt
        ' draws the hip center dart
        dpP0.X = CfWaistPt.X
        ' The tuck centre lies on the hip level, with arc markings 0.5 above and 0.5 below it.
        dpP0.Y = FSideHip.Y
        Call DrawDartCenter(dpP0, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y + 0.5
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = FSideHip.Y + 0.5
        Call DrawArcMarkings(dpP0, dpP1, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y - 0.5
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = FSideHip.Y - 0.5
        Call DrawArcMarkings(dpP0, dpP1, FSideHip)

    End Sub

    ''' <summary>
    ''' The parameter names match module fields. Inside this sub, FSideHip and FSideHem are the
    ''' parameters, not the module points.
    ''' </summary>
    Friend Sub EightPanelFacing(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal RFSideHip As Point2d, ByVal RFSideHem As Point2d)
        Try

            GetLayer(iLayerNum, colLayerColor, 13) 'color pocket

            ' The hip points are replaced before any line is drawn, using FacingWidth and the hem
            ' points. Every later step, including the grainline and label positions, therefore
            ' uses the facing's top edge and not the panel hip passed in.
            Locate(FSideHem, FSideHip, udtSetting.FacingWidth, FSideHip)

            Call AddLineBP(FSideHip, FSideHem)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetNumCopiesXData(glEHandle0, 7)

            Locate(RFSideHem, RFSideHip, udtSetting.FacingWidth, RFSideHip)

            Call AddLineBP(RFSideHip, RFSideHem)

            LocateMid(FSideHem, RFSideHem, dpP0)
            ' The facing hem point sits 3 below the midpoint of the two hem points, to match the
            ' panel's pointed hem.
            dpP0.Y = dpP0.Y - 3
            Call AddLineBP(FSideHem, dpP0)
            Call AddLineBP(RFSideHem, dpP0)

            'connect the two facings by the hip
            Call AddLineBP(FSideHip, RFSideHip)

            Call FilledCircleMarking(FSideHem)
            Call FilledCircleMarking(RFSideHem)

            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y - 0.25
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHem.Y - 1
            Call DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0.0# Then Call AddSeams(SeamCode.FFACING, colFacingFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHip.Y - 1
            gsPieceName = "Panel Facing"
            Call DrawText(dpP0, PieceNameText.FFACING)

            'determine the separate piece location
            Select Case giGarmentType
                ' For type 20 the facing moves down by FinLength plus 4, but only when the style
                ' text is "Anarkali". Every other case shifts only to the left.
                Case 20 '30's and 50's dress
                    dpP0.X = FSideHip.X - 8
                    If udtStyleText.UStyle = "Anarkali" Then
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.Y = 0
                    End If

                Case Else
                    dpP0.X = FSideHip.X - 8
                    dpP0.Y = 0
            End Select

            Call SeparatePieces(SeamCode.FFACING, dpP0)

        Catch exp As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exp)

        End Try
    End Sub

    ''' <summary>
    ''' Reads DartPt1 and FSideHip as they stand in the module fields. BackInsetPanel overwrites
    ''' DartPt1 with a back-panel position, so this must run after the front routine has set DartPt1
    ''' and before any back drawing replaces it.
    ''' </summary>
    Friend Sub SideseamInsetPanel()

        Dim dPanelWidth As Double
        Dim dTpw As Double
        Dim NumPleats As Integer
        Dim dpPanelCenter As Point2d
        Dim dLegLength As Double
        Dim dBLegLength As Double

        '=================================================
        ' draw front panel
        '=================================================
        Call GetLayer(iLayerNum, colLayerColor, 7)

        With udtSetting

            'get height of back panel
            dPanelHeight = .KickPleatHeight
            ' Caps the panel top at the front side hip height, so the panel never rises above the
            ' hip even when the kick pleat setting is taller.
            If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
        End With

        NumPleats = 5 '.5 was an awkward width in middle of skirt.
        dTpw = udtSetting.PleatWidth
        ' Panel width is both inset lengths plus five pleat widths. The centre line is
        ' FInsetLength plus half the pleat total in from DartPt1. Example: FInsetLength 3,
        ' BInsetLength 4 and PleatWidth 1 give width 12. The centre then sits 5.5 left of DartPt1,
        ' with a front leg of 5.5 and a back leg of 6.5.
        dPanelWidth = FInsetLength + BInsetLength + ((NumPleats * dTpw))
        dLegLength = FInsetLength + ((NumPleats * dTpw) / 2)
        dBLegLength = BInsetLength + ((NumPleats * dTpw) / 2)

        '  set up panel center line
        dpPanelCenter.X = DartPt1.X - dLegLength
        dpPanelCenter.Y = dPanelHeight
        BDartPt1.X = DartPt1.X - dPanelWidth

        ' draw lines of each pleat leg
        '____________________________________________________
        'draw side seam slash line and stitch
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        'draw across top of panel
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight

        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)

        'draw right side seam slash line
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        'draw the lower part of the center panel line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1) ' draw lower center line

        ' Stores the panel hem length for later side-front length adjustment. It must be taken
        ' while dpP0 and dpP1 still hold the two hem ends.
        gdFHemline = LINELENGTH(dpP0, dpP1) + gdFHemlineExt 'to adjust sidefront length when garment hem has extension

        dpP1.X = dpPanelCenter.X
        dpP1.Y = 0
        Call DrawPleatCenter(dpPanelCenter, dpP1)

        dpP0.X = dpPanelCenter.X + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw quarter pleat lines
        dpP0.X = DartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dpPanelCenter.X
        dpP1.Y = dPanelHeight
        ' Front leg length from DartPt1 to the panel centre. Pleat centres at one third and two
        ' thirds of it give five evenly spread pleats across the panel: this pair, the centre one,
        ' and the mirrored pair on the back leg. Each pleat has two legs set half a pleat width
        ' either side of its centre.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw back leg pleats
        ' stitch back leg lines
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = dpPanelCenter.X
        dpP1.Y = dPanelHeight
        ' Back leg length is measured from BDartPt1, so it differs from the front leg whenever the
        ' inset lengths differ. The pleat spacing on the two halves is then not equal.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = dPanelHeight

        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' Seam allowance boxes are drawn only for a positive SeamAll. The box extends SeamAll
        ' outward past each side line and drops HemWidth below the hem at Y = 0.
        If udtSetting.SeamAll > 0 Then
            ' seamall top left
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' seamall top right
            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            '  seamall across bottom
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' The panel is added under piece 109 on layer 7, the same id and layer as the Skirt
            ' Side Front. The seams, label and separation below all act on 109.
            Call AddSeams(109, colLSFront, False)
        End If

        ' set name in panel local
        dpP0.X = DartPt1.X - 3
        dpP0.Y = dPanelHeight - 2
        gsPieceName = "Pleated Panel"
        Call DrawText(dpP0, 109)

        ' move to separate pieces location
        dpP0.X = -5
        dpP0.Y = -2
        ' A fixed offset, unlike the front and back pieces, which take their offset from
        ' GetSeparatePieces*Offset.
        Call SeparatePieces(109, dpP0)

    End Sub

    Friend Sub BackInsetPanel()

        Dim dPanelWidth As Double
        Dim dTpw As Double
        Dim NumPleats As Integer
        Dim dpPanelCenter As Point2d
        Dim dKickPleatHeight As Double

        '=================================================
        ' draw back panel
        '=================================================
        Call GetLayer(iLayerNum, colLayerColor, 10)

        NumPleats = 5 '.5 was an awkward width in middle of skirt.
        dTpw = udtSetting.PleatWidth
        dKickPleatHeight = udtSetting.KickPleatHeight

        ' set panel width
        BCwd = BCwd + BDart / 2
        ' BackInsetPanel adds half the back dart into the module-level BCwd rather than a local,
        ' so the value is only correct right after GetSkirtDimensions has refilled it. Calling
        ' this routine twice in a row widens the panel each time. The Skirt Side Back label is
        ' placed before this call so that it still sees the unwidened BCwd. Example: BCwd 4, BDart
        ' 2 and PleatWidth 1 give BCwd 5 and a panel width of 5 * 2 + 5 * 1 = 15.
        dPanelWidth = (BCwd * 2) + ((NumPleats * dTpw))

        ' set up panel center line
        DartPt1.X = -(gdBodyWidth - BCwd)
        DartPt1.Y = dKickPleatHeight

        ' The panel hangs left of the back dart point, with its centre at half the panel width and
        ' its far edge a full panel width away.
        dpPanelCenter.X = DartPt1.X - (dPanelWidth / 2)
        dpPanelCenter.Y = dKickPleatHeight

        BDartPt1.X = DartPt1.X - dPanelWidth
        BDartPt1.Y = dKickPleatHeight

        'stitch Left Back Panel

        dpP1.X = DartPt1.X
        dpP1.Y = 0
        Call AddLineBP(DartPt1, dpP1)

        Call AddLineBP(DartPt1, BDartPt1)

        'stitch Right Back Panel
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(BDartPt1, dpP1)

        ' draw lower center line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        ' draw Center Front pleat line
        dpP1.X = dpPanelCenter.X
        dpP1.Y = 0
        Call DrawPleatCenter(dpPanelCenter, dpP1)

        dpP0.X = dpPanelCenter.X + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw Left Back Panel pleat
        dpP0.X = DartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X
        dpP1.Y = DartPt1.Y
        ' Here the centre is the exact midpoint, so both legs equal half the panel width. Example:
        ' width 15 gives a LegLength of 7.5, with pleat centres 2.5 and 5 either side of the
        ' centre. Each pleat's legs sit 0.5 either side when PleatWidth is 1.
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X + ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' draw Right Back Panel pleat
        dpP0.X = BDartPt1.X
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X
        dpP1.Y = DartPt1.Y
        LegLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - (LegLength / 3) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2)
        dpP1.Y = 0
        Call DrawPleatCenter(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) - (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP0.Y = DartPt1.Y
        dpP1.X = dpPanelCenter.X - ((LegLength / 3) * 2) + (dTpw / 2)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            ' seamall top left
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = DartPt1.X + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' seamall top right
            dpP0.X = BDartPt1.X - udtSetting.SeamAll
            dpP0.Y = 0
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            '  seamall across bottom
            dpP0.X = DartPt1.X + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = BDartPt1.X - udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            Call AddSeams(132, colYBack, False)
        End If

        ' set name in panel local
        dpP0.X = BDartPt1.X + 2
        dpP0.Y = BDartPt1.Y - 2
        gsPieceName = "Pleated Panel"
        Call DrawText(dpP0, 132)

        ' move to separate pieces location
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = dpP0.X - 8
        ' The X offset comes from the back offset, moved 8 further left, while Y is fixed at -3.
        dpP0.Y = -3
        Call SeparatePieces(132, dpP0)

    End Sub

    '+---------------------------------------------------------------------+
    '| ROUTINE:  ChevronSkirtBack                                          |
    '|                                                                     |
    '| PURPOSE:  draws a Chevron Skirt Back of a skirt                     |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    Friend Sub ChevronSkirtBack()
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim UnusedExt As Double

        Try
            GetLayer(iLayerNum, colLayerColor, 2)
            GetHip(FHip, BHip)

            UnusedExt = 0
            CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
            ' The back is laid out from centre back at -gdBodyWidth, with the side BHip to its
            ' right. Here P1 is the side waist and P2 the lower side point, the reverse of the
            ' front's naming.
            BSideWaist.X = -gdBodyWidth + BHip
            BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

            Select Case udtStyle.NumTiers
                Case 1
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / (1.5) - 4
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / (1.5)
                Case 2
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / (1.335) - 4
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / (1.335)
                Case 3
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / 1.25 - 4
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / 1.25
            End Select
            ' Closure 4 gives a plain centre back line with no fold. Every other closure puts the
            ' back on the fold, so with 4 the front is on the fold and the back is not.
            Select Case udtStyle.LClosure
                Case 4
                    AddLineBP(CbWaistPt, P0)
                Case Else
                    DrawCB(CbWaistPt, P0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
            End Select
            AddLineBP(BSideWaist, CbWaistPt)
            ' Copy counts attach to the waist line just drawn, as on the front.
            Select Case udtStyle.NumTiers
                Case 1
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 2)
                Case 2
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)
                Case 3
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 4)
            End Select

            AddLineBP(BSideWaist, P2)
            AddLineBP(P0, P2)

            If udtSetting.SeamAll > 0 Then
                AddSeams(112, colLBack, False)
            End If

            ' The text is placed 2 units inside centre back.
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - (0.25)
            gsPieceName = "Skirt Back"
            DrawText(dpP0, 112)
            dpP0.Y = dpP0.Y - 1.5
            Select Case udtStyle.NumTiers
                Case 1
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 3"
                        Case Else
                            gsPieceName = "Cut 3 On Fold"
                    End Select
                Case 2
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 4"
                        Case Else
                            gsPieceName = "Cut 4 On Fold"
                    End Select
                Case 3
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 5"
                        Case Else
                            gsPieceName = "Cut 5 On Fold"
                    End Select
            End Select
            DrawTextToAngle(dpP0, 0)

            ' Sets individual sep pieces
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(112, dpP0)

        Catch ex As System.Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back at CB X = -gdBodyWidth, to the left of the front, using the same tier split
    ''' as the front, then moves it clear of the bodice pieces.
    ''' </summary>
    Friend Sub FlouncedSkirtBack()
        Dim dTierDepth As Double

        GetLayer(iLayerNum, colLayerColor, 2)
        'Piece Name: Flounced Skirt Back
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, BSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.

        Select Case udtStyle.LWaist
            Case 3
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                'Draw the skirt darts that will yield the waist measurement in between CB and Back waist.
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()
                    Case 2
                        Call DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                    Case Else
                        'Just draw a straight line if we pass 3 darts.
                        AddLineBP(CbWaistPt, BSideWaist)
                End Select
        End Select

        'OK, similar to the dress/pant instruction, move the Skirt Back upper pattern up to mark the hemline piece at 0" Y and Right 0".
        'Have plenty of area for the flounces to piece.. that's the major seam here.. the Hem lines and piece lines.
        'If we keep this piece close to it's vertical origin .. Center Front (0,Y).. and mark the Waist at the zero X="C center" line
        'Keep this marking around (0,20" o so)...(then the hemline will be at Zero X and Zero Y and it will be easy to calculate the Hem and Side Hem Angles that are
        'necessary in cutting out the Hemline pieces.
        'We need x  to just get us out of the way. X = 0? If the waist and hem are both marked at 0" it crowds too much.
        'Lets say we give ourselves '0' Y for the hem and 5" Y for the waist.

        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        ' The back's CB sits at -gdBodyWidth, so LegLength is measured along that line, with the
        ' hem line still at Y 0.
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)
        Select Case udtStyle.NumTiers
            Case 1
                dTierDepth = (LegLength - udtSetting.HipDepth) / 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)

                'Mark the marking points on the left side.
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                AddLineBP(dpP0, P1)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y

                ' For garment types 3 and 16 BClosure decides, and for all others LClosure does.
                ' With BClosure 1 or LClosure 4 the CB is a plain edge with no mirror data;
                ' otherwise it is a CB line tagged as a mirror line.
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P1)
                        Else
                            DrawCB(CbWaistPt, P1)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P1)
                        Else
                            DrawCB(CbWaistPt, P1)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

            Case 2
                dTierDepth = (LegLength - udtSetting.HipDepth) / 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)
                Call Locate(dpP0, dpP1, dTierDepth * 3, P2)

                'Mark the marking points on the left side.
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                AddLineBP(dpP0, P2)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P2)
                        Else
                            DrawCB(CbWaistPt, P2)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P2)
                        Else
                            DrawCB(CbWaistPt, P2)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

            Case 3
                dTierDepth = (LegLength - udtSetting.HipDepth) / 5
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)
                Call Locate(dpP0, dpP1, dTierDepth * 3, P2)
                Call Locate(dpP0, dpP1, dTierDepth * 4, P3)

                'Mark the marking points on the left side.
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                DrawMarkings(P2, dpP0)

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                AddLineBP(dpP0, P3)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P3)
                        Else
                            DrawCB(CbWaistPt, P3)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P3)
                        Else
                            DrawCB(CbWaistPt, P3)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

        End Select  'End # of Tiers Select

        Select Case udtStyle.WaistFit
            Case 2  'Average
                AddLineBP(BSideWaist, BSideHem)   'Add the side hem line.
            Case Else
                'Mark the side waist point for the elastic skirt.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
                AddLineBP(BSideHip, BSideHem)

        End Select

        FilledRectangleMarking(BSideHip)
        'Add the hemline.
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        AddLineBP(BSideHem, dpP1)
        ' Only the back hemline length adds gdBHemlineExt; the front length at gdFHemline has no
        ' extension.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 112)

        ' Separation comes after the seams and the text so that they move along with piece 112.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)   'One Back Skirt Piece coming up. Right next to the left Bodice Piece.

    End Sub

    Friend Sub SkirtSidePanel(ByVal FSideHip As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d)
        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLSBack)
        ' Rectangle PantPanelWidth wide, extending left from x = FSideHip.X, with its top at y =
        ' dFSideseamLength and its bottom at FSideHem.Y. With the hem at y = 0, the long edges
        ' equal the front side seam length. Example: seam length 22, panel 4 and hip at -9.5 give
        ' a panel from x = -13.5 to -9.5 and y = 0 to 22.
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dFSideseamLength

        Select Case udtStyle.LWaist
            ' Waistband or casing.
            Case 1, 3 ' Call the subroutine to draw the waistband or waistband casing.
                ' The casing call receives the back layer, the back color and BSideHip, so the
                ' side-panel layer is set again below before the panel edges are drawn.
                DrawSkirtBackCasing(dpP0, dpP1, BSideHip)
                ' Finished.
            Case Else
                ' Draw a line from the point of the CF to the point at the side seam.
                AddLineBP(dpP1, dpP0)
        End Select

        ' Make the current layer the one set for the waistline of the back skirt.
        gActiveCAD.SetLayer(-1, LSBACKSEAM)
        ' Set the color to the back block's color.
        gActiveCAD.SetColor(-1, colLSBack)
        ' From top to waist on side.
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHem.Y
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = FSideHem.Y

        ' Straight hems get a hemline and a hem-width seam block; other shapes get a plain bottom
        ' edge.
        If udtStyleText.HemShape <> "Straight" Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawHemline(dpP0, dpP1)
        End If

        ' If there is a SeamAllowance then call the subroutine to add SeamAllowance.
        If udtSetting.SeamAll > 0 Then
            ' Add the seam allowance.
            AddSeams((LSBACKSEAM), colLSBack, True)
            If udtStyleText.HemShape = "Straight" Then
                ' The block reaches SeamAll beyond both long edges and HemWidth below the hem;
                ' here HemWidth is used, not HemAllowance. Example: SeamAll 0.625 and HemWidth 1.5
                ' on a 4-wide panel give a bottom edge 5.25 long, 1.5 below the hem.
                dpP0.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHip.X + udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FSideHip.X + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
                dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

        ' Set the x and y-values for the place that name is drawn.
        dpP0.X = FSideHip.X - (udtSetting.PantPanelWidth - 1)
        ' The label height uses FSideWaist.Y from the last GetKnitSkirtDimensions call.
        dpP0.Y = FSideWaist.Y - 5
        gsPieceName = "Side Panel"
        ' Draw the pieces name.
        DrawText(dpP0, LSBACKSEAM)

        ' Set the x and y-values for the place that piece is separated from the next
        ' piece.
        dpP0.X = -udtSetting.PantPanelWidth
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces((LSBACKSEAM), dpP0)
    End Sub

    Friend Sub PaperBagSkirtBack()
        'get layer settings
        GetLayer(iLayerNum, colLayerColor, 2)

        'calculate skirt dimensions
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        gdBWaistLength = BWaist + BDart
        Casing = 5

        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X

        ' Here only CasingAll gives a plain centre back line. Every other closure gets CB
        ' markings, with the extra SeamAll segment above the casing.
        Select Case udtStyle.LClosure
            Case Closure.CasingAll
                'CB
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call AddLineBP(CbWaistPt, dpP1)

            Case Else
                'CB
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call DrawCB(CbWaistPt, dpP1)

                dpP0.X = CbWaistPt.X: dpP0.Y = CbWaistPt.Y + Casing + udtSetting.SeamAll
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + Casing
                Call DrawCB(dpP0, dpP1)
        End Select

        'draw the dart line
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + Casing
        dpP1.X = LDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        'draw the CF vertical
        dpP0.X = LDart1.X
        dpP0.Y = CfWaistPt.Y
        dpP1.X = LDart1.X
        dpP1.Y = CfWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        Call DrawMarkings(CbWaistPt, LDart1)

        'draw to waist line to the right most dart
        dpP0.X = LDart1.X
        dpP0.Y = 0
        Call AddLineBP(dpP0, LDart1)

        'draw the hem line
        dpP0.X = DartPt1.X
        dpP0.Y = 0
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(dpP0, CbHem)
        Else
            Call DrawHemline(dpP0, CbHem)
        End If
        gdHemLength = LINELENGTH(dpP0, CbHem)

        'draw the back kick pleat
        If udtStyle.LClosure = Closure.CasingAll And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)

        '==================================================================================================
        '==================================================================================================
        '#################################################################################################
        '############# SIDE BACK ############ SIDE BACK ############ SIDE BACK ############
        'get layer settings
        GetLayer(iLayerNum, colLayerColor, 8)

        'assume the side front and back waist points are the same uless a difference is needed
        BSideWaist.X = BSideHip.X

        'draw the casing vertical markings
        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y + Casing
        dpP1.X = RDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y
        dpP1.X = BSideWaist.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = RDart1.X
        dpP0.Y = CbWaistPt.Y
        dpP1.X = RDart1.X
        dpP1.Y = CbWaistPt.Y + Casing
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = LDart1.X
        dpP1.Y = 0
        Call AddLineBP(LDart1, dpP1)

        'dart side marker line
        Call DrawMarkings(RDart1, BSideWaist)

        'get the waist length
        gdBWaistLength = Math.Abs(-gdBodyWidth - LDart1.X) + LINELENGTH(RDart1, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        ' With a centre closure the side seam is drawn as markings rather than as a cut line.
        Select Case udtStyle.LClosure
            Case Closure.Centre
                Call DrawMarkings(BSideWaist, BSideHip)
            Case Else
                Call AddLineBP(BSideWaist, BSideHip)
        End Select

        'draw the fold line
        If udtStyle.HemlineSweep = 3 Then
            'create a slight angle on the side seam from the hem line
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0
        Call AddLineBP(BSideHip, BSideHem)

        Call FilledRectangleMarking(BSideHip)

        'draw the leg length line. Just above the hem line
        dpP1.X = LDart1.X
        dpP1.Y = 0
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(BSideHem, dpP1)
        Else
            Call DrawHemline(BSideHem, dpP1)
        End If
        ' The back hem total is built the same way as the front total, using the back extension.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdHemLength + gdBHemlineExt

        '########################################################################################################
        'handle the seam allowance
        If udtSetting.SeamAll > 0 Then
            'add seam allowance to the main front
            Call AddSeams(SeamCode.BBACK, colLBack, True)
            Call DrawStraightSideBackHemline(LDart1.X, BSideHip, 0)

            'add seam allowance to the back side
            Call AddSeams(SeamCode.BSidLHip, colLSBack, True)

        End If

        'draw the piece name
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, PieceNameText.SBACK)

        dpP0.X = -(gdBodyWidth - 5)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, PieceNameText.BSidLHip)

        'seperate the side
        dpP0.X = FSideHip.X - 6
        dpP0.Y = 0
        Call SeparatePieces(SeamCode.BSidLHip, dpP0)

        dpP0.X = FSideHip.X - 9
        dpP0.Y = 0
        Call SeparatePieces(SeamCode.BBACK, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the left front on layer 7 and its tie end on layer 8, then moves both to the right of
    ''' the right front.
    ''' </summary>
    Friend Sub SarongLeftSkirtFront()
        'Add the left skirt front to the appropriate layer.
        GetLayer(iLayerNum, colLayerColor, 7)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
        DrawOneFrontSkirtDart()

        FExtension = (FWaist - 2)
        'Now that we have the right front piece, (upper right corner at origin (0,0), waist, center eastward, hip curve corner below)
        'we can begin to create the rectangular portion of the right front that extends out by maybe two inches to make up for the
        'overlap of the right half of the left front skirt on the left side of the piece.  Remember that this type of simple skirt DOES
        'have active bias issues that affect poor fitting on the hip side.

        'Add FCwd to FExtension along the X axis to give us the rectangle that matches the left front skirt...
        'create a rectangle that starts from waist corner of actual piece and the intersection with the Y at the hemline with X = FCwd

        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        'Add a line to mark the side seam tie point.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = 5
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        ' P0 lies 10 from the CF waist at 20° off the waist line. P2 lies 6 from P0 at 30°, and P1
        ' lies 6 from the lowered extension corner. The arcs through these points shape the tie
        ' tab.
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        AddArcBP(dpP0, dpP1, P0)  'Add the hip to waist seam

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, gd45Angle, P1)
        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = 5
        dpP1.X = FExtension
        dpP1.Y = CfWaistPt.Y - 3
        AddLineBP(dpP0, dpP1)

        'Now, add a line from the waist dart to the hip corner.
        'We need to connect the extension point to the lower waist corner.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)  'Add the side waist point.
        dpP1.X = FSideHip.X
        dpP1.Y = 0
        AddLineBP(FSideHip, dpP1)
        FilledRectangleMarking(FSideHip)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        dpP1.X = FExtension
        dpP1.Y = 5
        AddLineBP(dpP0, dpP1)

        'Add a layer for the sash.
        GetLayer(iLayerNum, colLayerColor, 8)
        ' The same P0, P2 and P1 are recomputed on layer 8 so that the tie end, piece 113, gets
        ' its own copy of the tab outline.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        ' P3 and P4 are found 6 and 5.75 along the waist arc, so the arc from P3 through P4 to P0
        ' keeps to the curve of the left front's hip-to-waist edge.
        LocatePtArc(P0, dpP1, dpP0, 6, P3)
        LocatePtArc(P0, dpP1, dpP0, 5.75, P4)
        AddArcBP(P3, P4, P0)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        CircleMarking(P3)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, gd45Angle, P1)
        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        AddLineBP(P3, dpP0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.5
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 2
        DrawGrainline(dpP0, dpP1)

        'Add the piece name at the desired location.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 6
        gsPieceName = "Left Front"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 109)

        dpP0.X = P3.X + 1
        dpP0.Y = P3.Y - 1
        gsPieceName = "Right Tie End"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 113)

        If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

        'Now, move the left skirt front to an offset from it's piece number location.
        dpP0.X = (Math.Abs(FSideHip.X) + 12)   '(x,y) offset so that you have full view of the Front Skirt for Tiered patterns.
        dpP0.Y = 0
        SeparatePieces(109, dpP0)

        dpP0.X = (Math.Abs(FSideHip.X) + 16)    '(x,y) offset so that you have full view of the Front Skirt for Tiered patterns.
        dpP0.Y = -5
        SeparatePieces(113, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the back on layer 2 with one dart, a CB mirror line and a straight hem at Y 0, then
    ''' moves it beside the bodice pieces.
    ''' </summary>
    Friend Sub SarongSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
        DrawOneBackSkirtDart()

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
        dpP1.X = CbWaistPt.X
        ' The CB runs from one seam allowance above the waist to one below the hem line, so it
        ' carries its own extensions. With SeamAll at 0 it spans exactly from the waist to Y 0.
        dpP1.Y = -udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)  'Add the side waist point.
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        AddLineBP(BSideHip, dpP1)
        FilledRectangleMarking(BSideHip)
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add the piece name at the desired location.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 112)

        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        'Lastly, lets separate the pieces to the right of the bodice pieces.
        'Get the offset amount for the current style.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)   'One Bodice Piece coming up. Right next to the right Bodice Piece.

    End Sub

End Module
