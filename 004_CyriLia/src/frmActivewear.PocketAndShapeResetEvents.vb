' Copies the user's choices from the pocket, flap, sleeve, collar, hem and size combos and from
' the armhole and neckline spinners into the shared udtStyle, udtStyleText and udtSetting
' structures. After each change it calls EnableSettingsByStyle or SetStyleOptions so dependent
' controls follow. Most handlers exit at once while bIsLoading is True, so filling controls during
' load does not write back into the structures. Measurements typed into combos are divided by
' udtGlobal.dUnits before they are stored, but default pocket sizes and spinner values are stored
' as they are. Reset buttons clear the armhole or neck offsets and flags that spinner clicks set,
' and toolbar and garment-menu clicks are routed by each item's Tag.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab

Partial Public Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'disable combo change during radio button change

    Private Sub chkDetachable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetachable.CheckedChanged

        ' Skip the change while the form is being filled, so loaded values are not copied back
        ' into udtStyle.
        If bIsLoading = True Then Exit Sub

        'set structure value
        udtStyle.SleeveDetachable = chkDetachable.Checked

        'enable/disable settings based on style
        SetStyleOptions("SleeveConvertible")

    End Sub

    ''' <summary>
    ''' The collar band height is kept in udtSetting in the units that dUnits converts from, and the
    ''' text is converted to Double implicitly.
    ''' </summary>
    Private Sub cmbCollarBandHeight_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbCollarBandHeight.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' Example: with text "2" and a dUnits of 2, CollarBandHeight becomes 1. Text that is not
        ' numeric cannot be converted.
        udtSetting.CollarBandHeight = cmbCollarBandHeight.Text / udtGlobal.dUnits

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' Unlike the collar handler, this one has no bIsLoading guard, so it also writes PantHemMove
    ''' while the form is loading.
    ''' </summary>
    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPantHemMove.SelectedIndexChanged

        udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' One handler serves pockets 1 to 4. The sender's Tag gives the pocket number, which picks
    ''' that pocket's style text and also indexes cmbPocketHeight and cmbPocketWidth.
    ''' </summary>
    Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged

        Dim sPocketStyle As String = ""
        Dim dHeight As Double = 0.0
        Dim dWidth As Double = 0.0

        If bIsLoading = True Then Exit Sub

        ' Every pocket combo must carry its number in Tag. If a Tag is outside 1 to 4, no Case
        ' matches and sPocketStyle stays "".
        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        'update structure and text values
        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        ' All four pockets are copied on every change, not only the sender, so udtStyle and
        ' udtStyleText always match every combo.
        udtStyleText.Pocket1 = cmbPocket1.Text
        udtStyle.Pocket2 = cmbPocket2.SelectedIndex
        udtStyleText.Pocket2 = cmbPocket2.Text
        udtStyle.Pocket3 = cmbPocket3.SelectedIndex
        udtStyleText.Pocket3 = cmbPocket3.Text
        udtStyle.Pocket4 = cmbPocket4.SelectedIndex
        udtStyleText.Pocket4 = cmbPocket4.Text

        'sets sPocketStyle based on pocket # selected in combo passed to function
        Select Case iIndex
            Case 1 : sPocketStyle = cmbPocket1.Text
            Case 2 : sPocketStyle = cmbPocket2.Text
            Case 3 : sPocketStyle = cmbPocket3.Text
            Case 4 : sPocketStyle = cmbPocket4.Text
        End Select

        'enable/disable pocket size settings based on style and size
        EnablePocketSettings()

        ' The default size for the chosen style comes back in dHeight and dWidth, which start at
        ' 0. They are stored without the dUnits division that the size handlers apply.
        GetDefaultPocketSizes(sPocketStyle, dHeight, dWidth)
        udtSetting.UPocketHeight = dHeight
        udtSetting.UPocketWidth = dWidth

        'change height/width combos to match pocket and style
        CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text = dHeight.ToString
        ' Showing the defaults in the size combos for this pocket assumes that entry iIndex of
        ' cmbPocketHeight and cmbPocketWidth belongs to pocket iIndex.
        CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text = dWidth.ToString

        'fill pocket height combo box size with values
        SetComboPocketSize()
        ' Both the pocket and flap size lists are refilled after the defaults are written,
        ' whichever group changed.
        SetComboFlapSize()

        'enable/disable settings based on style
        SetStyleOptions("")

    End Sub

    ''' <summary>
    ''' This is the flap counterpart for combos 5 to 8. Its Tag values 5 to 8 select the style and
    ''' the size combos, and the defaults go into UFLapHeight and UFlapWidth instead of the pocket
    ''' fields.
    ''' </summary>
    Private Sub cmbFlap_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket8.SelectedIndexChanged, cmbPocket7.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged

        Dim sPocketStyle As String = ""
        Dim dHeight As Double = 0
        Dim dWidth As Double = 0

        If bIsLoading = True Then Exit Sub

        ' Tag must be 5 to 8 here. Any other value leaves sPocketStyle empty before
        ' GetDefaultFlapSizes is called.
        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        'update structure and text values
        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text
        udtStyle.Pocket6 = cmbPocket6.SelectedIndex
        udtStyleText.Pocket6 = cmbPocket6.Text
        udtStyle.Pocket7 = cmbPocket7.SelectedIndex
        udtStyleText.Pocket7 = cmbPocket7.Text
        udtStyle.Pocket8 = cmbPocket8.SelectedIndex
        udtStyleText.Pocket8 = cmbPocket8.Text

        'get sPocketStyle based on number passed in index
        Select Case iIndex
            Case 5 : sPocketStyle = cmbPocket5.Text
            Case 6 : sPocketStyle = cmbPocket6.Text
            Case 7 : sPocketStyle = cmbPocket7.Text
            Case 8 : sPocketStyle = cmbPocket8.Text
        End Select

        'enable/disable pocket size settings based on style and size
        EnablePocketSettings()

        ' The same default lookup as for pockets, but for flap styles, with results read back from
        ' dHeight and dWidth.
        GetDefaultFlapSizes(sPocketStyle, dHeight, dWidth)
        udtSetting.UFLapHeight = dHeight
        udtSetting.UFlapWidth = dWidth

        'change height/width combos to match pocket and style
        CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text = dHeight.ToString
        CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text = dWidth.ToString

        'fill pocket height combo box size with values
        SetComboPocketSize()
        SetComboFlapSize()

        'enable/disable settings based on style
        SetStyleOptions("")

    End Sub

    ''' <summary>
    ''' This handler has no bIsLoading guard, so setting the size combo text while loading also
    ''' updates UPocketHeight. It passes "PktSize" to SetStyleOptions, whereas the width handler
    ''' calls EnableSettingsByStyle.
    ''' </summary>
    Private Sub cmbPktHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        ' The displayed size is converted back to stored units. Example: "3" with a dUnits of 1
        ' stores 3.
        udtSetting.UPocketHeight = CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        SetStyleOptions("PktSize")

    End Sub

    ''' <summary>
    ''' This is the flap-height version for size combos 5 to 8. It shares cmbPocketHeight with the
    ''' pockets, so it is indexed by the same Tag numbers.
    ''' </summary>
    Private Sub cmbFlapHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight8.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight5.SelectedIndexChanged

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UFLapHeight = CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        SetStyleOptions("FlapSize")

    End Sub

    ''' <summary>
    ''' Width changes are ignored while loading and then reported as "PktSize" to
    ''' EnableSettingsByStyle.
    ''' </summary>
    Private Sub cmbPktWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UPocketWidth = CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        EnableSettingsByStyle("PktSize")

    End Sub

    ''' <summary>
    ''' This is the flap-width version for size combos 5 to 8, and it writes UFlapWidth.
    ''' </summary>
    Private Sub cmbFlapWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth8.SelectedIndexChanged, cmbPktWidth7.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UFlapWidth = CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        EnableSettingsByStyle("FlapSize")

    End Sub

    ''' <summary>
    ''' The front armhole reset zeroes both the stored level and width and both spinners.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FChestLevel = 0.0
        udtSetting.FChestWidth = 0.0

        ' The structure is zeroed before the spinners, so it holds 0 whether or not the spinners
        ' raise any event.
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0

        'allow spinner reset call to be ignored
        gbArmholeFlag = False

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back armhole reset mirrors the front one, using the BChest fields and the back spinners.
    ''' </summary>
    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BChestLevel = 0.0
        udtSetting.BChestWidth = 0.0

        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0

        'allow spinner reset call to be ignored
        gbArmholeFlag = False

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The spinner's Decimal Value is copied on Click and stored as Double with no dUnits
    ''' conversion. Setting the flag marks the armhole as edited until a reset clears it.
    ''' </summary>
    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FChestLevel = Convert.ToDouble(seFArmUpDown.Value)

        gbArmholeFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The front armhole width follows the same pattern as the up and down spinner.
    ''' </summary>
    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) Handles seFArmLeftRight.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FChestWidth = Convert.ToDouble(seFArmLeftRight.Value)

        gbArmholeFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back armhole level is stored from its spinner and marks the armhole as edited.
    ''' </summary>
    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) Handles seBArmUpDown.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BChestLevel = Convert.ToDouble(seBArmUpDown.Value)

        gbArmholeFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back armhole width is stored from its spinner and marks the armhole as edited.
    ''' </summary>
    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) Handles seBArmLeftRight.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BChestWidth = Convert.ToDouble(seBArmLeftRight.Value)

        gbArmholeFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The front neck reset zeroes the height and width fields and spinners, then clears
    ''' gbNeckFlag.
    ''' </summary>
    Private Sub btnFNeckReset_Click(sender As Object, e As EventArgs) Handles btnFNeckReset.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FNeckHeight = 0.0
        udtSetting.FNeckWidth = 0.0

        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0

        'allow spinner reset call to be ignored
        gbNeckFlag = False

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back neck reset mirrors the front one, using the BNeck fields and the back spinners.
    ''' </summary>
    Private Sub btnBNeckReset_Click(sender As Object, e As EventArgs) Handles btnBNeckReset.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BNeckHeight = 0.0
        udtSetting.BNeckWidth = 0.0

        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0

        'allow spinner reset call to be ignored
        gbNeckFlag = False

        'enable/disable settings based on style
        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' Despite its name, this handles the front neck up and down spinner's Click. It stores
    ''' FNeckHeight and sets gbNeckFlag.
    ''' </summary>
    Private Sub btnFNeckUpDown_Click(sender As Object, e As EventArgs) Handles seFNeckUpDown.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FNeckHeight = Convert.ToDouble(seFNeckUpDown.Value)

        gbNeckFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back neck height spinner is stored as Double and marks the neck as edited.
    ''' </summary>
    Private Sub btnBNeckUpDown_Click(sender As Object, e As EventArgs) Handles seBNeckUpDown.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BNeckHeight = Convert.ToDouble(seBNeckUpDown.Value)

        gbNeckFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The front neck width spinner is stored as Double and marks the neck as edited.
    ''' </summary>
    Private Sub btnFNeckLeftRight_Click(sender As Object, e As EventArgs) Handles seFNeckLeftRight.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.FNeckWidth = Convert.ToDouble(seFNeckLeftRight.Value)

        gbNeckFlag = True

        EnableSettingsByStyle("")

    End Sub

    ''' <summary>
    ''' The back neck width spinner is stored as Double and marks the neck as edited.
    ''' </summary>
    Private Sub btnBNeckLeftRight_Click(sender As Object, e As EventArgs) Handles seBNeckLeftRight.Click

        If bIsLoading = True Then Exit Sub

        udtSetting.BNeckWidth = Convert.ToDouble(seBNeckLeftRight.Value)

        gbNeckFlag = True

        EnableSettingsByStyle("")

    End Sub

    ' TOOLBAR -----------------------------------------------------------------------------------------------

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbCharts.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbFullScreen.ItemClick, tbHelp.ItemClick, tbHome.ItemClick, tbPrint.ItemClick, tbSave.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbDefaults.ItemClick

        'on change to default screen
        GarmentToolbars(e.Item.Tag)

    End Sub

    ''' <summary>
    ''' giGarmentType is updated from the Tag even when it is 11, and GarmentChanged is then skipped
    ''' for that value only.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAccessories.ItemClick, btnActivewear.ItemClick, btnFoundation.ItemClick, btnFitGarments.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnSwimwear.ItemClick

        'set global current selected garment
        giGarmentType = e.Item.Tag

        If giGarmentType = 11 Then
            'this is not a real garment with setting values just a tab selector
        Else
            GarmentChanged()
        End If

    End Sub

End Class
