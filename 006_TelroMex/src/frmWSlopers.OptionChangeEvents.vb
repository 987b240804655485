' Copies the user's choices from option buttons, check boxes and combo boxes into the shared
' records udtStyle, udtStyleText and udtSetting, then calls UpdateStyle after each change so the
' pattern is recalculated. Combo text is shown in display units and divided by udtGlobal.dUnits
' before it is stored. ChangeFinishedSheathLength works the other way: it multiplies stored values
' by dUnits to build the choices in cmbLength. Most combo and check box handlers do nothing while
' bIsLoading is set, so filling the controls during loading neither writes back into settings nor
' triggers recalculation.
Imports DevExpress.XtraEditors

Partial Public Class frmWSlopers
    Inherits XtraForm

    ''' <summary>
    ''' Refills the cmbLength choices and text for a long sheath (1) or a short sheath (2); any
    ''' other value leaves the list empty. Long-sheath lengths are Cb plus an offset, so
    ''' udtSetting.FinLength stays relative to Cb. Short-sheath lengths are absolute. Example in
    ''' inches with Cb 16, HipDepth 9 and gdSideseam 24: the loop starts at 16 + 3 = 19 and ends at
    ''' 40, so 22 whole-number items are listed.
    ''' </summary>
    Friend Sub ChangeFinishedSheathLength(ByVal iLength As Integer)
        '*--------------------------------------------------------------------
        '*  Purpose:- Change finished sheath length
        '*
        '*  Input Variables
        '*  ---------------
        '*  iLength - 1 for long sheath, 2 for Short Sheath
        '*
        '*--------------------------------------------------------------------
        Try
            ' The list is cleared first so that calling this again replaces the items instead of
            ' appending duplicates.
            cmbLength.Properties.Items.Clear()
            Dim i As Integer
            Select Case iLength
                Case 1
                    ' A FinLength of 0 is taken as unset and defaults to HipDepth, so the selected
                    ' text Cb + FinLength falls inside the listed range.
                    If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtSetting.HipDepth
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' The loop variable is an Integer, so the fractional start Cb +
                            ' HipDepth/3 is rounded to a whole number, for example 18.67 to 19.
                            For i = (udtMeas.Cb + (udtSetting.HipDepth / 3)) To udtMeas.Cb + gdSideseam
                                cmbLength.Properties.Items.Add(i)
                            Next i
                            cmbLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength).ToString()
                        Case 1
                            ' The metric bounds are scaled by dUnits and rounded. With Cb 16,
                            ' HipDepth 9, gdSideseam 24 and dUnits 2.54, the list runs from
                            ' CInt(48.26) = 48 to CInt(101.6) = 102.
                            For i = CInt((udtMeas.Cb + (udtSetting.HipDepth / 3)) * udtGlobal.dUnits) To CInt((udtMeas.Cb + gdSideseam) * udtGlobal.dUnits)
                                cmbLength.Properties.Items.Add(i)
                            Next i
                            cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString()
                    End Select ' udtGlobal.iUnits
                    ' Long and short sheaths leave gbLengthChanged with opposite values, False
                    ' here and True in the short branch.
                    gbLengthChanged = False

                Case 2
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Short-sheath choices run from half the knee depth to gdSideseam + 4
                            ' and are not offset by Cb. The text shows FinLength itself, which
                            ' matches the Skirt branch of cmbLength_SelectedIndexChanged, where
                            ' the entered value is stored without subtracting Cb.
                            For i = (udtSetting.KneeDepth / 2) To gdSideseam + 4
                                cmbLength.Properties.Items.Add(i)
                            Next i
                            cmbLength.Text = udtSetting.FinLength.ToString()
                        Case 1
                            ' The metric list starts at KneeDepth - 5 rather than half the knee
                            ' depth and steps by 3. Example with KneeDepth 22, gdSideseam 24 and
                            ' dUnits 2.54: the list runs from 43 to 70 in steps of 3 (43, 46, ...,
                            ' 70).
                            For i = (udtSetting.KneeDepth - 5) * udtGlobal.dUnits To (gdSideseam + 4) * udtGlobal.dUnits Step 3
                                cmbLength.Properties.Items.Add(i)
                            Next i
                            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString()
                    End Select ' udtGlobal.iUnits
                    gbLengthChanged = True
            End Select 'long/short sheath

        Catch ex As Exception
            ' The exception is not rethrown. The method name goes to GeneralError, and cmbLength
            ' may be left with only part of its items.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

#Region "Front/Back Dart optStringIndex_Click Events"
    ''' <summary>
    ''' The Tag of the clicked button holds the dart count. The same count is written to both the
    ''' torso dart field and the waist dart field, and no caption is recorded in udtStyleText.
    ''' </summary>
    Private Sub optFrontDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        ' Tag must be convertible to Integer, otherwise CType throws.
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)

        udtStyle.NumFTorsoDarts = i
        udtStyle.NumFWaistDarts = i
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Back dart counts follow the same rule as the front: one Tag value sets both the back torso
    ''' and back waist dart counts.
    ''' </summary>
    Private Sub optBackDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)
        Dim sText As String = DirectCast(sender, CheckEdit).Text

        udtStyle.NumBTorsoDarts = i
        udtStyle.NumBWaistDarts = i
        UpdateStyle()
    End Sub
#End Region

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged despite its name. The Tag gives the numeric leg
    ''' style and the caption is kept in udtStyleText alongside it.
    ''' </summary>
    Private Sub optLeotardLeg1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLeotardLeg1.Click, optLeotardLeg2.Click, optLeotardLeg3.Click, optLeotardLeg4.Click
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)
        Dim sText As String = DirectCast(sender, CheckEdit).Text

        udtStyle.LeotardLegStyle = i
        udtStyleText.LeotardLegStyle = sText
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Each handler of this kind keeps udtStyle and udtStyleText in step: the numeric code comes
    ''' from Tag and the readable label comes from the button's caption.
    ''' </summary>
    Private Sub optBDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)
        Dim sText As String = DirectCast(sender, CheckEdit).Text

        udtStyle.BDarts = i
        udtStyleText.BDarts = sText
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Waist fit is stored as both the Tag code and the caption, the same way as the back dart and
    ''' bra shape choices.
    ''' </summary>
    Private Sub optWaistFit(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)
        Dim sText As String = DirectCast(sender, CheckEdit).Text

        udtStyle.WaistFit = i
        udtStyleText.WaistFit = sText
        UpdateStyle()
    End Sub

    Private Sub optBraShape(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBraShape0.Click, optBraShape1.Click, optBraShape2.Click, optBraShape3.Click, optBraShape4.Click
        '*--------------------------------------------------------------------
        '*  Purpose:- this method processes the option button clicks for
        '*            bra shape style
        '*
        '*  Returns:  Nothing
        '*
        '*--------------------------------------------------------------------
        Dim i As Integer = CType(DirectCast(sender, CheckEdit).Tag, Integer)
        Dim sText As String = DirectCast(sender, CheckEdit).Text

        ' The numeric code goes in udtStyle and the caption in udtStyleText, so both records
        ' describe the same selection.
        udtStyle.BraCupShape = i
        udtStyleText.BraCupShape = sText
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Unlike the crotch panel and mastectomy handlers, this one has no bIsLoading check, so
    ''' setting chkWildCut while loading also writes the value and calls UpdateStyle.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWildCut.CheckedChanged
        udtStyle.WildCut = chkWildCut.Checked
        UpdateStyle()

    End Sub

    Private Sub chkCrotchPanel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCrotchPanel.CheckedChanged
        '*--------------------------------------------------------------------
        '*  Purpose:- this method processes the checkbox clicks for
        '*            crotch panel for leotard pants
        '*
        '*  Returns:  Nothing
        '*
        '*  Input Variables
        '*  ---------------
        '*   none
        '*
        '*  Global Variables Modified
        '*  -------------------------
        '*  udtStyle.CrotchPanel
        '*
        '*--------------------------------------------------------------------
        If Not bIsLoading Then
            ' The check box state is stored directly as a Boolean and is guarded by bIsLoading
            ' like the combo handlers.
            udtStyle.CrotchPanel = chkCrotchPanel.Checked
            UpdateStyle()
        End If
    End Sub

    Private Sub chkMastectomy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMastectomy.CheckedChanged
        '*--------------------------------------------------------------------
        '*  Purpose:- this method processes the checkbox clicks for mastectomy
        '*
        '*  Returns:  Nothing
        '*
        '*  Local Variables
        '*  ---------------
        '*   None
        '*
        '*--------------------------------------------------------------------
        If Not bIsLoading Then
            ' Same pattern as the crotch panel: the Boolean is copied and the style is
            ' recalculated only outside loading.
            udtStyle.Mastectomy = chkMastectomy.Checked
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbDartPtVert_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartPtVert.SelectedIndexChanged
        If Not bIsLoading Then
            ' The text is parsed with CDbl and divided by dUnits to get the stored value. With
            ' dUnits 2.54, entering 2.54 stores 1. Text that is not numeric throws here, because
            ' the handler has no Try block.
            udtSetting.DartPtVert = CDbl(DirectCast(cmbDartPtVert, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbDartPtHorz_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartPtHorz.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.DartPtHorz = CDbl(DirectCast(cmbDartPtHorz, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
        If Not bIsLoading Then
            Select Case udtGlobal.iUnits
                Case 0
                    ' In the first unit mode the text is stored as typed, with no division by
                    ' dUnits.
                    udtSetting.SeamAll = CDbl(DirectCast(cmbSeams, TextEdit).Text)
                Case 1
                    ' In metric mode the listed captions map to fixed eighths of the stored unit
                    ' instead of being divided. For example, "1.3" stores 0.5 and "2.5" stores
                    ' 0.875. Any text not listed leaves SeamAll unchanged but still calls
                    ' UpdateStyle.
                    Select Case DirectCast(cmbSeams, TextEdit).Text
                        Case "0" : udtSetting.SeamAll = 0
                        Case "0.3" : udtSetting.SeamAll = 0.125
                        Case "0.6" : udtSetting.SeamAll = 0.25
                        Case "1" : udtSetting.SeamAll = 0.375
                        Case "1.3" : udtSetting.SeamAll = 0.5
                        Case "1.6" : udtSetting.SeamAll = 0.625
                        Case "2" : udtSetting.SeamAll = 0.75
                        Case "2.5" : udtSetting.SeamAll = 0.875
                        Case "3" : udtSetting.SeamAll = 1
                    End Select ' cmbSeams.Text
            End Select
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ChestEase = CDbl(DirectCast(cmbChestEase, TextEdit).Text) / udtGlobal.dUnits
            ' gdBicepArmDrop and gdCapIncrement are reset to 0 here and in the armhole and
            ' shoulder height handlers, so a change to any of these three values clears both
            ' globals before UpdateStyle runs.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.WaistEase = CDbl(DirectCast(cmbWaistEase, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipEase = CDbl(DirectCast(cmbHipEase, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchEase = CDbl(DirectCast(cmbCrotchEase, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SideArmPoint = CDbl(DirectCast(cmbSideArmPoint, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SideHipPoint = CDbl(DirectCast(cmbSideHipPoint, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SideWaistPoint = CDbl(DirectCast(cmbSideWaistPoint, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ArmDropSetting = CDbl(DirectCast(cmbArmhole, TextEdit).Text) / udtGlobal.dUnits
            ' The working Armdrop is overwritten with the new setting, so any earlier value of
            ' Armdrop is replaced.
            udtSetting.Armdrop = udtSetting.ArmDropSetting
            gdBicepArmDrop = 0 : gdCapIncrement = 0

            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderHeight = CDbl(DirectCast(cmbShoulderHeight, TextEdit).Text) / udtGlobal.dUnits
            gdBicepArmDrop = 0 : gdCapIncrement = 0
            ' The global slopes are rebuilt from the measured slopes plus the new shoulder height
            ' before recalculation. For example, FSlope 1.5 with ShoulderHeight 0.25 gives
            ' gdFSlope 1.75.
            gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
            gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderLength = CDbl(DirectCast(cmbShoulderLength, TextEdit).Text) / udtGlobal.dUnits
            ' SetShoulderLength runs after the setting is stored and before UpdateStyle, so it
            ' sees the new ShoulderLength.
            SetShoulderLength()
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderPoint = CDbl(DirectCast(cmbShoulderPoint, TextEdit).Text) / udtGlobal.dUnits

            ' The front and back points are mirrored. A shoulder point of 0.5 gives front -0.5 and
            ' back 0.5, and -0.5 gives front 0.5 and back -0.5. In each case the front is the
            ' negated value and the back keeps the sign.
            If udtSetting.ShoulderPoint = 0 Then
                udtSetting.FShoulderPoint = 0
                udtSetting.BShoulderPoint = 0
            ElseIf udtSetting.ShoulderPoint > 0 Then
                udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            ElseIf udtSetting.ShoulderPoint < 0 Then
                udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
                udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
            End If

            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchWidth = CDbl(DirectCast(cmbCrotchWidth, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FNeckDepth = CDbl(DirectCast(cmbFNeckDepth, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If


    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BNeckDepth = CDbl(DirectCast(cmbBNeckDepth, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.NeckWidth = CDbl(DirectCast(cmbNeckWidth, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.NeckPoint = CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) / udtGlobal.dUnits
            ' The sign test uses the raw text before division, but the values stored are divided
            ' by dUnits. For example, "1" with dUnits 2.54 gives front -0.3937 and back 0.3937. A
            ' negative entry reverses the signs.
            If CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) = 0 Then
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) > 0 Then
                udtSetting.FNeckPoint = -Math.Abs(CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) / udtGlobal.dUnits)
                udtSetting.BNeckPoint = Math.Abs(CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) / udtGlobal.dUnits)
            ElseIf CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) < 0 Then
                udtSetting.FNeckPoint = Math.Abs(CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) / udtGlobal.dUnits)
                udtSetting.BNeckPoint = -Math.Abs(CDbl(DirectCast(cmbNeckPoint, TextEdit).Text) / udtGlobal.dUnits)
            End If


            UpdateStyle()
        End If
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Skirt styles store the absolute length. Every other style subtracts Cb in display
            ' units first, so FinLength is relative to Cb, matching the Cb + FinLength shown by
            ' ChangeFinishedSheathLength.
            Select Case udtStyleText.UStyle
                Case "Skirt", "Knit Skirt"
                    udtSetting.FinLength = CInt(CDbl(DirectCast(cmbLength, TextEdit).Text) / udtGlobal.dUnits)
                Case Else
                    ' Example in metric with text 102, Cb 16 and dUnits 2.54: (102 - 40.64) / 2.54
                    ' = 24.16, and CInt stores 24, so the finished length is kept as a whole
                    ' number.
                    udtSetting.FinLength = CInt((CDbl(DirectCast(cmbLength, TextEdit).Text) - CDbl(udtMeas.Cb * udtGlobal.dUnits)) / udtGlobal.dUnits)
            End Select 'dress and skirt
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbInseamLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInseamLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' CInt rounds the pant finished length to a whole number of stored units, so
            ' fractional entries are lost.
            udtSetting.PantsFinLength = CInt(CDbl(DirectCast(cmbInseamLength, TextEdit).Text) / udtGlobal.dUnits)
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbLowWaist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LowWaist = CDbl(DirectCast(cmbLowWaist, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipDepth = CDbl(DirectCast(cmbHipDepth, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SSMove = CDbl(DirectCast(cmbSsMove, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CfDrop = CDbl(DirectCast(cmbCfDrop, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CbDrop = CDbl(DirectCast(cmbCbDrop, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If Not bIsLoading Then
            ' For LStyle 11 the inner block is skipped. When LWaist is 3, the side seam drop is
            ' also copied into the front and back drop combos and settings, so all three drops
            ' match.
            If Not udtStyle.LStyle = 11 Then
                Select Case udtStyle.LWaist
                    Case 3
                        udtSetting.SsDrop = CDbl(DirectCast(cmbSsDrop, TextEdit).Text) / udtGlobal.dUnits
                        cmbCfDrop.Text = DirectCast(cmbSsDrop, TextEdit).Text
                        cmbCbDrop.Text = DirectCast(cmbSsDrop, TextEdit).Text
                        udtSetting.CfDrop = udtSetting.SsDrop
                        udtSetting.CbDrop = udtSetting.SsDrop
                    Case Else
                        udtSetting.SsDrop = CDbl(DirectCast(cmbSsDrop, TextEdit).Text) / udtGlobal.dUnits
                End Select 'bodice style
            End If
            ' SsDrop is set here unconditionally, so it takes the entered value whatever LStyle
            ' and LWaist are. The earlier assignments only matter for the copies made to the front
            ' and back drops.
            udtSetting.SsDrop = CDbl(DirectCast(cmbSsDrop, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FCrotchExt = CDbl(DirectCast(cmbFCrotchExt, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BCrotchExt = CDbl(DirectCast(cmbBCrotchExt, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbHipShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipShape = CDbl(DirectCast(cmbHipShape, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbPantHemMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantHemMove = CDbl(DirectCast(cmbPantHemMove, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading Then
            ' The stretch type is the combo's index, not a parsed number, and its caption is kept
            ' in udtStyleText. GetStretchReduction runs before UpdateStyle, so the recalculation
            ' uses the new stretch type.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = DirectCast(cmbStretch, TextEdit).Text
            GetStretchReduction()
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbDartOverride_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If Not bIsLoading Then
            ' The dart override is converted from display units like the other measurements.
            udtSetting.DartOverride = CDbl(DirectCast(cmbDartOverride, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFUDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Upper front dart length, divided by dUnits like the other measurement combos. Note
            ' the field is named UFDartLength, not FUDartLength.
            udtSetting.UFDartLength = CDbl(DirectCast(cmbFUDartLength, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Lower front dart length, stored in LFDartLength.
            udtSetting.LFDartLength = CDbl(DirectCast(cmbFLDartLength, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbBUDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Upper back dart length goes to UBDartLength, following the same letter order as the
            ' front fields.
            udtSetting.UBDartLength = CDbl(DirectCast(cmbBUDartLength, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Lower back dart length goes to LBDartLength, then the style is recalculated.
            udtSetting.LBDartLength = CDbl(DirectCast(cmbBLDartLength, TextEdit).Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub
End Class
