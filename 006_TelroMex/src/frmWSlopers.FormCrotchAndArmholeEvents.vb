' Sets up and drives a woman's sloper pattern screen whose drawing is shown on three CAD controls,
' CAD1 as the active one and CAD2/CAD3 as front and back. On load it sets shared globals, zeroes
' the crotch and drop settings, and loads defaults unless a saved style is being opened. It then
' loads a shared symbol file into CAD2 and CAD3, gives all three CADs the same view settings, and
' draws once through UpdateStyle. Afterwards, style buttons and the crotch and armhole spin
' editors write their values into udtSetting or udtStyle, set or clear gbCrotchToolFlag or
' gbArmholeFlag, and call UpdateStyle again. The bIsLoading flag stops those handlers from acting
' while the load runs.
Partial Public Class frmWSlopers
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Form Events "

    ''' <summary>
    ''' All setup runs only when gbHideForm is False. The Finally block always resets the cursors,
    ''' re-zooms the views and clears gbLoadStyle, gbHideForm and bIsLoading, so each later load
    ''' starts from the same state even after an error.
    ''' </summary>
    Private Sub frmSlopers_Load(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If gbHideForm = False Then

                ' Every crotch and armhole handler checks this flag first. Spin values set while
                ' the form is being built therefore do not reach udtSetting or start extra
                ' redraws.
                bIsLoading = True

                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                gbPatternsSaved = False

                'Set pattern to be drawn to
                gActiveCAD = CAD1

                'Used to save for module level components
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                'Set the default form name to check what toolbar items are disabled
                gsFormFlag = Me.Name

                ' Garment type, component flag and previous-form name are globals, so other code
                ' reading them after this load sees this form's values.
                giGarmentType = eGarmentType.Woman

                giComponentFlag = 1
                gsPrevFormLoadedFlag = "frmWSlopers"

                'Set minimum values
                If udtSetting.BShoulderDartLength = 0 Then udtSetting.BShoulderDartLength = 3

                'Reset values to 0
                udtSetting.SSMove = 0
                ' These start at zero on every load. The armhole values (FChestLevel, FChestWidth,
                ' BChestLevel, BChestWidth) are not cleared here.
                udtSetting.CfDrop = 0
                udtSetting.CbDrop = 0
                udtSetting.SsDrop = 0
                udtSetting.FCrotchHeight = 0
                udtSetting.BCrotchHeight = 0
                udtSetting.FCrotchWidth = 0
                udtSetting.BCrotchWidth = 0
                udtSetting.FCrotchExt = 0
                udtSetting.BCrotchExt = 0

                ' Control arrays are loaded before the factory defaults and before the enable
                ' routines that follow.
                LoadWSloperControlArrays()

                LoadWomenFactoryDefaultSettings()

                'Check if we are only loading a style
                If gbLoadStyle = False Then
                    'Set Default toolbar
                    udtDefault.GarmentType = eGarmentType.Woman

                    'Reset module level structures enable/disable routines
                    ResetStructures()

                    'Load fit and design defaults
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    ' When no style is being loaded, the module structures are reset and fit and
                    ' design defaults are read for udtDefault.GarmentType, which was set to Woman
                    ' just above.
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                Else
                    ' When a style is being loaded, the reset and defaults are skipped so the
                    ' loaded values are kept, and only the control enabling is refreshed.
                    EnableSloperControls()

                End If

                GetStretchReduction()

                'Load the combo boxes with values
                modComboBoxes.LoadWomenSloperComboBoxes()

                'Reset to force a redraw
                gbArmholeFlag = False
                gbCrotchToolFlag = False

                'Set chart name
                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName

                ' CAD2 and CAD3 are cleared, purged and stripped of unused symbol definitions
                ' before the symbol file is loaded into them, so nothing from an earlier drawing
                ' stays behind.
                CAD2.ClearDrawing()
                CAD2.PurgeErased()
                CAD2.UnloadUnusedSymbolDefinitions()

                CAD3.ClearDrawing()
                CAD3.PurgeErased()
                CAD3.UnloadUnusedSymbolDefinitions()

                Dim lResult As Boolean
                ' The path is gsDrawingsPath + "WomenSloperSymbols" + gsDrawingsExt, and the same
                ' file is loaded into both CAD2 and CAD3.
                Dim sPattern As String = gsDrawingsPath & "WomenSloperSymbols" & gsDrawingsExt
                lResult = CAD2.LoadDXFDefs(sPattern)
                lResult = CAD3.LoadDXFDefs(sPattern)

                'Set text height
                CAD1.SetTextHeight(-1, udtText.TextHeight)

                ' All three CAD controls get identical settings: construction and handle points
                ' off, preview mode on, scroll bars hidden.
                CAD1.SetConstructionPoint(False)
                CAD1.SetPreviewMode(True)
                CAD1.ShowScrollBars(False)
                CAD1.SetHandlePoint(False)

                CAD2.SetConstructionPoint(False)
                CAD2.SetPreviewMode(True)
                CAD2.ShowScrollBars(False)
                CAD2.SetHandlePoint(False)

                CAD3.SetConstructionPoint(False)
                CAD3.SetPreviewMode(True)
                CAD3.ShowScrollBars(False)
                CAD3.SetHandlePoint(False)

                ' This is the single initial draw. It runs after every setting above is in place
                ' and while bIsLoading is still True.
                UpdateStyle()

                bIsLoading = False
            End If

            ' On a display narrower than 1200 (for example 1024), the form is maximized and its
            ' control box removed. Wider displays keep their window state.
            If udtDisplay.Width < 1200 Then
                Me.WindowState = FormWindowState.Maximized
                Me.ControlBox = False
            End If

            frmMain.Cursor = Cursors.Default

            gbHideForm = False

            ' The 50 passed to each DelayZoomAllTool call is repeated in Finally, so the views are
            ' re-zoomed even when an exception skips this line.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try

    End Sub
    ''' <summary>
    ''' Each resize asks all three CADs to zoom-all again with the same 50 argument that the load
    ''' uses.
    ''' </summary>
    Private Sub frmSlopers_Resize(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles MyBase.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

#End Region

#Region " CAD Events "

    ''' <summary>
    ''' Deselecting everything clears the measurement text in the main form's status bar.
    ''' </summary>
    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        frmMain.sbShowMeas.Caption = ""
    End Sub

    ''' <summary>
    ''' The status text is cleared first, and GetSelectedLengths runs for the new selection.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        frmMain.sbShowMeas.Caption = ""
        GetSelectedLengths()
    End Sub
#End Region

#Region " Tab Control Selected Page Changed "

    ''' <summary>
    ''' The first tab needs no action. Selecting the second tab regenerates the design settings and
    ''' then shows Summary.htm from gsSystemPath, only if that file exists.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object,
                                                ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sFilePath As String = ""

        Try
            If e.Page Is tabPatterns.TabPages(0) Then
                'Pattern
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                sFilePath = gsSystemPath & "\Contents\HTML\Summary.htm"

                HTMLDesignSettings()

                If IO.File.Exists(sFilePath) Then
                    Me.webSummary.Navigate(sFilePath)
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

#Region " Style Radio Buttons "

    ''' <summary>
    ''' One handler serves all twelve style buttons. The button's Tag is converted with CInt and
    ''' becomes udtStyle.UStyle, and its caption goes to udtStyleText. Controls are re-enabled
    ''' before UpdateStyle redraws.
    ''' </summary>
    Private Sub optStyleBtns(ByVal sender As Object,
                             ByVal e As System.EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click,
                optStyle4.Click, optStyle5.Click, optStyle6.Click,
                optStyle7.Click, optStyle8.Click, optStyle9.Click,
                optStyle10.Click, optStyle11.Click, optStyle12.Click

        Dim iTag As Integer = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        Dim sText As String = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        udtStyle.UStyle = iTag
        udtStyleText.UStyle = sText

        EnableSloperControls()

        UpdateStyle()

    End Sub
#End Region

#Region " Crotch Methods "

    ''' <summary>
    ''' Front crotch reset zeroes both the stored height and width and the two spin editors, so the
    ''' model and the controls agree. It clears gbCrotchToolFlag before redrawing.
    ''' </summary>
    Private Sub btnFPantReset_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles btnFPantReset.Click
        If bIsLoading = False Then
            udtSetting.FCrotchHeight = 0
            udtSetting.FCrotchWidth = 0

            seFPantUpDown.Value = 0
            seFPantLeftRight.Value = 0

            gbCrotchToolFlag = False

            UpdateStyle()
        End If

    End Sub
    ''' <summary>
    ''' The back crotch reset does the same for BCrotchHeight, BCrotchWidth and the back spin
    ''' editors.
    ''' </summary>
    Private Sub btnBPantReset_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles btnBPantReset.Click
        If bIsLoading = False Then
            udtSetting.BCrotchHeight = 0
            udtSetting.BCrotchWidth = 0

            seBPantUpDown.Value = 0
            seBPantLeftRight.Value = 0

            gbCrotchToolFlag = False

            UpdateStyle()
        End If

    End Sub
    ''' <summary>
    ''' This handler is wired to the editor's Click event and copies its value into the model. For
    ''' example, a value of 1.5 gives FCrotchHeight = 1.5, sets gbCrotchToolFlag True and calls
    ''' UpdateStyle.
    ''' </summary>
    Private Sub btnFPantUpDown_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) Handles seFPantUpDown.Click
        If bIsLoading = False Then
            udtSetting.FCrotchHeight = CDbl(seFPantUpDown.Value)
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub
    Private Sub btnBPantUpDown_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) Handles seBPantUpDown.Click
        If bIsLoading = False Then
            udtSetting.BCrotchHeight = CDbl(seBPantUpDown.Value)
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub
    ''' <summary>
    ''' The left/right editors feed the crotch width fields, while the up/down editors above feed
    ''' the crotch height fields.
    ''' </summary>
    Private Sub btnFPantLeftRight_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles seFPantLeftRight.Click
        If bIsLoading = False Then
            udtSetting.FCrotchWidth = CDbl(seFPantLeftRight.Value)
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub
    Private Sub btnBPantLeftRight_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles seBPantLeftRight.Click
        If bIsLoading = False Then
            udtSetting.BCrotchWidth = CDbl(seBPantLeftRight.Value)
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub

#End Region

#Region " Armhole Methods "

    ''' <summary>
    ''' Front armhole reset zeroes FChestLevel and FChestWidth and their spin editors. It clears
    ''' gbArmholeFlag before redrawing.
    ''' </summary>
    Private Sub btnFArmReset_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles btnFArmReset.Click
        If bIsLoading = False Then
            udtSetting.FChestLevel = 0
            udtSetting.FChestWidth = 0

            seFArmUpDown.Value = 0
            seFArmLeftRight.Value = 0

            gbArmholeFlag = False

            UpdateStyle()
        End If

    End Sub
    ''' <summary>
    ''' The back armhole reset does the same for BChestLevel, BChestWidth and the back armhole
    ''' editors.
    ''' </summary>
    Private Sub btnBArmReset_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles btnBArmReset.Click
        If bIsLoading = False Then
            udtSetting.BChestLevel = 0
            udtSetting.BChestWidth = 0

            seBArmUpDown.Value = 0
            seBArmLeftRight.Value = 0

            gbArmholeFlag = False

            UpdateStyle()
        End If

    End Sub
    ''' <summary>
    ''' Armhole up/down editors write chest level and left/right editors write chest width. Each
    ''' sets gbArmholeFlag True, which only the reset buttons and form load set back to False.
    ''' </summary>
    Private Sub seFArmUpDown_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles seFArmUpDown.Click
        If bIsLoading = False Then
            udtSetting.FChestLevel = CDbl(seFArmUpDown.Value)
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub
    Private Sub seFArmLeftRight_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading = False Then
            udtSetting.FChestWidth = CDbl(seFArmLeftRight.Value)
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub
    Private Sub seBArmUpDown_Click(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) Handles seBArmUpDown.Click
        If bIsLoading = False Then
            udtSetting.BChestLevel = CDbl(seBArmUpDown.Value)
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub
    Private Sub seBArmLeftRight_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading = False Then
            udtSetting.BChestWidth = CDbl(seBArmLeftRight.Value)
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub

#End Region

End Class
