Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars
Imports System.Data.SqlServerCe

Module modEditorFileTools
    ''' <summary>
    ''' Shared by the routines in this module; each sets these values before reading them.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''--------------------------------------------------------------------------------------
    ''Summary -- Allow user to Open a CAD file
    ''--------------------------------------------------------------------------------------
    Friend Sub OpenDrawing()
        Dim bRetVal As Boolean = False

        Try
            If gActiveCAD.IsDrawingEmpty() = False Then
                ' With tool 2084 active, the unsaved-work prompt is skipped and the open dialog
                ' follows directly.
                If (gbDrawingHasChanged = True) And (glCurrUserTool <> 2084) Then
                    sMsg = My.Resources.str11083
                    iResponse = CustomBox(sMsg, 2)
                    Select Case iResponse
                        Case 2  'Save
                            ' Purged before either save path, so both write the purged drawing.
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            ' Drawing 1 is the untitled name set by ClearCurrentDrawing, so it
                            ' goes through Save As.
                            If gsDrawingName = "Drawing 1" Then
                                Call SaveEditorFileAs()
                            Else
                                ' Saved to CurrPath plus the drawing name. The open dialog follows
                                ' only in this branch; the Save As path shows it only when
                                ' SaveEditorCADFile sees tool 2086.
                                bRetVal = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
                                giUndoLevel = 0
                                KillTempFiles()
                                frmOpenCAD.ShowDialog()

                            End If
                        Case 1  'No
                            frmOpenCAD.ShowDialog()
                        ' Cancel leaves the drawing as it is and opens nothing.
                        Case Else
                            Exit Sub
                    End Select
                Else
                    frmOpenCAD.ShowDialog()

                End If
            Else
                frmOpenCAD.ShowDialog()

            End If

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub
    ''--------------------------------------------------------------------------------------
    ''Summary -- Clears the drawing window.  If there is unsaved work in the drawing, ask
    ''  the user if they want to save it first before clearing the window area.  If no
    ''  unsaved work is in the window, then clear the drawing window without asking.
    ''--------------------------------------------------------------------------------------
    Friend Sub ClearCurrentDrawing()
        Try
            If gActiveCAD.IsDrawingEmpty() = False Then
                If gbDrawingHasChanged = True Then
                    sMsg = My.Resources.str410
                    iResponse = CustomBox(sMsg, 2)
                    Select Case iResponse
                        Case 2  'Save
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            gbDrawingHasChanged = False
                            gsDrawingName = "Drawing 1"
                            frmEditor.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
                            giUndoLevel = 0
                            KillTempFiles()
                        Case 1  'No
                            ' Declining returns early and skips the tool and command label reset
                            ' below.
                            Exit Sub
                    End Select
                Else
                    gActiveCAD.ClearDrawing()
                    gActiveCAD.PurgeErased()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    gbDrawingHasChanged = False
                    gsDrawingName = "Drawing 1"
                    frmEditor.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
                    giUndoLevel = 0
                    KillTempFiles()

                End If
            Else
                ' An empty drawing is only renamed; nothing is cleared or purged.
                gsDrawingName = "Drawing 1"
                frmEditor.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName

            End If

            ' Runs on every path except the early return.
            glCurrUserTool = 0
            glPrevUndoTool(giUndoLevel) = 0
            lblCmd.Text = ""

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub
    ''----------------------------------------------------------------------------------------
    ''Summary -- Print current editor contents.
    ''----------------------------------------------------------------------------------------
    Friend Sub PrintDrawing()
        Dim sFileName As String = ""
        Dim bRetVal As Boolean = False
        Dim sText As String = ""
        Dim sText2 As String = ""

        Try
            'First create a print help menu
            Call GeneratePrintScreenHelpHTML()

            'If print registration marks are off, ask the user to turn them on.
            If udtPrint.PrintMarks = False Then
                sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                iResponse = CustomBox(sMsg, 2)
                ' Answering 2 turns marks on in udtPrint, so the setting holds for later prints
                ' too.
                If iResponse = 2 Then
                    udtPrint.PrintMarks = True

                End If

            End If

            'Check for blocks (groups) of objects in the CAD file before printing.  Groups 
            ' of objects will help draw the user's attention to certain problem areas and
            ' provide a reference for them when they are editing.
            If CheckForAllBlocks() = True Then
                ' Reached when CheckForAllBlocks found an element that is not kind 14. The box is
                ' shown with style 3, where 2 means Yes and 1 means No.
                sMsg = My.Resources.str10040
                sText = "  " & My.Resources.str10041
                iResponse = CustomBox(sMsg & sText, 3)
                Select Case iResponse
                    Case 2  '"Yes
                        ' The name keeps its extension here. A drawing plan.tdr with FileExt .tdr
                        ' gives Contents\plan.tdr.tdr, while the Else branch strips it first and
                        ' gives Contents\plan.tdr.
                        sFileName = gsDrawingName
                        ' In this routine FileExt defaults to .tdr with a leading dot.
                        ' SaveEditorFileAs stores it without the dot.
                        If udtGlobal.FileExt = "" Then
                            udtGlobal.FileExt = ".tdr"

                        End If
                        'Save the .las file in the working directory, \Contents.
                        ' This file is a mirror of what is in the editor.  Malls
                        ' uses .las files to store only the objects that have been 
                        ' created by the user in Malls or the editor.
                        sFileName = gsSystemPath & "\Contents\" & sFileName & udtGlobal.FileExt
                        bRetVal = gActiveCAD.SaveLAS(sFileName)
                        giUndoLevel = 0     'Users cannot print and undo at the same time.
                        gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                        gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                        gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                        gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
                        gActiveCAD.SetPrintSetup(True)
                        gActiveCAD.EnablePrintScale(True)
                        gActiveCAD.EnableTileSelect(True)
                        gActiveCAD.EnablePieceSelect(True)
                        If udtPrint.PrintMarks = True Then
                            gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                        Else
                            gActiveCAD.SetPrintReferenceMarkStyle(-1)

                        End If
                        gActiveCAD.PrintFile(sFileName)

                    Case 1 'No.  Cancel the Print command.
                        glCurrUserTool = 0
                        ' Exit Try skips the Kill and the tool and label reset below, so no mirror
                        ' file is written or deleted.
                        Exit Try

                End Select

            Else

                'Save the .las file in the working directory, \Contents.
                ' This file is a mirror of what is in the editor.  Malls
                ' uses .las files to store only the objects that have been 
                ' created by the user in Malls or the editor.
                sFileName = GetFileNameWithoutExtension(gsDrawingName)
                If udtGlobal.FileExt = "" Then
                    udtGlobal.FileExt = ".tdr"

                End If
                sFileName = gsSystemPath & "\Contents\" & sFileName & udtGlobal.FileExt
                bRetVal = gActiveCAD.SaveLAS(sFileName)
                giUndoLevel = 0     'Users cannot print and undo at the same time.
                gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
                gActiveCAD.SetPrintSetup(True)
                gActiveCAD.EnablePrintScale(True)
                gActiveCAD.EnableTileSelect(True)
                gActiveCAD.EnablePieceSelect(True)
                If udtPrint.PrintMarks = True Then
                    gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    gActiveCAD.SetPrintReferenceMarkStyle(-1)

                End If
                gActiveCAD.PrintFile(sFileName)

            End If

            ' The mirror file is deleted as soon as PrintFile returns, so PrintFile must have
            ' finished with it by then.
            Kill(sFileName)

            glCurrUserTool = 0
            lblCmd.Text = ""

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub
    ''----------------------------------------------------------------------------------------
    ''Summary -- Close out of the CAD program
    ''----------------------------------------------------------------------------------------
    Friend Sub ExitCameo()
        Dim bRetVal As Boolean = False

        Try
            'Security Code
            If gbRetailMode = True Then
                ' Unsaved work is checked only when gbRetailMode is True. Otherwise the program
                ' ends without prompting.
                If gActiveCAD.IsDrawingEmpty() = False Then
                    'Check for unsaved work
                    If gbDrawingHasChanged = True Then
                        sMsg = My.Resources.str11083
                        iResponse = CustomBox(sMsg, 3)
                        Select Case iResponse
                            Case 2 'Save
                                gActiveCAD.PurgeErased()
                                gActiveCAD.UnloadUnusedSymbolDefinitions()
                                ' An untitled drawing goes through Save As. Tool 2088 is set
                                ' first, and SaveEditorCADFile resets the tool to 0.
                                If gsDrawingName = "Drawing 1" Or (gsDrawingName) = Nothing Or gsDrawingName = "" Then
                                    glCurrUserTool = 2088
                                    Call SaveEditorFileAs()

                                Else
                                    bRetVal = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
                                    If bRetVal = True Then
                                        gbDrawingHasChanged = False

                                    End If

                                End If
                                ' A drawing still marked as changed was not saved, so the exit
                                ' is cancelled and the program keeps running.
                                If gbDrawingHasChanged = True Then
                                    gbProgramClosing = False
                                    glCurrUserTool = 0
                                    Exit Sub
                                End If
                                ' End in the Finally block stops the process whether the config
                                ' update succeeds or fails. Errors are logged with
                                ' GeneralErrorNoDialog.
                                Try
                                    udtGlobal.WindowState = frmMain.WindowState
                                    If gbShowHelp = True Then
                                        frmHelp.Dispose()

                                    End If
                                    UpdateConfigSettings()
                                Catch ex As Exception
                                    Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                                    GeneralErrorNoDialog(SubName, ex)
                                Finally
                                    End

                                End Try

                            Case 1 'No
                                ' Ends at once without saving or updating the config settings.
                                gbProgramClosing = True
                                End

                            Case Else
                                ' Any other answer cancels the exit and keeps the program running.
                                gbProgramClosing = False
                                glCurrUserTool = 0
                                Exit Sub
                        End Select

                    Else 'No unsaved work in drawing
                        ' Closing is flagged before the config update, so the flag is set even if
                        ' that update fails.
                        gbProgramClosing = True
                        'Save the current mall size and close Malls without asking
                        Try
                            udtGlobal.WindowState = frmMain.WindowState
                            If gbShowHelp = True Then
                                frmHelp.Dispose()

                            End If
                            UpdateConfigSettings()
                        Catch ex As Exception
                            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                            GeneralErrorNoDialog(SubName, ex)
                        Finally
                            End

                        End Try

                    End If

                Else
                    gbProgramClosing = True
                    'Save the current mall size and close Malls without asking
                    Try
                        udtGlobal.WindowState = frmMain.WindowState
                        If gbShowHelp = True Then
                            frmHelp.Dispose()

                        End If

                        UpdateConfigSettings()
                    Catch ex As Exception
                        Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                        GeneralErrorNoDialog(SubName, ex)
                    Finally
                        End

                    End Try

                End If

            Else
                gbProgramClosing = True
                'Save the current mall size and close Malls without asking
                Try
                    udtGlobal.WindowState = frmMain.WindowState
                    If gbShowHelp = True Then
                        frmHelp.Dispose()

                    End If

                    UpdateConfigSettings()
                Catch ex As Exception
                    Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                    GeneralErrorNoDialog(SubName, ex)
                Finally
                    End

                End Try

            End If

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(SubName, ex)

        End Try

    End Sub
    ''----------------------------------------------------------------------
    ''Summary -- Checks for all blocks created by Malls in the current drawing
    ''----------------------------------------------------------------------
    Friend Function CheckBlocks() As Boolean
        Dim bRetVal As Boolean = False
        Dim lSuperIndex As Long = -1
        Dim lElementKind As Long = -1

        CheckBlocks = False

        Try
            ' Clears any selection before walking the elements from First to Next.
            bRetVal = gActiveCAD.DeSelectAll()
            bRetVal = gActiveCAD.First(lSuperIndex)
            While bRetVal = True
                lElementKind = gActiveCAD.GetKind(lSuperIndex)
                If gActiveCAD.IsValid(lSuperIndex) = True Then
                    ' Stops at the first valid kind 14 element. It returns False when there is
                    ' none, when the drawing is empty, or when an error was reported.
                    If lElementKind = 14 Then
                        'Found at least one element that's a block
                        CheckBlocks = True
                        Exit Function
                    End If
                End If

                bRetVal = gActiveCAD.Next(lSuperIndex)
            End While

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Function
    ''----------------------------------------------------------------------
    ''Summary -- Checks for all blocks created by Malls in the current drawing
    ''----------------------------------------------------------------------
    Friend Function CheckForAllBlocks() As Boolean
        Dim bRetVal As Boolean = False
        Dim lSuperIndex As Long = -1
        Dim lElementKind As Long = -1

        CheckForAllBlocks = False

        Try
            ' Any current selection is cleared first, so callers lose the user's selection as a
            ' side effect.
            bRetVal = gActiveCAD.DeSelectAll()
            bRetVal = gActiveCAD.First(lSuperIndex)
            While bRetVal = True
                lElementKind = gActiveCAD.GetKind(lSuperIndex)
                If gActiveCAD.IsValid(lSuperIndex) = True Then
                    ' Returns True as soon as one valid element is not kind 14, so True means at
                    ' least one ungrouped object exists. An empty drawing, or one made only of
                    ' kind 14 elements, gives False.
                    If lElementKind <> 14 Then
                        'Found at least one element that's not a block
                        CheckForAllBlocks = True
                        Exit Function
                    End If
                End If

                bRetVal = gActiveCAD.Next(lSuperIndex)
            End While

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Function
    ''--------------------------------------------------
    ''Summary -- Create layout blocks.
    ''--------------------------------------------------
    Friend Sub CreateLayoutBlocks()
        Dim bRetVal As Boolean = False
        Dim sUniqueSymbolName As String = ""
        Dim sText As String = ""
        ' This local hides the module-level iResponse, so the module value is left unchanged.
        Dim iResponse As Integer = 0
        Dim lSuperIndex As Long = -1

        Try
            'If an object is selected then...
            sUniqueSymbolName = gActiveCAD.GetNewUniqueSymbolName()
            If gActiveCAD.IsAnythingSelected() Then
                'Name the new layout block
                bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sUniqueSymbolName)

                'If bRetVal is false, the objects are not grouped to make the block.
                If bRetVal = False Then
                    sText = "Objects were not grouped.  Please try again."
                    iResponse = CustomBox(sText, 1)
                    glCurrUserTool = 0  'Ends current command
                Else
                    'The last object created is the block just created, so make it selected.
                    bRetVal = gActiveCAD.Last(lSuperIndex)
                    bRetVal = gActiveCAD.SetSelected(lSuperIndex, True)
                    ' The block goes on layer 88, and display of that layer is switched on.
                    gActiveCAD.SetLayer(lSuperIndex, 88)
                    gActiveCAD.SetLayerDisplay(88, True)
                    gActiveCAD.RedrawTool()
                End If

            End If

            'Then, make sure there are no objects left selected
            bRetVal = gActiveCAD.DeSelectAll()
            ' Reached on every path without an exception, including nothing selected or a failed
            ' grouping, so the tool always ends here.
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()
            glCurrUserTool = 0

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub
    ''-----------------------------------------------------------------------
    ''Summary -- Writes recently used drawing file names to the database,
    ''  then uses the list to allow quick access through the File menu
    ''-----------------------------------------------------------------------
    Friend Sub WriteRecentFiles(ByVal sFileName As String)
        Dim SqlCon As SqlCeConnection = New SqlCeConnection(gsSettingsData)
        Dim SqlCmd As SqlCeCommand = New SqlCeCommand
        Dim strSQL As String = Nothing
        Dim i As Integer = 0
        Dim bFoundName As Boolean = False

        'Ignore duplicate file names
        i = 0
        Do
            ' Scans all 20 slots, so gsRecentFiles must hold at least 20 elements. VB string
            ' comparison treats Nothing as "", so an empty name matches an empty slot and is not
            ' added. A name already present stays where it is.
            If sFileName = gsRecentFiles(i) Then
                bFoundName = True
                Exit Do
            End If
            i = i + 1
        Loop Until i > 19
        If bFoundName = False Then
            'No punch and separators.  Just add names to the list until the last
            ' 20 files have been stored.
            For i = 0 To 18
                ' Fills the first empty slot, where Nothing and "" both count as empty.
                If gsRecentFiles(i) = "" Or gsRecentFiles(i) Is Nothing Then
                    gsRecentFiles(i) = sFileName
                    Exit For
                End If
                If gsRecentFiles(i + 1) = "" Or gsRecentFiles(i + 1) Is Nothing Then
                    gsRecentFiles(i + 1) = sFileName
                    Exit For
                End If
                ' Once slots 0 to 18 are all filled, slot 19 is overwritten every time. The first
                ' 19 entries then never change. Example: with all 20 filled, adding c.tdr replaces
                ' only slot 19.
                If i + 1 = 19 Then
                    gsRecentFiles(i + 1) = sFileName
                    Exit For
                End If
            Next

        End If

        'Now update the database table.  The ID ensures that only the changes made
        ' above are updated.
        Try
            SqlCmd.Connection = SqlCon
            SqlCon.Open()
            ' Only the row with ID 0 is changed. If that row is absent, the statement changes
            ' nothing and raises no error.
            strSQL = "UPDATE TDRRecentFiles SET Recent1 = @Recent1, " & _
                "Recent2 = @Recent2, Recent3 = @Recent3, " & _
                "Recent4 = @Recent4, Recent5 = @Recent5, " & _
                "Recent6 = @Recent6, Recent7 = @Recent7, " & _
                "Recent8 = @Recent8, Recent9 = @Recent9, " & _
                "Recent10 = @Recent10, Recent11 = @Recent11, " & _
                "Recent12 = @Recent12, Recent13 = @Recent13, " & _
                "Recent14 = @Recent14, Recent15 = @Recent15, " & _
                "Recent16 = @Recent16, Recent17 = @Recent17, " & _
                "Recent18 = @Recent18, Recent19 = @Recent19, " & _
                "Recent20 = @Recent20 WHERE ID = 0"
            SqlCmd.CommandText = strSQL
            For i = 0 To 19
                ' Parameter names run from @Recent1 to @Recent20 for slots 0 to 19. Slots holding
                ' Nothing are sent as empty strings.
                SqlCmd.Parameters.AddWithValue("@Recent" & (i + 1), If(gsRecentFiles(i), ""))
            Next
            SqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        Finally
            ' Runs even when Open or the update fails.
            SqlCon.Close()

        End Try

    End Sub
    ''-----------------------------------------------------------------------
    ''Summary -- Get a list of recently used files
    ''-----------------------------------------------------------------------
    Friend Sub GetRecentFiles()
        Dim SqlCon As SqlCeConnection = New SqlCeConnection(gsSettingsData)
        Dim strSQL As String = ""
        Dim Tbl As DataTable = New DataTable
        Dim Row As DataRow
        Dim i As Integer = 0
        Dim sTemp As String = ""

        Try
            'First get all the last x number of recently used files from the database
            strSQL = "SELECT * FROM TDRRecentFiles"
            Dim Adp As SqlCeDataAdapter = New SqlCeDataAdapter(strSQL, SqlCon)
            ' Fill opens and closes the connection itself.
            Adp.Fill(Tbl)
            ' An empty table leaves gsRecentFiles unchanged, and the Finally block still disposes
            ' Tbl.
            If Tbl.Rows.Count = 0 Then
                'No recently used files in list.
                Exit Sub

            End If

            'gsRecentFiles() will hold the last 20 recently used files.
            Row = Tbl.Rows(0)   ' Because there is only 1 row of filenames.
            For i = 0 To 19
                ' Null columns leave the matching slot as it was, so values already in
                ' gsRecentFiles are kept. Columns Recent1 to Recent20 must exist.
                If Not (DBNull.Value.Equals(Row("Recent" & i + 1))) Then gsRecentFiles(i) = Row("Recent" & i + 1)

            Next

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        Finally
            Tbl.Dispose()

        End Try

    End Sub
    ''-----------------------------------------------------------------------
    ''Summary -- Save a blank drawing as a new file name in the editor
    ''-----------------------------------------------------------------------
    Friend Sub SaveEditorFileAs()
        Dim sFileNameNoExt As String = ""
        Dim sFileNameOnly As String = ""
        Dim sPathName As String = ""

        Try
            ' Cleared so that an earlier file name cannot pass for a new choice. An empty name
            ' after the dialog means the user cancelled.
            frmEditor.SD1.FileName = ""
            frmEditor.SD1.InitialDirectory = udtGlobal.LastSavePath
            frmEditor.SD1.Title = "Save As"
            frmEditor.SD1.Filter = "Tech Drawing (*.tdr)|*.tdr|Vector File (*.dxf)|*.dxf|Raster File (*.png)|*.png"
            frmEditor.SD1.OverwritePrompt = True
            frmEditor.SD1.ShowDialog()
            If Len(frmEditor.SD1.FileName) = 0 Then
                Exit Sub
            Else
                sFileNameOnly = New System.IO.DirectoryInfo(frmEditor.SD1.FileName).Name
                ' The path is the full name minus its last part, keeping the trailing separator.
                ' For Plans\a b.tdr this gives Plans\ and a file name of a b.tdr.
                sPathName = Left(frmEditor.SD1.FileName, Len(frmEditor.SD1.FileName) - Len(New System.IO.DirectoryInfo(frmEditor.SD1.FileName).Name))
                ' The file is written under this processed name, not under the name typed in the
                ' dialog.
                sFileNameNoExt = GetFileNameWithoutExtension(frmEditor.SD1.FileName)
                sFileNameNoExt = ReplaceSpace(sFileNameNoExt, "_")
                sFileNameNoExt = ReplaceApostrophe(sFileNameNoExt, "_")
                ' FilterIndex is 1-based and follows the order of the Filter string. The extension
                ' is stored without a dot because SaveEditorCADFile matches that form.
                If frmEditor.SD1.FilterIndex = 1 Then
                    sFileNameNoExt = sFileNameNoExt & ".tdr"
                    udtGlobal.FileExt = "tdr"

                ElseIf frmEditor.SD1.FilterIndex = 2 Then
                    sFileNameNoExt = sFileNameNoExt & ".dxf"
                    udtGlobal.FileExt = "dxf"

                ElseIf frmEditor.SD1.FilterIndex = 3 Then
                    sFileNameNoExt = sFileNameNoExt & ".png"
                    udtGlobal.FileExt = "png"

                Else                        ' Default to .tdr
                    sFileNameNoExt = sFileNameNoExt & ".tdr"
                    udtGlobal.FileExt = "tdr"

                End If
            End If

            'Save the editor contents under the new file name in the chosen folder.
            Call SaveEditorCADFile(sFileNameNoExt, sPathName, sFileNameOnly)
            ' Reset after every save so that the next save takes the SaveLAS path.
            udtGlobal.FileExt = "tdr"

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub
    ''----------------------------------------------------------------------------------
    ''Summary -- Save the editor contents to a new data file name, as a drawing, DXF
    ''  or bitmap file depending on the current file extension.
    ''----------------------------------------------------------------------------------
    Friend Sub SaveEditorCADFile(sFileName As String, sPathName As String, sTitle As String)
        Dim l As Long = 0
        Dim h As Long = 0
        Dim bRetVal As Boolean = False
        Dim bHasConstructionPt As Boolean = False

        Try
            ' Processes pending window messages before the save begins, so other event handlers
            ' can run at this point.
            Application.DoEvents()

            ' The state is read before saving so that the later step turns it back on only if it
            ' was on.
            bHasConstructionPt = gActiveCAD.GetConstructionPoint()
            If bHasConstructionPt = True Then
                'Turn off the Construction Point if it is enabled
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.SetHandlePoint(False)

                gActiveCAD.RedrawTool()

            End If

            ' Values are compared without a leading dot. Anything else, including .tdr as set by
            ' PrintDrawing, is saved with SaveLAS.
            Select Case udtGlobal.FileExt
                Case "jpg", "png", "bmp"
                    ' bRetVal is not set in this branch, so after a bitmap save the paths and
                    ' drawing name below stay unchanged.
                    gActiveCAD.SaveBitmap(sPathName & sFileName, l, h)
                    giUndoLevel = 0     'Users cannot save a data file and undo in the same step
                    KillTempFiles()
                Case "dxf"
                    bRetVal = gActiveCAD.SaveDXF(sPathName & sFileName)
                    giUndoLevel = 0
                    KillTempFiles()
                Case Else
                    bRetVal = gActiveCAD.SaveLAS(sPathName & sFileName)
                    giUndoLevel = 0
                    KillTempFiles()
            End Select

            If bRetVal = True Then
                udtGlobal.LastSavePath = sPathName
                udtGlobal.CurrPath = sPathName
                gsDrawingName = sFileName
                frmEditor.sbDrawingName.Caption = "Drawing Name: " & sFileName
            End If

            If bHasConstructionPt = True Then
                'Turn the Construction Point back on if it was enabled
                gActiveCAD.SetConstructionPoint(True)
                gActiveCAD.SetHandlePoint(True)

                gActiveCAD.RedrawTool()
            End If

            ' With tool 2086 active, the open dialog follows the save.
            If glCurrUserTool = 2086 Then
                frmOpenCAD.ShowDialog()
            End If

            UpdateConfigSettings()
            glCurrUserTool = 0
            lblCmd.Text = ""
            If bRetVal = True Then gbDrawingHasChanged = False

        Catch ex As Exception
            Dim SubName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(SubName, ex)

        End Try

    End Sub

End Module
