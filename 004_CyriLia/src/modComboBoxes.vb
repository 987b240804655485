Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors

''' <summary>
''' Fills the drop-down lists of the design screens. Size lists hold values in the user's units;
''' the pocket, flap and stretch lists hold the names the drafting routines select on, in the order
''' whose index udtStyle and udtSetting store. Only the lists are filled: the handlers of these boxes
''' write udtSetting, so their text is left to the settings (pocket sizes and the ruffle pair
''' excepted, which the pocket drafts and the ruffle handlers read back as numbers).
''' </summary>
Module modComboBoxes

    ' The names DrawPocket selects on: pockets for slots 1 to 4, flaps for slots 5 to 8.
    Private ReadOnly PocketNames As String() = {"No Pocket", "Accordion", "Angled", "Banded", "Baseball", "Bellows", "Box", "Cargo", "Chevron", "Diamond", "Gathered", "Gusset", "Hoodie", "Jeans", "Patch", "Pleated Horizontal", "Pleated Vertical", "Pointed", "Round", "Scalloped", "Tab", "Tulip", "Tucked", "Vee Patch", "Zip Patch"}
    Private ReadOnly FlapNames As String() = {"No Flap", "Rectangle", "Triangle", "Chevron", "Pleated", "Angled", "Tucked", "Bellows", "Round", "Tulip", "Scalloped", "Pointed", "Diamond", "Tab"}
    ' Stretch types 0 to 8, as StretchReductionOf reads them; "No Stretch" is the default text.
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
        Return sName.StartsWith("cmbSleeve") OrElse sName = "cmbCuffWidth"
    End Function

    Private Function IsCollarCombo(ByVal sName As String) As Boolean
        Return sName.StartsWith("cmbCollar")
    End Function

    Private Function IsEaseCombo(ByVal sName As String) As Boolean
        Return sName.EndsWith("Ease")
    End Function

    ''' <summary>
    ''' Fills one list: pocket and flap names, stretch names, or sizes in the user's units. Settings
    ''' that move a point (neck, side and shoulder points, drops, strap offsets, armhole, waist raise,
    ''' side seam and hem moves) run from -3 to 3; ease from 0 to 4; seams to 1; lengths to 60;
    ''' circumferences (the low waist among them) to 40; everything else to 12.
    ''' </summary>
    Private Sub FillComboBox(ByVal cmb As ComboBoxEdit)
        Dim sName As String = cmb.Name
        Dim dMin As Double = 0
        Dim dMax As Double = 12
        Dim dStep As Double = 0.25
        Dim d As Double

        cmb.Properties.Items.Clear()
        If sName Like "cmbPocket#" Then
            If CInt(Right(sName, 1)) >= 5 Then cmb.Properties.Items.AddRange(FlapNames) Else cmb.Properties.Items.AddRange(PocketNames)
            Exit Sub
        End If
        If sName.StartsWith("cmbStretch") Or sName = "cmbPantyStretch" Or sName.StartsWith("cmbBraStretch") Then
            cmb.Properties.Items.AddRange(StretchNames)
            Exit Sub
        End If

        If sName = "cmbSeams" Then
            dMax = 1 : dStep = 0.125
        ElseIf IsEaseCombo(sName) Then
            dMax = 4 : dStep = 0.125
        ElseIf sName.EndsWith("Point") Or sName.Contains("Drop") Or sName.Contains("Offset") Or sName = "cmbArmhole" Or sName = "cmbRaiseWaistline" Or sName = "cmbShoulderHeight" Or sName = "cmbPantHemMove" Or sName = "cmbSsMove" Then
            dMin = -3 : dMax = 3 : dStep = 0.125
        ElseIf sName.Contains("Length") Then
            dMax = 60 : dStep = 0.5
        ElseIf sName.Contains("Cir") Or sName = "cmbLowWaist" Then
            dMax = 40 : dStep = 0.5
        End If

        For d = dMin To dMax Step dStep
            cmb.Properties.Items.Add(Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
        Next
    End Sub

    Private Sub FillComboBoxes(ByVal frm As Form, ByVal bTake As Func(Of String, Boolean))
        Try
            For Each cmb As ComboBoxEdit In FormComboBoxes(frm, bTake)
                FillComboBox(cmb)
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The activewear lists other than sleeve, collar and ease (each has its loader). The pocket
    ''' slots show their stored style, and each pocket size box its stored size, or the style's
    ''' default size when none is stored, since the pocket drafts read those boxes as numbers.
    ''' </summary>
    Friend Sub LoadActivewearComboBoxes()
        FillComboBoxes(frmActivewear, Function(s) Not IsSleeveCombo(s) And Not IsCollarCombo(s) And Not IsEaseCombo(s))
        LoadPocketComboBoxes()
        LoadRuffleComboBoxes()
    End Sub

    ''' <summary>
    ''' The ruffle width and gathers boxes show the stored pair, as LoadActivewearControls shows
    ''' them: a change of either box reads both back as numbers.
    ''' </summary>
    Private Sub LoadRuffleComboBoxes()
        cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' The pocket slots of the current screen's control arrays show their stored style, and each
    ''' pocket size box its stored size, or the style's default size when none is stored.
    ''' </summary>
    Private Sub LoadPocketComboBoxes()
        Dim iCntr As Integer
        Dim dHeight, dWidth As Double
        Dim iPocket As Integer() = {0, udtStyle.Pocket1, udtStyle.Pocket2, udtStyle.Pocket3, udtStyle.Pocket4, udtStyle.Pocket5, udtStyle.Pocket6, udtStyle.Pocket7, udtStyle.Pocket8}
        Try
            For iCntr = 1 To 8
                If cmbPocket(iCntr) Is Nothing Then Continue For
                If iPocket(iCntr) >= 0 And iPocket(iCntr) < cmbPocket(iCntr).Properties.Items.Count Then cmbPocket(iCntr).SelectedIndex = iPocket(iCntr)
                If cmbPocketHeight(iCntr) Is Nothing Or cmbPocketWidth(iCntr) Is Nothing Then Continue For
                If iCntr <= 4 Then
                    GetDefaultPocketSizes(cmbPocket(iCntr).Text, dHeight, dWidth)
                Else
                    GetDefaultFlapSizes(cmbPocket(iCntr).Text, dHeight, dWidth)
                End If
                If cmbPocketHeight(iCntr).Text = "" Then cmbPocketHeight(iCntr).Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                If cmbPocketWidth(iCntr).Text = "" Then cmbPocketWidth(iCntr).Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All the pants, skirt and fit-garment lists, ease included; the pants and skirt pocket slots
    ''' as activewear's.
    ''' </summary>
    Friend Sub LoadPantsComboBoxes()
        FillComboBoxes(frmPants, Function(s) True)
        LoadPocketComboBoxes()
        LoadRuffleComboBoxes()
    End Sub

    Friend Sub LoadSkirtComboBoxes()
        FillComboBoxes(frmSkirts, Function(s) True)
        LoadPocketComboBoxes()
        LoadRuffleComboBoxes()
    End Sub

    Friend Sub LoadSloperComboBoxes()
        FillComboBoxes(frmSlopers, Function(s) True)
    End Sub

    Friend Sub LoadSleeveComboBoxes()
        FillComboBoxes(frmActivewear, AddressOf IsSleeveCombo)
    End Sub

    Friend Sub LoadCollarComboBoxes()
        FillComboBoxes(frmActivewear, AddressOf IsCollarCombo)
    End Sub

    ''' <summary>
    ''' Fills the ease lists the current design screen's control arrays point at.
    ''' </summary>
    Friend Sub LoadEaseComboBoxes()
        Try
            For Each cmb As ComboBoxEdit In New ComboBoxEdit() {cmbChestEase, cmbWaistEase, cmbHipEase, cmbCrotchEase}
                If cmb IsNot Nothing Then FillComboBox(cmb)
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All the foundation lists, ease and the five bra stretches included.
    ''' </summary>
    Friend Sub LoadFoundationComboBoxes()
        FillComboBoxes(frmFoundation, Function(s) True)
    End Sub

    ''' <summary>
    ''' All the swimwear lists, the garment and panty stretches included.
    ''' </summary>
    Friend Sub LoadSwimwearComboBoxes()
        FillComboBoxes(frmSwimwear, Function(s) True)
    End Sub

    ''' <summary>
    ''' The accessory lists: seams, pocket and flap as the other screens; the size boxes run to 60,
    ''' as the factory sizes do (a locker caddy is 36 high, a bath wrap 30 long).
    ''' </summary>
    Friend Sub LoadAccessoriesComboBoxes()
        Dim d As Double
        FillComboBoxes(frmAccessories, Function(s) True)
        cmbPocket(1).SelectedIndex = udtStyle.Pocket1
        cmbPocket(5).SelectedIndex = udtStyle.Pocket5
        For Each cmb As ComboBoxEdit In New ComboBoxEdit() {cmbALength, cmbAWidth, cmbADepth, cmbAHeight, cmbACircum, cmbOpenHeight, cmbOpenWidth}
            cmb.Properties.Items.Clear()
            For d = 0 To 60 Step 0.25
                cmb.Properties.Items.Add(Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            Next
        Next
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

End Module
