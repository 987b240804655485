' Copies the pattern options a user picks on the form into the shared records udtStyle,
' udtStyleText and udtSetting, then calls UpdateStyle so the style is rebuilt from them. Combo
' values are read in display units and divided by udtGlobal.dUnits before they are stored.
' ChangeFinishedSheathLength fills cmbLength in display units, and cmbLength_SelectedIndexChanged
' turns the pick back into FinLength. Most combo handlers do nothing while bIsLoading is set, so
' filling controls during load does not start rebuilds. Option Strict Off lets the code divide
' Text strings, compare them with numbers and read Tag as Integer through implicit conversion.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Emf
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmCSlopers
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Changing"


    ''' <summary>
    ''' Refills cmbLength for one of two length modes and sets its text from the current FinLength.
    ''' Mode 1 lists totals that include udtMeas.Cb and sets gbLengthChanged to False. Mode 2 lists
    ''' FinLength values on their own and sets it to True. Any other iLength leaves the list empty
    ''' and gbLengthChanged unchanged. Errors go to GeneralError with this method's name and are not
    ''' rethrown.
    ''' </summary>
    Friend Sub ChangeFinishedSheathLength(ByVal iLength As Integer)

        Try
            Dim i As Integer

            'Clear the Combobox
            cmbLength.Properties.Items.Clear()

            Select Case iLength
                Case 1
                    ' A zero FinLength counts as not set yet, so HipDepth becomes the starting
                    ' value. Cb plus HipDepth lies above the lower end of the list, which is Cb
                    ' plus a third of HipDepth.
                    If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtSetting.HipDepth

                    Select Case udtGlobal.iUnits

                        Case eUnit.English
                            ' i is an Integer, so the Double bounds are rounded once when the loop
                            ' starts and the list steps by whole units. With Cb 16, HipDepth 9 and
                            ' gdSideseam 24 the items run from 19 to 40, and a FinLength of 9
                            ' shows as 25.
                            For i = (udtMeas.Cb + (udtSetting.HipDepth) / 3) To (udtMeas.Cb + gdSideseam)
                                cmbLength.Properties.Items.Add(i)
                            Next
                            ' The combo shows the total length Cb + FinLength.
                            ' cmbLength_SelectedIndexChanged subtracts Cb again for
                            ' non-skirt styles.
                            cmbLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength)

                        Case eUnit.Metric
                            ' Uses the same range scaled by dUnits before it is rounded to
                            ' Integer, so the metric items are whole display units, one apart.
                            For i = ((udtMeas.Cb + (udtSetting.HipDepth / 3)) * udtGlobal.dUnits) To ((udtMeas.Cb + gdSideseam) * udtGlobal.dUnits)
                                cmbLength.Properties.Items.Add(i)
                            Next
                            cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits)
                    End Select

                    gbLengthChanged = False
                Case 2

                    Select Case udtGlobal.iUnits
                        Case eUnit.English
                            ' Mode 2 lists bare lengths without Cb, from half of KneeDepth to four
                            ' past gdSideseam. This matches the skirt branch of
                            ' cmbLength_SelectedIndexChanged, which stores the picked value
                            ' without subtracting Cb.
                            For i = udtSetting.KneeDepth / 2 To (gdSideseam + 4)
                                cmbLength.Properties.Items.Add(i)
                            Next
                            cmbLength.Text = udtSetting.FinLength
                        Case eUnit.Metric
                            ' The metric list starts five below KneeDepth instead of at half of it
                            ' and steps by 3. If the bounds round to 43 and 71, the items are 43,
                            ' 46 and so on up to 70, and the upper bound itself is never listed.
                            For i = (udtSetting.KneeDepth - 5) * udtGlobal.dUnits To (gdSideseam + 4) * udtGlobal.dUnits Step 3
                                cmbLength.Properties.Items.Add(i)
                            Next
                            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits)
                    End Select

                    gbLengthChanged = True

            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Shared Click handler for the three front dart options. Each CheckEdit's Tag holds its dart
    ''' count, and late binding converts it to Integer, so a Tag that is not numeric throws. The
    ''' same count goes to both the front torso darts and the front waist darts. Click is not raised
    ''' when code sets Checked, so setting these options during load does not run this handler.
    ''' </summary>
    Private Sub optFrontDarts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFWaistDarts3.Click, optFWaistDarts2.Click, optFWaistDarts1.Click
        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag

        udtStyle.NumFTorsoDarts = Index
        udtStyle.NumFWaistDarts = Index
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Back counterpart of optFrontDarts: the Tag count is written to both the back torso darts and
    ''' the back waist darts.
    ''' </summary>
    Private Sub optBackDarts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBWaistDarts3.Click, optBWaistDarts2.Click, optBWaistDarts1.Click
        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag
        Dim CheckText As String = CheckArray.Text

        udtStyle.NumBTorsoDarts = Index
        udtStyle.NumBWaistDarts = Index
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Runs on Click of the four leg options. It stores the Tag index in udtStyle and the option's
    ''' caption in udtStyleText, so the two records stay in step.
    ''' </summary>
    Private Sub optLeotardLeg1_CheckedChanged(sender As Object, e As EventArgs) Handles optLeotardLeg2.Click, optLeotardLeg4.Click, optLeotardLeg3.Click, optLeotardLeg1.Click

        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag
        Dim CheckText As String = CheckArray.Text

        udtStyle.LeotardLegStyle = Index
        udtStyleText.LeotardLegStyle = CheckText
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Same pattern for optBDarts2 to optBDarts4: the Tag index goes to udtStyle.BDarts and the
    ''' caption to udtStyleText.BDarts.
    ''' </summary>
    Private Sub optBDarts(sender As Object, e As EventArgs) Handles optBDarts4.Click, optBDarts3.Click, optBDarts2.Click

        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag
        Dim CheckText As String = CheckArray.Text

        udtStyle.BDarts = Index
        udtStyleText.BDarts = CheckText
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' The three waist fit options store their index and caption the same way before the rebuild.
    ''' </summary>
    Private Sub optWaistFit(sender As Object, e As EventArgs) Handles optWaistFit2.Click, optWaistFit3.Click, optWaistFit1.Click

        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag
        Dim CheckText As String = CheckArray.Text

        udtStyle.WaistFit = Index
        udtStyleText.WaistFit = CheckText

        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Stores the cup shape's Tag index and caption in the same way as the other option handlers.
    ''' </summary>
    Private Sub optBraShape(sender As Object, e As EventArgs)


        Dim CheckArray As CheckEdit = sender
        Dim Index As Integer = CheckArray.Tag
        Dim CheckText As String = CheckArray.Text

        udtStyle.BraCupShape = Index
        udtStyleText.BraCupShape = CheckText

        UpdateStyle()
    End Sub


    ''' <summary>
    ''' CheckedChanged fires for changes made in code as well as by the user. This handler has no
    ''' bIsLoading check, so setting the box during load also stores WildCut and calls UpdateStyle.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged

        udtStyle.WildCut = chkWildCut.Checked
        UpdateStyle()

    End Sub

    Private Sub chkCrotchPanel_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrotchPanel.CheckedChanged

        ' Guarded by bIsLoading, unlike chkWildCut, so changes made while loading are neither
        ' stored nor rebuilt.
        If Not bIsLoading Then
            udtStyle.CrotchPanel = chkCrotchPanel.Checked
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        If Not bIsLoading Then
            Select Case udtGlobal.iUnits
                Case eUnit.English
                    ' English text is assigned directly and converted implicitly, with no division
                    ' by dUnits.
                    udtSetting.SeamAll = cmbSeams.Text
                Case eUnit.Metric
                    ' Metric text is not divided by dUnits. It is looked up in a fixed table that
                    ' maps each listed label to a multiple of 0.125, for example "1.3" to 0.5.
                    ' Text outside the table leaves SeamAll as it was, but UpdateStyle still runs.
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
                            udtSetting.SeamAll = 1.0
                    End Select

            End Select
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged

        If Not bIsLoading Then
            ' CDbl parses the displayed text, and the division by dUnits stores it in udtSetting's
            ' unit. CDbl throws on empty or non-numeric text, and nothing here catches it.
            ' gdBicepArmDrop and gdCapIncrement are cleared to zero, as the armhole and shoulder
            ' height handlers also do.
            udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            UpdateStyle()
        End If

    End Sub


    ''' <summary>
    ''' Same conversion as chest ease, but gdBicepArmDrop and gdCapIncrement are left alone.
    ''' </summary>
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then

            ' The Text string is divided directly; Option Strict Off converts it to a number
            ' first.
            udtSetting.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbSideWaistPoint_SelectedIndexChanged(sender As Object, e As EventArgs)

        udtSetting.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
        UpdateStyle()

    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
            ' The working Armdrop is reset to the new setting, so any earlier value in it is
            ' discarded, together with gdBicepArmDrop and gdCapIncrement.
            udtSetting.Armdrop = udtSetting.ArmDropSetting

            gdBicepArmDrop = 0
            gdCapIncrement = 0


            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits

            gdBicepArmDrop = 0
            gdCapIncrement = 0
            ' The front and back slopes are rebuilt from the measured slopes plus the new height,
            ' not added to their previous values, so repeated picks do not pile up. With FSlope 2
            ' and a stored height of 0.25, gdFSlope becomes 2.25.
            gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
            gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            ' SetShoulderLength is called after ShoulderLength is stored and before UpdateStyle;
            ' keep that order when adding steps.
            SetShoulderLength()
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged

        If Not bIsLoading Then


            udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
            ' In every branch FShoulderPoint ends up as the negative of ShoulderPoint and
            ' BShoulderPoint equals it. A value of 0.5 gives front -0.5 and back 0.5, and -0.5
            ' gives front 0.5 and back -0.5.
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
    Private Sub cmbCrotchWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchWidth = cmbCrotchWidth.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If Not bIsLoading Then

            udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub


    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits


            ' The sign of the raw text, compared with zero through implicit conversion, picks the
            ' branch. The split then mirrors cmbShoulderPoint: the front takes the opposite sign
            ' and the back the same sign, so a stored 0.25 gives front -0.25 and back 0.25.
            If cmbNeckPoint.Text = 0 Then
                udtSetting.FNeckPoint = 0
                udtSetting.BNeckPoint = 0
            ElseIf cmbNeckPoint.Text > 0 Then
                udtSetting.FNeckPoint = -(Math.Abs(cmbNeckPoint.Text / udtGlobal.dUnits))
                udtSetting.BNeckPoint = (Math.Abs(cmbNeckPoint.Text / udtGlobal.dUnits))
            ElseIf cmbNeckPoint.Text < 0 Then
                udtSetting.FNeckPoint = (Math.Abs(cmbNeckPoint.Text / udtGlobal.dUnits))
                udtSetting.BNeckPoint = -(Math.Abs(cmbNeckPoint.Text / udtGlobal.dUnits))
            End If

            UpdateStyle()
        End If

    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Skirt styles store the picked value as FinLength directly. This matches mode 2 of
            ' ChangeFinishedSheathLength, which shows FinLength without Cb.
            Select Case udtStyleText.UStyle

                Case "Skirt", "Knit Skirt"
                    udtSetting.FinLength = cmbLength.Text / udtGlobal.dUnits
                Case Else
                    ' Other styles store the length below udtMeas.Cb, the reverse of the Cb +
                    ' FinLength shown in ChangeFinishedSheathLength. With Cb 16.6, choosing 38
                    ' gives 21.4, stored in the whole-number FinLength as 21.
                    udtSetting.FinLength = (cmbLength.Text / udtGlobal.dUnits) - udtMeas.Cb

            End Select
            UpdateStyle()

        End If
    End Sub
    Private Sub cmbInseamLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInseamLength.SelectedIndexChanged

        If Not bIsLoading Then
            ' The inseam length is stored as picked, with no Cb offset.
            udtSetting.PantsFinLength = cmbInseamLength.Text / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub


    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged

        If Not bIsLoading Then
            ' The cmbLength range in ChangeFinishedSheathLength depends on HipDepth, but this
            ' handler does not refill it.
            udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsMove.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CfDrop = cmbCfDrop.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CbDrop = cmbCbDrop.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub
    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged

        If Not bIsLoading Then


            ' When udtStyle.LWaist is 3, the front and back drops are tied to the side-seam drop:
            ' both combos show the same text, and CfDrop and CbDrop take the same value. For other
            ' values only SsDrop changes.
            Select Case udtStyle.LWaist
                Case 3
                    udtSetting.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
                    cmbCfDrop.Text = cmbSsDrop.Text
                    cmbCbDrop.Text = cmbSsDrop.Text
                    udtSetting.CfDrop = udtSetting.SsDrop
                    udtSetting.CbDrop = udtSetting.SsDrop
                Case Else
                    udtSetting.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            End Select
            udtSetting.SsDrop = cmbSsDrop.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            UpdateStyle()
        End If

    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub
    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipShape.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading Then
            ' StretchType takes the list position, not the text, so reordering the cmbStretch
            ' items changes which type is stored. The caption goes to udtStyleText.StretchFactor.
            ' GetStretchReduction is called after both are stored and before UpdateStyle.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            GetStretchReduction()

            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged

        If Not bIsLoading Then
            udtSetting.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub

    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged

        If Not bIsLoading Then
            ' Only FDartPosition is set here, while the back handler below sets two fields.
            udtSetting.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged

        If Not bIsLoading Then
            ' One back position value sets both BTorsoDartPosition and BDartPosition, so the two
            ' are equal after each pick.
            udtSetting.BTorsoDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            udtSetting.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            UpdateStyle()
        End If
    End Sub


#End Region 'changing' value


End Class
