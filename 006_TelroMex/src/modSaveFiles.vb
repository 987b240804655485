'---------------------------------------------------------------------------------------
' Module    : modSaveFiles
' Date      : 04/01/2024
' Purpose   : Saves the pattern and its technical drawings
'---------------------------------------------------------------------------------------

Imports System.Security
Imports CADEngineCameo
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010

Module modSaveFiles

    ''' <summary>
    ''' SavePatterns overwrites these module-level fields on each call. The Select Case below has no
    ''' Else, so when BodyType is not 0, 1 or 2, sPatternFilePath keeps the previous call's folder.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim sPatternFile As String = ""
    Dim sPatternFilePath As String = ""
    Dim sTitle As String = ""
    Dim iResponse As Integer = 0
    Dim sMsg As String = ""


    ''' <summary>
    ''' Saves the pattern and both technical drawings in a fixed order. First the folders are chosen
    ''' and the active drawing is relayered with ChangeCameoLayers. Then CADAll is saved as a .pat
    ''' file, and CAD2 and CAD3 are purged and saved as front and back .tdr files. Only if all three
    ''' saves succeeded are the two views cleared, the symbol files reloaded and the saved state
    ''' recorded.
    ''' </summary>
    Friend Sub SavePatterns()
        Dim fName As String = ""
        Dim dir As String = ""
        Dim fPath As String = ""

        ' This call is outside the Try, so an exception here is not reported through GeneralError;
        ' fPath is the folder both .tdr files are written to.
        Call GetReportsFilePath("Tech Drawing", dir, fPath)

        Try
            ' Get the garment type folder name
            Dim sGType As String = GetGarmentTypeForSave(giGarmentType)

            ' Choose the folder for the body type
            Select Case udtGlobal.BodyType
                Case Is = 0       'Women
                    ' The path is gsSystemPath, then Patterns, the body type and the garment type
                    ' folder, ending in a backslash so the file name can be appended directly; Men
                    ' with a type folder of Shirts gives a path ending in \Patterns\Men\Shirts\.
                    sPatternFilePath = gsSystemPath & "\Patterns\Women\" & sGType & "\"
                Case Is = 1       'Men
                    sPatternFilePath = gsSystemPath & "\Patterns\Men\" & sGType & "\"

                Case Is = 2       'Children
                    sPatternFilePath = gsSystemPath & "\Patterns\Children\" & sGType & "\"
            End Select

            ' Change to Pattern Layers
            Call ChangeCameoLayers()

            ' Main Pattern
            sPatternFile = sPatternFilePath & udtStyle.StyleName & ".pat"
            ' LastSavePath is recorded before the save is attempted, so it changes even when the
            ' save fails.
            udtGlobal.LastSavePath = sPatternFilePath

            bReturnVal = CADAll.SaveLAS(sPatternFile)
            ' gbTorsoFile is set only on success and is never cleared here.
            If bReturnVal = True Then gbTorsoFile = True
            ' bAllSaved starts from the pattern save and is And-ed with each drawing save, and all
            ' three saves are attempted regardless; results of True, False, True end as False and
            ' show the message.
            Dim bAllSaved As Boolean = bReturnVal

            ' Erased entities and unused symbol definitions are removed from both views ahead of
            ' their saves.
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()

            ' The drawings are named from the style name, so a style named Tee writes
            ' Tee_FrontView.tdr and Tee_BackView.tdr into fPath.
            fName = udtStyle.StyleName & "_FrontView" & ".tdr"
            bReturnVal = CAD2.SaveLAS(fPath & fName)
            bAllSaved = bAllSaved And bReturnVal

            fName = udtStyle.StyleName & "_BackView" & ".tdr"
            bReturnVal = CAD3.SaveLAS(fPath & fName)
            bAllSaved = bAllSaved And bReturnVal
            If Not bAllSaved Then
                sTitle = "Save Patterns"
                sMsg = "The pattern files could not be saved."
                MsgBox(sMsg, MsgBoxStyle.Exclamation, sTitle)
                ' Leaving here skips clearing the views, reloading symbols and setting
                ' gbPatternsSaved, so the drawings stay in place and the saved flag is unchanged.
                Exit Sub
            End If

            ' Clear Camerons 2 and 3
            CAD2.ClearDrawing()
            CAD3.ClearDrawing()

            ' Resinstates the Slopers
            Call LoadDrawingSymbolFiles()

            gbPatternsSaved = True
            udtGlobal.OpenStyleName = udtStyle.StyleName

            ' UpdateSettings runs after LastSavePath and OpenStyleName have both been set.
            Call UpdateSettings()

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Sorts every entity of the active drawing onto layers by its color. All entities go to layer
    ''' 14 first, then each color class is moved to its own layer and given a new color, and text
    ''' goes to layer 15. Whatever is still on layer 14 is then recolored to colSewLine. Preview
    ''' mode is off during the passes and switched on at the end, whatever it was before.
    ''' </summary>
    Friend Sub ChangeCameoLayers()
        Dim res As Boolean = False
        Dim iEntityId As Long = -1

        gActiveCAD.SetPreviewMode(False)

        ' EXPLODE AND CLEAN UP SLOPERS 
        res = gActiveCAD.SelectAll
        ' Explodes only when SelectAll reports a selection; an empty drawing goes straight to the
        ' purge.
        If res = True Then
            CADAll.ExplodeTool()
        End If

        CADAll.UnloadUnusedSymbolDefinitions()
        CADAll.PurgeErased()

        '--------------------------------------------------------------------------------------------------------------
        ' Set all objects to layer 14
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        ' Sending everything to layer 14 first means entities matched by none of the color passes
        ' still end up on 14 and get the seam line color in the last pass.
        res = gActiveCAD.SelectAll
        ' FirstSelected and NextSelected return True while an entity remains and write its id into
        ' iEntityId, so each loop ends when they return False.
        res = gActiveCAD.FirstSelected(iEntityId)

        While res = True

            gActiveCAD.SetLayer(iEntityId, 14)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        ' The filter is cleared and switched off after each pass, so the next SelectAll applies
        ' only the next pass's filter.
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro seams color and set current layer to 1
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        ' Here the third argument is the color to match, and -1 leaves the other criteria open;
        ' each later color pass follows the same pattern.
        res = gActiveCAD.SetSelectionFilter(-1, -1, colSeams, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)

        ' This guard exists only on the seams pass; the other passes rely on FirstSelected
        ' returning False when nothing matched.
        If gActiveCAD.IsAnythingSelected = True Then
            While res = True

                gActiveCAD.SetLayer(iEntityId, 1)
                ' Each pass recolors what it moved. A new color equal to a later pass's filter
                ' color would make that later pass pick the entity up again.
                gActiveCAD.SetColor(iEntityId, colBoundary)
                res = gActiveCAD.NextSelected(iEntityId)

            End While

        End If

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro marking color and set current layer to 8
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colMarking, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetLayer(iEntityId, 8)
            gActiveCAD.SetColor(iEntityId, colInternalLine)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro symbol color and set current layer to 16
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colSymbol, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetLayer(iEntityId, 16)
            gActiveCAD.SetColor(iEntityId, colSymbols)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro notch color and set current layer to 4
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colNotch, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetLayer(iEntityId, 4)
            gActiveCAD.SetColor(iEntityId, colNotches)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro dart color and set current layer to 40
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colDart, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)

        While res = True

            gActiveCAD.SetLayer(iEntityId, 40)
            gActiveCAD.SetColor(iEntityId, colDartLeg)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro grain color and set current layer to 7
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colGrain, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetLayer(iEntityId, 7)
            gActiveCAD.SetColor(iEntityId, colGrainline)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects with CADEnginePro centerfront color and set current layer to 14
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.SetSelectionFilter(-1, -1, colCenters, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            ' Center lines go back to layer 14 with colSewLine, the same color the final layer 14
            ' pass gives them.
            gActiveCAD.SetLayer(iEntityId, 14)
            gActiveCAD.SetColor(iEntityId, colSewLine)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all text objects and change to text layer
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll

        ' Text is filtered by the first argument, and this pass runs after the color passes, so
        ' text already moved by a color pass still ends on layer 15.
        res = gActiveCAD.SetSelectionFilter(7, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetLayer(iEntityId, 15)
            gActiveCAD.SetColor(iEntityId, colText)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        '--------------------------------------------------------------------------------------------------------------
        ' Find all objects on layer 14 and set colors to seamline color
        '--------------------------------------------------------------------------------------------------------------
        res = gActiveCAD.DeSelectAll
        res = gActiveCAD.DeSelectAll

        ' The second argument selects by layer, so this final pass catches both the center lines
        ' and every entity the first pass left on layer 14.
        res = gActiveCAD.SetSelectionFilter(-1, 14, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        res = gActiveCAD.SelectAll
        res = gActiveCAD.FirstSelected(iEntityId)
        While res = True

            gActiveCAD.SetColor(iEntityId, colSewLine)
            res = gActiveCAD.NextSelected(iEntityId)

        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        res = gActiveCAD.DeSelectAll

        gActiveCAD.ZoomAllTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub

End Module
