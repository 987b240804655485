' Lets the user name, type and describe each piece of a style's pattern drawing, then saves that
' description as the style's pattern sheet. Load opens the style's drawing in the CAD control. It
' starts in apply mode, which adds pieces one at a time, when CheckForSymbols is true, and in
' change mode otherwise. btnSetQty sizes the shared udtPatterns arrays, and ApplySettings then
' fills one slot per piece, advancing giPieceCounter until it reaches NumPieces. Clicking a tree
' node sets iChangeIndex, which ChangeSettings, DeletePiece and the body-side buttons use. The
' gbApply, gbChange, gbDelete and gbSave globals gate every toolbar action, and SavePatternSheet
' writes the records, drawing files and a preview image.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Controls
Imports System.Array
Imports System.Math
Imports System.Drawing.Color


Public Class frmPatternInfo

    Private srcChkEdit As CheckEdit
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True only while the Load handler runs; the Finally block in Load clears it even if loading
    ''' throws.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim i As Integer = 0
    ''' <summary>
    ''' Set when a tree node is clicked in change or delete mode. ChangeSettings and DeletePiece
    ''' refuse to act until it is True, and ChangeSettings clears it after a change.
    ''' </summary>
    Dim bPatternSelected As Boolean = False
    ''' <summary>
    ''' Becomes 1 after a successful save and is set back to 0 if a drawing file fails to save.
    ''' btnDone uses 0 to warn about unsaved work.
    ''' </summary>
    Dim iSaveDataFlag As Integer = 0
    ''' <summary>
    ''' iDeleteFlag and iChangeFlag are raised while a change or delete is being applied.
    ''' ReloadControls returns at once while either one is True, so the edit controls are not
    ''' refilled partway through.
    ''' </summary>
    Dim iDeleteFlag As Boolean = False
    Dim iChangeFlag As Boolean = False
    ''' <summary>
    ''' Index of the piece chosen in the tree, taken from the root node's Tag. It is -1 when nothing
    ''' is chosen and is reset to -1 after each change or delete.
    ''' </summary>
    Dim iChangeIndex As Integer = -1
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""
    ''' <summary>
    ''' Nodx and RootNode are reused by every SetPatternTree call, so they only ever hold the nodes
    ''' built most recently.
    ''' </summary>
    Dim Nodx As TreeNode = Nothing
    Dim RootNode As TreeNode = Nothing
    ''' <summary>
    ''' Holds the body-side text. optBodySide_Click writes it, and SetPatternTree rewrites it for
    ''' each piece before adding the Body Side node.
    ''' </summary>
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""
    Dim bConstPoints As Boolean = False

#Region " Form Processing"
    Private Sub frmPatternInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim sFilePath As String = ""
        Try
            ' Any code that checks this flag can ignore control events raised while the drawing
            ' and records are being loaded.
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Other code in the program works through gActiveCAD, so it must point at this form's
            ' CAD control before the drawing is loaded.
            gActiveCAD = CAD1
            Me.txtStyleNum.Text = udtStyle.StyleNum
            Me.txtStyleName.Text = udtStyle.StyleName
            Me.txtGarmentType.Text = udtStyle.sGarmentType
            LoadPatternInfoArrays()
            LoadPieceTypes()
            udtGlobal.ModuleType = 1
            ' The drawing path is the global folder followed by the style number and the global
            ' extension. Load uses it before GetPatternFilePath is called, so it relies on
            ' gsFilePath already pointing at the pattern folder.
            sFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.SetPreviewMode(False)
            ' The old drawing is cleared before the new file is loaded. Erased entities are then
            ' purged so that later symbol scans only see live entities.
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sFilePath)
            gActiveCAD.PurgeErased()
            gActiveCAD.ZoomAllTool()
            gbChange = True
            gbDelete = True

            ' If the drawing contains symbols, the form opens in apply mode, where only Apply is
            ' available. Otherwise it opens in change mode, with the piece count locked and shown
            ' from udtPatterns.NumPieces.
            If CheckForSymbols() Then
                gbApply = True
                gbChange = False
                gbDelete = False
                gbSave = False
                Me.btnApply.Enabled = True
                Me.btnChange.Enabled = False
                Me.btnSave.Enabled = False
            ElseIf Not CheckForSymbols() Then
                gbApply = False
                gbChange = True
                gbDelete = True
                gbSave = True
                Me.btnApply.Enabled = False
                Me.btnChange.Enabled = True
                Me.btnSave.Enabled = True
                Me.txtNumPieces.Enabled = False
                Me.txtPieceName.Enabled = False
                Me.txtNumPieces.Text = udtPatterns.NumPieces.ToString
            End If

            ' For a style that already has a pattern sheet, the records are read back and the tree
            ' is rebuilt, one root node per piece. With NumPieces = 3, SetPatternTree runs for
            ' indices 0 to 2. Selecting Nodes.Item(0) throws on an empty tree, and the Catch block
            ' reports that error.
            If udtStyle.PatternSheet Then
                LoadPatternRecord()
                LoadDartTypesRecord()
                tvPatterns.Nodes.Clear()
                For j As Integer = 0 To udtPatterns.NumPieces - 1
                    SetPatternTree(j)
                Next
                tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)
                ' The counter is moved past the stored pieces, so any further apply continues
                ' after the last existing slot.
                giPieceCounter = udtPatterns.NumPieces
                Me.txtNumPieces.Text = udtPatterns.NumPieces.ToString
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        ' Zooming while the window is minimised would fit the drawing to a zero-sized view, so the
        ' delayed zoom only runs otherwise.
        If Not udtGlobal.WindowState = FormWindowState.Minimized Then
            CAD1.DelayZoomAllTool(100)
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As System.EventArgs) Handles btnApply.ItemClick
        ' The global flags, not just the button's Enabled state, decide whether the action runs,
        ' so both must be kept in step.
        If gbApply Then
            ApplySettings()
        End If
    End Sub

    Private Sub btnChange_Click(sender As Object, e As System.EventArgs) Handles btnChange.ItemClick
        If gbChange Then
            ChangeSettings()
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.ItemClick
        ' In evaluation mode the save is refused with a message. In retail mode it still needs
        ' gbSave, which is only set once every piece has been applied or an existing sheet is in
        ' change mode.
        If Not gbRetailMode Then
            sMsg = "This program is running in evaluation mode.  Saving pattern sheets has been disabled."
            iResponse = CustomBox(sMsg, 1)
        Else
            If gbSave Then
                SavePatternSheet()
            End If
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As System.EventArgs) Handles btnDone.ItemClick
        Try
            ' The unsaved-data prompt only appears in retail mode, since evaluation mode cannot
            ' save anyway. A response of 2 clears the mode flags and the piece counter and returns
            ' to the welcome form. A response of 1 keeps the user here.
            If iSaveDataFlag = 0 And gbRetailMode Then
                sMsg = "Pattern information has not been saved.  Exit Pattern Information?"
                iResponse = CustomBox(sMsg, 2)

                Select Case iResponse
                    Case 2
                        gbApply = False
                        gbChange = False
                        gbDelete = False
                        gbSave = False
                        giPieceCounter = 0
                        ' The form is disposed before gsFormFlag is set and ShowForm is called to
                        ' show the next form.
                        Me.Dispose()
                        gsFormFlag = "frmWelcome"
                        ShowForm()
                    Case 1
                        Exit Sub
                End Select
            Else
                giPieceCounter = 0
                Me.Dispose()
                gsFormFlag = "frmWelcome"
                ShowForm()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try
    End Sub

    Private Sub optBodySide_Click(sender As Object, e As System.EventArgs) Handles optBodySide0.Click, optBodySide1.Click, optBodySide2.Click
        Dim sButtonIndex As String = ""
        Dim iPieceCounter As Integer = -1

        Try
            ' The Tag of the clicked radio button ("0", "1" or "2") is stored as the body-side
            ' code, and SetPatternTree later turns it into Right, Left or Both. In change mode
            ' with a tree selection, the selected piece is updated. Otherwise the slot being
            ' applied (giPieceCounter) is updated. With no pieces counted, the click is ignored.
            If udtPatterns.NumPieces > 0 Then
                sButtonIndex = CType(sender, CheckEdit).Tag
                sBodySide = CType(sender, CheckEdit).Text
                If gbChange Then
                    Select Case bPatternSelected
                        Case False
                            udtPatterns.BodySide(giPieceCounter) = sButtonIndex
                        Case True
                            udtPatterns.BodySide(iChangeIndex) = sButtonIndex
                    End Select
                Else
                    udtPatterns.BodySide(giPieceCounter) = sButtonIndex
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try
    End Sub

    Private Sub chkShowDetails_Click(sender As Object, e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        Select Case chkShowDetails.Checked
            Case True
                tvPatterns.ExpandAll()
            Case False
                tvPatterns.CollapseAll()
        End Select
    End Sub
#End Region

#Region "Form Functions"
    ''' <summary>
    ''' Copies the seven dart combo boxes into slot iDartIndex, derives NumDarts from the seven
    ''' location values, then sets every combo back to "0" ready for the next piece. ApplySettings
    ''' and ChangeSettings both call it before the tree is rebuilt, so the tree shows the new
    ''' counts.
    ''' </summary>
    Private Sub SetDarts(iDartIndex As Integer)
        Try
            udtPatterns.CenterDart(iDartIndex) = cboDarts(0).Text
            udtPatterns.NeckDart(iDartIndex) = cboDarts(1).Text
            udtPatterns.ShoulderDart(iDartIndex) = cboDarts(2).Text
            udtPatterns.ArmscyeDart(iDartIndex) = cboDarts(3).Text
            udtPatterns.SideDart(iDartIndex) = cboDarts(4).Text
            udtPatterns.AboveWaistDart(iDartIndex) = cboDarts(5).Text
            udtPatterns.BelowWaistDart(iDartIndex) = cboDarts(6).Text
            udtPatterns.NumDarts(iDartIndex) = udtPatterns.CenterDart(iDartIndex) + udtPatterns.NeckDart(iDartIndex) + udtPatterns.ShoulderDart(iDartIndex) + udtPatterns.ArmscyeDart(iDartIndex) + udtPatterns.SideDart(iDartIndex) + udtPatterns.AboveWaistDart(iDartIndex) + udtPatterns.BelowWaistDart(iDartIndex)

            For j As Integer = 0 To 6
                cboDarts(j).Text = "0"
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the dart combo boxes from slot iDartIndex, the reverse of SetDarts, without clearing
    ''' them afterwards.
    ''' </summary>
    Private Sub LoadDartTypes(iDartIndex As Integer)
        Try
            cboDarts0.Text = udtPatterns.CenterDart(iDartIndex).ToString
            cboDarts1.Text = udtPatterns.NeckDart(iDartIndex).ToString
            cboDarts2.Text = udtPatterns.ShoulderDart(iDartIndex).ToString
            cboDarts3.Text = udtPatterns.ArmscyeDart(iDartIndex).ToString
            cboDarts4.Text = udtPatterns.SideDart(iDartIndex).ToString
            cboDarts5.Text = udtPatterns.AboveWaistDart(iDartIndex).ToString
            cboDarts6.Text = udtPatterns.BelowWaistDart(iDartIndex).ToString

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    Private Sub LoadPieceTypes()
        Try
            ' Maps the garment name shown on the form to the numeric iGarmentType that
            ' LoadPieceIDCombo uses to list piece types. Several names share a code. A name not
            ' listed leaves iGarmentType unchanged.
            Select Case udtStyle.sGarmentType
                Case "Blouse", "Shirt"
                    udtStyle.iGarmentType = 1   'blouse
                Case "Dress"
                    udtStyle.iGarmentType = 3   'one-piece dress
                Case "Sheath"
                    udtStyle.iGarmentType = 1   'front-back
                Case "Jacket"
                    udtStyle.iGarmentType = 3   'one-piece dress
                Case "Jumpsuit", "Coverall"
                    udtStyle.iGarmentType = 6
                Case "Skirt"
                    udtStyle.iGarmentType = 8
                Case "Pants"
                    udtStyle.iGarmentType = 9
                Case "Bodysuit"
                    udtStyle.iGarmentType = 6
                Case "Leotard"
                    udtStyle.iGarmentType = 11  'leotard
            End Select

            'get piece names associated with the garment type
            LoadPieceIDCombo()
            ' The piece-type combo is enabled here, after it has been filled, whichever garment
            ' type was matched.
            cboPiecetype.Enabled = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the form in order, stopping at the first problem: piece count, name, piece type,
    ''' body side, then a selected shape in the drawing. It then records slot giPieceCounter, adds
    ''' its tree node, turns the selection into a named symbol, and moves on to the next slot.
    ''' </summary>
    Private Sub ApplySettings()
        Dim sPieceName As String = ""
        Dim bPatternCreated As Boolean = False
        Dim iPieceDarts As Long = -1
        Dim iTotalDarts As Long = -1

        Try
            If Me.txtNumPieces.Text = "" Then
                sMsg = "Please enter total number of patterns."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                ' The text is converted implicitly to a number. Entering a count on each apply
                ' lets the final comparison with giPieceCounter use the latest value.
                udtPatterns.NumPieces = Me.txtNumPieces.Text
            End If
            If Me.txtPieceName.Text = "" Then
                sMsg = "Please enter a pattern name."
                iResponse = CustomBox(sMsg, 1)
                Me.txtPieceName.Focus()
                Exit Sub
            Else
                udtPatterns.PieceNames(giPieceCounter) = Me.txtPieceName.Text.ToUpper
            End If

            If cboPiecetype.SelectedIndex = -1 Then
                sMsg = "Please select a pattern type."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                udtPatterns.PieceTypes(giPieceCounter) = cboPiecetype.Text
            End If

            ' BodySide for the current slot starts at -1, either from btnSetQty for slot 0 or from
            ' the end of the previous apply. It stays -1 until a body-side radio button is
            ' clicked.
            If CInt(udtPatterns.BodySide(giPieceCounter)) = -1 Then
                sMsg = "Please select the body side."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If CAD1.IsAnythingSelected() = False Then
                sMsg = "Please select a pattern."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' SetDarts must run before SetPatternTree so that the new node shows this piece's dart
            ' counts and not the cleared combos.
            SetDarts(giPieceCounter)
            SetPatternTree(giPieceCounter)
            tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)
            Me.txtNumPieces.Enabled = False
            SetUIDS()
            sPieceName = udtPatterns.PieceNames(giPieceCounter)
            ' The selected entities become a symbol named after the upper-cased piece name.
            ' ReloadControls later finds the piece in the drawing by this name.
            bPatternCreated = CAD1.SymbolCreateAutoRefPoint(sPieceName)
            CAD1.SetDoNotExplodeDef(sPieceName, False)
            ' From here on the counter points at the next empty slot. The arrays hold NumPieces +
            ' 1 entries, so setting BodySide(giPieceCounter) to -1 is still in range after the
            ' last piece. For example, with NumPieces = 3, indices run from 0 to 3.
            giPieceCounter += 1
            CAD1.DeSelectAll()
            CAD1.ZoomAllTool()
            Me.txtPieceName.Text = ""
            Me.txtPieceName.Focus()
            cboPiecetype.Text = ""
            cboPiecetype.SelectedIndex = -1
            optBodySide(0).Checked = False
            optBodySide(1).Checked = False
            optBodySide(2).Checked = False
            udtPatterns.BodySide(giPieceCounter) = -1

            ' Once every counted piece has been applied, the form switches from apply mode to
            ' change mode. With NumPieces = 3, this happens after the third apply, when the
            ' counter becomes 3.
            If giPieceCounter = udtPatterns.NumPieces Then
                Me.txtPieceName.Enabled = False
                gbApply = False
                gbChange = True
                gbDelete = True
                gbSave = True
                Me.btnApply.Enabled = False
                Me.btnChange.Enabled = True
                Me.btnSave.Enabled = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the piece type and dart combos to the piece chosen in the tree, after a confirmation
    ''' where a response of 2 proceeds and 1 cancels. Name and body side are not copied here; the
    ''' body side is written directly by the radio-button handler.
    ''' </summary>
    Private Sub ChangeSettings()
        Dim bResult As Boolean = False

        Try
            If Not bPatternSelected Then
                sMsg = "Please select the pattern to change."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                sMsg = "Change information for pattern " & udtPatterns.PieceNames(iChangeIndex) & "?"
                iResponse = CustomBox(sMsg, 2)

                Select Case iResponse
                    Case 2
                        ' iChangeFlag stays raised while the tree is cleared and rebuilt, so
                        ' ReloadControls does nothing during that time. It is lowered only after
                        ' every control has been reset.
                        iChangeFlag = True
                        udtPatterns.PieceTypes(iChangeIndex) = cboPiecetype.Text
                        SetDarts(iChangeIndex)
                        tvPatterns.Nodes.Clear()
                        For i As Integer = 0 To udtPatterns.NumPieces - 1
                            SetPatternTree(i)
                        Next
                        tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)
                        ' UpdatePatternRecord and UpdateDartTypesRecord store the changed arrays.
                        UpdatePatternRecord()
                        UpdateDartTypesRecord()
                        Me.txtPieceName.Text = ""
                        cboPiecetype.Text = ""
                        optBodySide(0).Checked = False
                        optBodySide(1).Checked = False
                        optBodySide(2).Checked = False
                        For j As Integer = 0 To 6
                            cboDarts(j).Text = "0"
                        Next
                        iChangeFlag = False
                        iChangeIndex = -1
                        ' The selection is cleared, so another change or delete needs a fresh tree
                        ' click.
                        bPatternSelected = False
                        bResult = CAD1.DeSelectAll()
                        sMsg = "Pattern information has been changed."
                        iResponse = CustomBox(sMsg, 1)
                    Case 1
                        Exit Sub
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Removes the piece chosen in the tree from the arrays, the records and the drawing, after a
    ''' confirmation where a response of 2 proceeds. The steps must stay in order: the deleted index
    ''' and previous count are recorded before the count drops, the arrays are reloaded, then the
    ''' tree, the drawing and the custom blocks are rebuilt.
    ''' </summary>
    Private Sub DeletePiece()
        Dim bResult As Boolean = False
        Dim j As Integer = 0

        Try
            If Not bPatternSelected Then
                sMsg = "Please select the piece to delete."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                sMsg = "This command CANNOT be undone.  Delete selected pattern " & udtPatterns.PieceNames(iChangeIndex) & "?"
                iResponse = CustomBox(sMsg, 2)

                Select Case iResponse
                    Case 2
                        iDeleteFlag = True
                        ' giPrevPieceNum and giPieceIndexDeleted are kept in globals before
                        ' NumPieces is decremented, so that the array-removal and record routines
                        ' can tell which slot went away.
                        giPrevPieceNum = udtPatterns.NumPieces
                        giPieceIndexDeleted = iChangeIndex
                        udtPatterns.NumPieces = udtPatterns.NumPieces - 1
                        Me.txtNumPieces.Text = udtPatterns.NumPieces.ToString
                        ' Without Preserve, ReDim empties PieceNames. LoadPatternRecord then
                        ' refills the arrays from the records. Example: deleting one of 4 pieces
                        ' leaves NumPieces = 3, so PieceNames has indices 0 to 3.
                        ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                        RemoveDartTypesFromArray()
                        LoadPatternRecord()
                        LoadDartTypesRecord()
                        Me.txtPieceName.Text = ""
                        cboPiecetype.Text = ""
                        optBodySide(0).Checked = False
                        optBodySide(1).Checked = False
                        optBodySide(2).Checked = False
                        For j = 0 To 6
                            cboDarts(j).Text = "0"
                        Next
                        ' If the deleted piece lies within the range already tagged, one fewer
                        ' piece counts as done. For example, TagsDone = 3 and deleted index 1
                        ' gives 2. The same global, giChangeTagsDone, carries the reduced value
                        ' for both tags and rules.
                        If udtPatterns.TagsDone > 0 Then
                            If giPieceIndexDeleted < udtPatterns.TagsDone Then
                                giChangeTagsDone = udtPatterns.TagsDone - 1
                                UpdateTagsDone()
                            End If
                        End If
                        If udtPatterns.RulesDone > 0 Then
                            If giPieceIndexDeleted < udtPatterns.RulesDone Then
                                giChangeTagsDone = udtPatterns.RulesDone - 1
                                UpdateRulesDone()
                            End If
                        End If
                        tvPatterns.Nodes.Clear()
                        For j = 0 To udtPatterns.NumPieces - 1
                            SetPatternTree(j)
                        Next
                        tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)
                        UpdatePatternRecord()
                        ' Erases whatever is selected in the drawing. This is the symbol that
                        ' ReloadControls selected when the piece's tree node was clicked.
                        bResult = CAD1.EraseSelected()
                        CAD1.PurgeErased()
                        CAD1.ZoomAllTool()
                        ' After the symbol is erased and purged, the UIDs are reset and the custom
                        ' blocks are recreated so they match the remaining pieces.
                        ResetUIDS()
                        CreateCustomBlocks()
                        iDeleteFlag = False
                        iChangeIndex = -1
                    Case 1
                        Exit Sub
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the pattern sheet in several steps: records, the style's pattern-sheet flag, one or
    ''' two drawing files, and a PNG preview in the reports image folder. The saved flag is set to 1
    ''' early and set back to 0 only if a drawing save fails.
    ''' </summary>
    Private Sub SavePatternSheet()
        Dim sNewFilePath As String = ""
        Dim bResult As Boolean = True
        Dim lImageHeight As Long = 0
        Dim lImageWidth As Long = 0

        Try
            If Me.txtNumPieces.Text = "" Then
                sMsg = "Please enter the total number of patterns."
                iResponse = CustomBox(sMsg, 1)
                Me.txtNumPieces.Enabled = True
                Me.txtNumPieces.Focus()
                Exit Sub
            Else
                udtPatterns.NumPieces = Me.txtNumPieces.Text
            End If

            ' The records are only updated when a pattern record already exists.
            If CheckForPatternRecord() Then
                UpdatePatternRecord()
                UpdateDartTypesRecord()
            End If

            udtStyle.PatternSheet = True
            SavePatternSheetFlag()
            iSaveDataFlag = 1
            ' When pieces have been tagged, the drawing is first saved under the module-2 path and
            ' its rules layer is erased. The module-1 save below then writes the drawing without
            ' that layer.
            If udtPatterns.TagsDone > 0 Then
                udtGlobal.ModuleType = 2
                GetPatternFilePath()
                sNewFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt
                bResult = gActiveCAD.SaveLAS(sNewFilePath)
                EraseRulesLayer()
            End If
            udtGlobal.ModuleType = 1
            GetPatternFilePath()
            sNewFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt
            ' VB's And evaluates both operands, so the module-1 save always runs. A failure of
            ' either save shows the message and marks the data as unsaved.
            If Not (gActiveCAD.SaveLAS(sNewFilePath) And bResult) Then
                sMsg = "Unable to save the pattern file."
                iResponse = CustomBox(sMsg, 1)
                iSaveDataFlag = 0
                Exit Sub
            End If
            ' GetReportsFilePath fills sReportPath and sImagePath, and the preview is written as
            ' the style number followed by "_Pattern.png" in the image folder.
            GetReportsFilePath("Patterns", sReportPath, sImagePath)
            sNewFilePath = sImagePath & udtStyle.StyleNum & "_Pattern.png"
            gActiveCAD.SaveBitmap(sNewFilePath, lImageWidth, lImageHeight)
            sMsg = "Pattern sheet for style " & udtStyle.StyleNum & " has been saved."
            iResponse = CustomBox(sMsg, 1)
            iSaveDataFlag = 1
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rejects a name that matches any stored name in slots 0 to giPieceCounter, and returns focus
    ''' to the box. Names are stored upper-cased, so "front" clashes with "FRONT". An empty box
    ''' skips the check.
    ''' </summary>
    Private Sub txtPieceName_Leave(sender As System.Object, e As System.EventArgs) Handles txtPieceName.Leave
        Try
            If giPieceCounter <= udtPatterns.NumPieces Then
                For i As Integer = 0 To giPieceCounter
                    If Me.txtPieceName.Text <> "" Then
                        If udtPatterns.PieceNames(i) = Me.txtPieceName.Text.ToUpper Then
                            sMsg = "Piece name has already been used.  Please choose another."
                            iResponse = CustomBox(sMsg, 1)
                            Me.txtPieceName.Focus()
                            Exit Sub
                        End If
                    End If
                Next
            End If
            Me.txtPieceName.BackColor = White

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one root node for piece i, with child nodes for its type, its body side, and each dart
    ''' location whose count is above zero. The root node and the type and side nodes carry the
    ''' index i in their Tag. The dart nodes carry the upper-cased piece name instead.
    ''' </summary>
    Private Sub SetPatternTree(i As Integer)
        Dim iPatternsDone As Integer = 0
        Dim bRulesFound As Boolean = False
        Dim sah As Integer = 0
        Dim iPatIndex As Integer = -1

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = CType(i, Integer)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = CType(i, Integer)

        ' Codes "0", "1" and "2" map to Right, Left and Both. Any other value, such as -1, leaves
        ' sBodySide holding the text from the previous piece or click.
        Select Case udtPatterns.BodySide(i)
            Case "0"
                sBodySide = "Right"
            Case "1"
                sBodySide = "Left"
            Case "2"
                sBodySide = "Both"
        End Select

        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = CType(i, Integer)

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

    Private Sub tvPatterns_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick

        Try
            If gbChange Or gbDelete Then
                ' The index is always read from the root node: a child's Tag may hold the piece
                ' name rather than the index, so the code takes the parent's Tag whenever the
                ' clicked node has one.
                iChangeIndex = CType(If(e.Node.Parent Is Nothing, e.Node, e.Node.Parent).Tag, Integer)
                ReloadControls()
                Me.bPatternSelected = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' In change mode, fills the edit controls from slot iChangeIndex. In change or delete mode, it
    ''' then selects the matching symbol in the drawing, which is what DeletePiece later erases. It
    ''' does nothing while a change or delete is being applied.
    ''' </summary>
    Private Sub ReloadControls()
        Dim bResult As Boolean = False
        Dim iRet As Long = -1
        Dim sPieceName As String = ""
        Dim sSymName As String = ""
        Dim bSymFound As Boolean = False

        Try
            If iChangeFlag Or iDeleteFlag Then
                Exit Sub
            Else
                If gbChange Then
                    Me.txtPieceName.Text = udtPatterns.PieceNames(iChangeIndex)
                    cboPiecetype.Text = udtPatterns.PieceTypes(iChangeIndex)
                    cboDarts(0).Text = udtPatterns.CenterDart(iChangeIndex).ToString
                    cboDarts(1).Text = udtPatterns.NeckDart(iChangeIndex).ToString
                    cboDarts(2).Text = udtPatterns.ShoulderDart(iChangeIndex).ToString
                    cboDarts(3).Text = udtPatterns.ArmscyeDart(iChangeIndex).ToString
                    cboDarts(4).Text = udtPatterns.SideDart(iChangeIndex).ToString
                    cboDarts(5).Text = udtPatterns.AboveWaistDart(iChangeIndex).ToString
                    cboDarts(6).Text = udtPatterns.BelowWaistDart(iChangeIndex).ToString
                    ' A body side of -1 means none has been chosen, so no radio button is checked.
                    If Not udtPatterns.BodySide(iChangeIndex) = -1 Then
                        optBodySide(udtPatterns.BodySide(iChangeIndex)).Checked = True
                    End If
                End If
                ' The drawing's entities are walked with First and Next, which pass back each
                ' entity handle in iRet. The first symbol whose name equals the upper-cased piece
                ' name is selected. If no symbol matches, nothing is left selected.
                bResult = CAD1.DeSelectAll()
                sPieceName = Me.txtPieceName.Text.ToUpper
                bResult = CAD1.First(iRet)

                Do While Not bResult = 0
                    sSymName = CAD1.GetSymbolName(iRet)
                    If sSymName = sPieceName Or sSymName = sPieceName.ToUpper Then
                        bSymFound = CAD1.SetSelected(iRet, True)
                        Exit Do
                    End If
                    bResult = CAD1.Next(iRet)
                Loop
                CAD1.ZoomAllTool()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try

    End Sub

    Private Sub btnBack_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnBack.ItemClick
        sMsg = "This commmand cannot be undone. Any unsaved data will be lost.  Return to the previous screen?"
        iResponse = CustomBox(sMsg, 2)

        ' A response of 2 disposes this form and shows the pattern selection form inside the main
        ' MDI window. Unsaved changes are dropped.
        If iResponse = 2 Then
            Me.Dispose()
            frmPatternSelect.MdiParent = frmMain
            frmPatternSelect.Show()
        End If
    End Sub

    Private Sub btnConstPts_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnConstPts.ItemClick
        ' Construction points and handle points are switched on or off together, based on the
        ' current construction-point state, and the view is redrawn to show the change.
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

    Private Sub btnSetQty_Click(sender As Object, e As EventArgs) Handles btnSetQty.Click
        Try
            ' For a new sheet, the count must be a non-zero number. Non-numeric text makes CInt
            ' throw, and the Catch block reports it. Each per-piece array is then sized with ReDim
            ' to NumPieces, which gives NumPieces + 1 entries.
            If Not udtStyle.PatternSheet Then
                If Me.txtNumPieces.Text = "" Then
                    sMsg = "Please enter the number of patterns."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    If CInt(Me.txtNumPieces.Text) = 0 Then
                        sMsg = "Please enter the number of patterns."
                        iResponse = CustomBox(sMsg, 1)
                    Else
                        Me.txtPieceName.Enabled = True
                        Me.cboPiecetype.Enabled = True
                        Me.optBodySide0.Enabled = True
                        Me.optBodySide1.Enabled = True
                        Me.optBodySide2.Enabled = True

                        udtPatterns.NumPieces = Me.txtNumPieces.Text
                        ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                        ReDim udtPatterns.PieceTypes(udtPatterns.NumPieces)
                        ReDim udtPatterns.BodySide(udtPatterns.NumPieces)
                        ' Only slot 0's body side is set to -1 here. ApplySettings sets each later
                        ' slot to -1 as the counter moves forward.
                        udtPatterns.BodySide(0) = -1
                        ReDim udtPatterns.NumDarts(udtPatterns.NumPieces)
                        ReDim udtPatterns.CenterDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.NeckDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.ShoulderDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.ArmscyeDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.SideDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.AboveWaistDart(udtPatterns.NumPieces)
                        ReDim udtPatterns.BelowWaistDart(udtPatterns.NumPieces)
                        If CheckForSymbols() Then
                            Me.txtPieceName.Enabled = True
                        End If
                        ' The message appears when the grouped-pattern count is not above the
                        ' piece count.
                        If Not CheckForGroupedPatterns() > udtPatterns.NumPieces Then
                            sMsg = "Patterns may have been grouped prior to creating the pattern sheet.  Patterns must not be grouped prior to creating the pattern sheet."
                            iResponse = CustomBox(sMsg, 1)
                        End If
                    End If
                End If
            Else
                ' For an existing sheet, giNumPiecesAdded holds how many pieces the new count
                ' adds. For example, entering 5 when NumPieces = 3 gives 2.
                giNumPiecesAdded = CInt(Me.txtNumPieces.Text) - udtPatterns.NumPieces
                LoadDartTypesRecord()
            End If
            Me.txtNumPieces.BackColor = White

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name & "_" & sProcName, ex)
        End Try
    End Sub
#End Region

End Class
