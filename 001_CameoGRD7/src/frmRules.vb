Imports System.IO
Imports CADEngine.NET

''' <summary>
''' Attaches grade rules to one pattern piece at a time. giPieceCounter is the zero-based piece
''' index, and drawing entities carry that index + 10 as the leading digits of their XData.
''' </summary>
Public Class frmRules
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim dTextHeight As Double = 0
    Dim sTextFontName As String = ""
    Dim bReturnVal As Boolean = False
    Dim bConstPoints As Boolean = False
    Dim mChangeItemFlag As Integer = 0
    Dim sFileName As String = ""
    Dim iPieceEntityCount As Integer = 0
    Dim bSavedFlag As Boolean = False 'set to true after user clicks on the save button
#Disable Warning IDE0044 ' Add readonly modifier
    Dim Nodx As TreeNode = Nothing
#Enable Warning IDE0044 ' Add readonly modifier
#Disable Warning IDE0044 ' Add readonly modifier
    Dim RootNode As TreeNode = Nothing
#Enable Warning IDE0044 ' Add readonly modifier
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""
    Dim bInvalidObjects As Boolean = False 'set to True if the pattern file has objects such as parabola which cannot be set to grade rule

    Dim bChangeName As Boolean = False

    Private Sub frmRules_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' This stays True until the Finally, even on an error, so the list selection events
            ' ignore the filling of lstRules.
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' All CAD calls below go through gActiveCAD, so it must point at this form's control
            ' first.
            gActiveCAD = CAD1

            With lblCmdLine
                lblCmdLine.Text = ""
            End With

            LoadRulesControlArrays()    'add each grade rule button to control arrays for access

            'CAD settings
            gActiveCAD.SetAutoFocus(False)          'turn off auto focus
            gActiveCAD.SetConstructionPoint(True)   'sets construction point on or off
            gActiveCAD.SetPreviewMode(False)        'shows preview of new entity
            gActiveCAD.InterceptCommand(True)       'this causes the command ID to get sent to the host on a new command
            gActiveCAD.ClearDrawing()               'clear the drawing area

            gActiveCAD.RedrawTool()

            ' On load, any stored progress gives type 3. On save, type 3 is set only when
            ' RulesDone equals NumPieces.
            If udtPatterns.RulesDone > 0 Then
                udtGlobal.GradingType = 3
            Else
                udtGlobal.GradingType = 1
            End If

            GetPatternFilePath()

            'load the pattern file into the cad window

            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            If File.Exists(sFileName) Then
                bReturnVal = gActiveCAD.LoadLAS(sFileName)
                gActiveCAD.ZoomAllTool()

                'must explode styles with text so that the drawing and text will be editable, meaning it gets selected
                'in future steps.
                bReturnVal = gActiveCAD.SelectAll()
                ' The explode acts on the selection, so everything is selected first and then
                ' cleared.
                gActiveCAD.ExplodeTool()
                bReturnVal = gActiveCAD.DeSelectAll()

                'check for invalid objects like parabola and delete the initial empty symbol definitions
                DeleteInvalidObjects()
                DeleteEmptySymbolDefinitions()
                ' This check runs after the deletes, so it reports only the objects that could not
                ' be removed.
                bInvalidObjects = CheckForInvalidObjects()
                If bInvalidObjects = True Then
                    sMsg = "This file contains objects such as parabola that cannot be graded.  You will not be able to use this file in Cameo Grading."
                    iResponse = CustomBox(sMsg, 1)
                End If

                ' This runs after the deletes, so erased entities and unused symbols are dropped
                ' before any later save.
                gActiveCAD.PurgeErased()
                gActiveCAD.UnloadUnusedSymbolDefinitions()

                'make sure CALRAFEN fonts are avaialable in this session of CAMEO
                sTextFontName = "Arial"
                gActiveCAD.SetTextFont(-1, sTextFontName)
                gActiveCAD.SetTextAngle(-1, 0)
                gActiveCAD.SetLayerDisplay(47, True)

                gActiveCAD.RedrawTool()

                'set the piece counter based on what was the last completed pattern
                If udtPatterns.RulesDone > udtPatterns.NumPieces Then udtPatterns.RulesDone = -1

                ' A RulesDone above NumPieces was turned into -1 just above, so both cases start
                ' again at the first piece.
                If udtPatterns.RulesDone = -1 Then
                    giPieceCounter = 0
                Else
                    giPieceCounter = udtPatterns.RulesDone

                    'the tags have been attached previously so need to select
                    ShowGradeRules()

                End If

                If udtPatterns.NumPieces = 1 Then gbNext = False

                sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum

                'warm up this yuckie control
                If giPieceCounter <= udtPatterns.NumPieces Then
                    sbPatternName.Caption = "Pattern Name: " & udtPatterns.PieceNames(giPieceCounter)
                End If

                sbTableName.Caption = "Table Name: " & udtRuleTable.TableName

                ' For other GradeUnits values in English mode, the designer caption stays as it
                ' is.
                If udtGlobal.iUnits = 1 Then
                    sbGradeUnits.Caption = " "

                Else   'english

                    If udtRuleTable.GradeUnits = 16 Then
                        sbGradeUnits.Caption = "Grade Units: 16ths"
                    ElseIf udtRuleTable.GradeUnits = 32 Then
                        sbGradeUnits.Caption = "Grade Units: 32nds"
                    ElseIf udtRuleTable.GradeUnits = 64 Then
                        sbGradeUnits.Caption = "Grade Units: 64ths"
                    End If

                End If

                FillHeightCombo()
                FillToolsHeightCombo()

                LoadRuleListBox()    'fill the listbox with the grade rules for this pattern

                'now need to move to the first piece
                StartFirstPiece() 'this selects all entities associated with the pattern 
                StartRules()

                'fill the treeview control
                tvPatterns.Nodes.Clear()
                For icount = 0 To udtPatterns.NumPieces - 1
                    SetPatternTree(icount)
                Next icount
                If tvPatterns.Nodes.Count > 0 Then tvPatterns.SelectedNode = tvPatterns.Nodes(0)

                'Firm Expand All based on user settings
                chkShowDetails.Checked = udtShow.StylesExpand

                'add this just to show what could be done
                Select Case udtShow.StylesExpand

                    Case True
                        tvPatterns.ExpandAll()

                    Case False
                        tvPatterns.CollapseAll()

                End Select
                ' These flags are set only when the pattern file exists. If it is missing, the
                ' form shows an empty drawing and the flags keep their earlier values.
                gbAttach = True
                gbSkip = True
                gbNext = False
                gbChange = False
                gbSave = True
            End If  'end of check if file exists

        Catch ex As Exception
            Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sModName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' This selects every entity tagged for the piece at giPieceCounter, records how many there are
    ''' for Skip, and zooms to them. If nothing matches, the view is left as it is.
    ''' </summary>
    Private Sub StartFirstPiece()

        Dim bRVal As Boolean = False
        Dim lEntityID As Long = 0L
        Dim iXDataNum As Integer = 0
        Dim iRuleNum As Integer = 0
        Dim infoID As Long = 0L
        Dim infoName As String = ""

        Try

            'There may be selected entities from where the user left off on previous session. So DeSelect them all
            bRVal = gActiveCAD.DeSelectAll()

            ' This walks every entity in the drawing. Only those whose XData leads with this
            ' piece's tag stay selected.
            bRVal = gActiveCAD.First(lEntityID)

            Do While bRVal = True
                iXDataNum = gActiveCAD.GetXData(lEntityID, 0)

                If iXDataNum > 0 Then
                    ' Mid turns the number into text and keeps its first two digits, which convert
                    ' back to an integer. For example, XData 1203 gives "12", so 12, which matches
                    ' piece index 2 because pieces are tagged as index + 10. A one-digit XData can
                    ' never match, since index + 10 is always at least 10.
                    iRuleNum = Mid(iXDataNum, 1, 2)

                    'select all objects that have this rule number
                    If iRuleNum = (giPieceCounter + 10) Then
                        bRVal = gActiveCAD.SetSelected(lEntityID, True)   'select text, arrows and actual line
                    End If
                End If

                'this sets a flag for string symbols that converts lines to strings when displaying
                infoID = gActiveCAD.GetKind(lEntityID)
                If infoID = 14 Then
                    infoName = gActiveCAD.GetSymbolName(lEntityID)

                End If

                bRVal = gActiveCAD.Next(lEntityID)
            Loop

            'set the entity count
            iPieceEntityCount = gActiveCAD.GetSelectionCount

            If iPieceEntityCount > 0 Then
                gActiveCAD.ZoomSelectedTool()
            End If

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sModName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike btnAttach, this does not check gbAttach.
    ''' </summary>
    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey

        'if the user presses enter
        AttachRule()

    End Sub

    Private Sub AttachRule()
        AddNewRule()
        ' The status bar height box is not enabled again anywhere on this form once a rule is
        ' attached.
        sbTextHeight.Enabled = False
    End Sub

    Private Sub btnAttach_ItemClick(sender As Object, e As EventArgs) Handles btnAttach.ItemClick
        If gbAttach = True Then
            AttachRule()
        End If
    End Sub

    Private Sub btnNext_ItemClick(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        If gbNext = True Then
            NextRulesPattern()
        End If
    End Sub

    Private Sub btnSkip_ItemClick(sender As Object, e As EventArgs) Handles btnSkip.ItemClick
        If gbSkip = True Then
            sMsg = "Attach a zero rule to each point on this pattern?"
            iResponse = CustomBox(sMsg, 2)
            Select Case iResponse
                Case 2
                    ' The loop runs from 0 to count + 3 inclusive, so it calls AttachRule count +
                    ' 4 times. For example, 10 selected entities give 14 calls. The count is
                    ' iPieceEntityCount, set when StartFirstPiece selected the current piece.
                    giRuleNum = 0
                    For i = 0 To iPieceEntityCount + 3 Step 1
                        AttachRule()
                    Next i
                Case 3
                    Exit Sub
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

        ' Construction and handle points are switched together, based on the current construction
        ' point state.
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

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        'rules for this pattern are saved to the file
        Try
            ' After the first save, further Save clicks do nothing while this form stays open.
            If bSavedFlag = False Then
                udtPatterns.RulesDone = giPieceCounter + 1

                'this tells Welcome screen which option, A or B, to default to when the pattern selection screen comes up and the
                'Modify option is selected
                If udtPatterns.RulesDone = udtPatterns.NumPieces Then
                    udtGlobal.GradingType = 3
                Else
                    udtGlobal.GradingType = 1
                End If

                GetPatternFilePath()
                gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt

                Dim bVal As Boolean = gActiveCAD.SaveLAS(gsSaveFile)

                If bVal = False Then
                    sMsg = "Style " & udtStyle.StyleNum & " could not be saved."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                'update the database record
                UpdateTagsDone()

                sMsg = "Style " & udtStyle.StyleNum & " has been saved."
                iResponse = CustomBox(sMsg, 1)

                bSavedFlag = True
            End If
        Catch ex As Exception
            Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sModName, ex)
        End Try
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        giPieceCounter = 0    'set to zero because if the user chooses the modify option, this needs to start at zero for the next pattern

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

        ' Response 2 to the prompt confirms leaving without saving.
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

        End If

    End Sub

    Private Sub btnCancel_ItemClick(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        gbAttach = False    'need to turn off the button push for styles that are cancelled out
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
    ''' Adds one root node per piece, tagged with its upper-case name. Dart nodes carry the same
    ''' tag, so the piece can be found from either node. Only dart counts above zero get a node.
    ''' </summary>
    Private Sub SetPatternTree(i As Integer)

        'add the body design element

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        ' sBodySide is a form field, so a side value other than 0 to 2 repeats the previous
        ' piece's text.
        Select Case udtPatterns.BodySide(i)
            Case 0  'right
                sBodySide = "Right"
            Case 1  'left
                sBodySide = "Left"
            Case 2  'both
                sBodySide = "Both"
        End Select

        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2

        'add only those features selected by designer for this style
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
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged

        'add just to show different options of showing treeview detail
        Select Case chkShowDetails.Checked
            Case True
                tvPatterns.ExpandAll()
            Case False
                tvPatterns.CollapseAll()
        End Select

    End Sub
    ''' <summary>
    ''' For unit codes other than 0 and 1 the list stays empty and EditValue is left unchanged, but
    ''' the drawing still gets the stored height.
    ''' </summary>
    Private Sub FillHeightCombo()

        Dim dCurrentHeight As Double = 0
        Dim dNewHeight As Double = 0

        riTextHeight.Items.Clear()

        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.5

        Select Case udtGlobal.iUnits

            Case 0
                riTextHeight.Items.Add(0.25)
                riTextHeight.Items.Add(0.5)
                riTextHeight.Items.Add(0.75)
                riTextHeight.Items.Add(1)
                ' Setting EditValue can raise sbTextHeight_EditValueChanged during load, which
                ' writes the height back into udtText.TextHeight.
                sbTextHeight.EditValue = udtText.TextHeight.ToString

            Case 1
                riTextHeight.Items.Add(0.6)
                riTextHeight.Items.Add(1.25)
                riTextHeight.Items.Add(2)
                riTextHeight.Items.Add(2.5)
                sbTextHeight.EditValue = Math.Round((udtText.TextHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

            Case Else

        End Select

        dNewHeight = udtText.TextHeight

        gActiveCAD.SetTextHeight(-1, dNewHeight)

    End Sub
    Private Sub sbTextHeight_EditValueChanged(sender As Object, e As EventArgs) Handles sbTextHeight.EditValueChanged

        ' This undoes the dUnits scaling applied in FillHeightCombo, so udtText.TextHeight and the
        ' drawing always get the value in base units. CDbl throws if the entry is not numeric.
        If Not IsNumeric(sbTextHeight.EditValue) Then Exit Sub
        dTextHeight = CDbl(sbTextHeight.EditValue) / udtGlobal.dUnits

        udtText.TextHeight = dTextHeight
        gActiveCAD.SetTextHeight(-1, dTextHeight)

    End Sub
    Private Function GetRuleNumber(sRuleText As String) As Integer
        'called from the lboxRules_DoubleClick and lboxRules_SelectedIndexChanged events

        Dim iRuleNumber As Integer = 0
        Dim iPosition As Integer = 0
        Dim sChar As String = ""
        Dim iSpaceCount As Integer = 0
        Dim iNameEnd As Integer = 0
        Dim sRuleNumber As String = ""

        ' The rule number is the text before the first space. For example, "12 Front Neck" gives
        ' 12. Text with no space falls through and returns 0, which the rename check rejects. A
        ' leading space leaves the number empty, and CInt then throws.
        iSpaceCount = InstrCount(sRuleText, " ")

        If iSpaceCount > 0 Then 'rule name contains white spaces

            For iPosition = 1 To Len(sRuleText) Step 1
                sChar = Mid(sRuleText, iPosition, 1)

                If sChar = " " Then    'found the rule ID followed by whitespace
                    iNameEnd = InStr(iPosition, sRuleText, " ", CompareMethod.Text)
                    sRuleNumber = Mid(sRuleText, 1, iPosition - 1)
                    iRuleNumber = CInt(sRuleNumber)
                    Return iRuleNumber

                End If

            Next iPosition

        End If
    End Function
    ''' <summary>
    ''' when the user double clicks on the grade rule listbox, the rule is selected for attaching 
    ''' to the endpoint selected by the user
    ''' </summary>
    Private Sub lstRules_DoubleClick(sender As Object, e As EventArgs) Handles lstRules.DoubleClick

        giRuleNum = GetRuleNumber(lstRules.SelectedItems(0).ToString)
        AttachRule()

    End Sub

    ''' <summary>
    ''' When the user selects a grade rule in the rules listbox, this sets the grading rule globally so that it will be
    ''' attached to the endpoint when the user clicks on the endpoint
    ''' </summary>
    Private Sub lstRules_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRules.SelectedIndexChanged

        ' This is skipped while the form loads and while a rename reloads the list, so refilling
        ' the listbox does not overwrite giRuleNum.
        If bIsLoading = False And bChangeName = False Then
            giRuleNum = GetRuleNumber(lstRules.SelectedItems(0).ToString)

        End If

    End Sub

    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize

        ' Both = are comparisons and are read left to right, as (WindowState = Minimized) = False.
        ' So the zoom runs only while the main form is not minimized.
        If frmMain.WindowState = FormWindowState.Minimized = False Then
            CAD1.ZoomAllTool()
        End If

    End Sub
    Private Sub CAD1_OnNewCommand(CommandID As Long) Handles CAD1.NewCommand

        Select Case CommandID
            Case cmCloseDoc
                Exit Sub
            Case cmMenuFile
                Exit Sub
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

                'set the user tool to zero to prevent the host from executing its functions if the user clicks a command
                'on the constant points toolbar
                glCurrUserTool = 0

                Exit Sub

            Case 2135

                'purpose: performs the MP or Move Point command
                'see the btnMovePt_ItemClick sub for alternative
                gActiveCAD.MovePointTool()

                'get which command that is currently active
                glToolID = gActiveCAD.GetCurrentToolId()
                Exit Sub

            Case 2101, 2270, 2273

                ' Zoom Window and Zoom All (added 2270, Zoom DE for Double Extents)
                glCurrZoomTool = CommandID

                'make sure the buttons are properly pressed to indicate the active tool
                ProcessZoomCommands()
                Exit Sub

            Case Else
                Exit Sub

        End Select

    End Sub
    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine

        'purpose:  checks for command line input when the CAD window has focus
        '          If anything other than graphics commands relating to the toolbar
        '          are accessed in the CAD window, try catch each command individually
        'get the current command line text entered by the user
        gsCmdLine = gActiveCAD.GetCommandLine()

        'NOTE: on some systems, including win 7 and win 10, the command line is returned
        'empty even when the user types in text.

        If gsCmdLine <> lblCmdLine.Text Then
            ' This comparison must come before the label update below. Otherwise the two would
            ' always match.
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If

        If gsCmdLine <> "" Then lblCmdLine.Text = gsCmdLine.ToUpper

    End Sub
    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage

        CADNewMessage()

    End Sub
    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey

        Dim bReturn As Boolean = False

        lblCmdLine.Text = ""

        Select Case glCurrUserTool
            Case 2135   'move point

                bReturn = CAD1.DeSelectAll()

        End Select

        gActiveCAD.ClearCommand()
        gActiveCAD.AbortTool()
        gActiveCAD.RedrawTool()

        glCurrUserTool = 0

    End Sub

    Private Sub btnChangeName_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnChangeName.ItemClick
        Dim iRuleNum As Integer = 0
        Dim sRuleName As String = ""

        Try
            iRuleNum = GetRuleNumber(lstRules.SelectedItems(0).ToString)

            If iRuleNum < 1 Then
                sMsg = "Please select the grade rule to change."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            gsInputBoxLabel = "Enter the new name for grade rule " & iRuleNum & "."
            frmInput.ShowDialog()
            sRuleName = gsInputBox

            ' An empty name leaves the rule unchanged.
            If Len(sRuleName) = 0 Then Exit Sub

            ' Set before LoadRuleListBox so its selection changes do not reset giRuleNum.
            bChangeName = True

            'update the name in the Grade_Rules table and reload the listbox
            UpdateGradeRuleDescription(udtRuleTable.TableName, iRuleNum, sRuleName)
            LoadRuleListBox()

            bChangeName = False

            sMsg = "The description for rule number " & iRuleNum & " has been changed."
            iResponse = CustomBox(sMsg, 1)

        Catch ex As Exception
            Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sModName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same unit handling as FillHeightCombo, but for the Tools menu combo.
    ''' </summary>
    Private Sub FillToolsHeightCombo()
        Dim dCurrentHeight As Double = 0.0#
        Dim dNewHeight As Double = 0.0#

        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.5
        ricboTextHeight.Items.Clear()

        Select Case udtGlobal.iUnits

            Case 0
                ricboTextHeight.Items.Add(0.25)
                ricboTextHeight.Items.Add(0.5)
                ricboTextHeight.Items.Add(0.75)
                ricboTextHeight.Items.Add(1)
                ' Setting EditValue can raise cboTextHeight's handler, which passes the height to
                ' ChangeRuleTextHeight.
                cboTextHeight.EditValue = udtText.TextHeight.ToString

            Case 1
                ricboTextHeight.Items.Add(0.6)
                ricboTextHeight.Items.Add(1.25)
                ricboTextHeight.Items.Add(2)
                ricboTextHeight.Items.Add(2.5)
                cboTextHeight.EditValue = Math.Round((udtText.TextHeight * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

            Case Else

        End Select
        dNewHeight = udtText.TextHeight

        gActiveCAD.SetTextHeight(-1, dNewHeight)

    End Sub

    Private Sub cboTextHeight_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTextHeight.EditValueChanged
        Dim dNewHeight As Double
        If Not Double.TryParse(Convert.ToString(cboTextHeight.EditValue), dNewHeight) Then Exit Sub

        Select Case udtGlobal.iUnits

            Case 1

                Select Case dNewHeight

                    ' In metric mode the listed heights map to the base sizes in order. For
                    ' example, choosing 1.25 sends 0.5 to ChangeRuleTextHeight. A typed value that
                    ' is not in the list is passed on unconverted.
                    Case 0.6
                        dNewHeight = 0.25

                    Case 1.25
                        dNewHeight = 0.5

                    Case 2
                        dNewHeight = 0.75

                    Case 2.5
                        dNewHeight = 1

                    Case Else
                        dNewHeight = dNewHeight / udtGlobal.dUnits
                End Select

            Case 0
            Case Else

        End Select

        ChangeRuleTextHeight(dNewHeight)

    End Sub


End Class
