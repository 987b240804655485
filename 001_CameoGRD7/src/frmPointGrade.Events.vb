Option Strict Off
Option Explicit On

Imports System.Reflection.MethodBase
Imports CADEngineCameo.NET.Annotations
Imports CADEngineCameo.NET.DXF
Imports CADEngineCameo.NET
Imports PLUSManaged
Imports PLUSManaged.CDBCodes

Partial Public Class frmPointGrade
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Events"
    Private Sub frmPointGrade_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer = 0
        Dim p As Integer = 0
        Dim sFontName As String = ""
        Dim bNoAnns As Boolean = False
        Dim sStyleFileName As String = ""

        Try

            ' While this is set, chkShowDetails_Click and tvPatterns_NodeMouseClick do nothing.
            ' Filling the tree therefore neither collapses it nor selects pieces in the drawing.
            bIsLoading = True

            'load skin
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadPointGradeControlArrays()

            gsFormFlag = "frmPointGrade"

            ' From here gActiveCAD and CAD1 are the same control. The zoom and tree handlers use
            ' gActiveCAD, while the others call CAD1 directly.
            gActiveCAD = CAD1

            lblCmdLine = lblCmd
            lblCmdLine.Text = ""

            'Are we grading the base patterns or editing a graded nest?  The default setting is grading the base patterns
            If udtStyle.CALRAFENGradingDone = True Then

                'This style has already been graded.  Grading the base patterns will overwritethe existing graded nest.  Choose YES to edit the graded nest.
                'Choose NO to grade the base patterns.
                sMsg = "This style has already been graded.  Grading the base patterns will overwrite the existing graded nest.  " & _
                    "Choose YES to edit the graded nest.  " & _
                    "Choose NO to grade the base patterns."

                iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

                'Yes, I want to edit the graded nest
                If iResponse = gCustomBoxYes Then
                    ' GradingType is set before GetPatternFilePath is called below.
                    ' btnSave_ItemClick follows the same order: it sets the graded-nest type just
                    ' before looking up the save path.
                    udtGlobal.GradingType = GradingTypeGradedNest
                Else
                    'No, I want to grade the base patterns
                    udtGlobal.GradingType = GradingTypeBasePattern
                End If
            Else

                'Styles has not been graded; import base nest
                udtGlobal.GradingType = GradingTypeBasePattern
            End If

            'Patterns [Graded Pieces Folder]
            GetPatternFilePath()

            ' The file loaded is the style number plus the extension, in the folder
            ' GetPatternFilePath has just set.
            sStyleFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            With gActiveCAD

                'Set Auto Focus
                .SetAutoFocus(False)

                'Set the construction point to true
                .SetConstructionPoint(True)

                'Turn on the scrollbars
                .ShowScrollBars(True)

                .InterceptCommand(True)

                'Clear the drawing
                .ClearDrawing()

                'Import the style file
                bNoAnns = .LoadLAS(sStyleFileName)

                'Select all the entities
                bNoAnns = .SelectAll()

                'Explode the group
                If .IsAnythingSelected() Then
                    .ExplodeTool()
                End If

                'Delete any unused blocks
                .PurgeErased()
                .UnloadUnusedSymbolDefinitions()

                'Zoom all
                bNoAnns = .DeSelectAll()
                ' DeSelectAll runs before zooming, so the load leaves nothing selected for the
                ' first tree click or Skip.
                .SetPreviewMode(False)
                .ZoomAllTool()
            End With

            'Fill status bar
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbBaseSizeName.Caption = "Base Size: " & udtRuleTable.BaseSizeName
            sbTableName.Caption = "Rule Table: " & udtRuleTable.TableName

            ' Grade units are shown only when iUnits is 0. In that mode FindPoint rounds offsets
            ' to whole grade units.
            If udtGlobal.iUnits = 0 Then
                sbGradeUnits.Caption = "Grade Units: " & udtRuleTable.GradeUnits
            Else
                sbGradeUnits.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            'Set the font to arial
            sFontName = "Arial"

            'Load the rules in the combobox
            LoadPGRRuleComboBox()

            '----------------------------------------------------------------------------
            ' INITIALIZE ARRAY VARIABLES
            '----------------------------------------------------------------------------

            FillPointGradeChart()

            'Fill Size Combo for Find
            FillSizeCombo()

            'Pattern Tree Initialization
            tvPatterns.Nodes.Clear()

            For i = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(i)
            Next i

            'Set the node
            If tvPatterns.Nodes.Count > 0 Then tvPatterns.SelectedNode = tvPatterns.Nodes(0)

            ' The grid has slots 0 to 19. Rows past the rule table's size count are disabled so no
            ' value can be entered for a size that does not exist. If SizeCount is 20 or more, the
            ' loop does nothing.
            For i = udtRuleTable.SizeCount To 19
                txtXCoor(i).Enabled = False
                txtYCoor(i).Enabled = False
            Next i

            'Set Start Button to enabled
            btnStart.Enabled = True
            ' Start, Attach and Grade form a chain. Only Start is available until StartPointGrade
            ' has run.
            btnGrade.Enabled = False
            btnAttach.Enabled = False

            'Update boolean flags
            gbStart = True
            gbAttach = False
            gbGrade = False
            gbSkip = False

        Catch ex As Exception

            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            ' bIsLoading is cleared even after an error. Otherwise chkShowDetails and the pattern
            ' tree would keep ignoring clicks.
            bIsLoading = False

        End Try

    End Sub

    Private Sub btnStart_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.ItemClick
        If gbStart Then

            'Start the point grade procedures
            StartPointGrade()

            'Update buttons
            btnStart.Enabled = False
            btnAttach.Enabled = True

            'Update boolean flags
            gbAttach = True
            gbStart = False

        End If

    End Sub

    Private Sub btnAttach_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.ItemClick

        Dim iCounter As Integer = 0

        'Check to see if values have been entered in the Size Grid
        For iCounter = 0 To udtRuleTable.SizeCount - 1

            ' Every real size row, base included, must have both X and Y filled before points are
            ' attached. "0" is accepted; blank is not.
            If txtXCoor(iCounter).Text = "" Or txtYCoor(iCounter).Text = "" Then

                sMsg = "Please enter the grade rules."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)

                Exit Sub

            End If

        Next

        ' gbAttach is true only after Start and before Grade has run, so a click outside that
        ' window does nothing.
        If gbAttach Then

            'Apply the points to the pattern
            ApplyPoints()

        End If

    End Sub

    Private Sub btnGrade_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrade.ItemClick

        If gbGrade Then

            'Grade Points
            GradePoints()

            'Update buttons
            btnGrade.Enabled = False
            btnAttach.Enabled = False
            btnSave.Enabled = True
            btnLabels.Enabled = True

            'Update boolean flags
            gbStart = True
            gbAttach = False
            gbGrade = False
            gbLabels = True
            gbSave = True

        End If

    End Sub

    Private Sub btnSkip_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.ItemClick
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------
        ' ROUTINE:      frmPointGrade.btnSkip_ItemClick()

        ' DESCRIPTION:  This routine is used to apply a zero grade to the selected piece.  When a graded nest is being edited, it might be necessary to select
        '               one of the pieces only from the edited nest.  The user has to select the piece with the CAD toolbar, then select the Skip button
        '               to apply the zero grade rule at the first point in the pattern.

        ' PARAMETERS:   sender:         System object
        '               e:              Event object
        '       
        ' RETURNS:      none

        'DECLARE VARIABLES
        Dim lTempCount As Integer
        Dim lCallback As Integer
        Dim bNoAnns As Boolean = False
        Dim lCurrentHandle As Long = -1
        Dim lHandleType As Long = 0

        Try

            If Not CAD1.IsAnythingSelected Then

                sMsg = "Please select an object."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)

                Exit Sub

            End If

            'Place a zero grade rule on the pattern
            sMsg = "Attach a zero grade rule?"
            iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

            If iResponse = gCustomBoxYes Then

                ' Setting the index to 0 raises cboRules_SelectedIndexChanged, which reloads the
                ' grid from the first rule in the combo. The zero grade depends on that first
                ' entry being the zero rule.
                cboRules.SelectedIndex = 0

                'Get the number of selected entities
                iPieceEntityCount = CInt(CAD1.GetSelectionCount)

                'Redim glTempHandle array
                ReDim glTempHandle(0 To iPieceEntityCount)

                'Point to the first entity to get the handle
                bNoAnns = CAD1.First(lCurrentHandle)

                'Point to the first selected entity to get the handle
                bNoAnns = CAD1.FirstSelected(lCurrentHandle)

                'Put all the selected handles to a temporary array
                For lTempCount = 0 To iPieceEntityCount - 1
                    glTempHandle(lTempCount) = lCurrentHandle  'place selected element in array
                    bNoAnns = CAD1.NextSelected(lCurrentHandle)  'get ndx to next selected item
                Next lTempCount

                'Deselect all the entities
                bNoAnns = CAD1.DeSelectAll()

                'Go through the array and update the array
                For lTempCount = 0 To iPieceEntityCount - 1

                    'Select item from selection set
                    bNoAnns = CAD1.SetSelected(glTempHandle(lTempCount), True)

                    'Get the selected item's kind
                    giSelectedHandle = glTempHandle(lTempCount)  'get item to update
                    lHandleType = CAD1.GetKind(giSelectedHandle)  'get kind/type

                    ' The number of points graded depends on the entity kind. Kinds 1 and 3 get
                    ' points 0 and 1, kind 8 gets points 0 to 2, and kinds 2, 7 and 14 get only
                    ' point 0. Any other kind is passed over with no grade.
                    Select Case lHandleType
                        Case 1, 3
                            'Get the point counter
                            For lCallback = 0 To 1
                                ' giPointCounter is set before each ApplyPoints call, so each call
                                ' works on a different point of the same entity.
                                giPointCounter = lCallback
                                'apply the point to the pattern
                                ApplyPoints()
                            Next lCallback

                            'Grade the points
                            GradePoints()

                        Case 8
                            'Get the point counter
                            For lCallback = 0 To 2
                                giPointCounter = lCallback
                                'apply the point to the pattern
                                ApplyPoints()
                            Next lCallback

                            'Grade the points
                            GradePoints()

                        Case 2, 7, 14
                            'Get the point counter
                            giPointCounter = 0
                            'apply the point to the pattern
                            ApplyPoints()
                            'Grade the points
                            GradePoints()
                    End Select
                Next lTempCount

                ' Zero-graded pieces count as graded output, so saving is enabled without going
                ' through btnGrade.
                gbSave = True

                'Deselect all the entities
                bNoAnns = CAD1.DeSelectAll()

                'Redraw the screen after the point has been added
                CAD1.RedrawTool()

            End If

        Catch ex As Exception
            Dim sProcName As String = CStr(GetCurrentMethod().Name)
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnClear_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.ItemClick

        'Confirm clearing the points
        sMsg = "Clear all points and reset to start?"
        iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

        If iResponse = gCustomBoxYes Then

            'Erase the ticks and circles display while grading pts
            EraseCircle()

            'Erase the points from the graded pattern
            ErasePoints()

            'Update the toolbar buttons
            btnGrade.Enabled = False
            btnAttach.Enabled = False
            btnStart.Enabled = True

            'Update the boolean flags
            gbStart = True
            gbAttach = False
            gbGrade = False

        End If

    End Sub

    Private Sub btnAdd_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.ItemClick

        ' The base size always grades to itself, so its row is forced to 0,0 before the rule is
        ' stored.
        txtXCoor(udtRuleTable.iBaseSize).Text = "0"
        txtYCoor(udtRuleTable.iBaseSize).Text = "0"

        'Add the grade rule to the grade rule combobox
        AddPointGradeRule()

        'Set the boolean flag to true since the grade rule has been added
        bGradeRuleAdded = True

    End Sub

    Private Sub btnUpdate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.ItemClick

        'Update the grade rule table
        UpdatePointGradeRule()

        'Set the boolean flag [bGradeRuleAdded] to False since the grade rule has been updated
        bGradeRuleAdded = False

    End Sub

#End Region

#Region "Toolbar Click Events"

    Private Sub btnZoomAll_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.ItemClick

        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnZoomWindow_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWin.ItemClick

        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnConstPts_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConstPts.ItemClick

        bConstPoints = gActiveCAD.GetConstructionPoint

        If bConstPoints = False Then

            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)

        Else

            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.SetHandlePoint(False)

        End If

        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnMovePt_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovePt.ItemClick

        'Call the move point tool
        gActiveCAD.MovePointTool()

        'Redraw the screen after the point has been added
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick

        Try

            If gbSave Then

                'Erase any layers from CAD Point Grade
                'Erase the colored lines and yellow dot
                sMsg = "Erase base patterns prior to saving?"
                iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

                If iResponse = gCustomBoxYes Then
                    ' EraseLayers runs only on Yes. The graded blocks are built either way, after
                    ' any erase.
                    EraseLayers()
                End If

                'Create graded blocks
                CreateGradedBlocks()

                'Patterns [Graded Pieces Folder]\CF\___\4_Graded_Nest_Pgm\CALRAFEN\Bdy
                'Graded Patterns
                udtGlobal.GradingType = GradingTypeGradedNest

                'Get the [Graded Fpg] file path
                GetPatternFilePath()

                gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt

                'Save Las File
                CAD1.SaveLAS(gsSaveFile)

                'Update the udtStyle.CALRAFENGradingDone field in the Styles table to True.  This tells us that the style have been graded.
                udtStyle.CALRAFENGradingDone = True
                UpdateStyleGradingDone()

                'Inform user that the style has been graded
                sMsg = "Style " & udtStyle.StyleNum & " has been saved."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)

                CAD1.ZoomAllTool()

                'Reset save flag to true
                bSavedFlag = True

            End If

        Catch ex As Exception

            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()

    End Sub

    Private Sub btnLabels_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabels.ItemClick

        'Check label flag
        If gbLabels Then

            'Show form modally
            frmLabels.ShowDialog()

        End If

    End Sub

    Private Sub btnDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        ' The piece counter is reset before any prompt, so it is already zero if the user stays on
        ' the form.
        giPieceCounter = 0

        ' Added rules not yet written by btnUpdate are offered for the table update before
        ' leaving.
        If bGradeRuleAdded = True Then

            'A grade rule has been added to the rule table but has not yet been updated.  Choose YES to update the rule table prior to exiting Point Grade.  Choose
            'NO to exit Point Grade without updating the rule table.
            sMsg = "Grade rules were added to the grade rule table?  " & _
            "Update grade rule table prior to exiting Point Grade?"
            iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

            'Update the grade rule table if the user chooses Yes
            If iResponse = gCustomBoxYes Then
                UpdateGradeRuleTable()
            End If

        End If

        'Update flags to begin new form; reset boolean flags
        If bSavedFlag = False Then

            'Exit without saving?
            sMsg = "Exit without saving?"
            iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)
        Else
            gbAttach = False
            gbChange = False
            gbNext = False
            gbSave = False
            gbGrade = False
            gbLabels = False
            gbSkip = False

            Me.Dispose()

            gsFormFlag = "frmWelcome"
            ShowForm()

            Exit Sub
        End If

        If iResponse = gCustomBoxYes Then

            gbAttach = False
            gbChange = False
            gbNext = False
            gbSave = False
            gbGrade = False
            gbLabels = False
            gbSkip = False

            Me.Dispose()

            gsFormFlag = "frmWelcome"
            ShowForm()
        Else

            Exit Sub

        End If

    End Sub

#End Region

#Region "CAD Routines and Subroutines"

    Private Sub CAD1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        ' Zoom-all is skipped while frmMain is minimized. The resize on restore zooms again.
        If frmMain.WindowState <> FormWindowState.Minimized Then
            'Zoom to all of the pattern
            CAD1.ZoomAllTool()
        End If
    End Sub

    Private Sub CAD1_OnDeleteKey() Handles CAD1.DeleteKey

        Dim bNoAnns As Boolean = False

        sMsg = "Erase selected objects?  This command CANNOT be undone."

        iResponse = CustomBox(sMsg, CustomBoxStyle.YesNoStyle)

        If iResponse = gCustomBoxYes Then

            'Erase the selected objects
            bNoAnns = CAD1.EraseSelected()
            CAD1.PurgeErased()

            'Redraw the screen after the objects have been erased
            CAD1.RedrawTool()

        End If

    End Sub

    ''' <summary>
    ''' The pending command is cleared before the tool is aborted, and the command line label is
    ''' emptied last.
    ''' </summary>
    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey

        'Clear any previous command on the command line
        CAD1.ClearCommand()

        'Abort the current command
        CAD1.AbortTool()

        'Redraw the screen
        CAD1.RedrawTool()

        'Clear the Info in the command line
        lblCmdLine.Text = ""

    End Sub

    'PIECE SELECTION MOUSE DOWN ROUTINE
    Private Sub CAD1_OnUserToolLButtonDown(ByVal X As Double, ByVal Y As Double) Handles CAD1.UserToolLButtonDown

        'Call the Point Grade from the CAD Point Grade form
        CADMouseDownFindPoint(X, Y)

    End Sub

    Private Sub cboSizes_Click() Handles cboSizes.SelectedIndexChanged
        gsFindSize = cboSizes.Text

    End Sub

    Private Function CheckGradeRefLine() As Boolean

        Dim bNoAnns As Boolean = False
        Dim lXDataType As Long = -1
        Dim lCurrentHandle As Long = -1

        ' This walks every entity, not just the selection. It stops at the first one whose grading
        ' info XData marks a grading line. If none is found, the function returns the default
        ' False.
        bNoAnns = CAD1.First(lCurrentHandle)
        While bNoAnns
            lXDataType = CAD1.GetXData(lCurrentHandle, gXDATAGradingInfoType)
            If lXDataType = gXDATAGradingLine Then
                CheckGradeRefLine = True
                Exit While
            End If
            bNoAnns = CAD1.Next(lCurrentHandle)
        End While

    End Function

    Private Sub FillSizeCombo()

        Dim iCounter As Integer = 0

        ' The base size is left out because it cannot be a Find target. Its offset is always zero.
        For iCounter = 0 To udtRuleTable.SizeCount - 1

            'Fill the size combo with the sizes in the table, excluding the base
            If udtRuleTable.Sizes(iCounter) <> udtRuleTable.BaseSizeName Then

                cboSizes.Properties.Items.Add(udtRuleTable.Sizes(iCounter))

            End If
        Next

    End Sub
#End Region

#Region "Find Point Routine"


    Private Sub CADMouseDownFindPoint(ByVal X As Double, ByVal Y As Double)

        ' This is a two-click state machine driven by iClickCount. btnFind_Click resets it to 0,
        ' so a pick left half-finished starts over at the base point.
        If iClickCount = 0 Then
            'Get the coordinates of the first point
            gdpP0.X = X
            gdpP0.Y = Y
            iClickCount = 1
            lblCmdLine.Text = "Snap to point on target size."

        ElseIf iClickCount = 1 Then
            'Get the coordinates of the second point
            gdpP1.X = X
            gdpP1.Y = Y
            FindPoint()
            iClickCount = 0

        End If

    End Sub

    Private Sub FindPoint()

        Dim dXCoor As Double = 0
        Dim dYCoor As Double = 0
        Dim iCounter As Integer = 0

        Try

            ' The offset is target point minus base point, in drawing units. The first click is on
            ' the base size and the second on the target size.
            dXCoor = gdpP1.X - gdpP0.X
            dYCoor = gdpP1.Y - gdpP0.Y

            'Set the grade units for the grading units type
            If udtGlobal.iUnits = 1 Then
                udtRuleTable.GradeUnits = 3
            End If

            'Set the delta units based on the grading units
            If udtGlobal.iUnits = 1 Then
                ' With iUnits = 1 the delta is scaled by 3 and keeps its fraction. For example,
                ' 0.25 becomes 0.75.
                dXCoor = dXCoor * udtRuleTable.GradeUnits
                dYCoor = dYCoor * udtRuleTable.GradeUnits
            Else
                ' In any other unit mode the scaled delta is rounded by CInt, which rounds halves
                ' to even. If GradeUnits were 8, a delta of 0.3 gives 2.4 and is stored as 2. A
                ' delta of 0.3125 gives 2.5, which rounds to 2, not 3.
                dXCoor = CInt(dXCoor * udtRuleTable.GradeUnits)
                dYCoor = CInt(dYCoor * udtRuleTable.GradeUnits)
            End If

            ' The size is matched by name, not index. cboSizes leaves out the base size, so its
            ' indices do not line up with txtXCoor. If no size has been picked, or the name
            ' matches none, the grid is left unchanged.
            For iCounter = 0 To udtRuleTable.SizeCount - 1
                If gsFindSize = udtRuleTable.Sizes(iCounter).ToString Then
                    txtXCoor(iCounter).Text = ""
                    txtYCoor(iCounter).Text = ""
                    txtXCoor(iCounter).Text = dXCoor.ToString
                    txtYCoor(iCounter).Text = dYCoor.ToString
                    CAD1.RedrawTool()
                    Exit For
                End If
            Next

            lblCmdLine.Text = ""

        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The counter is reset so the next click is always taken as the base-size point.
        iClickCount = 0
        glEHandle0 = 0
        CAD1.UserTool(2)
        lblCmdLine.Text = "Snap to point on base size."
        ' Setting the index to -1 raises cboRules_SelectedIndexChanged, which blanks every size
        ' row. The measured offset then goes into an otherwise empty grid.
        cboRules.SelectedIndex = -1
    End Sub

#End Region

#Region "Rotate Pattern"

    Private Sub btnRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate.Click
        Try

            If Not CAD1.IsAnythingSelected Then
                sMsg = "Please select the pattern to rotate."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)
                Exit Sub
            End If

            ' CheckForGrainLine fills GrainP0 and GrainP1. The rotation also uses GradeP0 and
            ' GradeP1, which btnSet_Click stored.
            If Not CheckForGrainLine(GrainP0, GrainP1) Then

                'Grainline is not present on this pattern.  The pattern cannot be rotated.
                sMsg = "Grainline is not present on this pattern.  The pattern cannot be rotated."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)
                Exit Sub

            End If

            RotatePatternPointGrade(iRotateDirection, GradeP0, GradeP1, GrainP0, GrainP1)

            optDirection0.Enabled = False
            optDirection1.Enabled = False
            btnRotate.Enabled = False
            ' The reference line is used up by one rotation. btnSet must be pressed again to
            ' rotate another piece.
            bGradeRefLineSet = False

        Catch ex As Exception
            Dim sProcName As String = CStr(GetCurrentMethod().Name)
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Dim bNoAnns As Boolean = False
        Dim lCurrentHandle As Long = -1

        Try

            If CAD1.IsAnythingSelected Then
                bNoAnns = CAD1.FirstSelected(lCurrentHandle)
                ' Both ends of the reference line come from the first selected entity only. Any
                ' other selected entities are ignored.
                GetPointBP(lCurrentHandle, ipP0, GradeP0)
                GetPointBP(lCurrentHandle, ipP1, GradeP1)
                optDirection0.Enabled = True
                optDirection1.Enabled = True
                btnRotate.Enabled = True
                bGradeRefLineSet = True
                ' The reference line is deselected so that a selection made next for btnRotate is
                ' not mixed with it.
                bNoAnns = CAD1.DeSelectAll()
                CAD1.RedrawTool()
            Else
                sMsg = "Please select the grade reference line for rotation."
                iResponse = CustomBox(sMsg, CustomBoxStyle.OKOnlyStyle)
            End If

        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub optDirection(ByVal sender As Object, ByVal e As EventArgs) _
    Handles optDirection1.Click, optDirection0.Click

        'Set control variable
        srcChkEdit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit)

        If Not srcChkEdit Is Nothing Then
            ' The option's Tag holds the direction value. With Option Strict Off it is converted
            ' implicitly, so a non-numeric Tag fails here at run time.
            iRotateDirection = srcChkEdit.Tag
        End If

    End Sub

#End Region

#Region "Combo Box Selection"

    Private Sub cboRules_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRules.SelectedIndexChanged
        ' ************************************************************************************************************************************ '
        ' NAME: frmPointGrade.cboRules_SelectedIndexChanged()                                                                                  '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' DESCRIPTION:  Selects the grade rule from the grade rule combo box and loads the associated rule into the grade rule table          '
        '               in CAD Point Grade.                                                                                                    '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' PARAMETERS:   sender  source object                                                                                                  '
        '               e       event arguments                                                                                                '
        ' RETURNS:      none                                                                                                                   '
        ' ************************************************************************************************************************************ '

        Dim iCounter As Integer = 0
        Dim iSelectedRuleID As Integer = 0
        Dim sSelectedRuleName As String = ""

        Try

            'Clear the cells in the grid
            For iCounter = 0 To udtRuleTable.SizeCount - 1
                txtXCoor(iCounter).Text = ""
                txtYCoor(iCounter).Text = ""
            Next

            'Get the selected rule name
            sSelectedRuleName = cboRules.Text

            'Get the rule ID based on the selected rule name
            iSelectedRuleID = GetPointGradeRule(sSelectedRuleName)

            'Load selected grade rule into the grid
            LoadPointGradeGrid(iSelectedRuleID)

        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

#End Region

#Region "Pattern Tree Routines"

    Private Sub SetPatternTree(ByVal i As Integer)

        '----------------------------------------------------------------------------
        ' ADD NODES TO THE TREE
        '----------------------------------------------------------------------------

        ' ADD ROOT NODE
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        ' Every node of a piece carries the piece index in Tag, so clicking a child node selects
        ' the same piece as its root.
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        '----------------------------------------------------------------------------
        ' ADD CHILD NODES
        '----------------------------------------------------------------------------

        ' ADD CHILD NODES: Piece Type Number 
        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i
        ' ADD CHILD NODES: Body Side
        Select Case udtPatterns.BodySide(i)

            Case 0
                sBodySide = "Right"

            Case 1
                sBodySide = "Left"

            Case 2
                sBodySide = "Both"

        End Select

        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = i

        ' ADD CHILD NODES: Center Darts
        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Neck Darts
        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Shoulder Darts
        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Armscye Darts
        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Side Darts
        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Above Waist Darts
        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = i
        End If
        ' ADD CHILD NODES: Below Waist Darts
        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = i
        End If

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

    End Sub

    Private Sub chkShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged

        Select Case True

            ' Clicks are ignored during load. Otherwise the tree's initial expand state would be
            ' overridden while it is being filled.
            Case chkShowDetails.Checked = False And bIsLoading = False
                tvPatterns.CollapseAll()

            Case chkShowDetails.Checked = True And bIsLoading = False
                tvPatterns.ExpandAll()

        End Select
    End Sub

    'Select the pattern(s) based on the selected node.
    'Setting the nodeTag to selectedPieceNumber
    Private Sub tvPatterns_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick
        ' NAME: frmPointGrade.tvPatterns_NodeMouseClick()                                                                                      '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' DESCRIPTION:  Mouse click event for tvPatterns tree. Gets selected node associated piece number and selects the pattern(s),         '
        '               associated with the piece number.                                                                                      '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' PARAMETERS:     sender          source object                                                                                        '
        '                 e               event arguments                                                                                      '
        ' RETURNS:      none                                                                                                                   '
        ' ************************************************************************************************************************************ '

        'DECLARE VARIABLES
        Dim iSelectedPieceNum As Integer = 0

        If bIsLoading = False Then

            ' Tag is the piece index given by SetPatternTree, the same for the root and all of its
            ' child nodes.
            iSelectedPieceNum = CInt(e.Node.Tag)

            SelectPattern(iSelectedPieceNum)

        End If

    End Sub

    'Based on the iSelectedPieceNum value, this sub selects the pattern or patterns associated with its Piece Number, from the
    'CAD control.
    Private Sub SelectPattern(ByVal iSelectedPieceNum As Integer)
        ' ************************************************************************************************************************************ '
        ' NAME: frmPointGrade.SelectPattern()                                                                                                  '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' DESCRIPTION:  Parses ActiveCAD1 for a piece with the same piece number as iSelectedPieceNum.  If entity has the same piece number   '
        '               iSelectedPieceNum, the entity is selected in the ActiveCAD1 control.                                                   '
        '                                                                                                                                      '
        ' ------------------------------------------------------------------------------------------------------------------------------------ '
        ' PARAMETERS:   iSelectedPieceNum   integer      tree view node tag; a pattern's piece number                                          '
        ' RETURNS:      none                                                                                                                   '
        ' ************************************************************************************************************************************ '

        Dim bNoAnns As Boolean = False
        Dim lCurrentHandle As Long = -1
        Dim lXdataInfoType As Long = -1
        Dim lPieceNum As Integer = 0

        Try

            'Deselect all pieces in CAD control; this keeps the pattern selections from building up.
            gActiveCAD.DeSelectAll()

            bNoAnns = gActiveCAD.First(lCurrentHandle)

            While bNoAnns

                'The first two digits of the info XData hold the piece number plus 10.
                lXdataInfoType = gActiveCAD.GetXData(lCurrentHandle, gXDATAInfoType)
                ' Mid reads the Long as text and keeps its first two characters. An XData value of
                ' 1503 gives "15", which matches tree piece 5. Only pieces 0 to 89 can match,
                ' because a piece number of 90 or more needs three digits. A one-digit or negative
                ' value yields a number below 10 and never matches.
                lPieceNum = CInt(Mid(lXdataInfoType, 1, 2))

                ' The +10 matches the offset stored in the XData value, so tree index 0 compares
                ' against 10.
                If lPieceNum = iSelectedPieceNum + 10 Then

                    'Select pattern piece.
                    gActiveCAD.SetSelected(lCurrentHandle, True)

                End If

                bNoAnns = gActiveCAD.Next(lCurrentHandle)

            End While

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
#End Region

End Class
