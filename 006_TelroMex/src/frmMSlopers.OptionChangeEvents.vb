' Handlers for the form's option buttons, check boxes and combo boxes copy each new choice into
' the shared records udtStyle, udtStyleText and udtSetting, then call UpdateStyle, so every edit
' is followed by one rebuild from those records. Option buttons carry their numeric value in Tag
' and their caption in Text. Combo boxes carry a number as text in display units, which is divided
' by udtGlobal.dUnits before it is stored. Most combo handlers return at once while bIsLoading is
' True, so code that fills the controls can set them without writing settings or rebuilding. A few
' handlers also derive paired front and back values or clear cached globals before the rebuild.
Imports DevExpress.BonusSkins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports System.Math
Imports System.IO.Path
Imports System.IO.File
Imports FG = CADEngineCameo.NET
Imports TelroMex.EPDataSet

Partial Public Class frmMSlopers
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controls Events"

#Region "Rotational Skirt Castings"

#End Region


#End Region 'Control Events

#Region "Sliders or Checks"

#Region "Pattern Tab"


#Region "Torso Tab"
    ''' <summary>
    ''' Shared Click handler for four front dart buttons; the clicked button's Tag is converted to
    ''' the dart count, and a Tag of Nothing converts to 0.
    ''' </summary>
    Private Sub optFrontDarts(sender As Object, e As EventArgs) Handles optFWaistDarts1.Click,
                                                                        optFWaistDarts0.Click,
                                                                        optFWaistDarts3.Click,
                                                                        optFWaistDarts2.Click
        'Front Torso or Waist Darts. 0 - based
        udtStyle.NumFWaistDarts = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        ' Torso darts are set from waist darts, so the two front counts stay equal after any front
        ' dart click.
        udtStyle.NumFTorsoDarts = udtStyle.NumFWaistDarts

        UpdateStyle()

    End Sub
    ''' <summary>
    ''' Three back dart buttons are wired here, so the stored back count comes from the Tag of
    ''' optBWaistDarts1, 2 or 3 and is mirrored into the torso count as on the front.
    ''' </summary>
    Private Sub optBackDarts(sender As Object, e As EventArgs) Handles optBWaistDarts1.Click,
                                                                        optBWaistDarts3.Click,
                                                                        optBWaistDarts2.Click
        'Back Torso or Waist Darts. 1 - based
        Dim chkBackDarts As DevExpress.XtraEditors.CheckEdit
        chkBackDarts = CType(sender, DevExpress.XtraEditors.CheckEdit)
        udtStyle.NumBWaistDarts = CType(chkBackDarts.Tag, Integer)
        udtStyle.NumBTorsoDarts = udtStyle.NumBWaistDarts

        UpdateStyle()

    End Sub
    ''' <summary>
    ''' Stores the leotard leg choice twice: the Tag number in udtStyle for calculation and the
    ''' button caption in udtStyleText as its text form.
    ''' </summary>
    Private Sub optLeotardLeg1_CheckedChanged(sender As Object, e As EventArgs) Handles optLeotardLeg1.Click,
                                                                                        optLeotardLeg2.Click,
                                                                                        optLeotardLeg3.Click,
                                                                                        optLeotardLeg4.Click
        'Different styles for Leotard Legs. Temporary placement here
        Dim optLeotardLeg As DevExpress.XtraEditors.CheckEdit
        optLeotardLeg = CType(sender, DevExpress.XtraEditors.CheckEdit)
        udtStyle.LeotardLegStyle = CType(optLeotardLeg.Tag, Integer)
        udtStyleText.LeotardLegStyle = optLeotardLeg.Text

        UpdateStyle()
    End Sub
    ''' <summary>
    ''' Same pattern as the leotard legs: the Tag number goes to udtStyle.BDarts and the caption to
    ''' udtStyleText.BDarts before the rebuild.
    ''' </summary>
    Private Sub optBDarts(sender As Object, e As EventArgs) Handles optBDarts0.Click,
                                                                        optBDarts1.Click,
                                                                        optBDarts2.Click,
                                                                        optBDarts3.Click,
                                                                        optBDarts4.Click

        Dim optBDarts As DevExpress.XtraEditors.CheckEdit
        optBDarts = CType(sender, DevExpress.XtraEditors.CheckEdit)
        udtStyle.BDarts = CType(optBDarts.Tag, Integer)
        udtStyleText.BDarts = optBDarts.Text

        UpdateStyle()
    End Sub
    ''' <summary>
    ''' Waist fit follows the same Tag and caption pattern, with three buttons wired.
    ''' </summary>
    Private Sub optWaistFit(sender As Object, e As EventArgs) Handles optWaistFit1.Click,
                                                                      optWaistFit2.Click,
                                                                      optWaistFit3.Click
        Dim optWaistFit As DevExpress.XtraEditors.CheckEdit
        optWaistFit = CType(sender, DevExpress.XtraEditors.CheckEdit)
        udtStyle.WaistFit = CType(optWaistFit.Tag, Integer)
        udtStyleText.WaistFit = optWaistFit.Text

        UpdateStyle()

    End Sub
#End Region 'Torso Tab


    ''' <summary>
    ''' No bIsLoading check here, so setting chkWildCut.Checked from code also writes WildCut and
    ''' calls UpdateStyle.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        udtStyle.WildCut = chkWildCut.Checked

        UpdateStyle()
    End Sub
    Private Sub chkCrotchPanel_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrotchPanel.CheckedChanged
        ' Skips the write and rebuild while controls are being filled, so a loaded Checked value
        ' doesn't trigger UpdateStyle.
        If bIsLoading = True Then
            Exit Sub
        End If

        udtStyle.CrotchPanel = chkCrotchPanel.Checked

        UpdateStyle()
    End Sub
    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' Seam allowance is the one combo converted by unit mode rather than by dividing by
        ' dUnits; an iUnits value other than 0 or 1 leaves SeamAll unchanged, but UpdateStyle
        ' still runs.
        Select Case udtGlobal.iUnits
            Case 0
                ' With iUnits 0, the text is stored as its number with no division.
                udtSetting.SeamAll = CDbl(cmbSeams.Text)
            Case 1
                ' With iUnits 1, a fixed lookup maps each listed text to a set value, e.g. "1.3"
                ' stores 0.5 and "2.5" stores 0.875; text not in the list keeps the old SeamAll.
                Select Case cmbSeams.Text
                    Case "0"
                        udtSetting.SeamAll = 0
                    Case "0.3"
                        udtSetting.SeamAll = 0.125
                    Case "0.6"
                        udtSetting.SeamAll = 0.25
                    Case "1"
                        udtSetting.SeamAll = 0.375
                    Case "1.3"
                        udtSetting.SeamAll = 0.5
                    Case "1.6"
                        udtSetting.SeamAll = 0.625
                    Case "2"
                        udtSetting.SeamAll = 0.75
                    Case "2.5"
                        udtSetting.SeamAll = 0.875
                    Case "3"
                        udtSetting.SeamAll = 1
                End Select
        End Select

        UpdateStyle()
    End Sub
    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' Dividing by dUnits turns the display value into the stored value: with dUnits 2, text
        ' "4" stores 2. CDbl throws if the text isn't a number, so the exception comes before
        ' UpdateStyle runs.
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits

        ' Both globals are cleared on chest ease, armhole and shoulder height changes, so whatever
        ' they held is reset to 0 before the rebuild.
        gdBicepArmDrop = 0
        gdCapIncrement = 0

        UpdateStyle()
    End Sub
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If


        udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
        UpdateStyle()
    End Sub
    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' The armhole choice goes into both ArmDropSetting and Armdrop, so the two start out equal
        ' after this change.
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting

        gdBicepArmDrop = 0
        gdCapIncrement = 0
        UpdateStyle()

    End Sub
    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits

        gdBicepArmDrop = 0
        gdCapIncrement = 0

        ' Slopes are recomputed from the measurements each time rather than adjusted in place, so
        ' repeated changes don't add up; e.g. FSlope 5 with ShoulderHeight 0.5 gives gdFSlope 5.5.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        UpdateStyle()

    End Sub
    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        ' SetShoulderLength runs after the new ShoulderLength is stored and before UpdateStyle.
        SetShoulderLength()

        UpdateStyle()

    End Sub
    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        ' All three branches give the front the opposite sign of the setting and the back the same
        ' sign: 0.5 gives front -0.5 and back 0.5; -0.5 gives front 0.5 and back -0.5; 0 gives 0
        ' to both.
        If udtSetting.ShoulderPoint = 0 Then
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0

        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint

        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint

        End If

        UpdateStyle()

    End Sub
    Private Sub cmbCrotchWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.CrotchWidth = CDbl(cmbCrotchWidth.Text) / udtGlobal.dUnits

        UpdateStyle()

    End Sub
    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits

        UpdateStyle()

    End Sub
    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits

        UpdateStyle()

    End Sub
    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If


        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits

        ' The sign test uses the raw text, while the stored values are divided by dUnits. The
        ' result mirrors ShoulderPoint: text "-1" with dUnits 1 gives FNeckPoint 1 and BNeckPoint
        ' -1.
        If CDbl(cmbNeckPoint.Text) = 0 Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf CDbl(cmbNeckPoint.Text) > 0 Then
            udtSetting.FNeckPoint = -Abs(CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits)  'Change sign for front and back point
            udtSetting.BNeckPoint = Abs(CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits)
        ElseIf CDbl(cmbNeckPoint.Text) < 0 Then
            udtSetting.FNeckPoint = Abs(CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits)
            udtSetting.BNeckPoint = -Abs(CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits)
        End If

        UpdateStyle()

    End Sub
    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' The branch is chosen by the style's text name, so only the exact strings "Skirt" and
        ' "Knit Skirt" take the skirt path.
        Select Case udtStyleText.UStyle
            Case "Skirt", "Knit Skirt"
                ' CInt rounds halves to even, so with dUnits 1, text "30.5" stores 30 and "31.5"
                ' stores 32.
                udtSetting.FinLength = CInt(CDbl(cmbLength.Text) / udtGlobal.dUnits)
            Case Else
                ' For styles other than skirts, Cb in display units is taken off before conversion,
                ' and CInt rounds to a whole number. For example, text "60" with Cb 40 and dUnits
                ' 1 stores 20. Skirt styles store the converted text as it is, also rounded.
                udtSetting.FinLength = CInt((CDbl(cmbLength.Text) - CDbl(udtMeas.Cb * udtGlobal.dUnits)) / udtGlobal.dUnits)
        End Select

        UpdateStyle()
    End Sub

    Private Sub cmbInseamLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInseamLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' The inseam is also rounded by CInt to a whole number after conversion, e.g. text "80"
        ' with dUnits 2 stores 40.
        udtSetting.PantsFinLength = CInt(CDbl(cmbInseamLength.Text) / udtGlobal.dUnits)
        UpdateStyle()
    End Sub
    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
        UpdateStyle()

    End Sub
    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        UpdateStyle()
    End Sub
    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.SSMove = CDbl(cmbSsMove.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' With LWaist 3, one side-seam drop drives all three drops: the front and back drop combos
        ' and settings are overwritten with the side-seam value.
        Select Case udtStyle.LWaist

            Case 3
                udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
                ' This copies the side-seam combo text, in display units, into both drop combos
                ' without running their handlers.
                bIsLoading = True
                cmbCfDrop.Text = cmbSsDrop.Text
                cmbCbDrop.Text = cmbSsDrop.Text
                ' Reset to False rather than restored, which is correct because the guard above
                ' already returned if it was True on entry.
                bIsLoading = False

                ' The suppressed handlers didn't write CfDrop and CbDrop, so they are copied here
                ' from the converted SsDrop.
                udtSetting.CfDrop = udtSetting.SsDrop
                udtSetting.CbDrop = udtSetting.SsDrop

            Case Else
                udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
        End Select

        udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
        UpdateStyle()
    End Sub
    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.PantHemMove = CDbl(cmbPantHemMove.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbStretch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStretch.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' StretchType is the zero-based position in the list, so reordering the combo's items
        ' changes the stored type; -1 means nothing is selected.
        udtSetting.StretchType = cmbStretch.SelectedIndex
        udtStyleText.StretchFactor = cmbStretch.Text 'Needed to set text version for output
        ' GetStretchReduction runs after both the index and the text are stored and before
        ' UpdateStyle.
        GetStretchReduction()

        UpdateStyle()

    End Sub
#End Region


    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        ' The combo named FU feeds UFDartLength; the other three dart length combos pair the same
        ' way (FL to LFDartLength, BU to UBDartLength, BL to LBDartLength).
        udtSetting.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If


        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If


        udtSetting.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        udtSetting.FDartPosition = CDbl(cmbFDartPosition.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' One back dart position is written to both the torso and the waist back dart fields, so
        ' they stay equal after this change.
        udtSetting.BTorsoDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits
        udtSetting.BDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbBShoulderDart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBShoulderDart.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' The back shoulder dart length uses the same text-to-stored conversion, with the guard
        ' and rebuild.
        udtSetting.BShoulderDartLength = CDbl(cmbBShoulderDart.Text) / udtGlobal.dUnits
        UpdateStyle()
    End Sub
    Private Sub cmbDartWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' DartWidth is one value for all darts in this handler; it is stored as text divided by
        ' dUnits.
        udtSetting.DartWidth = CDbl(cmbDartWidth.Text) / udtGlobal.dUnits

        UpdateStyle()
    End Sub
    Private Sub cmbTummyAdj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTummyAdj.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If

        ' As with every other combo here, the text is parsed, divided by dUnits and stored as it
        ' is, then UpdateStyle rebuilds from the updated settings.
        udtSetting.TummyAdj = CDbl(cmbTummyAdj.Text) / udtGlobal.dUnits

        UpdateStyle()

    End Sub

#End Region 'Sliders or Checks

End Class
