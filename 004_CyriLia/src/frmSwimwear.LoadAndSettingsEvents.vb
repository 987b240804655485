' Sets up the swimwear drafting form when it loads and turns each settings combo-box change into a
' value in udtSetting. The Load handler does its full setup only when gbHideForm is not set. That
' setup points the global CAD references at this form's three canvases and sets garment type 12.
' It then loads defaults or keeps the loaded style, fills the combo boxes and shows the style
' options. While bIsLoading is raised, most combo handlers return at once. Otherwise each handler
' divides the box text by udtGlobal.dUnits, stores the result and calls EnableSettingsByStyle with
' a key.
Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmSwimwear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not gbHideForm Then
                ' bIsLoading is raised before anything is filled, so the combo handlers that check
                ' it exit without writing udtSetting while the boxes are populated.
                bIsLoading = True

                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1

                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                Me.Text = "Swimwear"
                ' The global canvas references and garment flags are set before the loaders below
                ' are called.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 12
                giComponentFlag = 1

                LoadSwimwearControlArrays()

                ' When a style is being loaded, ResetStructures is not called, so the structures
                ' are left as they are; otherwise they are reset and filled with the garment type
                ' 12 defaults.
                If Not gbLoadStyle Then
                    udtDefault.GarmentType = 12
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    ' The armhole spinners show the default adjustment the draft uses.
                    ResetArmShape()
                End If

                ' The four eases are zeroed after either path, so any ease that came from the
                ' defaults or from the style is overwritten with 0.
                udtSetting.ChestEase = 0
                udtSetting.WaistEase = 0
                udtSetting.HipEase = 0
                udtSetting.CrotchEase = 0

                ' The boxes are filled while bIsLoading is still True. cmbSeams has no such check,
                ' so its handler still writes SeamAll during filling.
                LoadSwimwearComboBoxes()

                LoadDrawingSymbolFiles()
                ' A style opened from the catalog shows its options in the buttons and boxes.
                If gbLoadStyle Then LoadSwimwearControls() Else SetStyleOptions("Style")
            End If

            ' The overlay button is updated even when gbHideForm skipped the setup. Its caption
            ' names the action a click will take, for example "Show Overlay" while ShowSloper is
            ' False.
            If Not udtGlobal.ShowSloper Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If
        Catch ex As Exception
            ' Any exception is reported with this method's name, and the Finally block still runs.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' The Finally block clears the one-shot flags gbLoadStyle and gbHideForm, so the next
            ' load does full setup with defaults. It also lowers bIsLoading so that later combo
            ' changes take effect.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

            ' A zoom-to-fit is scheduled on each canvas with a 50 delay.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmSwimwear_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The same delayed zoom-to-fit runs on resize, so all three drawings refit the new size.
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are read from a selection only when the save-clicked flag is set and no WDF
        ' conversion is running.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    ''' <summary>
    ''' Tab 0 does nothing. Tabs 1 to 3 each call their HTML routine first and then navigate their
    ''' browser to a fixed file under gsSystemPath. If that file does not exist, the browser keeps
    ''' its current page.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim msFilePath As String = ""

        Try
            If e.Page Is Me.tabPatterns.TabPages(0) Then
            ElseIf e.Page Is Me.tabPatterns.TabPages(1) Then
                msFilePath = gsSystemPath + "\Contents\HTML\Summary.htm"

                HTMLDesignSettings()

                If IO.File.Exists(msFilePath) Then
                    webSummary.Navigate(msFilePath)
                End If
            ElseIf e.Page Is Me.tabPatterns.TabPages(2) Then
                msFilePath = gsSystemPath + "\Contents\HTML\PMDefaults.htm"

                GarmentDefaultSettingsHTML(giGarmentType)

                If IO.File.Exists(msFilePath) Then
                    webFitDefaults.Navigate(msFilePath)
                End If
            ElseIf e.Page Is Me.tabPatterns.TabPages(3) Then
                msFilePath = gsSystemPath + "\Contents\HTML\Dimensions.htm"

                GarmentMeasurementsHTML()

                If IO.File.Exists(msFilePath) Then
                    webDimensions.Navigate(msFilePath)
                End If
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
        ' No bIsLoading check here, and the key "Seams" is passed to EnableSettingsByStyle.
        udtSetting.SeamAll = cmbSeams.Text

        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbStrapWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStrapWidth.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        ' The text is converted to a number implicitly and divided by dUnits: if dUnits is 2.54
        ' and the box shows 2.54, StrapWidth becomes 1. Text that is not a number raises an
        ' exception that this handler does not catch.
        udtSetting.StrapWidth = cmbStrapWidth.Text / udtGlobal.dUnits
        ' An empty key is passed here, unlike the neck point and shoulder handlers, which pass
        ' their own names.
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.CrotchWidth = cmbCrotchWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits

        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        ' The typed value is divided by udtGlobal.dUnits and rounded once, as FinLength is whole.
        udtSetting.FinLength = CDbl(cmbLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
        ' Both armhole fields receive the same value. The bicep arm drop and cap increment are
        ' then reset to 0.
        udtSetting.Armdrop = udtSetting.ArmDropSetting

        gdBicepArmDrop = 0
        gdCapIncrement = 0

        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtSetting.RaiseWaist = cmbRaiseWaistline.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        ' CInt rounds the text to a whole number before dividing, using banker's rounding: "2.5"
        ' becomes 2, so HemFlare is 2 / dUnits.
        udtSetting.HemFlare = CInt(cmbFlare.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        ' The shoulder handlers pass their own key, for example "ShoulderLength", so
        ' EnableSettingsByStyle receives a different key from the handlers that pass an empty one.
        udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        udtSetting.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub
End Class
