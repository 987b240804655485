' Drives the grade-style screen. It loads a style's master drawing into the CAD control CAD1,
' shows the style's grade rule table in an editable grid, and grades the drawing according to the
' rule table's GradeMethod. It then saves the graded drawing, a PNG snapshot and the edited table.
' Load sets the module-wide flags gbGrade, gbLabels and gbSave, and the Grade, Save and Reset
' buttons each check or flip them, so grading must run before saving and Reset returns the screen
' to the ungraded state. BindDataSQL fills SourceDataSet from a query kept in strSQL, and
' btnSaveTable reuses that same query and data set to write edits back. GradeMethod 1 selects the
' MGR grid layout and grading routine, 2 selects CALRAFEN, and 3 shares method 2's grading type
' and table buttons but gets neither a column layout nor a grading routine.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlServerCe

Public Class frmGradeStyle
    ''' <summary>
    ''' Shared by every prompt in the form: sMsg holds the text passed to CustomBox and iResponse
    ''' its reply, where the handlers here treat 2 as go ahead and 1 as back out.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Stays True until frmGradeStyle_Load ends, even when Load fails, so gridView1_RowCellStyle
    ''' skips its colouring while the grid is first bound and laid out.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    ''' <summary>
    ''' Set to 1 only after btnSave_ItemClick has written the graded file; btnDone_ItemClick asks
    ''' for confirmation only while it is still 0.
    ''' </summary>
    Dim iSavePatternFlag As Integer = 0
    Dim bConstPoints As Boolean = False
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Two-state switch for btnCopy: 0 means the next click copies the focused row's size cells
    ''' into gsCopyRule, and 1 means it pastes them.
    ''' </summary>
    Dim iCopyFlag As Integer = 0

    ''' <summary>
    ''' Holds the SELECT built by BindDataSQL; btnSaveTable_Click hands the same text to a new
    ''' adapter, so the command builder derives its commands from the same table.
    ''' </summary>
    Dim strSQL As String = ""
    ''' <summary>
    ''' Built from gsGradingData and never opened in this form; a SqlCeDataAdapter opens a closed
    ''' connection for Fill and Update and closes it again afterwards.
    ''' </summary>
    Dim Connection As New SqlCeConnection(gsGradingData)
    Dim Adapter As SqlCeDataAdapter
    ''' <summary>
    ''' Holds the rule table for the whole life of the form: the grid is bound to its first table,
    ''' grid edits land in its rows, and btnSaveTable_Click writes its changes back.
    ''' </summary>
    Dim SourceDataSet As New DataSet

    ''' <summary>
    ''' Order matters here: CAD1 is made the active CAD before anything draws on it, and the grading
    ''' type is chosen from GradeMethod before the master path is built. The drawing is loaded
    ''' before empty symbol definitions are removed, and BindDataSQL must fill the grid before the
    ''' column setup indexes its columns. Any exception is reported through GeneralError with this
    ''' method's name, and Finally clears bIsLoading either way.
    ''' </summary>
    Private Sub frmGradeStyle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gActiveCAD = CAD1
            lblCmdLine = lblCmdLine
            lblCmdLine.Text = ""
            LoadGradeStyleControlArrays()
            'Height Combo
            FillHeightCombo()
            ' Release builds hide the Line, Object Info and GX buttons; lblMeasure_Click can bring
            ' them back only when not in release mode.
            If gbReleaseMode Then
                btnLine.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnOI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnGX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            udtGlobal.StyleType = 2
            ' Method 1 uses GradingType 2 and methods 2 and 3 use 3; any other method leaves
            ' GradingType and the button caption as they were.
            Select Case udtRuleTable.GradeMethod
                Case 1
                    udtGlobal.GradingType = 2
                    btnShowTags.Caption = "Hide Tags"
                Case 2, 3
                    udtGlobal.GradingType = 3
                    btnShowTags.Caption = "Hide Rules"
            End Select

            'Load Master File 
            GetPatternFilePath()
            ' For style 1234 the name is gsFilePath & "1234" & gsFileExt with nothing inserted
            ' between the parts, so any separator has to be part of gsFilePath or gsFileExt.
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            'Turn off construction points
            gActiveCAD.SetConstructionPoint(False)

            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.InterceptCommand(True)

            ' The drawing is cleared before LoadLAS so nothing from an earlier style remains.
            ' Preview mode follows gbReleaseMode, so release builds open the style in preview
            ' until btnGrade_ItemClick turns it off.
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sFileName)
            gActiveCAD.SetPreviewMode(gbReleaseMode)
            DeleteEmptySymbolDefinitions()

            'Fill Grade Style form
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbBaseSize.Caption = "Base Size: " & udtRuleTable.BaseSizeName
            sbRuleTableName.Caption = "Rule Table: " & udtRuleTable.TableName
            ' The Grade Units caption is shown only for method 2 with iUnits 0; every other
            ' combination hides that status item.
            If udtRuleTable.GradeMethod = 2 Then
                If udtGlobal.iUnits = 0 Then
                    sbGradeUnits.Caption = "Grade Units: " & udtRuleTable.GradeUnits
                Else
                    sbGradeUnits.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            Else
                sbGradeUnits.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' BindDataSQL must run first, because both layout routines index GridView1.Columns,
            ' which exist only once the grid is bound. Method 3 gets no layout and keeps the
            ' grid's default columns.
            BindDataSQL()
            Select Case udtRuleTable.GradeMethod
                Case 2
                    SetCALRAFENColumns()
                Case 1
                    SetMGRColumns()
            End Select

            'Clear ReSize Array
            ReDim gsCopyRule(udtRuleTable.SizeCount + 3)

            ' Starts the form in the ungraded state: only gbGrade is set, so btnGrade_ItemClick
            ' will run and btnSave_ItemClick will do nothing until grading has happened. The ReDim
            ' above gives gsCopyRule indexes 0 to SizeCount + 3, covering the 3 to SizeCount + 2
            ' range that btnCopy uses, and drops any earlier copied rule.
            gbGrade = True
            gbLabels = False
            gbSave = False

            CAD1.DelayZoomAllTool(10)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs grading at most once per load or reset, because gbGrade gates the work and is cleared
    ''' afterwards. The piece counter is zeroed and the undo buffer cleared first, so edits made
    ''' before grading drop out of the undo history. Method 3 has no routine here, yet the flags and
    ''' buttons still move on to the saveable state.
    ''' </summary>
    Private Sub btnGrade_ItemClick(sender As Object, e As EventArgs) Handles btnGrade.ItemClick
        Try
            If gbGrade = True Then
                giPieceCounter = 0
                CAD1.ClearUndoBuffer()
                Select Case udtRuleTable.GradeMethod
                    Case 2
                        StartCALRAFENGrade()
                    Case 1
                        StartMGRGrade()
                End Select

                gbGrade = False
                gbLabels = True
                gbSave = True
                btnGrade.Enabled = False
                btnSave.Enabled = True
                btnShowTags.Enabled = True

                ' Preview mode, which Load turns on in release builds, is switched off once graded
                ' output exists.
                CAD1.SetPreviewMode(False)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reopens frmGradeSetup as a child of frmMain and then disposes this form, with no prompt and
    ''' no flag reset, so unsaved grading is dropped.
    ''' </summary>
    Private Sub btnBack_ItemClick(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        frmGradeSetup.MdiParent = frmMain
        frmGradeSetup.Show()
        Me.Dispose()
    End Sub

    Private Sub btnZoomAll_ItemClick(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnZoomWindow_ItemClick(sender As Object, e As EventArgs) Handles btnZoomWin.ItemClick
        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()
    End Sub

    ''' <summary>
    ''' Construction and handle points are switched together, driven only by the current
    ''' construction-point state: off turns both on, and on turns both off. CAD1_OnNewCommand case
    ''' 2034 performs the same toggle.
    ''' </summary>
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

    ''' <summary>
    ''' Walks the current selection with FirstSelected and NextSelected and adds DEG2RAD(180) to the
    ''' symbol angle of each object whose kind is 14, leaving other kinds alone. The SetSymAngle
    ''' result is overwritten by NextSelected straight away, so only NextSelected returning False
    ''' ends the loop, and a rotation that fails does not stop it. If FirstSelected returns False,
    ''' the loop body never runs and only the redraw happens.
    ''' </summary>
    Private Sub btnFlipNotch_ItemClick(sender As Object, e As EventArgs) Handles btnFlipNotch.ItemClick
        Dim lKind As Long
        Dim dAngle As Double
        Dim lId As Long
        Dim bRet As Boolean = gActiveCAD.First(lId)
        bRet = gActiveCAD.FirstSelected(lId)

        While bRet
            lKind = gActiveCAD.GetKind(lId)
            If lKind = 14 Then
                dAngle = gActiveCAD.GetSymAngle(lId)
                dAngle += DEG2RAD(180)
                bRet = gActiveCAD.SetSymAngle(lId, dAngle)
            End If
            bRet = gActiveCAD.NextSelected(lId)
        End While

        gActiveCAD.RedrawTool()
    End Sub

    ''' <summary>
    ''' Acts only while gbSave is True, which btnGrade sets, so Save does nothing before grading or
    ''' a second time after a save. Layer 47 is turned on before EraseLayers and CreateGradedBlocks
    ''' run. The graded drawing is then written under the pattern path, and a PNG of the view is
    ''' written to the Nests reports folder.
    ''' </summary>
    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        Dim sDir As String = ""
        Dim sFolder As String = ""
        Dim sFile As String = ""
        Dim lWidth As Long = 0
        Dim lHeight As Long = 0
        Try
            If gbSave = True Then

                gActiveCAD.SetLayerDisplay(47, True)

                EraseLayers()
                CreateGradedBlocks()

                ' GradingType is changed to 4 before GetPatternFilePath runs, and the save name is
                ' then built the same way as the master file name at load.
                udtGlobal.GradingType = 4
                GetPatternFilePath()
                gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt
                bReturnVal = CAD1.SaveLAS(gsSaveFile)

                'Save bitmap
                GetReportsFilePath("Nests", sDir, sFolder)
                ' sFileName is reused here for the PNG; for example, style 1234 gives sFolder &
                ' "1234_Nest.png". btnReset_ItemClick rebuilds sFileName before it loads the
                ' master drawing again.
                sFileName = sFolder & udtStyle.StyleNum & "_Nest.png"
                gActiveCAD.SaveBitmap(sFileName, lWidth, lHeight)

                'Update Styles_GRD with iGradingDone flag
                Select Case udtRuleTable.GradeMethod
                    ' Method 1 marks MGR grading done and methods 2 and 3 mark CALRAFEN, before
                    ' UpdateStyleGradingDone runs.
                    Case 1
                        udtStyle.MGRGradingDone = True
                    Case 2, 3
                        udtStyle.CALRAFENGradingDone = True
                End Select
                ' A GradeMethod outside 1 to 3 sets neither done flag before this update runs.
                UpdateStyleGradingDone()

                CAD1.ZoomAllTool()
                CAD1.RedrawTool()
                iResponse = CustomBox("Style " & udtStyle.StyleNum & " has been saved.", 1)
                CAD1.ZoomAllTool()
                CAD1.RedrawTool()

                ' Marks the patterns as saved so btnDone_ItemClick exits without asking. All three
                ' flags are then cleared and both buttons disabled, so only Reset returns the form
                ' to a gradeable state.
                iSavePatternFlag = 1

                gbGrade = False
                gbLabels = False
                gbSave = False
                btnGrade.Enabled = False
                btnSave.Enabled = False

            End If
            CAD1.ZoomAllTool()


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Exits to the welcome form. Without a saved pattern it asks first: a reply of 2 clears the
    ''' shared state flags and leaves, and 1 stays on this form; any other reply also stays. In both
    ''' leaving paths the form is disposed before gsFormFlag is set and ShowForm runs, and the rest
    ''' of the method still executes after Dispose.
    ''' </summary>
    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Try
            giPieceCounter = 0
            If iSavePatternFlag = 0 Then
                sMsg = "Exit Grade Style without saving patterns?"
                iResponse = CustomBox(sMsg, 2)
                Select Case iResponse
                    Case 2
                        gbAttach = False
                        gbChange = False
                        gbNext = False
                        gbSave = False
                        gbGrade = False
                        gbLabels = False
                        gbSkip = False
                        gbUseLineTypes = False
                        Me.Dispose()
                        gsFormFlag = "frmWelcome"
                        ShowForm()
                    Case 1
                        Exit Sub
                End Select
            Else
                gbAttach = False
                gbChange = False
                gbNext = False
                gbSave = False
                gbGrade = False
                gbLabels = False
                gbSkip = False
                gbUseLineTypes = False
                Me.Dispose()
                gsFormFlag = "frmWelcome"
                ShowForm()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without a prompt and clears only gbSave, gbGrade and gbLabels, whereas btnDone also
    ''' clears gbAttach, gbChange, gbNext, gbSkip and gbUseLineTypes.
    ''' </summary>
    Private Sub btnCancel_ItemClick(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        gbSave = False
        gbGrade = False
        gbLabels = False
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    ''' <summary>
    ''' Only a reply of 2 erases anything; erased objects are purged immediately after
    ''' EraseSelected, and the local bReturnVal hides the field of the same name.
    ''' </summary>
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        Dim bReturnVal As Boolean = False
        sMsg = "Erase selected objects?  This command CANNOT be undone."
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            'Select the objects to be erased
            bReturnVal = CAD1.EraseSelected()
            'Remove objects from CAD control
            CAD1.PurgeErased()
            'Refresh the screen
            CAD1.RedrawTool()
        End If
    End Sub

    ''' <summary>
    ''' This handler and CAD1_OnEscapeKey both handle CAD1.EscapeKey, so each Escape press runs
    ''' both, and each one clears the command and aborts the current tool.
    ''' </summary>
    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey
        'Clear command line
        CAD1.ClearCommand()
        'Clear all tools & selections
        CAD1.AbortTool()
        CAD1.RedrawTool()
    End Sub

    ''' <summary>
    ''' Selected lengths are reported only outside release mode.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        If gbReleaseMode = False Then
            GetSelectedLengths()
        End If
    End Sub

    ''' <summary>
    ''' Toggles layer 47 from its current display state and sets the caption and glyph to offer the
    ''' opposite action. Method 2 uses Rules wording and every other method uses Tags wording.
    ''' </summary>
    Private Sub btnShowTags_ItemClick(sender As Object, e As EventArgs) Handles btnShowTags.ItemClick
        Dim bLayerStatus As Boolean = CAD1.GetLayerDisplay(47)

        If bLayerStatus = True Then
            'turn off layer
            CAD1.SetLayerDisplay(47, False)

            Select Case udtRuleTable.GradeMethod
                Case 2
                    btnShowTags.Caption = "Show Rules"
                Case Else
                    btnShowTags.Caption = "Show Tags"
            End Select
            btnShowTags.Glyph = My.Resources.ShowLayers
        Else
            'turn on layer
            CAD1.SetLayerDisplay(47, True)
            Select Case udtRuleTable.GradeMethod
                Case 2
                    btnShowTags.Caption = "Hide Rules"
                Case Else
                    btnShowTags.Caption = "Hide Tags"
            End Select
            btnShowTags.Glyph = My.Resources.HideLayers
        End If
        CAD1.RedrawTool()
    End Sub

    ''' <summary>
    ''' The table name is wrapped in square brackets with any ] doubled, so a name such as Rule]X
    ''' becomes [Rule]]X] and stays a single identifier. Fill adds a table named Table to
    ''' SourceDataSet, and the grid binds to it. btnSaveTable's Update(DataSet) writes back through
    ''' that same default table name. A failure is reported through GeneralError and leaves the grid
    ''' unbound.
    ''' </summary>
    Private Sub BindDataSQL()
        Try
            strSQL = "SELECT * FROM [" & Replace(udtRuleTable.TableName, "]", "]]") & "]"
            Dim Adapter As New SqlCeDataAdapter(strSQL, Connection)
            Adapter.Fill(SourceDataSet)
            tblRules.DataSource = SourceDataSet.Tables(0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Expects the CALRAFEN table in this column order: Size at 0, GradeNum at 1, Measure at 2, one
    ''' column per size from 3, and GradeCell last. With SizeCount 6 and 10 columns, the sizes are
    ''' columns 3 to 8 and GradeCell is column 9, which is both 3 + SizeCount and Count - 1. The
    ''' size loop and the GradeCell index agree only when exactly one column follows the sizes.
    ''' </summary>
    Private Sub SetCALRAFENColumns()
        Try
            'Set First Column GX scheme
            Dim textEdit As New RepositoryItemTextEdit()
            ' The regex mask lets the Size cell take one or more letters, digits, underscores or
            ' spaces; the editor is added to the grid's repository so the column can use it.
            tblRules.RepositoryItems.Add(textEdit)

            textEdit.Mask.MaskType = MaskType.RegEx
            textEdit.Mask.EditMask = "([a-zA-Z0-9_ ])+"

            ' ForceInitialize makes the grid create its view columns from the bound table now, so
            ' the index lookups below find them.
            tblRules.ForceInitialize()
            GridView1.ViewCaption = "Table Name: " & udtRuleTable.TableName
            GridView1.OptionsView.ShowViewCaption = True
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.EnableAppearanceEvenRow = True

            GridView1.OptionsCustomization.AllowColumnMoving = False
            GridView1.OptionsCustomization.AllowColumnResizing = True
            GridView1.OptionsCustomization.AllowSort = False

            'Size Field
            Dim colSize As GridColumn
            colSize = GridView1.Columns(0)
            colSize.OptionsColumn.AllowEdit = True
            colSize.SortOrder = DevExpress.Data.ColumnSortOrder.None
            colSize.Width = 200
            colSize.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colSize.AppearanceHeader.Font = New System.Drawing.Font(colSize.AppearanceHeader.Font, FontStyle.Bold)
            colSize.ColumnEdit = textEdit

            'GradeNum Field
            Dim colGradeNum As GridColumn
            colGradeNum = GridView1.Columns(1)
            colGradeNum.OptionsColumn.AllowEdit = False
            colGradeNum.SortOrder = DevExpress.Data.ColumnSortOrder.None
            colGradeNum.Width = 50
            colGradeNum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeNum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeNum.AppearanceHeader.Font = New System.Drawing.Font(colGradeNum.AppearanceHeader.Font, FontStyle.Bold)

            'Measure Field
            Dim colMeasure As GridColumn
            colMeasure = GridView1.Columns(2)
            colMeasure.OptionsColumn.AllowEdit = False
            colMeasure.SortOrder = DevExpress.Data.ColumnSortOrder.None
            colMeasure.Width = 50
            colMeasure.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colMeasure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colMeasure.AppearanceHeader.Font = New System.Drawing.Font(colMeasure.AppearanceHeader.Font, FontStyle.Bold)

            ' Each size column is captioned from udtRuleTable.Sizes at the matching zero-based
            ' position; for example, column 5 takes Sizes(2). The base size column, where i - 3
            ' equals iBaseSize, is locked against editing and focus and drawn bold in green.
            For i As Integer = 3 To GridView1.Columns.Count - 2
                Dim gcSizeGrade As GridColumn
                gcSizeGrade = GridView1.Columns(i)
                If i - 3 = udtRuleTable.iBaseSize Then
                    gcSizeGrade.OptionsColumn.AllowEdit = False
                    gcSizeGrade.OptionsColumn.AllowFocus = False
                    gcSizeGrade.AppearanceCell.ForeColor = Color.ForestGreen
                    gcSizeGrade.AppearanceCell.Font = New Font(gcSizeGrade.AppearanceCell.Font, FontStyle.Bold)
                End If
                gcSizeGrade.SortOrder = DevExpress.Data.ColumnSortOrder.None
                gcSizeGrade.Width = 75
                gcSizeGrade.Caption = "Size " & udtRuleTable.Sizes(i - 3).ToString
                gcSizeGrade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                gcSizeGrade.AppearanceHeader.Font = New System.Drawing.Font(gcSizeGrade.AppearanceHeader.Font, FontStyle.Bold)
                gcSizeGrade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Next

            'GradeCell Field 
            Dim iIndex As Integer = 3 + udtRuleTable.SizeCount
            ' GradeCell stays hidden but sorts ascending, which fixes the row order, while
            ' AllowSort stops the user from changing that order.
            Dim colGradeCell As GridColumn
            colGradeCell = GridView1.Columns(iIndex)
            colGradeCell.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            colGradeCell.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeCell.AppearanceHeader.Font = New System.Drawing.Font(colGradeCell.AppearanceHeader.Font, FontStyle.Bold)
            colGradeCell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeCell.Visible = False

            tblRules.MainView = GridView1

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout as SetCALRAFENColumns but without GradeNum and Measure: Size at 0,
    ''' sizes from 1, then GradeCell. With SizeCount 6 and 8 columns, the sizes are columns 1 to 6
    ''' and GradeCell is column 7. No mask editor is attached here because Size cannot be edited.
    ''' </summary>
    Private Sub SetMGRColumns()
        Try
            tblRules.ForceInitialize()
            GridView1.ViewCaption = "Table Name: " & udtRuleTable.TableName
            GridView1.OptionsView.ShowViewCaption = True
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.EnableAppearanceEvenRow = True

            GridView1.OptionsCustomization.AllowColumnMoving = False
            GridView1.OptionsCustomization.AllowColumnResizing = True
            GridView1.OptionsCustomization.AllowSort = False

            'Size Field
            Dim colSize As GridColumn
            colSize = GridView1.Columns(0)
            ' Unlike the CALRAFEN layout, Size is read-only here.
            colSize.OptionsColumn.AllowEdit = False
            colSize.SortOrder = DevExpress.Data.ColumnSortOrder.None
            colSize.Width = 200
            colSize.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colSize.AppearanceHeader.Font = New System.Drawing.Font(colSize.AppearanceHeader.Font, FontStyle.Bold)

            For i As Integer = 1 To GridView1.Columns.Count - 2
                Dim gcSizeGrade As GridColumn
                gcSizeGrade = GridView1.Columns(i)
                ' The base size column here is where i - 1 equals iBaseSize; for example,
                ' iBaseSize 2 locks column 3.
                If i - 1 = udtRuleTable.iBaseSize Then
                    gcSizeGrade.OptionsColumn.AllowEdit = False
                    gcSizeGrade.OptionsColumn.AllowFocus = False
                    gcSizeGrade.AppearanceCell.ForeColor = Color.ForestGreen
                    gcSizeGrade.AppearanceCell.Font = New Font(gcSizeGrade.AppearanceCell.Font, FontStyle.Bold)
                End If
                gcSizeGrade.SortOrder = DevExpress.Data.ColumnSortOrder.None
                gcSizeGrade.Width = 75
                gcSizeGrade.Caption = "Size " & udtRuleTable.Sizes(i - 1).ToString
                gcSizeGrade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                gcSizeGrade.AppearanceHeader.Font = New System.Drawing.Font(gcSizeGrade.AppearanceHeader.Font, FontStyle.Bold)
                gcSizeGrade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Next

            'GradeCell Field 
            Dim iIndex As Integer = 1 + udtRuleTable.SizeCount
            Dim colGradeCell As GridColumn
            colGradeCell = GridView1.Columns(iIndex)
            colGradeCell.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            colGradeCell.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeCell.AppearanceHeader.Font = New System.Drawing.Font(colGradeCell.AppearanceHeader.Font, FontStyle.Bold)
            colGradeCell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            colGradeCell.Visible = False

            tblRules.MainView = GridView1
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Colours negative grade values red once loading is over. For method 2 with SizeCount 6, the
    ''' checked columns are 3 to 8: a cell holding -0.25 turns red, while 0.25, an empty string or
    ''' DBNull keeps its colour.
    ''' </summary>
    Private Sub gridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim str As String = "'"
        If bIsLoading = True Then
            Exit Sub
        Else
            Try
                ' Only the size columns are checked: 1 to SizeCount for method 1, otherwise 3 to
                ' SizeCount + 2. Text that CDbl cannot read
                ' raises and is reported through GeneralError for that cell.
                Dim iFirstSize As Integer = If(udtRuleTable.GradeMethod = 1, 1, 3)
                If e.Column.AbsoluteIndex >= iFirstSize And e.Column.AbsoluteIndex < udtRuleTable.SizeCount + iFirstSize Then
                    If System.DBNull.Value.Equals(e.CellValue) = False Then
                        str = e.CellValue.ToString()
                        If str <> "" Then
                            If e.CellValue IsNot Nothing Then
                                If CDbl((e.CellValue)) < 0 Then
                                    e.Appearance.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
                GeneralError(sProcName, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After the first editor opens, the grid switches to opening editors on mouse release, and
    ''' that setting stays for the rest of the form's life.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        GridView1.OptionsBehavior.EditorShowMode = EditorShowMode.MouseUp
    End Sub

    ''' <summary>
    ''' A reply of 1 cancels. Anything else reloads the master drawing over the graded one,
    ''' discarding unsaved grading, and returns to the ungraded state: Grade enabled, Save and Show
    ''' Tags disabled. The grid and any unsaved table edits are left untouched.
    ''' </summary>
    Private Sub btnReset_ItemClick(sender As Object, e As EventArgs) Handles btnReset.ItemClick
        Try
            sMsg = "This command CANNOT be undone. Reset grade style?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 1 Then Exit Sub

            udtGlobal.StyleType = 2
            Select Case udtRuleTable.GradeMethod
                Case 2, 3
                    udtGlobal.GradingType = 3
                Case 1
                    udtGlobal.GradingType = 2
            End Select

            'Load Master File 
            GetPatternFilePath()
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            'Reset Style File
            CAD1.ClearDrawing()
            CAD1.LoadLAS(sFileName)

            CAD1.ZoomAllTool()

            gbGrade = True
            gbLabels = False
            gbSave = False
            btnGrade.Enabled = True
            btnSave.Enabled = False
            btnShowTags.Enabled = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Flips the sign of every size cell in the focused row, columns 3 to SizeCount + 2: -2 becomes
    ''' 2, 3 becomes -3 and 0 is left alone. Values pass through CInt, so 1.5 rounds to 2 and is
    ''' written back as -2, and 0.5 rounds to 0 and becomes 0. A DBNull cell raises an error that is
    ''' reported through GeneralError, and cells before it stay flipped.
    ''' </summary>
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click

        Dim row As DataRow
        Dim iLoop As Integer = 0
        Dim iReversed(udtRuleTable.SizeCount + 3) As Integer
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            For iLoop = 3 To udtRuleTable.SizeCount + 2
                If CInt(row(iLoop)) < 0 Then
                    row(iLoop) = Math.Abs(CInt(row(iLoop)))
                ElseIf CInt(row(iLoop)) > 0 Then
                    row(iLoop) = 0 - CInt(row(iLoop))
                End If
                ' A local array is used so that a copy pending in btnCopy's buffer is kept.
                iReversed(iLoop) = CInt(row(iLoop))  'copy row record to an array
            Next iLoop

            'paste row record to same table
            For iLoop = 3 To udtRuleTable.SizeCount + 2
                row(iLoop) = iReversed(iLoop)
            Next iLoop
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The first click copies the focused row's size cells (3 to SizeCount + 2) into gsCopyRule and
    ''' relabels the button Paste Rule. The next click pastes them into whichever row has focus at
    ''' that moment and relabels the button Copy Rule. With no focused row, nothing changes and the
    ''' mode stays as it was. The offsets match the CALRAFEN layout, and tabAll_SelectedPageChanged
    ''' shows this button only for methods 2 and 3.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click

        Dim row As DataRow
        Dim iLoop As Integer = 0
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub

        Select Case iCopyFlag
            Case 0
                'Copy Rule to array
                For iLoop = 3 To udtRuleTable.SizeCount + 2
                    gsCopyRule(iLoop) = row(iLoop)
                Next iLoop
                iCopyFlag = 1
                btnCopy.Text = "Paste Rule"
            Case 1
                'Paste copied rule into the focused row
                For iLoop = 3 To udtRuleTable.SizeCount + 2
                    row(iLoop) = gsCopyRule(iLoop)
                Next iLoop
                iCopyFlag = 0
                btnCopy.Text = "Copy Rule"
        End Select

    End Sub

    ''' <summary>
    ''' PostEditor and UpdateCurrentRow are joined with And rather than AndAlso, so both always run,
    ''' and the save stops if either one reports failure. A new adapter over strSQL plus
    ''' SqlCeCommandBuilder generates the insert, update and delete commands, and the builder can
    ''' derive update and delete commands only when the SELECT returns a primary key. Update then
    ''' sends every added, changed or deleted row in SourceDataSet to the database.
    ''' </summary>
    Private Sub btnSaveTable_Click(sender As Object, e As EventArgs) Handles btnSaveTable.Click

        Dim gridView As ColumnView = CType(tblRules.FocusedView, ColumnView)
        If (Not (gridView.PostEditor() And gridView.UpdateCurrentRow())) Then
            Return
        End If

        Try
            Dim adapter As New SqlCeDataAdapter(strSQL, Connection)
            Dim Builder As New SqlCeCommandBuilder(adapter)
            adapter.Update(SourceDataSet)
            adapter.Dispose()
            sMsg = "Grade rule table has been saved."
            iResponse = CustomBox(sMsg, 1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Outside release mode, this leaves preview mode and reveals the Line, Object Info and GX
    ''' buttons hidden at load; in release mode it does nothing.
    ''' </summary>
    Private Sub lblMeasure_Click(sender As Object, e As EventArgs) Handles lblMeasure.ItemClick
        If gbReleaseMode = False Then
            CAD1.SetPreviewMode(False)
            btnLine.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnOI.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            btnGX.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub btnOI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOI.ItemClick
        frmObjectInfo.ShowDialog()
    End Sub

    Private Sub btnLine_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLine.ItemClick
        CAD1.LineTool()
    End Sub

    ''' <summary>
    ''' Explodes the selection and purges erased objects only when something is selected.
    ''' </summary>
    Private Sub btnGX_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGX.ItemClick
        Dim bSelected As Boolean = CAD1.IsAnythingSelected()
        If bSelected = True Then
            CAD1.ExplodeTool()
            'Remove objects from CAD control
            CAD1.PurgeErased()
            'Refresh the screen
            CAD1.RedrawTool()
        End If

    End Sub

    ''' <summary>
    ''' Page 0 hides the table buttons. Page 1 shows Save Table for methods 1 to 3, and Reverse and
    ''' Copy only for methods 2 and 3, whose size columns start at 3; any other method leaves
    ''' visibility unchanged.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        If e.Page Is tabAll.TabPages(0) Then
            btnReverse.Visible = False
            btnCopy.Visible = False
            btnSaveTable.Visible = False
        ElseIf e.Page Is tabAll.TabPages(1) Then
            Select Case udtRuleTable.GradeMethod
                Case 1
                    btnSaveTable.Visible = True
                Case 2, 3
                    btnReverse.Visible = True
                    btnCopy.Visible = True
                    btnSaveTable.Visible = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only three cases react, and other command IDs fall through. 2034 repeats the btnConstPts
    ''' toggle and resets glCurrUserTool, and 2135 starts the move-point tool and records its tool
    ''' ID in glToolID. 2270 or 2273 is stored in glCurrZoomTool before ProcessZoomCommands runs.
    ''' </summary>
    Private Sub CAD1_OnNewCommand(CommandID As Long) Handles CAD1.NewCommand
        ' Process the most recent command
        Select Case CommandID
            Case 2034
                gbConstPoints = gActiveCAD.GetConstructionPoint()
                If gbConstPoints = False Then
                    gActiveCAD.SetConstructionPoint(True)
                    gActiveCAD.SetHandlePoint(True)
                Else
                    gActiveCAD.SetConstructionPoint(False)
                    gActiveCAD.SetHandlePoint(False)
                End If
                gActiveCAD.RedrawTool()
                glCurrUserTool = 0

            Case 2135
                gActiveCAD.MovePointTool()
                glToolID = gActiveCAD.GetCurrentToolId()

            Case 2270, 2273
                'Assign variable and call the zoom scroll bar timer event 
                glCurrZoomTool = CommandID
                ProcessZoomCommands()
        End Select
    End Sub

    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine
        'Display the most recent command line
        gsCmdLine = gActiveCAD.GetCommandLine()

        ' The comparison is made against the upper-cased label text, so a command line of "line"
        ' differs from a label showing "LINE". An empty command line leaves the label showing its
        ' last text.
        If gsCmdLine <> lblCmdLine.Text Then
            'Always ignore the next mouse message when a new command line is entered
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If

        If gsCmdLine <> "" Then
            lblCmdLine.Text = gsCmdLine.ToUpper
        End If
    End Sub


    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage
        CADNewMessage()
    End Sub

    ''' <summary>
    ''' Clears the label first, deselects everything only when glCurrUserTool is 2135, then aborts
    ''' the tool and resets glCurrUserTool to 0.
    ''' </summary>
    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey

        'Deselect all objects 
        Dim bReturnVal As Boolean = False

        'clear command line
        lblCmdLine.Text = ""

        Select Case glCurrUserTool
            Case 2135
                bReturnVal = CAD1.DeSelectAll()
            Case Else
                bReturnVal = False
        End Select

        gActiveCAD.ClearCommand()
        gActiveCAD.AbortTool()
        gActiveCAD.RedrawTool()

        'clear current user tool
        glCurrUserTool = 0
    End Sub

    ''' <summary>
    ''' Offers four preset heights per unit system and shows the current one. iUnits 0 shows
    ''' TextHeight as stored, and iUnits 1 shows TextHeight times dUnits rounded to RoundUnits
    ''' places. TextHeight itself stays in the iUnits 0 scale, and a zero height is first replaced
    ''' by 0.5. Any other iUnits leaves the list empty.
    ''' </summary>
    Private Sub FillHeightCombo()
        Dim dHt As Double = 0
        Dim dTextHeight As Double = 0

        If udtText.TextHeight = 0 Then
            udtText.TextHeight = 0.5
        End If

        ricboTextHeight.Items.Clear()
        Select Case udtGlobal.iUnits
            Case 0
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                cboTextHeight.EditValue = (udtText.TextHeight).ToString
            Case 1
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                cboTextHeight.EditValue = (Math.Round(udtText.TextHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        End Select

        dTextHeight = udtText.TextHeight
        gActiveCAD.SetTextHeight(-1, dTextHeight)
    End Sub

    ''' <summary>
    ''' Turns the picked or typed value back into the stored scale before calling
    ''' ChangeRuleTextHeight. With iUnits 1, the four presets map straight to 0.25, 0.5, 0.75 and 1,
    ''' so 1.25 gives 0.5 regardless of dUnits. Any other value is divided by dUnits, so 3 with
    ''' dUnits 2 gives 1.5. With iUnits 0 the value passes through unchanged, and text that does not
    ''' parse as a Double changes nothing.
    ''' </summary>
    Private Sub cboTextHeight_ItemClick(sender As Object, e As EventArgs) Handles cboTextHeight.EditValueChanged
        Dim dValue As Double
        If Not Double.TryParse(Convert.ToString(cboTextHeight.EditValue), dValue) Then Exit Sub
        Select Case udtGlobal.iUnits
            Case 1
                Select Case dValue
                    Case 0.6
                        dValue = 0.25
                    Case 1.25
                        dValue = 0.5
                    Case 2
                        dValue = 0.75
                    Case 2.5
                        dValue = 1
                    Case Else
                        dValue = dValue / udtGlobal.dUnits
                End Select
        End Select

        ChangeRuleTextHeight(dValue)
    End Sub
End Class
