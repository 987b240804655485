Option Strict Off
Option Explicit On

''' <summary>
''' Hem allowances for flared pieces that are closed by a seam at the centre end of the hem:
''' culotte and flared pant legs (the inseam) and capes (the centre seam).
''' </summary>
Partial Module modDrawHemAllowances

    ''' <summary>
    ''' The flared front hem allowance (side seam turned back, curved hem at the allowance depth),
    ''' closed at the centre end by the seam line down to the allowance.
    ''' </summary>
    Friend Sub DrawPantFlaredFrontHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)
        Try
            DrawFlaredFrontHemline(SideHip, SideHem, CenterHem)
            ' Culottes already get their centre seam from DrawFlaredFrontHemline.
            If udtStyleText.LStyle <> "Culottes" Then
                GetHemAllowance(HemAllowance)
                dpP0.X = CenterHem.X + udtSetting.SeamAll
                dpP0.Y = CenterHem.Y
                dpP1.X = CenterHem.X + udtSetting.SeamAll
                dpP1.Y = CenterHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back of DrawPantFlaredFrontHemline: the centre seam lies on the other side of the
    ''' centre hem point.
    ''' </summary>
    Friend Sub DrawPantFlaredBackHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)
        Try
            DrawFlaredBackHemline(SideHip, SideHem, CenterHem)
            ' Closure 4 and culottes already get their centre seam from DrawFlaredBackHemline.
            If udtStyle.UClosure <> 4 And udtStyleText.LStyle <> "Culottes" Then
                GetHemAllowance(HemAllowance)
                dpP0.X = CenterHem.X - udtSetting.SeamAll
                dpP0.Y = CenterHem.Y
                dpP1.X = CenterHem.X - udtSetting.SeamAll
                dpP1.Y = CenterHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
