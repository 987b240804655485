' Builds the sloper patterns for the current body type, saves them to a patterns file, and later
' merges that file into the combined drawing for display and printing. CreatePatternFiles draws on
' CADTorso, saves to "\Contents\patterns.pat" and sets gbTorsoFile when the save succeeds;
' OpenStyle merges that file into CADAll only while gbTorsoFile is True, so CreatePatternFiles
' must run first. LoadDrawingSymbolFiles loads the body type's symbol definitions into CAD2 and
' CAD3. PrintStyle and RePrintStyle set up the print form's CADAll control from udtPrint and
' print. The three Load*SloperControls routines copy udtSetting and udtStyle values into the input
' controls while gbLoadStyle is True.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modShowAllPatterns
    Private sMsg As String
    ''' <summary>
    ''' Holds the reminder answer in PrintStyle. Printing goes ahead only when it equals 2, which is
    ''' also the value assigned when no reminder is shown.
    ''' </summary>
    Private iResponse As Integer
    ''' <summary>
    ''' Starts as Chr(39), the apostrophe character.
    ''' </summary>
    Private sHTMLName As String = Chr(39)

    '=====================================================
    Friend Sub CreatePatternFiles()


        ' An exception in any step below jumps to the handler, so the later steps are skipped,
        ' including the save, the gbTorsoFile update and the symbol loading.
        Try

            ' CAD2 and CAD3 are each cleared, purged of erased entities, stripped of unused symbol
            ' definitions and have construction points switched off, so no earlier drawing or
            ' stale symbol definitions remain before new patterns are made.
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)

            ' Both the component flag and the active CAD are set before any drawing routine runs.
            ' Whatever those routines read from giComponentFlag and gActiveCAD is therefore the
            ' torso setting, with CADTorso as the target.
            giComponentFlag = ComponentFlag.Torso

            gActiveCAD = CADTorso

            ' Only the three listed body types draw anything. Any other BodyType value goes
            ' straight on to CreateBlocks and the save with nothing drawn by this Select.
            Select Case udtGlobal.BodyType
                Case EnumBodyType.Women
                    DrawWomenSlopers()
                Case EnumBodyType.Men
                    DrawMenSlopers()
                Case EnumBodyType.Children
                    DrawChildrenSlopers()
            End Select

            ' Runs after drawing and before SaveLAS, so the blocks it produces are written into
            ' patterns.pat.
            CreateBlocks()

            Dim bRet As Boolean

            'now save patterns variable to patetrns.pat file in order to access latter
            bRet = CADTorso.SaveLAS(gsSystemPath + "\Contents\patterns.pat")

            ' gbTorsoFile is only ever set to True here and is not reset when the save fails, so
            ' an earlier True survives a failed save. OpenStyle uses this flag to decide whether
            ' patterns.pat is merged.
            If bRet = True Then
                '---control is using twofile method for accessing patterns
                '   File globals (code less readable but less loading time)
                gbTorsoFile = True
            End If

            ' Runs last, after the save. It clears CAD2 and CAD3 again before loading the body
            ' type's symbol files into them.
            LoadDrawingSymbolFiles()

        Catch ex As System.Exception

            ' The method's own name is found through reflection and passed with the exception to
            ' GeneralError. Every method in this module ends the same way.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub
    '========================================================================
    Friend Sub LoadDrawingSymbolFiles()

        ' Any exception goes to the handler below. If loading fails, the Get routine for the body
        ' type does not run.
        Try

            ' Clears and purges both controls in the same order as CreatePatternFiles, so this
            ' routine can also be called on its own.
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)


            ' Only Women, Men and Children load anything. Any other BodyType leaves CAD2 and CAD3
            ' empty after the clearing above.
            Select Case udtGlobal.BodyType

                Case EnumBodyType.Women

                    ' The name is built by plain concatenation with no separator, so
                    ' gsDrawingsPath must end with a path separator and gsDrawingsExt must include
                    ' its dot. For example, a path P\ and extension .ext give
                    ' P\WomenSloperSymbols.ext.
                    Dim sFileName = gsDrawingsPath + "WomenSloperSymbols" + gsDrawingsExt
                    Dim bRet As Boolean

                    ' The same definition file is loaded into both CAD2 and CAD3. The second
                    ' result overwrites bRet, and neither result is tested before
                    ' GetWomenSloperDrawing runs.
                    bRet = CAD2.LoadDXFDefs(sFileName)
                    bRet = CAD3.LoadDXFDefs(sFileName)

                    ' Called only after both loads, so the symbol definitions from the file are
                    ' already present in both controls when it runs.
                    GetWomenSloperDrawing()
                Case EnumBodyType.Men

                    ' Same sequence as the Women case, using the MenSloperSymbols file.
                    Dim sFileName = gsDrawingsPath + "MenSloperSymbols" + gsDrawingsExt
                    Dim bRet As Boolean

                    bRet = CAD2.LoadDXFDefs(sFileName)
                    bRet = CAD3.LoadDXFDefs(sFileName)

                    GetMenSloperDrawing()

                Case EnumBodyType.Children

                    ' Same sequence as the Women case, using the ChildrenSloperSymbols file.
                    Dim sFileName = gsDrawingsPath + "ChildrenSloperSymbols" + gsDrawingsExt
                    Dim bRet As Boolean

                    bRet = CAD2.LoadDXFDefs(sFileName)
                    bRet = CAD3.LoadDXFDefs(sFileName)

                    GetChildrenSloperDrawing()

            End Select

        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '==========================================================================
    Friend Sub OpenStyle()
        Dim bRetValue As Boolean
        ' Receive the upper-right and lower-left corners of the current zoom area from
        ' GetCurrentZoomBP.
        Dim stLLCP_Style, stURCP_Style As Point2d
        Dim sFileName As String
        ' Origin used when merging patterns.pat. Its X is only set when CADAll has content, and
        ' its Y is never assigned in this routine, so both keep their initial values otherwise.
        Dim stShowPatternCP As Point2d
        Try


            ' CADAll becomes the active CAD and is cleared before anything is merged into it.
            gActiveCAD = CADAll


            gActiveCAD.ClearDrawing()

            ' gbTorsoFile is set by CreatePatternFiles only after patterns.pat was saved. When it
            ' is False nothing is merged, and the routine only deselects, spaces symbols and
            ' zooms.
            If gbTorsoFile Then

                '---determine locations within Style file.
                '   patterns can be 0 width if this is called from Diagram
                If CADAll.IsDrawingEmpty() = False Then
                    ' Selecting everything and zooming to the selection makes the current zoom
                    ' area match the drawing's extent, so the corners read next bound the existing
                    ' content.
                    bRetValue = CADAll.SelectAll()
                    CADAll.ZoomSelectedTool()
                    ' The upper-right corner is passed first and the lower-left corner second.
                    GetCurrentZoomBP(stURCP_Style, stLLCP_Style)

                    ' +1 = one inch has been added to leave 1"margin bewteen
                    ' this and patterns files 
                    stLLCP_Style.X = stLLCP_Style.X + 1
                    ' The merge X is the lower-left X plus one. For example, a lower-left X of 3.5
                    ' gives a merge X of 4.5.
                    stShowPatternCP.X = stLLCP_Style.X

                End If

                '---current pattern is in separate file in case user has no style open.
                '   in that case, we would not permit the "Save As" option,
                '   but would be ok with the "Save" option.

                sFileName = gsSystemPath + "\Contents\patterns.pat"
                ' Merges the saved pattern file into CADAll with the origin stShowPatternCP, whose
                ' X and Y are given as separate values.
                CADAll.MergeDXFWithPoint(sFileName, stShowPatternCP.X, stShowPatternCP.Y)


            End If

            ' Runs whether or not anything was merged. It clears the selection made above, calls
            ' NonOverlapSymbols with 2 and zooms to show the whole drawing.
            bRetValue = CADAll.DeSelectAll()
            CADAll.NonOverlapSymbols(2)
            CADAll.ZoomAllTool()

            ' Reached only when nothing above threw, because the handler does not call it.
            KillTempFiles()
        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '======================================================
    Friend Sub PrintStyle()

        Dim bReturn As Boolean = False
        ' Stays empty unless a .las file was actually saved. The cleanup at the end uses this to
        ' decide whether to delete a file.
        Dim sPrintFileName As String = ""

        Try

            '---create print helpfile
            Call GeneratePrintScreenHelpHTML()

            ' The warning applies only when the seam allowance is exactly 0.0 and the PrintNoSeams
            ' reminder is enabled. A seam of 0.001 skips the reminder and prints.
            If udtSetting.SeamAll = 0.0# And udtReminders.PrintNoSeams = True Then
                udtReminders.Reminder = FlagsReminders.PrintNoSeamWarning
                ' The reminder flag is set before Reminders is called, so the Yes/No prompt shows
                ' the no-seam warning. Any answer other than 2 cancels printing.
                iResponse = Reminders(ReminderStyle.YesNo)
            Else
                ' With no warning needed, 2 is assigned directly so the print branch runs.
                iResponse = 2
            End If
            '---determine whether "All" or "Patterns" should be printed
            If gbRetailMode = True Then
                ' Printing happens only in retail mode and with a response of 2. Otherwise no file
                ' is saved and nothing is printed.
                If iResponse = 2 Then

                    '---use of lase file is work around because if Wild Cut style is printed as bitmap
                    '   the data appears in the wrong location
                    If Not My.Forms.frmPrint.CADAll.IsDrawingEmpty Then

                        ' The file name is the style name plus ".las" under Contents. For example,
                        ' a style named Shift gives gsSystemPath\Contents\Shift.las. Any
                        ' characters in StyleName therefore become part of the path.
                        sPrintFileName = gsSystemPath + "\Contents\" + udtStyle.StyleName + ".las"
                        bReturn = My.Forms.frmPrint.CADAll.SaveLAS(sPrintFileName)
                    Else
                        ' An empty print form drawing saves no file, and PrintFile below receives
                        ' an empty string.
                        sPrintFileName = ""
                    End If

                    '--we'll force from patternmaker print scale of "Fit to Page"
                    udtPrint.PrintScale = ScaleStep.FitToPage

                    ' Every print option is applied to the print control before PrintFile, so the
                    ' print uses these values.
                    My.Forms.frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
                    My.Forms.frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)       '"C:\Library\Reprint
                    My.Forms.frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)         'Fit pattern to page
                    My.Forms.frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)    'All to Black
                    My.Forms.frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)      '.010 Thick
                    My.Forms.frmPrint.CADAll.SetPrintSetup(True)                        'Set Up
                    My.Forms.frmPrint.CADAll.EnablePrintScale(True)
                    My.Forms.frmPrint.CADAll.EnableTileSelect(True)
                    My.Forms.frmPrint.CADAll.EnablePieceSelect(True)


                    'June 23, 2014 added to fix print bug - if user selects marks, call set mark style to
                    'pass array of value in XP; otherwise pass -1 to disable marks
                    If udtPrint.PrintMarks Then
                        My.Forms.frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else
                        My.Forms.frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                    End If


                    ' Prints the saved .las file, or receives an empty name when the print form
                    ' drawing was empty.
                    My.Forms.frmPrint.CADAll.PrintFile(sPrintFileName)

                End If

            End If

            ' Deletes the temporary .las file only when one was saved. If an exception occurs
            ' after the save, control jumps to the handler and the file stays on disk.
            If sPrintFileName <> "" Then
                Kill(sPrintFileName)
            End If

        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '======================================================
    Friend Sub RePrintStyle(sPrintFileName As String)
        ' Unlike PrintStyle, this routine shows no seam reminder and generates no help page. It
        ' prints the file path given by the caller.
        Try


            '--we will "force" from patternmaker print scale of "Fit to Page"
            udtPrint.PrintScale = ScaleStep.FitToPage

            ' Outside retail mode nothing is printed, but KillTempFiles still runs below.
            If gbRetailMode = True Then
                '---re-print
                My.Forms.frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)       '"C:\Library\Reprint
                My.Forms.frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)         'Fit pattern to page
                My.Forms.frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)    'All to Black
                My.Forms.frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)      '.010 Thick
                My.Forms.frmPrint.CADAll.SetPrintSetup(True)                        'Set Up
                My.Forms.frmPrint.CADAll.EnablePrintScale(True)
                My.Forms.frmPrint.CADAll.EnableTileSelect(True)
                My.Forms.frmPrint.CADAll.EnablePieceSelect(True)
                'June 23, 2014 added to fix print bug - if user selects marks, call set mark style to
                'pass array of value in XP; otherwise pass -1 to disable marks
                If udtPrint.PrintMarks Then
                    My.Forms.frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    My.Forms.frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                End If

                ' Reprint mode is switched on just before PrintFile, after all other print options
                ' have been set.
                My.Forms.frmPrint.CADAll.SetReprint(True)
                My.Forms.frmPrint.CADAll.PrintFile(sPrintFileName)
            End If

            ' Runs on the success path whether or not printing happened.
            KillTempFiles()


        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '=====================================================
    Friend Sub LoadWSloperControls()

        ' An exception stops loading part way through. The handler does not reset gbLoadStyle, so
        ' it stays True afterwards.
        Try

            ' Set for the whole load and cleared at the end. Code that reads gbLoadStyle can
            ' therefore tell that the control values are being set from stored settings.
            gbLoadStyle = True

            ' The up-down controls receive the raw setting values with no unit conversion or
            ' rounding.
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            ' Each combo shows the stored value times dUnits, rounded to RoundUnits decimals.
            ' Math.Round uses round-half-to-even by default, so 0.625 with dUnits 1 and RoundUnits
            ' 2 shows 0.62, while 0.5 with dUnits 2.54 shows 1.27.
            cmbBustCupAdj.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The style value indexes the button collection. The matching button is checked only
            ' when that slot holds a control, and a Nothing slot is skipped.
            If Not StyleBtns(udtStyle.UStyle) Is Nothing Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If
            ' The same guarded pattern is used for the front waist dart count, the back waist dart
            ' count and the back darts. Each is indexed directly by its udtStyle value.
            If Not FWaistDartBtns(udtStyle.NumFWaistDarts) Is Nothing Then
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If
            If Not BWaistDartBtns(udtStyle.NumBWaistDarts) Is Nothing Then
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then
                UBDartBtns(udtStyle.BDarts).Checked = True
            End If

            ' The check box is updated only when it exists.
            If Not chkWildCut Is Nothing Then chkWildCut.Checked = udtStyle.WildCut

            ' Called after every combo has been filled, so these routines see the loaded values
            ' and not the earlier ones.
            SetComboShoulderPoint()
            SetComboNeckPoint()

            ' Reached only when every step succeeded, which restores normal handling of control
            ' changes.
            gbLoadStyle = False

        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '=====================================================
    Friend Sub LoadMSloperControls()

        Try

            ' Works like LoadWSloperControls. gbLoadStyle stays True for the whole load and is not
            ' reset if an exception occurs.
            gbLoadStyle = True

            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            ' Compared with the women's list, this one has no bust cup adjustment, dart override,
            ' side waist point or side hip point. Those controls keep whatever text they already
            ' had.
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Of the side-point combos, only the side arm point is filled here, followed by crotch
            ' ease.
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Guarded button selection, identical to the women's routine.
            If Not StyleBtns(udtStyle.UStyle) Is Nothing Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If
            If Not FWaistDartBtns(udtStyle.NumFWaistDarts) Is Nothing Then
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If
            If Not BWaistDartBtns(udtStyle.NumBWaistDarts) Is Nothing Then
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then
                UBDartBtns(udtStyle.BDarts).Checked = True
            End If

            If Not chkWildCut Is Nothing Then chkWildCut.Checked = udtStyle.WildCut

            ' Runs after all combos are filled, as in the women's routine.
            SetComboShoulderPoint()
            SetComboNeckPoint()

            gbLoadStyle = False

        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

    '=====================================================
    Friend Sub LoadCSloperControls()

        Try

            ' Works like the women's and men's routines, but with the shortest list of settings.
            gbLoadStyle = True

            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Compared with the men's list, this one also leaves out the back shoulder dart length
            ' and the upper front and back dart lengths. Only the lower dart lengths and the dart
            ' positions are loaded.
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Ends with the side arm point and crotch ease, as in the men's routine.
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Guarded button selection, identical to the other two routines.
            If Not StyleBtns(udtStyle.UStyle) Is Nothing Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If
            If Not FWaistDartBtns(udtStyle.NumFWaistDarts) Is Nothing Then
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If
            If Not BWaistDartBtns(udtStyle.NumBWaistDarts) Is Nothing Then
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
            If Not UBDartBtns(udtStyle.BDarts) Is Nothing Then
                UBDartBtns(udtStyle.BDarts).Checked = True
            End If

            If Not chkWildCut Is Nothing Then chkWildCut.Checked = udtStyle.WildCut

            SetComboShoulderPoint()
            SetComboNeckPoint()

            ' Cleared only after the shoulder and neck point updates succeed.
            gbLoadStyle = False

        Catch ex As System.Exception

            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)

        End Try

    End Sub

End Module
