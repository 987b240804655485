' Builds a garment's pattern pieces as temporary .las files, merges them into one layout, and
' prints or reprints that layout. LoadDrawingSymbolFiles readies the CAD1, CAD2 and CAD3 controls
' and loads symbol libraries for the current giGarmentType. CreatePatternFiles draws each piece on
' its own CAD control and saves it under the Contents folder of gsSystemPath, setting a gb...File
' flag only when the save succeeds. OpenStyle reads those flags to decide which files to merge
' into CADAll, then deletes the temporary files, so the pieces have to be created before it runs.
' PrintStyle and RePrintStyle configure frmPrint.CADAll and print only when gbRetailMode is True.
Option Strict Off
Option Explicit On

Module modShowAllPatterns

    Dim sMsg As String
    ''' <summary>
    ''' Answer from the reminder prompt in PrintStyle. Printing goes ahead only when it equals 2,
    ''' and PrintStyle sets 2 itself when no reminder is shown. Being module-level, it keeps its
    ''' value between calls.
    ''' </summary>
    Dim iResponse As Integer

    ''' <summary>
    ''' Draws the pieces for the current garment type, one CAD control per piece, and saves each as
    ''' a .las file. The gbTorsoFile, gbSleeveFile, gbCollarFile, gbLowerFile and gbPocketFile flags
    ''' it sets are what OpenStyle uses to pick files to merge.
    ''' </summary>
    Friend Sub CreatePatternFiles()
        Dim bOK As Boolean
        Try

            ' A garment type not listed here matches no case, so nothing is drawn or saved and no
            ' flag changes.
            Select Case giGarmentType
                Case 9
                    ' giComponentFlag is set before any drawing. Torso-based types use 1, and
                    ' pants and skirt (types 6 and 8) use 5.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawAccessories()
                    CreateBlocks(gActiveCAD)
                    ' SaveLAS returns a Boolean. On failure the flag is left untouched, so whether
                    ' OpenStyle merges this piece depends on the flag's earlier value.
                    bOK = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bOK Then gbTorsoFile = True
                    ' For accessories only Pocket1 and Pocket5 are checked. The pocket drawing is
                    ' saved straight after DrawPocket, with no CreateBlocks call between them.
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket5 > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bOK = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bOK Then gbPocketFile = True
                    End If

                Case 1
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawSlopers()
                    CreateBlocks(gActiveCAD)
                    bOK = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bOK Then gbTorsoFile = True

                Case 10
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawFoundation()
                    CreateBlocks(gActiveCAD)
                    bOK = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bOK Then gbTorsoFile = True

                Case 11
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawActivewear()
                    CreateBlocks(gActiveCAD)
                    bOK = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bOK Then gbTorsoFile = True
                    ' Sleeve style decides between no sleeve file, a cuff-only sleeve file, or a
                    ' full sleeve.
                    Select Case udtStyle.SleeveStyle
                        ' Styles 16 and 20 have an empty case, so no sleeve piece is drawn and
                        ' gbSleeveFile is not set here.
                        Case 16, 20
                        Case 33, 34
                            gActiveCAD = CADSleeve
                            ' The cuff is drawn only when SleeveCuff is positive. CreateBlocks and
                            ' the save still run either way, so Sleeve.las is written from
                            ' whatever CADSleeve holds.
                            If udtStyle.SleeveCuff > 0 Then
                                DrawSleeveCuff()
                            End If
                            CreateBlocks(gActiveCAD)
                            bOK = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bOK Then gbSleeveFile = True
                        Case Else
                            ' For other sleeve styles, a "Warm Up" style name skips the sleeve
                            ' entirely. Any other name gets a full sleeve.
                            Select Case udtStyleText.UStyle
                                Case "Warm Up"
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bOK = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bOK Then gbSleeveFile = True
                            End Select
                    End Select
                    ' CollarStyle is used directly as a condition. Under Option Strict Off, any
                    ' value that converts to True causes a collar to be drawn.
                    If udtStyle.CollarStyle Then
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bOK = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bOK Then gbCollarFile = True
                    End If
                    ' A pocket file is produced if any of the eight numbered pocket fields or
                    ' LPocket is positive. For example, Pocket3 = 1 with all others 0 still draws
                    ' pockets.
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) _
                            Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bOK = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bOK Then gbPocketFile = True
                    End If
                    ' The flag and active CAD are reset so that gActiveCAD ends on the torso, not
                    ' on whichever sleeve, collar or pocket control was drawn last.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso

                Case 6
                    ' Lower-body types draw on CADLower with flag 5 and save Lower.las instead of
                    ' Torso.las.
                    giComponentFlag = 5
                    gActiveCAD = CADLower
                    DrawPants()
                    CreateBlocks(gActiveCAD)
                    bOK = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bOK Then gbLowerFile = True
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) _
                            Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bOK = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bOK Then gbPocketFile = True
                    End If
                    ' gActiveCAD is switched back from CADPocket so it ends on the lower piece.
                    gActiveCAD = CADLower

                Case 8
                    giComponentFlag = 5
                    gActiveCAD = CADLower
                    DrawSkirt()
                    CreateBlocks(gActiveCAD)
                    bOK = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bOK Then gbLowerFile = True
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) _
                            Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bOK = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bOK Then gbPocketFile = True
                    End If
                    gActiveCAD = CADLower

                Case 12
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawSwimwear()
                    CreateBlocks(gActiveCAD)
                    bOK = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bOK Then gbTorsoFile = True

            End Select
        Catch ex As System.Exception


            ' Any exception is reported with this method's name and the remaining pieces are
            ' skipped. Files already saved keep their flags.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the three CAD controls and loads the symbol libraries needed for the current
    ''' garment type, then calls the matching Get...Drawing routine. Libraries are loaded before
    ''' that call so their symbol definitions are already available in CAD2 and CAD3.
    ''' </summary>
    Friend Sub LoadDrawingSymbolFiles()
        Dim sFileName As String
        Dim bOK As Boolean

        Try

            ' CAD1 gets the text height from udtText, preview mode, and no construction points,
            ' scroll bars or handle points.
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(True)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)
            ' CAD2 and CAD3 are cleared, erased items purged, and unused symbol definitions
            ' unloaded before new libraries are loaded. The unload comes after the clear, so
            ' definitions left from a previous garment type are no longer in use and can be
            ' dropped.
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)
            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)
            ' CAD1 receives the same settings a second time, with the same values as above.
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(True)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)
            ' CAD2 and CAD3 get the same display settings as CAD1.
            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)
            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' Each library path is gsDrawingsPath joined with a bare file name, with no separator
            ' added, so gsDrawingsPath has to end with a path separator. Every library is loaded
            ' into both CAD2 and CAD3 so the two controls hold the same definitions.
            Select Case giGarmentType
                Case 9
                    sFileName = gsDrawingsPath & "PMVAccessories.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetAccessoriesDrawing()

                Case 1
                    sFileName = gsDrawingsPath & "PMVSloperSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetSloperDrawing()

                ' Foundation garments need three libraries: foundation, bra and panty symbols.
                Case 10
                    sFileName = gsDrawingsPath & "PMVFoundationSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVBraSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVPantySymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetFoundationDrawing()

                ' Activewear loads fourteen libraries, including sleeve, cuff, collar, pocket and
                ' pant sets, before GetActivewearDrawing runs.
                Case 11
                    sFileName = gsDrawingsPath & "PMVTopSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVActivewearSkirtSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantHemlines.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "NecklineSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "CollarSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "HemlineSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVPantySymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetActivewearDrawing()

                ' Pants load pant, dart, hemline, pocket and panty symbols.
                Case 6
                    sFileName = gsDrawingsPath & "PantSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantHemlines.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVPantySymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetPantsDrawing()

                ' Skirts load six libraries, including skirt, hemline and side seam symbols.
                Case 8
                    sFileName = gsDrawingsPath & "PantSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVSkirtSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "HemlineSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetSkirtDrawing()

                ' Swimwear loads swimwear, neckline and panty symbols.
                Case 12
                    sFileName = gsDrawingsPath & "PMVSwimwearSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "NecklineSymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PMVPantySymbols.las"
                    bOK = CAD2.LoadDXFDefs(sFileName)
                    bOK = CAD3.LoadDXFDefs(sFileName)
                    GetSwimwearDrawing()

            End Select

        Catch ex As System.Exception


            ' A failed load or drawing call is reported here. Libraries loaded before the failure
            ' stay in CAD2 and CAD3.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Assembles all saved pieces into CADAll, placing each new piece to the right of everything
    ''' already merged. It then calls NonOverlapSymbols, zooms to fit, and deletes the temporary
    ''' .las files.
    ''' </summary>
    Friend Sub OpenStyle()
        Dim bOK As Boolean
        Dim PenStart As Point2d
        Dim PenEnd As Point2d
        Dim sMsg As String
        Dim IP As Point2d
        Try

            'Always create the all file from scratch
            gActiveCAD = CADAll
            ' CADAll is cleared first, so the layout always holds only the pieces merged in this
            ' call.
            gActiveCAD.ClearDrawing()

            ' determine the load sequence
            If giGarmentType = 9 Then
                ' Right after ClearDrawing the drawing is empty, so the first piece merges at IP's
                ' initial X. Later pieces use the extents of everything merged so far.
                If CADAll.IsDrawingEmpty = False Then
                    bOK = CADAll.SelectAll()
                    CADAll.ZoomSelectedTool()
                    ' Selecting all and zooming to the selection makes GetCurrentZoomBP return the
                    ' bounds of the current content. PenEnd is the far corner of those bounds.
                    GetCurrentZoomBP(PenStart, PenEnd)
                    ' The next piece starts one unit past the right edge. For example, if the
                    ' content ends at X = 12.5, the next file merges at X = 13.5.
                    PenEnd.X = PenEnd.X + 1
                    IP.X = PenEnd.X
                End If

                sMsg = gsSystemPath & "\Contents\Torso.las"
                ' IP.Y is never assigned in this method, so every merge uses the same Y and pieces
                ' line up in a horizontal row.
                CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                If gbPocketFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Pocket.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If
            Else

                ' Each optional piece is merged only if its flag is set, in a fixed order: torso,
                ' sleeve, collar, lower, pocket, facing. That order decides the left-to-right
                ' layout.
                If gbTorsoFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Torso.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

                ' The selection left by SelectAll is cleared after each step.
                bOK = CADAll.DeSelectAll()

                If gbSleeveFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Sleeve.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

                bOK = CADAll.DeSelectAll()

                If gbCollarFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Collar.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

                bOK = CADAll.DeSelectAll()

                If gbLowerFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Lower.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

                bOK = CADAll.DeSelectAll()

                If gbPocketFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Pocket.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

                bOK = CADAll.DeSelectAll()

                If gbFacingFile Then
                    If CADAll.IsDrawingEmpty = False Then
                        bOK = CADAll.SelectAll()
                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(PenStart, PenEnd)
                        PenEnd.X = PenEnd.X + 1
                        IP.X = PenEnd.X
                    End If

                    sMsg = gsSystemPath & "\Contents\Facing.las"
                    CADAll.MergeDXFWithPoint(sMsg, IP.X, IP.Y)

                End If

            End If

            bOK = CADAll.DeSelectAll()
            ' gActiveCAD is CADAll at this point, so this checks whether anything was merged.
            ' NonOverlapSymbols is called with 2.0 only when there is content.
            If gActiveCAD.IsDrawingEmpty = False Then
                CADAll.NonOverlapSymbols(2.0#)
            End If

            'Zoom all for best fit
            CADAll.ZoomAllTool()

            '4. Delete .LAS temporary files.
            KillTempFiles()

        Catch ex As System.Exception


            ' An exception stops the remaining merges. KillTempFiles is then skipped, so the
            ' temporary .las files stay on disk.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Prints the merged layout from frmPrint.CADAll, first offering a reminder when seam
    ''' allowances are off. The layout is saved to a style-named .las file for PrintFile and deleted
    ''' afterwards.
    ''' </summary>
    Friend Sub PrintStyle()

        Dim bOK As Boolean = False
        Dim sFile As String = ""

        Try

            ' The print help page is generated before the reminder or retail-mode checks, so it is
            ' built even when nothing gets printed.
            GeneratePrintHelpHTML()

            ' The reminder appears only when SeamAll is 0 and the PrintNoSeams reminder is
            ' enabled. Reminder 4 is chosen before Reminders(2) is called, and its return value
            ' decides whether to continue.
            If udtSetting.SeamAll = 0 And udtReminders.PrintNoSeams Then
                udtReminders.Reminder = 4
                iResponse = Reminders(2)
            Else
                iResponse = 2
            End If

            ' Printing needs both retail mode and a response of 2. Any other response, or
            ' non-retail mode, skips every print call.
            If gbRetailMode = True Then
                If iResponse = 2 Then
                    If Not frmPrint.CADAll.IsDrawingEmpty Then
                        ' The file is named from udtStyle.StyleName inside the Contents folder. An
                        ' empty layout leaves sFile empty and passes that empty name to PrintFile.
                        sFile = gsSystemPath & "\Contents\" & udtStyle.StyleName & ".las"
                        bOK = frmPrint.CADAll.SaveLAS(sFile)
                    Else
                        sFile = ""
                    End If
                    ' The print scale is reset to 0 before it is passed to SetPrintScale, so any
                    ' earlier scale in udtPrint is discarded.
                    udtPrint.PrintScale = 0

                    ' The help HTML generated above and the reprint folder are registered before
                    ' printing.
                    frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
                    frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)

                    frmPrint.CADAll.SetPrintScale(CLng(udtPrint.PrintScale))
                    frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                    frmPrint.CADAll.SetPrintLineWidth(CLng(udtPrint.LineWidth))
                    frmPrint.CADAll.SetPrintSetup(True)

                    frmPrint.CADAll.EnablePrintScale(True)
                    frmPrint.CADAll.EnableTileSelect(True)
                    frmPrint.CADAll.EnablePieceSelect(True)

                    If udtPrint.PrintMarks = True Then
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else
                        ' -1 is passed as the reference-mark style when udtPrint.PrintMarks is
                        ' off.
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                    End If

                    ' PrintFile receives the .las just saved, or an empty name when the layout was
                    ' empty.
                    frmPrint.CADAll.PrintFile(sFile)
                End If
            End If
            ' The temporary style file is deleted only when one was saved. If PrintFile throws,
            ' control jumps to the handler and the file is not deleted.
            If sFile <> "" Then Kill(sFile)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Prints an already-existing print file through frmPrint.CADAll in reprint mode. It neither
    ''' saves the layout nor generates help HTML.
    ''' </summary>
    Friend Sub RePrintStyle(ByVal sPrintFileName As String)

        Try

            ' The scale is forced to 0 even outside retail mode, so udtPrint is changed whether or
            ' not anything prints.
            udtPrint.PrintScale = 0

            If gbRetailMode = True Then
                frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)
                frmPrint.CADAll.SetPrintScale(CLng(udtPrint.PrintScale))
                frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                frmPrint.CADAll.SetPrintLineWidth(CLng(udtPrint.LineWidth))
                frmPrint.CADAll.SetPrintSetup(True)
                frmPrint.CADAll.EnablePrintScale(True)
                frmPrint.CADAll.EnableTileSelect(True)
                frmPrint.CADAll.EnablePieceSelect(True)
                If udtPrint.PrintMarks Then
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                End If
                ' SetReprint(True) is the one setting PrintStyle does not make. It is applied just
                ' before PrintFile receives the caller's file name.
                frmPrint.CADAll.SetReprint(True)
                frmPrint.CADAll.PrintFile(sPrintFileName)
            End If

            'Erase .LAS temporary files
            KillTempFiles()

        Catch ex As Exception
            ' KillTempFiles runs after the retail check whether or not printing happened. Only an
            ' exception skips it.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
End Module
