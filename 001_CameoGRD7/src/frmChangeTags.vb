' Lets the user change or add grading tags on a style's pattern, drawn in CAD1. Load points
' gActiveCAD at CAD1, loads the pattern file chosen with GradingType 2, locks every layer but 47
' and lists the pieces in tvPatterns. The user then chooses a piece, which sets giPieceCounter,
' and a body side, which sets giSideFlag; single-sided pieces get their side set automatically.
' Both choices feed LoadTags. A tvTags node supplies giRuleNum. With an entity picked in CAD1,
' Change or a double-click replaces its tag, and Enter adds a new one. Save writes the file back;
' Done and Cancel reset the shared flags and return to the welcome form.
Imports CADEngine.NET
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class frmChangeTags
    ''' <summary>
    ''' The side button last clicked, kept so its Tag can be read.
    ''' </summary>
    Dim srcChkEdit As CheckEdit
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True until Load's Finally block; the tree click handlers do nothing while it is set.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim dTextHeight As Double = 0
    Dim sTextFontName As String = ""
    Dim bReturnVal As Boolean = False
    Dim bConstPoints As Boolean = False
    ''' <summary>
    ''' Set when a side is chosen, either by a button click or automatically for a single-sided
    ''' piece. Each piece click clears it, and the Enter key adds a tag only while it is True.
    ''' </summary>
    Dim bSideClickedFlag As Boolean = False
    Dim sFileName As String = ""
    ''' <summary>
    ''' Set by btnSave and cleared by each tag change; while it is False, btnDone asks before
    ''' leaving.
    ''' </summary>
    Dim bSavedFlag As Boolean = False
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmChangeTags_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These locals hide the fields of the same names, so the fields keep their defaults.
        Dim bReturnVal As Boolean = False
        Dim sTextFontName As String = ""
        Dim i As Integer

        Try
            bIsLoading = True

            'SET SKIN
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'FIX CONTROL ARRAYS
            LoadChangeTagsControlArrays()

            '*** FILL COMBO ON MENU ***
            FillHeightCombo()
            ' Clears and refills the same list that FillHeightCombo just filled, so only one set
            ' of sizes remains. With a stored height of 0, the first call shows 0, and this one
            ' sets the height to 0.5 and shows that instead.
            FillToolsHeightCombo()

            'SET ACTIVE CAD CONTROL AND MODULE TYPE, THEN BUILD THE PATTERN FILE NAME
            gActiveCAD = Me.CAD1
            ' Set before GetPatternFilePath, whose gsFilePath builds the file name below;
            ' frmChangeRules uses 3 here.
            udtGlobal.GradingType = 2
            GetPatternFilePath()
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            'CONFIGURE MAIN CAMEO SCREENS
            'CAD1 (CAD) CONTROL
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetPreviewMode(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()

            '*** THIS LOADS THE PATTERN ***
            bReturnVal = gActiveCAD.LoadLAS(sFileName)
            gActiveCAD.ZoomAllTool()
            ' The count and handles of the pattern's entities, which ChangeExistingTag looks the
            ' picked ones up in, as StartTags loads them.
            gActiveCAD.SelectAll()
            giEntityCount = GetMGRCounter()
            ' Nothing is left picked, so ChangeCurrTag's selection check passes only after the
            ' user picks an entity.
            gActiveCAD.DeSelectAll()

            'Text font
            sTextFontName = "Arial"
            gActiveCAD.SetTextFont(-1, sTextFontName)
            gActiveCAD.SetTextAngle(-1, 0)
            ' Layer 47 is shown, and it is the only layer the loop below leaves unlocked.
            gActiveCAD.SetLayerDisplay(47, True)
            gActiveCAD.SetColor(-1, Color.Black)

            'Text height - From Setup File
            RuleTextHeight(dTextHeight)
            ' This runs after both combo fills have sent udtText.TextHeight to the engine, so this
            ' height is the one in force when Load ends.
            If dTextHeight = 0 Then dTextHeight = 0.5
            gActiveCAD.SetTextHeight(-1, dTextHeight)

            'Lock all the layers
            For i = 0 To 49
                ' Locks layers 0 to 49 except 47.
                If i <> 47 Then CAD1.SetLayerLock(i, True)
            Next i

            'SET LABELS ON STATUS BAR SO THEY DON'T DISSAPEAR
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum

            'TREEVIEWS
            'Patterns
            tvPatterns.Nodes.Clear()
            ' One root per piece; with no pieces the tree stays empty and the guard below skips
            ' the selection.
            For i = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(i)
            Next i
            If tvPatterns.Nodes.Count > 0 Then tvPatterns.SelectedNode = tvPatterns.Nodes(0)

            'Check or uncheck detail boxes
            chkShowDetails.Checked = udtShow.StylesExpand
            ' Each root was expanded by SetPatternTree, so this applies the saved StylesExpand
            ' choice.
            Select Case udtShow.StylesExpand
                Case False
                    tvPatterns.CollapseAll()
                Case True
                    tvPatterns.ExpandAll()
            End Select

            '*** TAG CHANGE GLOBAL VARIABLE ***
            gbChange = True


        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        Finally
            ' Cleared even when Load fails, so the tree handlers respond afterwards.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so setting Checked in code does not run it. The
    ''' side number comes from the clicked button's Tag, and LoadTags then reloads the tags for that
    ''' side.
    ''' </summary>
    Private Sub BodySideBtns_CheckedChanged(sender As Object, e As EventArgs) Handles optBodySide1.Click, optBodySide0.Click
        bSideClickedFlag = True
        srcChkEdit = sender
        If Not srcChkEdit Is Nothing Then
            giSideFlag = srcChkEdit.Tag
        End If

        LoadTags()
    End Sub

    Private Sub tvTags_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvTags.NodeMouseClick
        If bIsLoading = False Then
            ' The node's Tag carries the rule number that ChangeCurrTag and AddNewTag use.
            giRuleNum = -1 'RESET TAG NUMBER GLOBAL VARIABLE
            giRuleNum = e.Node.Tag  'THE COMBINATION OF FORM FLAG, GARMENT PIECE FLAG AND BODY SIDE FLAG GIVE US THE RULE NUMBER NEEDED FOR ADDING NEW TAG
        End If
    End Sub

    ''' <summary>
    ''' A double-click chooses the rule and runs the change in one step.
    ''' </summary>
    Private Sub tvTags_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvTags.NodeMouseDoubleClick
        If bIsLoading = False Then
            giRuleNum = -1 'RESET TAG NUMBER GLOBAL VARIABLE
            giRuleNum = e.Node.Tag  'THE COMBINATION OF FORM FLAG, GARMENT PIECE FLAG AND BODY SIDE FLAG GIVE US THE RULE NUMBER NEEDED FOR ADDING NEW TAG

            ChangeCurrTag()
        End If
    End Sub


#Region "GENERAL TOOLS"
    ''' <summary>
    ''' Enter adds a tag only once a side is known, either clicked by the user or set by
    ''' tvPatterns_NodeMouseClick for a single-sided piece.
    ''' </summary>
    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey
        'ADD TAG TO BODY SIDE SELECTED
        If bSideClickedFlag = True Then
            giRuleNum = giRuleNum
            Call AddNewTag(bSideClickedFlag)  'PARAM = TRUE
        Else
            sMsg = "Please select left side or right side."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    ''' <summary>
    ''' Sets the current tool code and calls TrackUndo, but only when something is picked.
    ''' </summary>
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        If CAD1.IsAnythingSelected = True Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then TrackUndo()
        End If
    End Sub

    Private Sub btnChange_ItemClick(sender As Object, e As EventArgs) Handles btnChange.ItemClick
        ChangeCurrTag()
    End Sub
#End Region

#Region "ZOOM"
    Private Sub btnZoomAll_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnZoomWindow_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWin.ItemClick
        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()
    End Sub
#End Region

    '*** MENU COMMAND BUTTONS ***
    Private Sub btnConstPts_ItemClick(sender As Object, e As EventArgs) Handles btnConstPts.ItemClick
        'TOGGLE MODE
        bConstPoints = gActiveCAD.GetConstructionPoint()
        ' Reads the current state from the engine, then sets construction and handle points
        ' together to its opposite.
        bConstPoints = Not (bConstPoints)

        gActiveCAD.SetConstructionPoint(bConstPoints)
        gActiveCAD.SetHandlePoint(bConstPoints)
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnMovePt_ItemClick(sender As Object, e As EventArgs) Handles btnMovePt.ItemClick
        gActiveCAD.MovePointTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        GetPatternFilePath()
        ' Rebuilt the way Load built it, so the file written is the one loaded unless the style or
        ' GradingType has changed since.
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
        ' Reset on every Done click, even when the user stays.
        giPieceCounter = 0

        If bSavedFlag = False Then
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
            Me.Dispose()
            gsFormFlag = "frmWelcome"
            ShowForm()
        End If

        ' Only an answer of 2 to the unsaved prompt leads to the exit; any other answer keeps the
        ' form open.
        Select Case iResponse
            Case 2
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
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Leaves at once without the save prompt, with the same flag reset as Done.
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


    '*** PATTERN PIECE TREEVIEW ***
    Private Sub SetPatternTree(ByVal i As Integer)
        ' Unlike frmChangeRules, the root and each child node carry the piece index i as their
        ' Tag, so a click on any node of a piece gives tvPatterns_NodeMouseClick that piece's
        ' index.
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' 0 means right, 1 left and 2 both; any other value keeps the text from the previous
        ' piece.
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

        ' A dart kind gets a node only when its count is above 0.
        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & CStr(udtPatterns.CenterDart(i)))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = i
        End If

        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & CStr(udtPatterns.NeckDart(i)))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = i
        End If

        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & CStr(udtPatterns.ShoulderDart(i)))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = i
        End If

        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & CStr(udtPatterns.ArmscyeDart(i)))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = i
        End If

        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & CStr(udtPatterns.SideDart(i)))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = i
        End If

        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & CStr(udtPatterns.AboveWaistDart(i)))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = i
        End If

        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & CStr(udtPatterns.BelowWaistDart(i)))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = i
        End If

        ' Each root is expanded here; Load collapses them again when StylesExpand is False.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged
        ' Wired to CheckedChanged, so it also runs when Load sets Checked to a value that differs
        ' from the current one.
        Dim bIsClicked As Boolean = chkShowDetails.Checked
        Select Case bIsClicked
            Case False
                tvPatterns.CollapseAll()
            Case True
                tvPatterns.ExpandAll()
        End Select
    End Sub


    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        ' The zoom is skipped while the main window is minimized.
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub

    Private Sub ChangeCurrTag()
        ' Checks in order that an entity is picked and that giOptClickedFlag is not -1, exiting
        ' with a prompt at the first check that fails. Otherwise it calls ChangeRule, marks the
        ' pattern unsaved and relocks the layers.
        Dim i As Integer = 0

        Try
            'MAKE SURE USER IS SELECTING A POINT TO ADD A TAG TO AND THE USER SELECTED A NEW TAG
            If CAD1.IsAnythingSelected = False Then
                sMsg = "Please select a tag to change."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' A value of -1 in giOptClickedFlag means no new tag has been chosen.
            If giOptClickedFlag = -1 Then
                sMsg = "Please select the new tag for this point."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            '*** CHANGE SELECTED TAG TO NEW TAG SELECTED - INCLUDE RULE NUM OF TAG TO CHANGE TO AND BODY SIDE OF THE PATTERN ***
            ChangeRule()
            bSavedFlag = False

            'Lock all the layers
            For i = 0 To 49
                ' Relocks every layer but 47 after the change, as Load does.
                If i <> 47 Then CAD1.SetLayerLock(i, True)
            Next i

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        End Try
    End Sub

    Private Sub tvPatterns_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick
        If bIsLoading = False Then
            ' Every tvPatterns node carries its piece index, so this gives the piece whichever
            ' node was clicked.
            giPieceCounter = e.Node.Tag  'GLOBAL VARIABLE - OUTPUTS THE NODE NUMBER GRAB FROM THE TAG PROPERTY OF THE SELECTED NODE

            'RESET RADIO BUTTONS
            optBodySide0.Checked = False
            optBodySide1.Checked = False
            optBodySide0.Enabled = True
            optBodySide1.Enabled = True
            bSideClickedFlag = False

            'CHANGE STATUS BAR LABELS
            sbPatternName.Caption = "Pattern Name: " & udtPatterns.PieceNames(giPieceCounter)
            sbPatternType.Caption = "Pattern Type: " & udtPatterns.PieceTypes(giPieceCounter)

            'SELECT THE BODY SIDE OF THE PIECE
            If udtPatterns.BodySide(giPieceCounter) <> 2 Then
                BodySideBtns(udtPatterns.BodySide(giPieceCounter)).Checked = True
                bSideClickedFlag = True
                giSideFlag = udtPatterns.BodySide(giPieceCounter)
            End If

            '*** LOAD CONTROLS AND ARRAY WITH RULE NUMBERS PER PIECE AND BODY SIDE ***
            LoadTags()
        End If
    End Sub

    Private Sub btnOI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOI.ItemClick
        ' Opened modally, so this form waits until it closes.
        frmObjectInfo.ShowDialog()
    End Sub

    '*** MENU RELATED TOOLS ***
    Private Sub FillHeightCombo()
        ' Fills the list in display units: inch sizes when iUnits is 0, centimetre sizes when it
        ' is 1, and none for any other value.
        Dim dTextHeightTemp As Double = 0
        Dim dTextHeight As Double = 0

        '*** FILL TAGS COMBO ON TOOLS MENU ***
        ricboTextHeight.Items.Clear()

        'text height per rule
        Select Case udtGlobal.iUnits
            Case 0
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                cboTextHeight.EditValue = udtText.TextHeight.ToString

            Case 1
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                ' Shown as udtText.TextHeight times dUnits, rounded to RoundUnits places.
                cboTextHeight.EditValue = Math.Round(udtText.TextHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End Select

        dTextHeight = udtText.TextHeight
        ' The engine always gets the stored height, whatever unit is shown.
        gActiveCAD.SetTextHeight(-1, dTextHeight)

    End Sub

    Private Sub cboTextHeight_ItemClick(sender As Object, e As EventArgs) Handles cboTextHeight.EditValueChanged
        Dim dNewValue As Double
        ' EditValue may be a string, so it is parsed; text that is not a number ends the handler
        ' with nothing changed.
        If Not Double.TryParse(Convert.ToString(cboTextHeight.EditValue), dNewValue) Then Exit Sub

        ' Inch values pass through unchanged.
        Select Case udtGlobal.iUnits
            Case 0 'INCHES
            Case 1 'CM
                ' The four listed centimetre sizes map directly to the four inch sizes; for
                ' example, 2.0 gives 0.75, whatever dUnits is.
                Select Case dNewValue
                    Case 0.6
                        dNewValue = 0.25
                    Case 1.25
                        dNewValue = 0.5
                    Case 2.0
                        dNewValue = 0.75
                    Case 2.5
                        dNewValue = 1.0
                    Case Else
                        ' Any other value is divided by dUnits, which reverses the display
                        ' scaling.
                        dNewValue = dNewValue / udtGlobal.dUnits
                End Select
        End Select

        ChangeRuleTextHeight(dNewValue)
    End Sub

    ''' <summary>
    ''' Unlike FillHeightCombo, this writes 0.5 into the shared udtText.TextHeight when it is 0, so
    ''' later readers see 0.5.
    ''' </summary>
    Private Sub FillToolsHeightCombo()
        Dim dTextHeightTemp As Double = 0
        Dim dTextHeight As Double = 0

        '*** FILL TAGS COMBO ON TOOLS MENU ***
        'text height per rule
        If udtText.TextHeight = 0 Then
            udtText.TextHeight = 0.5
        End If
        ' Clearing first keeps the sizes from appearing twice in the list FillHeightCombo filled.
        ricboTextHeight.Items.Clear()

        Select Case udtGlobal.iUnits
            Case 0 'INCHES
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                cboTextHeight.EditValue = udtText.TextHeight.ToString

            Case 1 'CM
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                cboTextHeight.EditValue = Math.Round(udtText.TextHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End Select

        dTextHeight = udtText.TextHeight
        ' Sends the stored height, 0.5 if it was 0, to the engine.
        gActiveCAD.SetTextHeight(-1, dTextHeight)
    End Sub

End Class
