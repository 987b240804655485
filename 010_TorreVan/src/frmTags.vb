' Runs the screen where tags are attached to the points of each pattern piece in a style's
' drawing, one piece at a time. On load it reads the style's drawing into the CAD control,
' explodes and cleans it, and turns the file away if CheckForInvalidObjects reports objects.
' Otherwise it picks the piece to resume from udtPatterns.TagsDone, selects that piece's entities,
' and fills the side buttons, the text-height combos and the pattern tree. Attach, double-click,
' Enter and Skip set the shared globals giRuleNum and giSideFlag and then call AddNewTag. Saving
' writes the drawing back and records TagsDone, and Done and Cancel clear the global button flags
' and return to the welcome form through ShowForm.
Option Explicit On
Imports Plus
Imports CADEngine
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Container
Imports System.Math
Imports System
Imports System.Object
Imports System.String
Imports Microsoft.VisualBasic

Public Class frmTags
    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds the last CustomBox answer; Skip and Done both treat 2 as the yes answer.
    ''' </summary>
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Stays True until Load's Finally block, so the tvTags click handlers ignore clicks raised
    ''' while the form is being built.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim dTextHeight As Double = 0
    Dim sTextFontName As String = ""
    Dim bReturnVal As Boolean = False
    Dim bConstPoints As Boolean = False
    ''' <summary>
    ''' Becomes True once a side is known, whether from the piece data, a side button or a WAISTBAND
    ''' piece. Attach and Enter add a tag only when it is True, and it is passed ByRef so AddNewTag
    ''' can change it.
    ''' </summary>
    Dim bSideClickedFlag As Boolean = False
    Dim sFileName As String = ""
    ''' <summary>
    ''' Number of entities StartFirstPiece selected for the current piece; Skip uses it to size its
    ''' loop.
    ''' </summary>
    Dim iPieceEntityCount As Integer = 0
    ''' <summary>
    ''' Set True after a save and back to False whenever a tag is added, which lets Save and Done
    ''' tell whether unsaved work exists.
    ''' </summary>
    Dim bSavedFlag As Boolean = False
    Dim bInvalidObjects As Boolean = False
    ''' <summary>
    ''' Reused by SetPatternTree for each piece, so the fields hold only the last nodes added.
    ''' </summary>
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmTags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            bIsLoading = True
            'set up forms
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gActiveCAD = Me.CAD1
            LoadTagsControlArrays()

            ' ModuleType is assigned before GetPatternFilePath runs. btnSave_ItemClick keeps the
            ' same order when it sets 2.
            If udtPatterns.TagsDone > 0 Then
                udtGlobal.ModuleType = 2
            Else
                udtGlobal.ModuleType = 1
            End If

            GetPatternFilePath()
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.InterceptCommand(True)

            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()

            ' With no file on disk the drawing stays empty after ClearDrawing and the later steps
            ' run on nothing.
            If System.IO.File.Exists(sFileName) Then
                bReturnVal = gActiveCAD.LoadLAS(sFileName)
            End If

            gActiveCAD.ZoomAllTool()
            ' Everything is selected only for ExplodeTool and deselected right after, so the
            ' cleanup and StartFirstPiece begin with an empty selection.
            bReturnVal = gActiveCAD.SelectAll
            gActiveCAD.ExplodeTool()

            bReturnVal = gActiveCAD.DeSelectAll
            DeleteInvalidObjects()
            DeleteEmptySymbolDefinitions()

            bInvalidObjects = CheckForInvalidObjects()

            ' The form disposes itself and opens the setup form; Finally still runs and clears
            ' bIsLoading.
            If bInvalidObjects Then
                sMsg = "This file contains objects such as parabola that cannot be graded.  You will not be able to use this file in Cameo Grading."
                iResponse = CustomBox(sMsg, 1)
                Me.Dispose()
                frmTagsSetup.Show()
                Exit Sub
            End If

            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()

            sTextFontName = "Arial"
            gActiveCAD.SetTextFont(-1, sTextFontName)
            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetLayerDisplay(47, True)        'turn on the Point ID layer
            gActiveCAD.SetColor(-1, System.Drawing.Color.Black)

            gActiveCAD.RedrawTool()

            gActiveCAD.SetPreviewMode(False)

            ' TagsDone of -1 and of 0 both start at piece index 0. Otherwise it is used directly,
            ' so a TagsDone of 3, written by a save of index 2, resumes at index 3, the fourth
            ' piece.
            If udtPatterns.TagsDone = -1 Then
                giPieceCounter = 0
            Else
                giPieceCounter = udtPatterns.TagsDone
            End If

            If udtPatterns.NumPieces = 1 Then gbNext = False
            ' BodySide 2 means both sides and needs the user to pick one. For 0 or 1 the matching
            ' button is checked and the flag set, so attaching does not prompt.
            If udtPatterns.BodySide(giPieceCounter) <> 2 Then
                BodySideBtns(udtPatterns.BodySide(giPieceCounter)).Checked = True
                bSideClickedFlag = True
            End If
            ' Copied even when it is 2, so giSideFlag may hold 2 until a side button is clicked.
            giSideFlag = udtPatterns.BodySide(giPieceCounter)

            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbPatternName.Caption = "Pattern Name: " & udtPatterns.PieceNames(giPieceCounter)
            sbPatternType.Caption = "Pattern Type: " & udtPatterns.PieceTypes(giPieceCounter)

            ' FillHeightCombo runs before FillToolsHeightCombo gives a zero TextHeight its 0.5
            ' default, so it can see 0.
            FillHeightCombo()
            FillToolsHeightCombo()

            LoadTags()             ' put tag data into rule arrays

            StartFirstPiece()

            StartTags()

            tvPatterns.Nodes.Clear()
            'populate the pattern tree
            For k As Integer = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(k)
            Next
            ' With NumPieces at 0 the tree is empty, Item(0) throws, and the exception goes to
            ' GeneralError.
            tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)      'select the first node in the tree

            'show the number of darts on each piece
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case True
                    tvPatterns.ExpandAll()
                Case False
                    tvPatterns.CollapseAll()
            End Select

            gbAttach = True     'enable attach button
            gbSkip = True       'enable the skip tag
            gbNext = False      'disable next tag
            gbChange = False    'disable change the data (if true, searches for objects with xdata for selected piece and outputs data
            gbSave = True

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub
    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so only a user click updates giSideFlag and
    ''' reloads rules. The side value comes from each button's Tag.
    ''' </summary>
    Private Sub BodySideBtns_CheckedChanged(sender As Object, e As EventArgs) Handles optBodySide0.Click, optBodySide1.Click
        bSideClickedFlag = True
        giSideFlag = CType(sender, CheckEdit).Tag
        LoadTags()      'load rules based on the side of the bod
    End Sub
    ''' <summary>
    ''' The node's Tag holds the rule index; a single click only chooses the rule.
    ''' </summary>
    Private Sub tvTags_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvTags.NodeMouseClick
        If Not bIsLoading Then
            giRuleNum = -1
            giRuleNum = e.Node.Tag      'store the index of the rule
        End If
    End Sub
    ''' <summary>
    ''' A double click chooses the rule and attaches it at once when attaching is enabled.
    ''' </summary>
    Private Sub tvTags_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvTags.NodeMouseDoubleClick
        If Not bIsLoading Then
            giRuleNum = -1
            giRuleNum = e.Node.Tag      'store the index of the rule
            If gbAttach Then AttachTag()
        End If
    End Sub
    Private Sub AttachTag()
        Try
            ' A giSideFlag of -1 means no side has been chosen, so nothing is added.
            If giSideFlag = -1 Then
                sMsg = "Please choose right or left side."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' A WAISTBAND piece is tagged without a side choice by forcing the flag on.
            If udtPatterns.PieceNames(giPieceCounter) = "WAISTBAND" Then
                bSideClickedFlag = True
            End If

            If bSideClickedFlag Then
                AddNewTag(bSideClickedFlag)       'add the new tag, passing the flag as ByRef because the value is changed in the tags form.
                bSavedFlag = False
            End If
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Selects every entity whose index-0 XData starts with the two-digit number giPieceCounter +
    ''' 10 and zooms to them. The selection count becomes iPieceEntityCount.
    ''' </summary>
    Private Sub StartFirstPiece()
        ' selects the first piece, which, in the case of a Body, is the Center Front.

        Dim bSuccess As Boolean = False
        Dim lgID As Long = 0
        Dim lgXData As Long = 0
        Dim iPieceNum As Integer = 0
        Dim lgKind As Long = 0
        Dim sSymbolName As String = ""

        Try

            gActiveCAD.DeSelectAll()
            bSuccess = gActiveCAD.First(lgID)
            While bSuccess
                lgXData = gActiveCAD.GetXData(lgID, XIndex0)
                ' Entities with XData of zero or less carry no piece number and are never
                ' selected.
                If lgXData > 0 Then
                    ' Mid converts the Long to text and takes its first two digits. XData 10345
                    ' gives 10, which matches piece index 0; 12001 gives 12, which matches index
                    ' 2.
                    iPieceNum = Mid(lgXData, 1, 2)
                    If iPieceNum = giPieceCounter + 10 Then            'check for first n-1 point of piece
                        gActiveCAD.SetSelected(lgID, True)
                    End If
                End If
                lgKind = gActiveCAD.GetKind(lgID)
                If lgKind = objSymbols Then
                    sSymbolName = gActiveCAD.GetSymbolName(lgID)
                End If
                bSuccess = gActiveCAD.Next(lgID)
            End While

            iPieceEntityCount = gActiveCAD.GetSelectionCount()

            gActiveCAD.ZoomSelectedTool()
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter adds a tag whenever a side is flagged. Unlike AttachTag, it does not check giSideFlag
    ''' for -1 or the gbAttach flag.
    ''' </summary>
    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey
        If bSideClickedFlag Then
            AddNewTag(bSideClickedFlag)
            bSavedFlag = False
        Else
            sMsg = "Please select left side or right side."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub btnAttach_ItemClick(sender As Object, e As EventArgs) Handles btnAttach.ItemClick
        If gbAttach Then AttachTag()
    End Sub
    Private Sub btnNext_ItemClick(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        If gbNext Then NextTagsPattern(bSideClickedFlag)
    End Sub

    Private Sub btnSkip_ItemClick(sender As Object, e As EventArgs) Handles btnSkip.ItemClick
        If gbSkip Then
            ' Checking the button from code does not raise its Click handler, so giSideFlag and
            ' bSideClickedFlag keep their current values here.
            BodySideBtns(1).Checked = True
            sMsg = "Attach a zero tag to each point on this pattern?"
            iResponse = CustomBox(sMsg, 2)
            Select Case iResponse
                Case 2
                    ' Rule index 0 is the zero tag the prompt offers.
                    giRuleNum = 0
                    ' The loop runs iPieceEntityCount + 4 times; a piece with 20 selected entities
                    ' gets 24 AddNewTag calls.
                    For j As Integer = 0 To iPieceEntityCount + 3
                        AddNewTag(bSideClickedFlag)
                    Next
                    bSavedFlag = False
            End Select
        End If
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
        ' Construction points and handle points are switched together to the same new state.
        bConstPoints = gActiveCAD.GetConstructionPoint()
        bConstPoints = Not bConstPoints
        gActiveCAD.SetConstructionPoint(bConstPoints)
        gActiveCAD.SetHandlePoint(bConstPoints)
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub btnMovePt_ItemClick(sender As Object, e As EventArgs) Handles btnMovePt.ItemClick
        gActiveCAD.MovePointTool()
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        ' Only the first click saves; attaching tags resets bSavedFlag so a later save runs.
        If Not bSavedFlag Then
            ' Records the next piece index as done, so reloading the style resumes after the
            ' current piece.
            udtPatterns.TagsDone = giPieceCounter + 1
            UpdateTagsDone()

            udtGlobal.ModuleType = 2
            GetPatternFilePath()
            gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' Written to the path rebuilt with ModuleType 2, the module type Load picks once
            ' TagsDone is above 0.
            gActiveCAD.SaveLAS(gsSaveFile)

            sMsg = "Style " & udtStyle.StyleNum & " has been saved."
            iResponse = CustomBox(sMsg, 1)
            bSavedFlag = True
        End If
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()

    End Sub
    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' The piece counter is reset only when the form is left, so it is kept when the user
        ' chooses to stay.
        Try
            ' With unsaved work the user is asked, and only an answer of 2 leaves; any other
            ' answer keeps the form open.
            If Not bSavedFlag Then
                sMsg = "Exit without saving?"
                iResponse = CustomBox(sMsg, 2)
            Else
                gbAttach = False
                gbChange = False
                gbNext = False
                gbSave = False
                gbGrade = False
                gbLabels = False
                gbSkip = False
                giPieceCounter = 0
                Me.Dispose()
                gsFormFlag = "frmWelcome"
                ShowForm()
            End If

            If iResponse = 2 Then
                gbAttach = False
                gbChange = False
                gbNext = False
                gbSave = False
                gbGrade = False
                gbLabels = False
                gbSkip = False
                giPieceCounter = 0
                Me.Dispose()
                gsFormFlag = "frmWelcome"
                ShowForm()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Leaves without asking about unsaved work and, unlike Done, leaves giPieceCounter as it is.
    ''' </summary>
    Private Sub btnCancel_ItemClick(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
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
    End Sub
    ''' <summary>
    ''' Adds one root node for piece i, with child rows for its type, side and each dart kind that
    ''' has a count above 0. Each kind of row has its own fixed image index from 0 to 9.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        ' Root, type and side nodes carry the piece index in Tag, while dart nodes carry the
        ' upper-cased piece name.
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' BodySide 0 is Right, 1 is Left and 2 is Both; sBodySide is a form field, so any other
        ' value keeps the text from the previous piece.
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

        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Despite its name it handles CheckedChanged, so it runs both when the check box is clicked
    ''' and when Load sets Checked.
    ''' </summary>
    Private Sub chkShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        'changes value of show details
        Select Case chkShowDetails.Checked
            Case False
                tvPatterns.CollapseAll()
            Case True
                tvPatterns.ExpandAll()
        End Select
    End Sub
    ''' <summary>
    ''' Lists four text sizes in the current unit, where the centimetre entries stand for the inch
    ''' sizes in their trailing comments. The edit value shows the stored height converted by dUnits
    ''' and rounded to RoundUnits.
    ''' </summary>
    Private Sub FillHeightCombo()
        Dim dHeight As Double = 0
        riTextHeight.Items.Clear()
        Select Case udtGlobal.iUnits
            Case 0       'inches
                riTextHeight.Items.Add(0.25)
                riTextHeight.Items.Add(0.5)
                riTextHeight.Items.Add(0.75)
                riTextHeight.Items.Add(1)

                ' Setting EditValue raises sbTextHeight_EditValueChanged when the value changes,
                ' and that handler fills the field dTextHeight used by SetTextHeight below.
                sbTextHeight.EditValue = udtText.TextHeight.ToString
            Case 1       'centimeters
                riTextHeight.Items.Add(0.6) '.25
                riTextHeight.Items.Add(1.25)  '.5
                riTextHeight.Items.Add(2)   '.75
                riTextHeight.Items.Add(2.5)      '1
                sbTextHeight.EditValue = Math.Round((udtText.TextHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        End Select
        gActiveCAD.SetTextHeight(-1, dTextHeight)
    End Sub

    Private Sub sbTextHeight_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbTextHeight.EditValueChanged

        ' Text that is not numeric is ignored, leaving the stored height unchanged.
        If Not IsNumeric(sbTextHeight.EditValue) Then Exit Sub
        ' The combo shows TextHeight multiplied by dUnits, so dividing by dUnits turns the entry
        ' back into the stored unit before it is saved and applied.
        dTextHeight = CDbl(sbTextHeight.EditValue) / udtGlobal.dUnits
        udtText.TextHeight = dTextHeight

        gActiveCAD.SetTextHeight(-1, dTextHeight)
        ChangeRuleTextHeight(dTextHeight)   'set the text height of all the tags on this pattern
    End Sub
    Private Sub CAD1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        ' The control is not zoomed while the main window is minimized.
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub
    Private Sub btnOI_ItemClick(sender As Object, e As EventArgs)
        Dim bReturnVal As Boolean = False
        ' Everything is selected before the object info dialog opens modally.
        bReturnVal = CAD1.SelectAll()
        frmObjectInfo.ShowDialog()
    End Sub
    ''' <summary>
    ''' Fills the tool-bar height combo with the same four sizes as FillHeightCombo and applies the
    ''' stored height to the CAD control.
    ''' </summary>
    Private Sub FillToolsHeightCombo()
        Dim dTextHeight As Double = 0
        Dim dCurrentHeight As Double = 0
        ' A zero height defaults to 0.5, in inches, before the value is displayed or applied.
        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.5  'in inches
        ricboTextHeight.Items.Clear()
        Select Case udtGlobal.iUnits
            Case 0       'inches
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)

                cboTextHeight.EditValue = udtText.TextHeight.ToString
            Case 1       'centimeters
                ricboTextHeight.Items.Add(0.6) '.25
                ricboTextHeight.Items.Add(1.25)  '.5
                ricboTextHeight.Items.Add(2)   '.75
                ricboTextHeight.Items.Add(2.5)      '1
                cboTextHeight.EditValue = Math.Round((udtText.TextHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        End Select
        dCurrentHeight = udtText.TextHeight  'this stores the current text height in the arrays.  The changes in errors, steps, points and subpoints can be in a different text height than the rest of the text on the grading screen
        ' Applied directly because TextHeight is kept in inches whatever unit the combo shows.
        gActiveCAD.SetTextHeight(-1, dCurrentHeight)
    End Sub
    ''' <summary>
    ''' Handles EditValueChanged, so setting EditValue in FillToolsHeightCombo also runs it during
    ''' load.
    ''' </summary>
    Private Sub cboTextHeight_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTextHeight.EditValueChanged
        Dim dHeight As Double
        ' Values that do not parse as a Double are ignored.
        If Not Double.TryParse(Convert.ToString(Me.cboTextHeight.EditValue), dHeight) Then Exit Sub
        ' In centimetres the chosen item maps back to its inch size by the same table, so 1.25
        ' becomes 0.5. A typed value that is not one of the four items is divided by dUnits. In
        ' inches the value is used as it is.
        Select Case udtGlobal.iUnits
            Case 1       'centimeters
                Select Case dHeight
                    Case 0.6
                        dHeight = 0.25
                    Case 1.25
                        dHeight = 0.5
                    Case 2
                        dHeight = 0.75
                    Case 2.5
                        dHeight = 1
                    Case Else
                        dHeight = dHeight / udtGlobal.dUnits
                End Select
        End Select

        ' Unlike sbTextHeight_EditValueChanged, this path changes only the rule text height and
        ' leaves udtText.TextHeight and the CAD default height as they were.
        ChangeRuleTextHeight(dHeight)
    End Sub
End Class
