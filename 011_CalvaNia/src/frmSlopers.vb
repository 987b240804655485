Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The fitting garments screen: the sloper drafted from the chart in CAD1, the front and back
''' sketches in CAD2 and CAD3.
''' </summary>
Partial Public Class frmSlopers

    Private bIsLoading As Boolean = True

    Private Sub frmSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                gbPatternsSaved = False

                ' Initialize global variables
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read, because they
                ' are loaded by udtDefault.GarmentType.
                giGarmentType = modGlobals.Garment.eSlopers
                udtDefault.GarmentType = modGlobals.Garment.eSlopers
                giComponentFlag = 1

                LoadSloperControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The style button of the current style is checked.
                For Each opt As CheckEdit In New CheckEdit() {optStyle1, optStyle2, optStyle3, optStyle4}
                    If opt.Text = udtStyleText.UStyle Then opt.Checked = True
                Next

                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName

                LoadDrawingSymbolFiles()

                CAD1.SetTextHeight(-1, udtText.TextHeight)
                CAD1.SetPreviewMode(True)
                CAD2.SetPreviewMode(True)
                CAD3.SetPreviewMode(True)

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
                ' A fresh screen shows its stored settings as OpenPatterns shows them after the defaults
                ' screen's Done (a style opened from the catalog gets them there).
                If Not gbLoadStyle Then LoadSloperControls()
            End If

            ' The status bar names the style.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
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

    Private Sub frmSlopers_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub optStyleBtns(sender As Object, e As EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click
        If bIsLoading Then Exit Sub
        gActiveCAD = CAD1
        ' The Tag is the style number and the caption the style name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
    End Sub

    Private Sub optBDarts_Click(sender As Object, e As EventArgs) _
        Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        ' The back dart rules set the closures and dart shapes of the upper garment screens, which
        ' the fitting garment has none of: the sloper is redrawn with the dart.
        SetStyleOptions("")
    End Sub

    Private Sub optBWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumBWaistDarts")
    End Sub

    Private Sub optFWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFWaistDarts")
    End Sub

    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.WildCut = chkWildCut.Checked
        SetStyleOptions("")
    End Sub

    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sFilePath As String = gsSystemPath & "\Contents\HTML\Summary.htm"
        Try
            ' Only the summary tab is built when shown.
            If e.Page Is tabSummary Then
                HTMLDesignSettings()
                If IO.File.Exists(sFilePath) Then webSummary.Navigate(sFilePath)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSheaths.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking Fitting Garments (1) again keeps this form.
        If giGarmentType <> modGlobals.Garment.eSlopers Then ChangeGarmentType()
    End Sub

End Class
