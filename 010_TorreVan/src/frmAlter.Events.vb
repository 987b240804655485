' Runs the alteration window: loading shows the base style pattern in the CAD control. Grade
' applies the alterations for the current client. Save writes the altered pattern and a PNG image,
' both named after the style and the client. Next reloads the base pattern for the following
' client in gsClientNames. The shared globals gbGrade and gbSave, together with the enabled state
' of the toolbar buttons, decide which of these steps is allowed at any moment. Reset returns to
' the base pattern and the first client. Done and Cancel clear the flags, dispose the form and
' open the welcome form through gsFormFlag and ShowForm.
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports System.Reflection
Imports CADEngine.NET

Partial Public Class frmAlter
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAlter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' bIsLoading stays True for the whole load and is cleared in Finally, so it is never
            ' left set after a load that throws.
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' gActiveCAD must point at CAD1 before FillHeightCombo and the CAD calls below,
            ' because every one of them goes through gActiveCAD.
            gActiveCAD = CAD1
            LoadAlterControlArrays()
            ' FillHeightCombo sets cboTextHeight.EditValue, which can raise EditValueChanged and
            ' so run cboTextHeight_ItemClick while the form is still loading.
            FillHeightCombo()


            ' In release mode the line, object-info and explode tools are hidden from the toolbar.
            If gbReleaseMode Then
                btnLine.Visibility = BarItemVisibility.Never
                btnOI.Visibility = BarItemVisibility.Never
                btnGX.Visibility = BarItemVisibility.Never
            End If

            udtGlobal.StyleType = 1
            udtGlobal.ModuleType = 2

            btnShowTags.Caption = "Hide Tags"
            GetPatternFilePath()  'set gsFilePath
            ' The base pattern path is the style folder plus the style number plus gsFileExt; for
            ' example, style 101 gives gsFilePath & "101" & gsFileExt.
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sFileName)
            ' Preview mode starts on only in release mode; StartGrade and btnGrade turn it off
            ' once grading begins.
            gActiveCAD.SetPreviewMode(gbReleaseMode)
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbBaseSize.Caption = "Base Size: " & gsBaseSizeName
            sbClientName.Caption = "Client: " & gsClientNames(0)
            ' giClientCounter indexes gsClientNames and starts at 0, matching the client caption
            ' set above.
            giClientCounter = 0

            GetAlterMeasures()

            ' With a single client there is no next client, so Next stays disabled; StartGrade
            ' only changes it when there is more than one client.
            If (giClientCount = 1) Then
                btnNext.Enabled = False
            End If

            ' Starting state: grading is allowed, and labels and saving are not until Grade has
            ' run.
            gbGrade = True
            gbLabels = False
            gbSave = False

            If Not gbReleaseMode Then lblMeasure.Visibility = BarItemVisibility.Always

            gActiveCAD.DelayZoomAllTool(10)

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)
        Finally
            bIsLoading = False
        End Try


    End Sub

    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        ' Zooming is skipped while the main window is minimized.
        If frmMain.WindowState = FormWindowState.Minimized Then Exit Sub
        CAD1.ZoomAllTool()
    End Sub

    Private Sub btnGrade_ItemClick(sender As Object, e As EventArgs) Handles btnGrade.ItemClick
        ' The gbGrade guard stops a second grade on an already altered drawing; Load, Reset and
        ' Next set it back to True after reloading the base pattern.
        If gbGrade = False Then Exit Sub

        giPieceCounter = 0
        btnGrade.Enabled = False
        btnLabels.Enabled = False
        btnSave.Enabled = True
        btnShowTags.Enabled = True
        btnReset.Enabled = True
        ' The undo buffer is emptied so undo cannot step back into the unaltered pattern.
        gActiveCAD.ClearUndoBuffer()
        StartGrade()
        ' In batch mode StartGrade disables Save and clears the drawing, but gbSave is still set
        ' True here.
        gbGrade = False
        gbLabels = True
        gbSave = True
        gActiveCAD.SetPreviewMode(False)

    End Sub

    Private Sub btnBack_ItemClick(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        ' The form is disposed first and the setup form is then shown as an MDI child of frmMain.
        Me.Dispose()
        frmAlterSetup.MdiParent = frmMain
        frmAlterSetup.Show()
    End Sub

    Private Sub btnZoomAll_ItemClick(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnZoomWindow_ItemClick(sender As Object, e As EventArgs) Handles btnZoomWin.ItemClick
        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnConstPts_ItemClick(sender As Object, e As EventArgs) Handles btnConstPts.ItemClick
        bConstPoints = gActiveCAD.GetConstructionPoint()
        If bConstPoints = False Then
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)
        Else
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.SetHandlePoint(False)
        End If
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnMovePt_ItemClick(sender As Object, e As EventArgs) Handles btnMovePt.ItemClick
        gActiveCAD.MovePointTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnFlipNotch_ItemClick(sender As Object, e As EventArgs) Handles btnFlipNotch.ItemClick
        Dim bReturnVal As Boolean
        Dim lObjType As Long = -1
        Dim dObjAngle As Double = 0
        Dim lObj As Long = -1

        ' lObj from First is overwritten by FirstSelected, so the loop walks only the selection
        ' and ends when NextSelected returns False.
        bReturnVal = gActiveCAD.First(lObj)
        bReturnVal = gActiveCAD.FirstSelected(lObj)
        Do While bReturnVal
            lObjType = gActiveCAD.GetKind(lObj)
            ' Only symbol objects are turned, by adding DEG2RAD(180) to their current angle; other
            ' selected kinds are passed over.
            If lObjType = objSymbols Then
                dObjAngle = gActiveCAD.GetSymAngle(lObj)
                dObjAngle = dObjAngle + DEG2RAD(180)
                bReturnVal = gActiveCAD.SetSymAngle(lObj, dObjAngle)
            End If
            bReturnVal = gActiveCAD.NextSelected(lObj)
        Loop
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        Dim sDXFFilePath As String = "", sDXFFileName As String = ""
        Dim lWidth As Long = 0
        Dim lheight As Long = 0

        Try

            ' Saving requires both retail mode and the MTF module; if either is off, the user gets
            ' a message and nothing is written.
            If gbRetailMode = False Or udtModules.MTF = False Then
                sMsg = "This program is running in evaluation mode.  Saving patterns has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' When gbSave is False (before grading, or after a save), the click only zooms.
            If gbSave Then

                AlterDone()
                udtGlobal.ModuleType = modClients       '5 

                'SEND        gsSaveFile        file path & name w/o the ".las" extension
                GetPatternFilePath()        '"LasFiles" ..subdir for style, creates subdir
                ' The saved pattern name joins the style and the current client; for example,
                ' style 101 and client "ClientA" give gsFilePath & "101_ClientA" & gsFileExt.
                gsSaveFile = gsFilePath & udtStyle.StyleNum & "_" & gsClientNames(giClientCounter) & gsFileExt

                bReturnVal = CAD1.SaveLAS(gsSaveFile)
                GetReportsFilePath("MTF", sDXFFilePath, sDXFFileName)

                ' The PNG image goes in the MTF reports folder and uses the same style_client stem
                ' as the pattern file.
                sFileName = sDXFFileName & udtStyle.StyleNum & "_" & gsClientNames(giClientCounter) & ".png"
                gActiveCAD.SaveBitmap(sFileName, lWidth, lheight)
                ' bSavePatternFlag lets Done exit without the unsaved-work prompt.
                bSavePatternFlag = True
                ' After a save, Grade and Save stay off until Next or Reset reload the base
                ' pattern.
                gbGrade = False
                gbSave = False
                btnGrade.Enabled = False
                btnSave.Enabled = False
            End If
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)

        End Try

    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        giPieceCounter = 0  'reset 05/09

        ' CustomBox returns 1 to cancel and 2 to confirm, the same meaning used by the delete and
        ' reset prompts.
        If bSavePatternFlag = False Then
            sMsg = "Exit Alter Patterns without saving patterns?"
            iResponse = CustomBox(sMsg, 2)

            Select Case iResponse
                Case 1
                    Exit Sub
                Case 2
                    gbAttach = False
                    gbChange = False
                    gbNext = False
                    gbSave = False          'reset false
                    gbGrade = False         'reset false
                    gbLabels = False        'reset false
                    gbSkip = False
                    gbUseLineTypes = False  'reset false
                    Me.Dispose()
                    gsFormFlag = "frmWelcome"
                    ShowForm()
            End Select

        Else
            'WE have saved the pattern
            gbAttach = False
            gbChange = False
            gbNext = False
            gbSave = False          'reset false
            gbGrade = False         'reset false
            gbLabels = False        'reset false
            gbSkip = False
            gbUseLineTypes = False  'reset false
            Me.Dispose()
            gsFormFlag = "frmWelcome"
            ShowForm()
        End If

    End Sub

    Private Sub btnCancel_ItemClick(sender As Object, e As EventArgs) Handles btnCacel.ItemClick

        ' Unlike Done, Cancel asks nothing and clears only these three flags before going back to
        ' the welcome form.
        gbSave = False          'reset false
        gbGrade = False         'reset false
        gbLabels = False        'reset false

        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        sMsg = "Erase selected objects?  This command CANNOT be undone."
        iResponse = CustomBox(sMsg, 2)
        ' Erased objects are purged straight away, which is why the prompt warns that the erase
        ' cannot be undone.
        If iResponse = 2 Then
            gActiveCAD.EraseTool()
            gActiveCAD.PurgeErased()
            gActiveCAD.RedrawTool()
        End If
    End Sub

    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey
        ' Clears the pending command and aborts the active tool, so Escape leaves no half-finished
        ' tool operation.
        gActiveCAD.ClearCommand()
        gActiveCAD.AbortTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        GetSelectedLengths()
    End Sub

    Private Sub lblMeasure_Click(sender As Object, e As EventArgs) Handles lblMeasure.ItemClick
        CAD1.SetPreviewMode(False)
    End Sub

    Private Sub btnOI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOI.ItemClick
        frmObjectInfo.ShowDialog()
    End Sub

    Private Sub btnShowTags_ItemClick(sender As Object, e As EventArgs) Handles btnShowTags.ItemClick

        ' Layer 47 is toggled between shown and hidden; the caption and glyph always name the
        ' action the next click will perform.
        If CAD1.GetLayerDisplay(47) Then
            gActiveCAD.SetLayerDisplay(47, False)
            btnShowTags.Caption = "Show Tags"
            btnShowTags.Glyph = My.Resources.ShowLayers
        Else
            gActiveCAD.SetLayerDisplay(47, True)
            btnShowTags.Caption = "Hide Tags"
            btnShowTags.Glyph = My.Resources.HideLayers
        End If
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnLine_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLine.ItemClick
        gActiveCAD.LineTool()
    End Sub

    Private Sub btnGX_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGX.ItemClick
        ' Exploding and purging run only when something is selected.
        If CAD1.IsAnythingSelected = True Then
            gActiveCAD.ExplodeTool()
            gActiveCAD.PurgeErased()
            gActiveCAD.RedrawTool()
        End If
    End Sub

    Private Sub btnReset_ItemClick(sender As Object, e As EventArgs) Handles btnReset.ItemClick

        Try


            sMsg = "This command CANNOT be undone. Reset Alter Patterns?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 1 Then
                Exit Sub
            End If

            udtGlobal.StyleType = 1
            ' The reset reloads the unaltered base pattern, discarding any grading and the current
            ' client's results.
            udtGlobal.ModuleType = modTags
            GetPatternFilePath()  'set gsFilePath
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            gActiveCAD.ClearDrawing()
            gActiveCAD.LoadLAS(sFileName)
            gActiveCAD.ZoomAllTool()

            ' Flags and buttons return to the pre-grade state; Reset stays disabled until the next
            ' Grade enables it again.
            gbGrade = True
            gbLabels = False
            gbSave = False
            btnGrade.Enabled = True
            btnLabels.Enabled = True
            btnSave.Enabled = False
            btnShowTags.Enabled = True
            btnReset.Enabled = False
            ' Reset always returns to the first client; the state of btnNext is left as it was.
            giClientCounter = 0
            sbClientName.Caption = "Client: " & gsClientNames(0)

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)
        End Try

    End Sub

    Private Sub StartGrade()
        Try

            gActiveCAD.ClearUndoBuffer()
            giPieceCounter = 0
            StartAlterations()

            ' giBatchType 0 is the interactive path. With 3 clients and giClientCounter 2, the
            ' last client is current and Next is disabled; with giClientCounter 0, Next is
            ' enabled.
            If giBatchType = 0 Then
                If giClientCount > 1 Then
                    If giClientCount - 1 = giClientCounter Then
                        gbNext = False
                        btnNext.Enabled = False
                    Else
                        gbNext = True
                        btnNext.Enabled = True
                    End If
                End If
                gbSave = True
                btnSave.Enabled = True

                ' Labels are added automatically after grading only when gbAddLabels is set.
                If gbAddLabels Then
                    AddLabels()
                End If

                gActiveCAD.SetPreviewMode(False)        'turn off 03/09
            Else
                'batch = true
                bSavePatternFlag = True
                ' In batch mode the work counts as saved, the interactive buttons are switched off
                ' and the drawing is cleared.
                btnSave.Enabled = False
                btnNext.Enabled = False
                btnShowTags.Enabled = False
                gActiveCAD.ClearDrawing()
                gActiveCAD.RedrawTool()
            End If
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)
        End Try
    End Sub

    Private Sub btnNext_ItemClick(sender As Object, e As EventArgs) Handles btnNext.ItemClick

        Try
            ' Each client is graded from a fresh load of the base pattern, never from the previous
            ' client's altered result.
            If giClientCount > 1 Then
                'set usertype to base plus pattern
                udtGlobal.ModuleType = modTags      '2 - 

                'SEND        gstStyleNum         for retrieving the pattern file

                GetPatternFilePath()  'set gsFilePath
                sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.SetPreviewMode(True)
                gActiveCAD.ClearDrawing()

                gActiveCAD.RedrawTool()

                gActiveCAD.LoadLAS(sFileName)
                gActiveCAD.ZoomAllTool()

                gbGrade = True
                gbSave = False
                btnGrade.Enabled = True
                btnSave.Enabled = False

                gbNext = False
                btnNext.Enabled = False

                ' The counter advances only after the reload. Its index stays valid only because
                ' StartGrade disables Next on the last client.
                giClientCounter = giClientCounter + 1
                sbClientName.Caption = "Client: " & gsClientNames(giClientCounter)
            End If

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)
        End Try

    End Sub

    Private Sub btnSaveChart_Click(sender As Object, e As EventArgs) Handles btnSaveChart.Click
        ' ChartType 1 with a client name selects that client's chart, while ChartType 2 with the
        ' base size name selects the base chart; udtMeas must be filled before
        ' UpdateMeasurementChart.
        udtMeas.ChartType = 1
        udtMeas.ChartName = gsClientNames(giClientCounter)
        GetAlterMeasures()      'GET VALUES FROM TEXTBOXES
        UpdateMeasurementChart() 'SAVE UDTMEAS TO DATABASE
    End Sub

    Private Sub btnSaveBase_Click(sender As Object, e As EventArgs) Handles btnSaveBase.Click
        udtMeas.ChartType = 2
        udtMeas.ChartName = gsBaseSizeName
        GetAlterBaseMeasures()      'GET VALUES FROM TEXTBOXES
        UpdateMeasurementChart()    'SAVE UDTMEAS TO DATABASE
    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' Only the second tab page loads charts. The client chart is loaded and copied into
            ' the controls before udtMeas is reused for the base chart, so the order of these
            ' calls matters.
            If e.Page Is tabAll.TabPages(1) Then

                udtMeas.ChartType = 1
                udtMeas.ChartName = gsClientNames(giClientCounter)
                LoadMeasurementChart()

                SetAlterMeasures()

                If udtGlobal.BodyType = 0 Then LoadBraSizeCombo()

                udtMeas.ChartType = 2
                udtMeas.ChartName = gsBaseSizeName
                LoadMeasurementChart()

                SetAlterBaseMeasures()
                If udtGlobal.BodyType = 0 Then LoadBaseBraSizeCombo()


                ' The bust and bra fit frames, like the bra size combos above, appear only for
                ' BodyType 0.
                Select Case udtGlobal.BodyType
                    Case 0
                        fraBustFit.Visible = True       'missing in VB6
                        fraBraFit.Visible = True


                    Case 1
                        fraBustFit.Visible = False       'missing in VB6
                        fraBraFit.Visible = False

                    Case 2
                        fraBustFit.Visible = False       'missing in VB6
                        fraBraFit.Visible = False

                End Select

            End If

        Catch ex As Exception
            Dim ThisMethod As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            GeneralError(ThisMethod.Name(), ex)
        End Try
    End Sub

    Private Sub btnLabels_ItemClick(sender As Object, e As EventArgs) Handles btnLabels.ItemClick
        frmLabels.ShowDialog()
    End Sub

    Private Sub FillHeightCombo()
        'before we show the form
        Dim dTxtHeight As Double = 0.0
        Dim dTxtSize As Double = 0.0

        ' The list is rebuilt on every call, so calling it again leaves no duplicate entries.
        ricboTextHeight.Items.Clear()

        Select Case udtGlobal.iUnits
            Case 0 : 'inches
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                cboTextHeight.EditValue = udtText.TextHeight.ToString

            Case 1 : 'metric
                'to deal with metric numeric conversion problem
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                ' In metric the stored height is multiplied by dUnits and rounded to RoundUnits
                ' places; for example, 0.5 with dUnits 2 and RoundUnits 2 shows as "1".
                cboTextHeight.EditValue = (System.Math.Round(udtText.TextHeight * CDbl(udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString()
        End Select

        dTxtHeight = udtText.TextHeight
        ' The CAD text height is always set from the stored udtText.TextHeight, whatever the combo
        ' shows.
        gActiveCAD.SetTextHeight(-1, dTxtHeight)
    End Sub

    ''' <summary>
    ''' In metric the list values 0.6, 1.25, 2 and 2.5 map back in order to 0.25, 0.5, 0.75 and 1,
    ''' the inch list in FillHeightCombo. Any other value is divided by dUnits.
    ''' </summary>
    Private Sub cboTextHeight_ItemClick(sender As Object, e As EventArgs) Handles cboTextHeight.EditValueChanged
        Dim dVal As Double

        ' Values that do not parse as a number are ignored, so partial typing changes nothing.
        If Not Double.TryParse(Convert.ToString(cboTextHeight.EditValue), dVal) Then Exit Sub

        Select Case udtGlobal.iUnits

            Case 1 : 'necessary?
                Select Case dVal
                    Case 0.6
                        dVal = 0.25
                    Case 1.25
                        dVal = 0.5
                    Case 2.0
                        dVal = 0.75
                    Case 2.5
                        dVal = 1
                    Case Else
                        ' For example, a typed 5 with dUnits 2 becomes 2.5 before it is applied.
                        dVal = dVal / udtGlobal.dUnits
                End Select
        End Select

        ' With iUnits 0 the parsed value is passed on unchanged.
        ChangeRuleTextHeight(dVal)

    End Sub

End Class
