Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors

''' <summary>
''' Fills the drop-down lists of the garment screens. Size lists hold values in the user's units,
''' rounded as the loaders show them; pocket, flap and stretch lists hold the names the drafting
''' routines select on, in the order whose index udtStyle and udtSetting store.
''' </summary>
Module modComboBoxes

    Private ReadOnly PocketNames As String() = {"No Pocket", "Accordion", "Angled", "Banded", "Baseball", "Bellows", "Box", "Cargo", "Chevron", "Diamond", "Gathered", "Gusset", "Hoodie", "Indian", "Jeans", "Patch", "Pleated Horizontal", "Pleated Vertical", "Pointed", "Round", "Scalloped", "Tab", "Tulip", "Tucked", "Vee Patch", "Zip Patch"}
    Private ReadOnly FlapNames As String() = {"No Flap", "Rectangle", "Triangle", "Chevron", "Pleated", "Angled", "Tucked", "Bellows", "Round", "Tulip", "Scalloped", "Pointed", "Diamond", "Tab"}
    ' StretchType 0 to 8, as GetStretchReduction reads them.
    Private ReadOnly StretchNames As String() = {"No Stretch", "Slight Stretch", "Moderate Stretch", "Significant Stretch", "Very Significant Stretch", "Extreme Stretch", "Woven", "Cut-Sew Knit", "Horizontal Knit"}

    ''' <summary>
    ''' Every combo box on the form (panels and tabs included) whose name passes bTake.
    ''' </summary>
    Private Function FormComboBoxes(ByVal frm As Control, ByVal bTake As Func(Of String, Boolean)) As List(Of ComboBoxEdit)
        Dim lst As New List(Of ComboBoxEdit)
        For Each c As Control In frm.Controls
            If TypeOf c Is ComboBoxEdit Then
                If bTake(c.Name) Then lst.Add(CType(c, ComboBoxEdit))
            ElseIf c.HasChildren Then
                lst.AddRange(FormComboBoxes(c, bTake))
            End If
        Next
        Return lst
    End Function

    Private Function IsSleeveCombo(ByVal sName As String) As Boolean
        Return sName.StartsWith("cmbSleeve") OrElse sName.StartsWith("cmbCuff")
    End Function

    Private Function IsCollarCombo(ByVal sName As String) As Boolean
        Return sName.StartsWith("cmbCollar") OrElse sName.StartsWith("cmbNotch") OrElse sName.StartsWith("cmbLapel") OrElse sName.StartsWith("cmbPeak")
    End Function

    Private Function IsEaseCombo(ByVal sName As String) As Boolean
        ' The ease lists are filled by LoadEaseComboBoxes.
        Return sName.EndsWith("Ease")
    End Function

    ''' <summary>
    ''' Fills one list: pocket and flap slots (1 to 4 pockets, 5 to 8 flaps), stretch types, or a
    ''' size list from 0 up to the largest value a setting of that kind takes (inches, shown in the
    ''' user's units).
    ''' </summary>
    Private Sub FillComboBox(ByVal cmb As ComboBoxEdit)
        Dim sName As String = cmb.Name
        Dim dMax As Double = 12
        Dim dStep As Double = 0.25
        Dim d As Double

        cmb.Properties.Items.Clear()
        If sName Like "cmbPocket#" Then
            If CInt(Right(sName, 1)) >= 5 Then cmb.Properties.Items.AddRange(FlapNames) Else cmb.Properties.Items.AddRange(PocketNames)
            Exit Sub
        End If
        If sName = "cmbStretch" Or sName = "cmbPantyStretch" Then
            cmb.Properties.Items.AddRange(StretchNames)
            Exit Sub
        End If

        If sName = "cmbSeams" Then
            dMax = 1 : dStep = 0.125
        ElseIf sName.Contains("Angle") Then
            dMax = 90 : dStep = 5
        ElseIf sName.Contains("Length") Or sName.Contains("Len") Then
            dMax = 60 : dStep = 0.5
        ElseIf sName.Contains("Cir") Or sName.Contains("Circum") Then
            dMax = 40 : dStep = 0.5
        ElseIf sName.StartsWith("cmbNum") Then
            dMax = 12 : dStep = 1
        End If

        For d = 0 To dMax Step dStep
            ' Angles are degrees and counts are numbers: neither is converted to the user's units.
            If sName.Contains("Angle") Or sName.StartsWith("cmbNum") Then
                cmb.Properties.Items.Add(d.ToString)
            Else
                cmb.Properties.Items.Add(Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the garment screen's own lists: all but the sleeve, collar and ease lists, which
    ''' have loaders of their own.
    ''' </summary>
    Private Sub LoadGarmentComboBoxes(ByVal frm As Form)
        Try
            For Each cmb As ComboBoxEdit In FormComboBoxes(frm, Function(s) Not IsSleeveCombo(s) And Not IsCollarCombo(s) And Not IsEaseCombo(s))
                FillComboBox(cmb)
            Next
            LoadPocketComboBoxes(frm)
            ' The option rules read the lists back as numbers, so each shows its setting.
            LoadCommonChildControls()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The pocket slots show their stored style and the pocket size boxes their stored size, as
    ''' LoadBlouseControls shows them: a pocket pick reads the size boxes back as numbers.
    ''' </summary>
    Private Sub LoadPocketComboBoxes(ByVal frm As Form)
        Dim iPocket As Integer() = {0, udtStyle.Pocket1, udtStyle.Pocket2, udtStyle.Pocket3, udtStyle.Pocket4, udtStyle.Pocket5, udtStyle.Pocket6, udtStyle.Pocket7, udtStyle.Pocket8}
        Dim dHeight As Double() = {0, udtSetting.PktHeight1, udtSetting.PktHeight2, udtSetting.PktHeight3, udtSetting.PktHeight4, udtSetting.PktHeight5, udtSetting.PktHeight6, udtSetting.PktHeight7, udtSetting.PktHeight8}
        Dim dWidth As Double() = {0, udtSetting.PktWidth1, udtSetting.PktWidth2, udtSetting.PktWidth3, udtSetting.PktWidth4, udtSetting.PktWidth5, udtSetting.PktWidth6, udtSetting.PktWidth7, udtSetting.PktWidth8}
        For Each cmb As ComboBoxEdit In FormComboBoxes(frm, Function(s) s Like "cmbPocket#" Or s Like "cmbPkt*#")
            Dim i As Integer = CInt(Right(cmb.Name, 1))
            If cmb.Name Like "cmbPocket#" Then cmb.SelectedIndex = iPocket(i)
            If cmb.Name Like "cmbPktHeight#" Then ShowSetting(cmb, dHeight(i))
            If cmb.Name Like "cmbPktWidth#" Then ShowSetting(cmb, dWidth(i))
        Next
    End Sub

    ''' <summary>
    ''' The screen of the current garment type, whose sleeve and collar lists are refilled.
    ''' </summary>
    Private Function GarmentForm() As Form
        Select Case giGarmentType
            Case 1 : Return frmSlopers
            Case 2 : Return frmBlouses
            Case 3 : Return frmDresses
            Case 4 : Return frmJackets
            Case 5 : Return frmJumpsuits
            Case 6 : Return frmPants
            Case 8 : Return frmSkirts
            Case 9 : Return frmAccessories
            Case 12 : Return frmSwimwear
            Case 13 : Return frmInfants
            Case 14 : Return frmToddlers
        End Select
        Return Nothing
    End Function

    Friend Sub LoadSloperComboBoxes()
        LoadGarmentComboBoxes(frmSlopers)
    End Sub

    Friend Sub LoadBlouseComboBoxes()
        LoadGarmentComboBoxes(frmBlouses)
    End Sub

    Friend Sub LoadDressComboBoxes()
        LoadGarmentComboBoxes(frmDresses)
    End Sub

    Friend Sub LoadJacketComboBoxes()
        LoadGarmentComboBoxes(frmJackets)
    End Sub

    Friend Sub LoadJumpsuitComboBoxes()
        LoadGarmentComboBoxes(frmJumpsuits)
    End Sub

    Friend Sub LoadPantsComboBoxes()
        LoadGarmentComboBoxes(frmPants)
    End Sub

    Friend Sub LoadSkirtComboBoxes()
        LoadGarmentComboBoxes(frmSkirts)
    End Sub

    Friend Sub LoadInfantComboBoxes()
        LoadGarmentComboBoxes(frmInfants)
    End Sub

    Friend Sub LoadToddlerComboBoxes()
        LoadGarmentComboBoxes(frmToddlers)
    End Sub

    Friend Sub LoadSwimwearComboBoxes()
        LoadGarmentComboBoxes(frmSwimwear)
    End Sub

    ''' <summary>
    ''' Fills the accessories' lists: pocket 1 and flap 5 with the styles the pocket routines
    ''' draw, the dimensions with sizes.
    ''' </summary>
    Friend Sub LoadAccessoriesComboBoxes()
        LoadGarmentComboBoxes(frmAccessories)
    End Sub

    ''' <summary>
    ''' Fills the sleeve and cuff size lists of the current garment screen.
    ''' </summary>
    Friend Sub LoadSleeveComboBoxes()
        Try
            If GarmentForm() Is Nothing Then Exit Sub
            For Each cmb As ComboBoxEdit In FormComboBoxes(GarmentForm(), AddressOf IsSleeveCombo)
                FillComboBox(cmb)
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the collar, lapel and notch lists of the current garment screen.
    ''' </summary>
    Friend Sub LoadCollarComboBoxes()
        Try
            If GarmentForm() Is Nothing Then Exit Sub
            For Each cmb As ComboBoxEdit In FormComboBoxes(GarmentForm(), AddressOf IsCollarCombo)
                FillComboBox(cmb)
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The style picked in pocket slot i (1 to 4 pockets, 5 to 8 flaps) into udtStyle and
    ''' udtStyleText, with that style's default size in the slot's size boxes; then redraws.
    ''' </summary>
    Friend Sub SetPocketStyle(ByVal i As Integer)
        Dim dHeight, dWidth As Double
        Dim iIndex As Integer = cmbPocket(i).SelectedIndex
        Dim sText As String = cmbPocket(i).Text
        Select Case i
            Case 1 : udtStyle.Pocket1 = iIndex : udtStyleText.Pocket1 = sText
            Case 2 : udtStyle.Pocket2 = iIndex : udtStyleText.Pocket2 = sText
            Case 3 : udtStyle.Pocket3 = iIndex : udtStyleText.Pocket3 = sText
            Case 4 : udtStyle.Pocket4 = iIndex : udtStyleText.Pocket4 = sText
            Case 5 : udtStyle.Pocket5 = iIndex : udtStyleText.Pocket5 = sText
            Case 6 : udtStyle.Pocket6 = iIndex : udtStyleText.Pocket6 = sText
            Case 7 : udtStyle.Pocket7 = iIndex : udtStyleText.Pocket7 = sText
            Case 8 : udtStyle.Pocket8 = iIndex : udtStyleText.Pocket8 = sText
        End Select
        If i <= 4 Then GetDefaultPocketSizes(sText, dHeight, dWidth) Else GetDefaultFlapSizes(sText, dHeight, dWidth)
        ShowSetting(cmbPocketHeight(i), dHeight)
        ShowSetting(cmbPocketWidth(i), dWidth)
        EnablePocketSettings()
        EnableSettingsByStyle(If(i <= 4, "PktSize", "FlapSize"))
    End Sub

    ''' <summary>
    ''' The sleeve's Cap Settings buttons, as the activewear screen's: Up and Down (dStep 0.1, -0.1)
    ''' move the cap ease on a 0.1 grid from -0.5 to 0.5, a button going off at its limit; Reset
    ''' (dStep 0) puts it back to 0 with both on. Redraws and shows the cap difference, blank at 0.
    ''' </summary>
    Friend Sub SetCapEase(ByVal dStep As Double)
        udtSetting.SleeveCapEase = If(dStep = 0, 0, Math.Round(udtSetting.SleeveCapEase + dStep, 1))
        ' Back at 0, the stored bicep drop and cap increment restart with it.
        If udtSetting.SleeveCapEase = 0 Then
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        cmdCapUp.Enabled = udtSetting.SleeveCapEase < 0.5
        cmdCapDown.Enabled = udtSetting.SleeveCapEase > -0.5
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        lblCapEase.Text = If(gdCapDiff = 0, "", gdCapDiff.ToString)
    End Sub

    ''' <summary>
    ''' Default pocket height and width for a pocket style (inches).
    ''' </summary>
    Friend Sub GetDefaultPocketSizes(ByVal sPocket As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sPocket
            Case "Jeans", "Baseball"
                dHeight = 6 : dWidth = 5.5
            Case "Cargo", "Bellows", "Box", "Accordion"
                dHeight = 7.5 : dWidth = 6.5
            Case Else
                dHeight = 7 : dWidth = 6
        End Select
    End Sub

    ''' <summary>
    ''' Default flap height and width for a flap style (inches).
    ''' </summary>
    Friend Sub GetDefaultFlapSizes(ByVal sFlap As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sFlap
            Case "Pointed", "Chevron", "Diamond", "Triangle"
                dHeight = 3 : dWidth = 6
            Case Else
                dHeight = 2.5 : dWidth = 6
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the finished-length list of tops and jackets, measured from the back neck (Cb).
    ''' iLength 1 is the usual range, down to the side seam, with the hip length as default;
    ''' 2 the short styles (vests, box, jeans, motorcycle), down to the hip, defaulting half-way;
    ''' 3 the tail coat, down to the knee, defaulting at the knee. 2 and 3 raise gbLengthChanged
    ''' so the next style change brings the usual range back.
    ''' </summary>
    Friend Sub ChangeFinishedLength(ByVal iLength As Integer)
        Dim dTemp As Double
        Dim dLast As Double
        Try
            Select Case iLength
                Case 1
                    dLast = gdSideseam
                    udtSetting.FinLength = udtSetting.HipDepth
                Case 2
                    dLast = udtSetting.HipDepth
                    udtSetting.FinLength = udtSetting.HipDepth / 2
                Case 3
                    dLast = udtSetting.KneeDepth
                    udtSetting.FinLength = udtSetting.KneeDepth
                Case Else
                    Exit Sub
            End Select
            If cmbLength Is Nothing Then Exit Sub
            cmbLength.Properties.Items.Clear()
            For dTemp = CInt(udtMeas.Cb * udtGlobal.dUnits) To CInt((udtMeas.Cb + dLast) * udtGlobal.dUnits)
                cmbLength.Properties.Items.Add(dTemp)
            Next dTemp
            cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits))
            gbLengthChanged = (iLength <> 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Offers on the slopers screen the ease each fitting style uses: chest ease for the tops and
    ''' leotard, crotch ease for the pants and leotard, waist and hip ease for all.
    ''' </summary>
    Friend Sub ChangeSloperEaseComboBoxes()
        Try
            Dim bUpper As Boolean = Not (udtStyleText.UStyle = "Fitting Skirt" Or udtStyleText.UStyle = "Fitting Pants")
            Dim bCrotch As Boolean = (udtStyleText.UStyle = "Fitting Pants" Or udtStyleText.UStyle = "Fitting Leotard")
            LoadEaseComboBoxes()
            If cmbChestEase IsNot Nothing Then cmbChestEase.Enabled = bUpper
            If cmbCrotchEase IsNot Nothing Then cmbCrotchEase.Enabled = bCrotch
            If cmbWaistEase IsNot Nothing Then cmbWaistEase.Enabled = True
            If cmbHipEase IsNot Nothing Then cmbHipEase.Enabled = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the option at index i of a button array when it exists.
    ''' </summary>
    Private Sub CheckButton(ByVal Btns As CheckEdit(), ByVal i As Integer)
        If Btns Is Nothing OrElse i < 0 OrElse i > Btns.GetUpperBound(0) Then Exit Sub
        If Btns(i) IsNot Nothing Then Btns(i).Checked = True
    End Sub

    ''' <summary>
    ''' Shows a stored length in a combo in the user's units; a combo of a screen since closed is left alone.
    ''' </summary>
    Private Sub ShowSetting(ByVal cmb As ComboBoxEdit, ByVal dValue As Double)
        If cmb IsNot Nothing AndAlso Not cmb.IsDisposed Then cmb.Text = Math.Round(dValue * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' Shows a stored shape adjustment in its spin editor as stored, as LoadBlouseControls does; one of a screen since closed is left alone.
    ''' </summary>
    Private Sub ShowClicks(ByVal se As SpinEdit, ByVal dValue As Double)
        If se IsNot Nothing AndAlso Not se.IsDisposed Then se.Text = dValue.ToString
    End Sub

    ''' <summary>
    ''' Loads the infants screen from the current style: its settings into the lists, its options
    ''' checked, then the style options set as for a new pick.
    ''' </summary>
    Friend Sub LoadInfantControls()
        Try
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmInfants.bIsLoading = True
            LoadCommonChildControls()
            frmInfants.bIsLoading = False
            SetInfantStyleOptions("Style")
            gbLoadStyle = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the toddlers screen from the current style, as LoadInfantControls does.
    ''' </summary>
    Friend Sub LoadToddlerControls()
        Try
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmToddlers.bIsLoading = True
            LoadCommonChildControls()
            ShowSetting(cmbFlare, udtSetting.HemFlare)
            ShowSetting(cmbPantFlare, udtSetting.PantFlare)
            ShowSetting(cmbKneeDepth, udtSetting.KneeDepth)
            ShowSetting(cmbKneeWidth, udtSetting.KneeCir)
            ShowSetting(cmbHemCir, udtSetting.PantHemCir)
            ShowSetting(cmbPleatWidth, udtSetting.PleatWidth)
            ShowSetting(cmbShoulderLength, udtSetting.ShoulderLength)
            ShowSetting(cmbWaistEase, udtSetting.WaistEase)
            frmToddlers.bIsLoading = False
            SetToddlerStyleOptions("Style")
            gbLoadStyle = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The settings and options the garment screens share; on the infants and toddlers screens, all of theirs.
    ''' </summary>
    Private Sub LoadCommonChildControls()
        ShowSetting(cmbSeams, udtSetting.SeamAll)
        ShowSetting(cmbFNeckDepth, udtSetting.FNeckDepth)
        ShowSetting(cmbBNeckDepth, udtSetting.BNeckDepth)
        ShowSetting(cmbNeckPoint, udtSetting.NeckPoint)
        ShowSetting(cmbNeckWidth, udtSetting.NeckWidth)
        ShowSetting(cmbArmhole, udtSetting.ArmDropSetting)
        ShowSetting(cmbFTorsoDartPosition, udtSetting.FTorsoDartPosition)
        ShowSetting(cmbBTorsoDartPosition, udtSetting.BTorsoDartPosition)
        ShowSetting(cmbButton, udtSetting.ButtonWidth)
        ShowSetting(cmbCollar, udtSetting.CollarWidth)
        ShowSetting(cmbCollarBandHeight, udtSetting.CollarBandHeight)
        ShowSetting(cmbCollarBandWidth, udtSetting.CollarBandWidth)
        ShowSetting(cmbSleeveLength, udtSetting.SleeveLength)
        ShowSetting(cmbSleeveHemCir, udtSetting.SleeveHemCir)
        ShowSetting(cmbSleeveCapHeight, udtSetting.SleeveCapHeight)
        ShowSetting(cmbSleeveCuffWidth, udtSetting.SleeveCuffWidth)
        ShowSetting(cmbSleeveCuffLength, udtSetting.SleeveCuffLength)
        ShowSetting(cmbChestEase, udtSetting.ChestEase)
        ShowSetting(cmbCrotchEase, udtSetting.CrotchEase)
        ShowSetting(cmbCrotchWidth, udtSetting.CrotchWidth)
        ShowSetting(cmbFCrotchExt, udtSetting.FCrotchExt)
        ShowSetting(cmbBCrotchExt, udtSetting.BCrotchExt)
        ShowSetting(cmbFootLength, udtSetting.FootLength)
        ShowSetting(cmbHemWidth, udtSetting.HemWidth)
        ShowSetting(cmbWaistband, udtSetting.WaistbandWidth)
        ShowSetting(cmbRuffleWidth, udtSetting.RuffleWidth)
        ShowSetting(cmbRuffleGathers, udtSetting.RuffleGathers)
        ShowSetting(cmbSkirtGathers, udtSetting.SkirtGathers)
        ShowSetting(cmbSkirtLength, udtSetting.SkirtFinLength)
        ' The finished length is measured from the back neck (Cb), as the rules read it back; where
        ' the length box is the pant length box, it shows the pant length.
        ShowSetting(cmbLength, CInt(udtMeas.Cb) + udtSetting.FinLength)
        ShowSetting(cmbPantLength, udtSetting.PantsFinLength)
        ShowSetting(cmbPktOpen, udtSetting.PktOpen)
        ShowSetting(cmbPktDepth, udtSetting.PktDepth)
        ShowSetting(cmbPktBag, udtSetting.BagDepth)
        ShowSetting(cmbLPocketHeight, udtSetting.LPocketHeight)
        ShowSetting(cmbLPocketWidth, udtSetting.LPocketWidth)
        If cmbStretch IsNot Nothing AndAlso udtSetting.StretchType < cmbStretch.Properties.Items.Count Then cmbStretch.SelectedIndex = udtSetting.StretchType
        ShowClicks(seFNeckUpDown, udtSetting.FNeckHeight)
        ShowClicks(seFNeckLeftRight, udtSetting.FNeckWidth)
        ShowClicks(seBNeckUpDown, udtSetting.BNeckHeight)
        ShowClicks(seBNeckLeftRight, udtSetting.BNeckWidth)
        ShowClicks(seFArmUpDown, udtSetting.FChestLevel)
        ShowClicks(seFArmLeftRight, udtSetting.FChestWidth)
        ShowClicks(seBArmUpDown, udtSetting.BChestLevel)
        ShowClicks(seBArmLeftRight, udtSetting.BChestWidth)
        ShowClicks(seFPantUpDown, udtSetting.FCrotchHeight)
        ShowClicks(seFPantLeftRight, udtSetting.FCrotchWidth)
        ShowClicks(seBPantUpDown, udtSetting.BCrotchHeight)
        ShowClicks(seBPantLeftRight, udtSetting.BCrotchWidth)

        CheckButton(StyleBtns, udtStyle.UStyle)
        CheckButton(FNeckBtns, udtStyle.FNeckline)
        CheckButton(DressSkirtBtns, udtStyle.LStyle)
        CheckButton(HemBtns, udtStyle.HemlineTreatment)
        CheckButton(UClosureBtns, udtStyle.UClosure)
        CheckButton(CollarBtns, udtStyle.CollarStyle)
        CheckButton(SleeveBtns, udtStyle.SleeveStyle)
        CheckButton(SleeveSeamBtns, udtStyle.SleeveSeam)
        CheckButton(SleeveCuffBtns, udtStyle.SleeveCuff)
        CheckButton(LPockets, udtStyle.LPocket)
    End Sub

End Module
