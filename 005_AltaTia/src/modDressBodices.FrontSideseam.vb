' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CadEngine4Cam
Imports DevExpress.RichEdit.Export.Rtf
Imports DevExpress.Utils.Internal

Partial Module modDressBodices

    Private CfNeckPt As Point2d
    Private bReturnVal As Boolean = False
    Private colLayerColor As Color
    Private iLayerNum As Integer = 0

    ''' <summary>
    ''' Draws the front side seam for the chosen FDarts style and sets gdFSideseamLength. FSideWaist
    ''' is ByRef and may be moved. Case 3 also reads the module's FUDartPoint and SideDartAngle and
    ''' changes gdpEmpireFLDart, so the caller must set those first.
    ''' </summary>
    Friend Sub DrawDressFrontSideseam(FArmDepth As Point2d, SideTop As Point2d, SideBottom As Point2d,
 ByRef FSideWaist As Point2d)

        Select Case udtStyle.FDarts

            Case 1, 16, 19, 20
                'sheath or lace up dress
                AddLineBP(FArmDepth, SideTop)
                ' Cropped styles bring the side waist in line with the lower side dart point.
                Select Case udtStyleText.UStyle
                    Case "Crop Top", "Cropped"
                        FSideWaist.X = SideBottom.X

                End Select

                AddLineBP(SideBottom, FSideWaist)

                SideTopLength = LINELENGTH(FArmDepth, SideTop)

                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                ' The length is the top part plus the bottom part, skipping the side dart gap, not
                ' a straight measure from arm depth to waist.
                gdFSideseamLength = SideTopLength + SideBottomLength

            Case 2
                AddLineBP(FArmDepth, SideTop)

                AddLineBP(SideBottom, FSideWaist)

                SideTopLength = LINELENGTH(FArmDepth, SideTop)

                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

                gdFSideseamLength = SideTopLength + SideBottomLength

            Case 3
                'up and down armhole dart

                LegLength = LINELENGTH(FSideWaist, FUDartPoint)
                ' Style 3 has no side dart gap. The waist point keeps its distance from
                ' FUDartPoint and turns by the side dart angle, and the seam is drawn straight.
                LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
                AddLineBP(FArmDepth, FSideWaist)
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


                LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)

                LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle,
                        gdpEmpireFLDart)

            Case Else
                Select Case udtStyleText.UStyle
                    Case "Crop Top", "Cropped"
                        FSideWaist.X = SideBottom.X

                End Select

                ' Component 2 with lining 2 draws the seam in two parts when there are darts. Its
                ' length is still taken straight from arm depth to waist.
                If giComponentFlag = 2 And udtStyle.Lining = 2 Then
                    If udtStyle.FDarts > 0 Then
                        AddLineBP(FArmDepth, SideTop)
                        AddLineBP(SideBottom, FSideWaist)
                    Else
                        AddLineBP(FArmDepth, FSideWaist)
                    End If
                Else
                    AddLineBP(FArmDepth, FSideWaist)
                End If

                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        End Select

    End Sub

End Module
