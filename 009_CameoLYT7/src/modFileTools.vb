Option Strict Off
Option Explicit On

Imports CADEngine.NET
Imports DevExpress.XtraBars
Imports CameoLYT7.modStructures
Imports CameoLYT7.modGlobals
Imports System.IO
Imports CameoLYT7.modErrorCode
Imports CameoLYT7.modUtilities
Imports CameoLYT7.modLayoutsDBRecords
Imports CameoLYT7.modFilePaths

''' <summary>
''' Shared file actions for the layout screen. sMsg and iResponse are module-level and reused by
''' every prompt here. Callers treat a CustomBox answer of 2 as yes and 1 as no.
''' </summary>
Module modFileTools

    'Warning message variables
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    'Html Help files
    Dim sHTMLName As String = ""
    ' 
    '----------------------------------------------------------------------------------------------------------
    ':PROCEDURE:         SaveLayout
    ':DESCRIPTION:       Saves the current layout to ..\CameoLYT7\Styles\Layouts\ directory.
    ':PARAMETERS:        na
    ':RETURNS:           na
    ':MODIFIED:          na
    ' 
    ':START ------------------------------------------------------------------------------------------------
    Friend Sub SaveLayout()
        ' An error in any step goes to GeneralError and ends the save, so the later steps and the
        ' confirmation message are skipped.
        On Error GoTo PROC_ERR

        Const SUB_NAME As String = "SaveLayout"
        Const ALL As Boolean = True


        Dim sLftErrMsg As String
        Dim sPngErrMsg As String
        Dim sPNGLayouts As String
        Dim lWidth As Long
        Dim lHeight As Long
        Dim sSaveName As String
        Dim bSaved As Boolean

        '661 Purge and Unload Unused Symbols
        gActiveCAD.PurgeErased()
        gActiveCAD.UnloadUnusedSymbolDefinitions()
        '1361
        udtStyle.StyleNum = udtLayout.StylesList(0)

        ' gbRetailMode is Boolean: Case 0 matches False (evaluation mode) and ALL matches True.
        ' The first style number, set just above, is used to name the PNG below. An empty
        ' StylesList raises before anything is saved.
        Select Case gbRetailMode
            Case Is = 0
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)

            Case Is = ALL
                ' This is set before GetPatternFilePath runs. SaveAsDXF sets glVELSANIA before the same
                ' call.
                udtGlobal.ModuleType = ModType.glLYT
                'Get the current style number and set the file path
                GetPatternFilePath()

                ' The layout name is appended directly, so gsFilePath must end with a path
                ' separator.
                sSaveName = gsFilePath & udtLayout.Name & gsFileExt

                '1690 Save the current Layout 
                bSaved = gActiveCAD.SaveLAS(sSaveName)
                If bSaved = False Then
                    sMsg = "Layout " & udtLayout.Name & " could not be saved."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                'Save the image for pgdn
                Call GetReportsFilePath("Layout", sLftErrMsg, sPngErrMsg)
                ' GetReportsFilePath returns the folder in its third argument. For style 12 the
                ' image is that folder plus "12_Layout.png".
                sPNGLayouts = sPngErrMsg & udtStyle.StyleNum & "_Layout.png"
                '4854
                gActiveCAD.SaveBitmap(sPNGLayouts, lWidth, lHeight)

                ' This is marked saved before the layout record is written or updated.
                udtLayout.LayoutSaved = True

                ' An existing record is updated, so a layout never gets a second record.
                If CheckForLayoutRecord() = True Then
                    UpdateLayoutRecord()
                Else
                    SaveLayoutRecord()
                End If

                '6101
                For i As Integer = 0 To udtLayout.StyleCount - 1
                    ' This leaves udtStyle.StyleNum at the last style in the list. StyleCount must
                    ' not exceed the length of StylesList.
                    udtStyle.StyleNum = udtLayout.StylesList(i)
                    udtStyle.LayoutSaved = True
                    UpdateStyleLayoutSaved()
                Next i


                KillTempFiles()
                ' The current tool and the undo level return to zero. gbLayoutSaved stops
                ' ExitApplication from asking to save again.
                glCurrUserTool = 0
                giUndoLevel = 0
                gbLayoutSaved = True

                sMsg = "Layout " & udtLayout.Name & " has been saved."
                iResponse = CustomBox(sMsg, 1)

        End Select

PROC_EXIT:
        Exit Sub

PROC_ERR:
        GeneralError(SUB_NAME, Err.GetException())
        Resume PROC_EXIT
    End Sub
    ' 
    '---------------------------------------------------------------------
    ':PROCEDURE:         SaveAsDXF
    ':DESCRIPTION:       Saves the Layout to .DXF format
    ':PARAMETERS:        N/A
    ':RETURNS:           N/A
    ':MODIFIED:
    ' 
    ':START----------------------------------------------------------------------
    Friend Sub SaveAsDXF()

        Const ALL As Boolean = True

        Dim sFileName As String
        Dim sLYTErrMsg As String = ""
        Dim sPSGErrMsg As String = ""
        Dim lWidth As Int32 = 0
        Dim lHeight As Int32 = 0
        Dim bSaved As Boolean

        ' This uses the same evaluation-mode gate as SaveLayout but has no error handler. An
        ' exception from any step reaches the caller, and the message is not shown.
        Select Case gbRetailMode
            Case Is = 0
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)

            Case Is = ALL

                '661 Purge and Unload Unused Symbols
                gActiveCAD.PurgeErased()
                gActiveCAD.UnloadUnusedSymbolDefinitions()

                ' ModuleType stays glVELSANIA after this returns.
                udtGlobal.ModuleType = ModType.glVELSANIA
                'Get the current style number and set the file path
                GetPatternFilePath()

                ' The file is written beside the layout file, with .dxf in place of gsFileExt.
                sFileName = gsFilePath & udtLayout.Name & ".dxf"

                '2058 output dxf
                bSaved = gActiveCAD.SaveDXF(sFileName)
                If bSaved = False Then
                    sMsg = "Layout " & udtLayout.Name & " could not be saved to the .DXF format."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                KillTempFiles()
                glCurrUserTool = 0
                giUndoLevel = 0
                ' A DXF export also counts as a save, so ExitApplication will not prompt.
                gbLayoutSaved = True

                sMsg = "Layout " & udtLayout.Name & " has been saved to the .DXF format in the Styles\Layouts folder."
                iResponse = CustomBox(sMsg, 1)

        End Select

    End Sub
    ' 
    '----------------------------------------------------------------------------------------------------------
    ':PROCEDURE:         PrintCurrentDrawing
    ':DESCRIPTION:       Scales the drawing up for a full page print
    ':PARAMETERS:        na
    ':RETURNS:           na
    ':MODIFIED:          na
    ' 
    ':START ------------------------------------------------------------------------------------------------ 
    Friend Sub PrintCurrentDrawing()

        Const ALL As Boolean = True

        Dim sSaveName As String = ""
        Dim bSaved As Boolean = False
        Dim sPrintFileName As String = ""
        Dim sHelpFileName As String = ""

        Try
            '3540
            Call GeneratePrintScreenHelpHTML()

            ' The print help page above is generated even in evaluation mode. Exit Sub leaves
            ' before Kill, and no file has been written at that point.
            Select Case gbRetailMode
                Case 0
                    sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub

                Case Is = ALL
                    If udtPrint.PrintMarks = False Then
                        sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                        iResponse = CustomBox(sMsg, 2)
                        ' An answer of 2 turns marks on in udtPrint, so the choice carries into
                        ' later prints and reprints.
                        If iResponse = 2 Then
                            udtPrint.PrintMarks = True
                        End If
                    End If

                    ' An empty drawing is neither saved nor printed.
                    If Not gActiveCAD.IsDrawingEmpty Then
                        gbShowStripePlaid = udtPrintInfo.StripePlaid

                        ' Re-Calculate the length
                        CurrentLength()

                        'Erase the text then re-add
                        EraseLayoutText()

                        ' Text is erased before both branches. With print data on, GetSymbolCount
                        ' runs before AddLayoutText. Notes print only when print data is off and
                        ' the notes are not empty.
                        Select Case udtPrintInfo.PrintData
                            Case True
                                GetSymbolCount()
                                AddLayoutText()
                            Case Else
                                EraseLayoutText()
                                If udtPrintInfo.Notes = True And udtLayout.Notes <> "" Then
                                    PrintLayoutNotes(0)
                                End If
                        End Select

                        ' 2228
                        gActiveCAD.SetLayerDisplay(LYT_LAYERS.layRulersCirclesLines, udtPrintInfo.Rectangle)

                        ' 2229
                        gActiveCAD.SetLayerDisplay(LYT_LAYERS.layCornerText, udtPrintInfo.PrintData)

                        ' 2230
                        gActiveCAD.SetLayerDisplay(LYT_LAYERS.layFoldline, udtPrintInfo.Foldline)

                        '2231
                        gActiveCAD.SetLayerDisplay(LYT_LAYERS.layStripes, udtPrintInfo.StripePlaid)

                        ' BUG 1499 Causing problems in ver 2.0.0.6 when printing large layouts at 75% scale
                        '2084
                        gActiveCAD.ZoomAllTool()

                        '5685 Save the Layout to the specified directory
                        sSaveName = gsSystemPath & "\Contents\" & udtLayout.Name & ".lyt"
                        ' Text, layer display and zoom are all set before this save, and PrintFile
                        ' prints from the saved file.
                        bSaved = gActiveCAD.SaveLAS(sSaveName)

                        ' The scale is reset to 0 on every print, which replaces any earlier value
                        ' in udtPrint.
                        udtPrint.PrintScale = 0

                        ' If the save fails, nothing is configured or printed.
                        If bSaved = True Then
                            '2099
                            gActiveCAD.SetPrintScale(udtPrint.PrintScale)

                            '3533
                            gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)

                            ' 2136
                            gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)

                            '4339
                            gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)

                            '3454 Actually used for system drives user the system folder so you get stripe and notice order.
                            gActiveCAD.SetRestorePrintFolder(gsReprintPath)

                            '3557 Display the Print Dialog
                            gActiveCAD.SetPrintSetup(True)

                            '5523 
                            gActiveCAD.EnablePrintScale(True)

                            '5521
                            gActiveCAD.EnableTileSelect(True)

                            '5522
                            gActiveCAD.EnablePieceSelect(True)

                            '2137
                            If udtPrint.PrintMarks = True Then
                                ' The -1 in the other branch turns the marks off.
                                gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                            Else
                                gActiveCAD.SetPrintReferenceMarkStyle(-1)
                            End If

                            '1689 Print the drawing
                            gActiveCAD.PrintFile((sSaveName))

                        End If
                    End If
            End Select

            ' This deletes the copy written to Contents once printing is done.
            If bSaved = True Then Kill(sSaveName)
            glCurrUserTool = 0

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ' 
    '---------------------------------------------------------------------------------------------------------- 
    ':PROCEDURE:         RePrintStyle
    ':DESCRIPTION:       Reprints a previously accessed style            
    ':PARAMETERS:        sPrintFileName (string)          
    ':RETURNS:           N/A
    ':MODIFIED:          na 
    '   
    ':START---------------------------------------------------------------------------------------------------- 
    Friend Sub RePrintStyle(ByVal sPrintFileName As String)

        Try
            ' The scale is reset even in evaluation mode.
            udtPrint.PrintScale = 0

            ' Evaluation mode does nothing here and shows no message, unlike PrintCurrentDrawing.
            Select Case gbRetailMode
                Case 0
                    ' Do nothing here
                Case Else

                    ' This is the same folder PrintCurrentDrawing registers, and the settings
                    ' follow the same order. SetReprint then marks the job as a reprint before
                    ' PrintFile runs.
                    gActiveCAD.SetRestorePrintFolder(gsReprintPath)

                    '2099
                    gActiveCAD.SetPrintScale(udtPrint.PrintScale)

                    '3533
                    gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)

                    ' 2136
                    gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)

                    '3557 Display the Print Dialog
                    gActiveCAD.SetPrintSetup((True))

                    '5523 
                    gActiveCAD.EnablePrintScale(True)

                    '5521
                    gActiveCAD.EnableTileSelect(True)

                    '5522
                    gActiveCAD.EnablePieceSelect(True)

                    '2137 Add or modify the registration marks
                    If udtPrint.PrintMarks = True Then
                        gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else

                        'Need to turn off the registration marks
                        gActiveCAD.SetPrintReferenceMarkStyle(-1)

                    End If

                    gActiveCAD.SetReprint(True)
                    '5515
                    gActiveCAD.PrintFile(sPrintFileName)

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
    ' 
    '-----------------------------------------------------------------------------------------------------------
    ':PROCEDURE:         ExitApplication
    ':DESCRIPTION:       Make any decisions and exit the program
    ':PARAMETERS:        N/A
    ':RETURNS:           N/A
    ':MODIFIED:       
    ' 
    ':START
    Friend Sub ExitApplication()

        Const ALL As Boolean = True
        Const OFF As Boolean = False

        Try
            ' Evaluation mode leaves without prompting, without saving settings and without
            ' deleting temp files.
            Select Case gbRetailMode
                Case 0
                    'Kill the Yardage form process
                    frmYardage.Dispose()
                    ' gsFormFlag must be set before ShowForm, which chooses the form by this
                    ' string.
                    gsFormFlag = "frmWelcome"

                    'Call to start the welcome screen
                    ShowForm()

                Case Is = ALL

                    If gbLayoutSaved = False Then
                        sMsg = My.Resources.str1001
                        iResponse = CustomBox(sMsg, 2)
                        ' Answer 2 saves and leaves, 1 discards temp files and leaves, and
                        ' anything else cancels and stays on the layout screen.
                        Select Case iResponse
                            Case Is = 2
                                ' SaveLayout deletes temp files itself, so this branch does not
                                ' call KillTempFiles.
                                Call SaveLayout()
                                If gbLayoutSaved = False Then
                                    glCurrUserTool = 0
                                    Exit Sub
                                End If
                                ' Call to Save the adjusted Settings
                                Settings.UpdateLayoutSettings()
                                'Kill the Yardage form process
                                frmYardage.Dispose()
                                gsFormFlag = "frmWelcome"

                                'Call to start the welcome screen
                                ShowForm()
                            Case Is = 1
                                KillTempFiles()
                                ' Call to Save the adjusted Settings
                                Settings.UpdateLayoutSettings()
                                'Kill the Yardage form process
                                frmYardage.Dispose()
                                gsFormFlag = "frmWelcome"

                                'Call to start the welcome screen
                                ShowForm()
                            Case Else
                                glCurrUserTool = 0
                                Exit Sub
                        End Select


                    Else
                        ' Call to Save the adjusted Settings
                        Settings.UpdateLayoutSettings()
                        ' In every retail branch, settings are saved before frmYardage is
                        ' disposed.
                        KillTempFiles()
                        'Kill the Yardage form process
                        frmYardage.Dispose()
                        gsFormFlag = "frmWelcome"

                        'Call to start the welcome screen
                        ShowForm()
                    End If
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
    ' 
    '-----------------------------------------------------------------------------------------------------------
    ':PROCEDURE:         CheckBlocks
    ':DESCRIPTION:       This function checks the tachalyt style file for blocks.
    '   :QUIET PREREQUISITES: Grouped objects must exist in current layout.
    ':PARAMETERS:        N/A
    ':RETURNS:           Boolean
    ':MODIFIED:       
    ' 
    ':START
    Friend Function CheckBlocks() As Boolean
        ' On error the function returns whatever bReturn held, which is False unless a match was
        ' already found.
        On Error GoTo PROC_ERR
        Const SUB_NAME = "CheckBlocks"

        Dim bReturn As Boolean
        Dim bSuccess As Boolean = False
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1

        ' The selection is cleared first. The walk goes from First through Next until Next returns
        ' False.
        bSuccess = gActiveCAD.DeSelectAll()

        '1680 Get the first entity
        bSuccess = gActiveCAD.First(lEHandle)

        Do While bSuccess

            lKind = gActiveCAD.GetKind((lEHandle))

            ' Only valid entities of kind 14 count, and the walk stops at the first one. An empty
            ' drawing returns False.
            If gActiveCAD.IsValid((lEHandle)) Then

                Select Case lKind
                    'Find the first group
                    Case Is = 14
                        bReturn = True
                        Exit Do
                End Select
            End If

            bSuccess = gActiveCAD.Next(lEHandle)
        Loop


PROC_EXIT:
        '/2020 Return
        CheckBlocks = bReturn
        Exit Function

PROC_ERR:
        GeneralError(SUB_NAME, Err.GetException())
        Resume PROC_EXIT

    End Function
    ' 
    '-----------------------------------------------------------------------------------------------------------
    ':PROCEDURE:         CreateLayoutBlocks
    ':DESCRIPTION:       This function creates blocks from the layout being inputed.
    ':PARAMETERS:        
    ':RETURNS:           N/A
    ':MODIFIED:       
    ' 
    ':START
    Friend Sub CreateLayoutBlocks()

        Dim bNoErr As Boolean = False
        Dim sOldSymbol As String = ""
        ' This local sMsg hides the module-level one.
        Dim sMsg As String = ""
        Dim iMsgReturn As Integer = 0

        Try
            '4293 Get a new unique symbol name
            sOldSymbol = gActiveCAD.GetNewUniqueSymbolName()

            ' With nothing selected no symbol is created, but the cleanup below still runs.
            If gActiveCAD.IsAnythingSelected() = True Then
                '4286 
                gActiveCAD.SetLayer(-1, 0)

                ' The symbol is built from the current selection under the name fetched above.
                bNoErr = gActiveCAD.SymbolCreateAutoRefPoint((sOldSymbol))
                If bNoErr = False Then
                    sMsg = "Objects were not grouped.  Please try again."
                    iMsgReturn = CustomBox(sMsg, 1)
                    glCurrUserTool = 0
                Else
                    gActiveCAD.RedrawTool()
                End If
            End If

            ' Cleanup runs on success and on failure, so the next tool starts with no selection
            ' and no pending command.
            bNoErr = gActiveCAD.DeSelectAll()

            '1704
            gActiveCAD.ClearCommand()

            '1424
            gActiveCAD.AbortTool()

            glCurrUserTool = 0

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
End Module
