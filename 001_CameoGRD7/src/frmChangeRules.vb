' Lets the user reassign grading rules on a style's pattern, drawn in the CAD1 view. Load points
' the shared gActiveCAD at CAD1, fills the rule list and text-height combo, loads the pattern file
' chosen with GradingType 3, locks every layer but 47 and builds one tree entry per pattern piece.
' A rule change needs two choices: an entity picked in CAD1 and a rule picked in lstRules, whose
' index lands in the shared giRuleNum. ChangeCurrRule then calls ChangeRule and clears both
' choices. Save writes the pattern back to the same path. Done and Cancel reset the shared gb
' flags and hand control to the welcome form.
Imports DevExpress.XtraBars

Public Class frmChangeRules
    'Private Variables=========================================
    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the last CustomBox answer; btnDone reads it afterwards, and only a value of 2 leads to
    ''' the exit.
    ''' </summary>
    Private iResponse As Integer = 0
    ''' <summary>
    ''' True from construction until Load's Finally block, so lstRules_DoubleClick cannot start a
    ''' rule change while Load is still filling the controls.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private bBodyTypeClickedFlag As Boolean = False
    ''' <summary>
    ''' Filled by RuleTextHeight in Load; a result of 0 is replaced by 0.5 before it reaches the
    ''' engine.
    ''' </summary>
    Private dTextHeight As Double = 0
    Private sTextFontName As String = ""
    Private bReturnVal As Boolean = False
    Private bConstPoints As Boolean = False
    Private bSideClickedFlag As Boolean = False
    Private sFileName As String = ""
    Private iPieceEntityCount As Integer = 0
    ''' <summary>
    ''' Set by btnSave and cleared after each rule change; while it is False, btnDone asks before
    ''' leaving.
    ''' </summary>
    Private bSavedFlag As Boolean = False
    Private Nodx As TreeNode
    Private RootNode As TreeNode

    ''' <summary>
    ''' Kept between SetPatternTree calls, so a BodySide value other than 0, 1 or 2 shows the text
    ''' left by the previous piece.
    ''' </summary>
    Private sBodySide As String = ""
    Private sNodeText As String = ""
    'Events====================================================
    Private Sub frmChangeRules_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim bAboveWaist As Boolean = False
        Dim sFontName As String = ""
        Dim iPieceCounter As Integer = 0

        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Set before FillHeightCombo, which sends its text height through gActiveCAD.
            gActiveCAD = CAD1
            ' The rule list of the table (index = rule number) and the command line are this
            ' form's controls.
            LoadChangeRulesControlArrays()
            LoadRuleListBox()
            FillHeightCombo()
            'Get the style pattern file path for the reading of the pattern file: the pattern with
            'its rules attached (GradingType 3), which Save writes back.
            udtGlobal.GradingType = 3
            GetPatternFilePath()
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt
            'Load the CAD environment.
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetPreviewMode(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            bAboveWaist = gActiveCAD.LoadLAS(sFileName)
            gActiveCAD.ZoomAllTool()
            ' The count and handles of the pattern's entities, which ChangeExistingTag looks the
            ' picked ones up in, as StartRules loads them.
            gActiveCAD.SelectAll()
            giEntityCount = GetCALRAFENCounter()
            ' Nothing is left picked after the count, so ChangeCurrRule's selection check passes
            ' only once the user picks an entity.
            gActiveCAD.DeSelectAll()
            sFontName = "Arial"
            gActiveCAD.SetTextFont(-1, sFontName)
            gActiveCAD.SetTextAngle(-1, 0)
            ' Layer 47 is shown here, and it is the only layer the loop below leaves unlocked.
            gActiveCAD.SetLayerDisplay(47, True)
            RuleTextHeight(dTextHeight)
            ' This height is applied after FillHeightCombo has already sent udtText.TextHeight to
            ' the engine, so it is the height in force when Load ends.
            If (dTextHeight = 0) Then
                dTextHeight = 0.5
            End If
            gActiveCAD.SetTextHeight(-1, dTextHeight)
            gActiveCAD.SetColor(-1, Color.Black)
            ' Locks layers 0 to 49 except 47, so only layer 47 stays open to change.
            For i As Integer = 0 To 49
                If i <> 47 Then
                    gActiveCAD.SetLayerLock(i, True)
                End If
            Next
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbRuleTableName.Caption = "Rule Table: " & udtRuleTable.TableName

            If udtGlobal.iUnits = 0 Then  'Remeasure in Inches
                sbGradeUnits.Caption = "Grade Units: " & udtRuleTable.GradeUnits
            Else
                sbGradeUnits.Visibility = BarItemVisibility.Never
            End If

            tvPatterns.Nodes.Clear()
            ' One root per piece, from 0 to NumPieces - 1; with no pieces the tree stays empty and
            ' the guard on the next line skips the selection.
            For iPieceCounter = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(iPieceCounter)
            Next
            If tvPatterns.Nodes.Count > 0 Then tvPatterns.SelectedNode = tvPatterns.Nodes(0)

            ' Each root was expanded by SetPatternTree, so this Select is what applies the saved
            ' StylesExpand choice.
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvPatterns.CollapseAll()
                Case True
                    tvPatterns.ExpandAll()
            End Select
            ' Set only when Load gets this far without an exception; Done and Cancel set it back
            ' to False.
            gbChange = True

        Catch ex As Exception
            Dim name As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(name, ex)

        Finally
            bIsLoading = False
        End Try
    End Sub
    Private Sub btnChange_ItemClick(sender As Object, e As EventArgs) Handles btnChange.ItemClick
        ' Takes the same path as a double-click on lstRules.
        ChangeCurrRule()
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
        ' Reads the current state from the engine on each click, then sets construction points and
        ' handle points together to its opposite.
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
        'Get the style pattern file path for the saving of the pattern file.
        GetPatternFilePath()
        ' Rebuilds the path the way Load did, so the file written is the one loaded unless
        ' GradingType or the style has changed in between.
        gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt
        gActiveCAD.SaveLAS(gsSaveFile)

        sMsg = "Style " & udtStyle.StyleNum & " has been saved."
        iResponse = CustomBox(sMsg, 1)
        bSavedFlag = True

    End Sub
    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        ' Reset on every Done click, even when the user chooses to stay.
        giPieceCounter = 0
        If Not bSavedFlag Then
            sMsg = "Exit without saving?"
            ' Only an answer of 2 leads to the exit below; any other answer leaves the form open
            ' with its unsaved changes.
            iResponse = CustomBox(sMsg, 2)
        Else
            gbAttach = False
            gbChange = False
            gbNext = False
            gbSave = False
            gbGrade = False
            gbLabels = False
            gbSkip = False
            ' The form is disposed before ShowForm is called with gsFormFlag naming the welcome
            ' form.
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
            Me.Dispose()
            gsFormFlag = "frmWelcome"
            ShowForm()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Leaves at once without the save prompt, with the same reset of the shared flags as Done.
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
    ''' Root nodes carry the upper-case piece name as their Tag. Only the dart-count nodes carry the
    ''' piece index i; the type and side nodes have no Tag.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)
        'Add a root node to the Tree for each pattern piece.
        RootNode = Me.tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add a child node to the Tree for the pattern piece type.
        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' 0 means right, 1 left and 2 both; any other value keeps the text from the previous call.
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
        'Add a child nodes to the Tree for each pattern piece rule.
        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = i
        End If
        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = i
        End If
        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = i
        End If
        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = i
        End If
        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = i
        End If
        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = i
        End If
        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = i
        End If
        ' Each root is expanded as it is built; Load collapses them afterwards when StylesExpand
        ' is False.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Wired to CheckedChanged, so it also runs when Load sets Checked to a value that differs from
    ''' the current one.
    ''' </summary>
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged
        Const bExpand = True
        Select Case chkShowDetails.Checked
            ' Not bExpand is the constant False, so this case collapses the tree.
            Case Not bExpand
                tvPatterns.CollapseAll()
            Case bExpand
                tvPatterns.ExpandAll()
        End Select
    End Sub

    ''' <summary>
    ''' The zoom is skipped while the main window is minimized.
    ''' </summary>
    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub
    Private Sub lstRules_DoubleClick(sender As Object, e As EventArgs) Handles lstRules.DoubleClick
        ' Ignored during Load, so a double-click cannot start a change before the controls are
        ' ready.
        If Not bIsLoading Then
            ChangeCurrRule()
        End If
    End Sub
    Private Sub lstRules_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRules.SelectedIndexChanged
        ' The list index is the rule number; -1, when nothing is selected, is what ChangeCurrRule
        ' treats as no rule chosen.
        giRuleNum = lstRules.SelectedIndex
    End Sub
    'Functions and Subs=====================================
    Private Sub ChangeCurrRule()
        ' Checks in order that an entity is picked and a rule is chosen. Only when both hold does
        ' it call ChangeRule, clear the rule choice and mark the pattern unsaved.
        Try
            If Not CAD1.IsAnythingSelected Then
                sMsg = "Please select a rule to change."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' With no rule chosen it only prompts, but it still falls through to relock the
            ' layers.
            If giRuleNum = -1 Then
                sMsg = "Please select the new rule number from the list box."
                iResponse = CustomBox(sMsg, 1)
            Else
                Call ChangeRule()
                ' Clearing the list selection also raises SelectedIndexChanged, which sets
                ' giRuleNum to -1; the next line sets it either way.
                lstRules.SelectedIndex = -1
                giRuleNum = -1
                bSavedFlag = False
            End If
            ' Relocks every layer but 47 after each attempt, as Load does.
            For i As Integer = 0 To 49
                If i <> 47 Then
                    gActiveCAD.SetLayerLock(i, True)
                End If
            Next
        Catch ex As Exception
            Dim name As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The list holds heights in display units: inch sizes when iUnits is 0, centimetre sizes when
    ''' it is 1, and nothing for any other value. The shown value is a string.
    ''' </summary>
    Private Sub FillHeightCombo()

        Dim dMinHt As Double = 0
        Dim dMaxHt As Double = 0

        ricboTextHeight.Items.Clear()

        'Set min/max text heights based on units used.
        Select Case udtGlobal.iUnits
            'Remeasure in Inches
            Case 0
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                cboTextHeight.EditValue = udtText.TextHeight.ToString
                'Remeasure in Centimeters
            Case 1
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                ' Shown in centimetres as udtText.TextHeight times dUnits, rounded to RoundUnits
                ' places.
                cboTextHeight.EditValue = Math.Round((udtText.TextHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        End Select

        'Set the cadengine to the current text height.
        dMaxHt = udtText.TextHeight
        ' The engine always gets the stored height, whatever unit the combo shows.
        gActiveCAD.SetTextHeight(-1, dMaxHt)

    End Sub
    Private Sub cboTextHeight_ItemClick(sender As Object, e As EventArgs) Handles cboTextHeight.EditValueChanged
        ' This local hides the field of the same name, so the height Load stored in the field is
        ' left unchanged.
        Dim dTextHeight As Double = 0

        ' EditValue may hold a string, as FillHeightCombo sets it, so it is parsed as a Double;
        ' text that is not a number is ignored.
        If Not Double.TryParse(Convert.ToString(cboTextHeight.EditValue), dTextHeight) Then Exit Sub

        'Convert real-world measurement to actual.
        Select Case udtGlobal.iUnits
            'Default is Inches
            Case 1
                ' The four listed centimetre sizes map directly to the four inch sizes, so picking
                ' 1.25 always gives 0.5, whatever dUnits is.
                Select Case dTextHeight
                    Case 0.6
                        dTextHeight = 0.25
                    Case 1.25
                        dTextHeight = 0.5
                    Case 2.0
                        dTextHeight = 0.75
                    Case 2.5
                        dTextHeight = 1.0
                    Case Else
                        ' Any other typed value is divided by dUnits, which reverses the scaling
                        ' FillHeightCombo applied for display.
                        dTextHeight = dTextHeight / udtGlobal.dUnits
                End Select
        End Select
        ' ChangeRuleTextHeight always receives the height in the stored unit.
        ChangeRuleTextHeight(dTextHeight)
    End Sub


End Class
