Imports DevExpress.XtraEditors
Imports System.Reflection

Partial Friend Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Procedures"
    ''' <summary>
    ''' Setting gbProgramClosing after cleanup makes a second FormClosing skip the save and cleanup.
    ''' Exit Sub inside the Try still runs the Finally, so End terminates the process on every path,
    ''' including after an exception.
    ''' </summary>
    Private Sub frmEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If gbProgramClosing = True Then Exit Sub

            Dim sPath As String = gsSystemPath & "\Contents\Toolbars\TDRToolbarLayout.xml"
            ' This must be the same file that Load restores. It is saved before ExitCameo tears
            ' down the CAD control.
            BarManager1.SaveLayoutToXml(sPath)

            'Update to the Last Window State for the Editor
            udtGlobal.WindowState = Me.WindowState

            'Save all of the drawing settings using a text file.
            UpdateConfigSettings()
            KillTempFiles()
            ' Runs after the settings and temp files are handled, because the CAD control and its
            ' memory are gone after this call.
            ExitCameo()         'Initiate the complete destruction of the CadEngine Control and all memory it has allocated.
            gbProgramClosing = True

        Catch excep As Exception
            Dim sFuncName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sFuncName, excep)
        Finally
            End
        End Try
    End Sub

    Private Sub frmEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Cleared in the Finally, so the flag drops even if any step below throws.
            bIsLoading = True

            'Set the Editor Skin to the Last One Used
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'Read in the Toolbar Layout
            Dim sPath As String = gsSystemPath & "\Contents\Toolbars\TDRToolbarLayout.xml"
            If System.IO.File.Exists(sPath) = True Then
                BarManager1.RestoreLayoutFromXml(sPath)
            End If

            'Set the Size of the Editor
            If udtDisplay.Width < 1200 Then
                ' Only shrinks the form on small displays, leaving a 100 pixel margin. For
                ' example, a 1024 wide display gives a 924 wide form.
                Me.Width = udtDisplay.Width - 100
            End If

            If udtDisplay.Height < 825 Then
                ' Same rule for height: a 768 high display gives a 668 high form.
                Me.Height = udtDisplay.Height - 100
            End If

            'Load in the Controls referenced by the Menu Item arrays
            LoadEditorControlArrays()

            'Set Default State for Menu Items
            SetEditorMenuState()

            'Fill in the Line Style Control
            ricboStyle.Items.Clear()
            ' The order of these items must match the index returned by GetLineStyle, because the
            ' status bar combo selects by position.
            ricboStyle.Items.Add("_____________________________")
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.DOTLINE))
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.ABLINE))
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.ALINE))
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.GUIDELINE))

            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.FASTLINE))
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.SOLIDLINE))
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(ENUM_LineType.DASHLINE))


            'Display the Last State for the Properties Controls
            sbColorEdit.EditValue = Obj.Color
            sbcboWidth.EditValue = Obj.Width
            ' Throws if GetLineStyle returns an index beyond the eight items added above.
            sbcboStyle.EditValue = ricboStyle.Items.Item(GetLineStyle)

            'Display the Units
            Select Case udtGlobal.iUnits
                ' Only 0 and 1 are handled. Any other value leaves the caption as designed.
                Case 0
                    btnUnits.Caption = "Units: IN"
                Case 1
                    btnUnits.Caption = "Units: CM"
            End Select

            'Reset the Properties to Default UserPrefs and Save the Last Selected UserPrefs
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            ' The CAD width is one more than the stored width, so a stored width of 2 is applied
            ' as 3.
            gActiveCAD.SetLineWidth(-1, Obj.Width + 1)
            gActiveCAD.SetLineType(-1, Obj.Style)

            'Display the Scrollbars on the Window
            gActiveCAD.ShowScrollBars(True)

            'Set Construction Points to ON
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)

            'Set AutoFocus to be OFF
            gActiveCAD.SetAutoFocus(False)

            'When the Drawing Gets Saved, Only Save the Last State of the Drawing 
            'After the Delay it will do a Zoom All to Fit.
            gActiveCAD.InterceptCommand(True)
            ' Defers the zoom by 100 so it runs after the window and drawing are displayed.
            gActiveCAD.DelayZoomAllTool(100)

            'Reset the Toggle for the Registration Marks.
            Select Case udtPrint.PrintMarks
                Case False
                    btnPrintMarks.Caption = "Print Registration Marks - OFF"
                Case True
                    btnPrintMarks.Caption = "Print Registration Marks - ON"
            End Select

            'Load up a Default Drawing when not in Retail Mode
            Select Case gbRetailMode
                Case False
                    ' Without the demo file, the editor still opens with an empty drawing named
                    ' "Drawing 1".
                    sPath = gsSystemPath & "\TechDrawings\Women\Demo_Skirt.tdr"
                    If System.IO.File.Exists(sPath) = True Then
                        bReturnVal = CAD1.LoadLAS(sPath)
                        CAD1.ZoomAllTool()
                        gsDrawingName = GetFileNameWithoutExtension(sPath)
                        sbDrawingName.Caption = "Drawing Name: " & gsDrawingName
                    Else
                        gsDrawingName = "Drawing 1"
                        sbDrawingName.Caption = "Drawing Name: " & gsDrawingName
                    End If

                Case True
                    'A tech drawing has been opened in the Wizard
                    'If a drawing has already been selected, open it at New Window
                    If udtGlobal.OpenPDS = True Or udtGlobal.OpenFront = True Or udtGlobal.OpenBack = True Then
                        ' OpenStyle clears the three open flags, so a later load will not reopen
                        ' the same style.
                        OpenStyle()
                    Else
                        'A New Blank Drawing is Being Created
                        gsDrawingName = "Drawing 1"
                        sbDrawingName.Caption = "Drawing Name: " & gsDrawingName
                    End If


            End Select

        Catch excep As Exception
            Dim sFuncName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sFuncName, excep)
        Finally
            Me.Focus()
            lblCmd.Text = ""
            bIsLoading = False

        End Try
    End Sub


    Private Sub OpenStyle()
        ' This name uses giUndoLevel as it stands on entry, before it is reset to 0 further down.
        Dim sPath As String = gsSystemPath & "\Contents\Undo\" & "TempUndo" & giUndoLevel & ".pat"     'Name for Intercept Save of Drawing into Undo Buffer
        Dim sTempPath As String = udtGlobal.LastSavePath + udtGlobal.OpenFileName + "_FRONT.tdr"        'Name for the Front Style Drawing using TDR format
        Dim s2TempPath As String = udtGlobal.LastSavePath + udtGlobal.OpenFileName + "_BACK.tdr"        'Name for the Back Style Drawing using TDR format

        Try

            'The same function call is used, depending if a PDS has been loaded or not.
            If udtGlobal.OpenPDS = True Then

                'Load the Front Pattern from the File into the Window
                If System.IO.File.Exists(sTempPath) = True Then
                    bReturnVal = CAD1.LoadLAS(sTempPath)
                End If

                'Merge the Back Pattern from the File into the Window.
                If System.IO.File.Exists(s2TempPath) = True Then

                    'If a drawing exists in the Window then run Zoom All and get the maximum point
                    If gActiveCAD.IsDrawingEmpty() = False Then
                        ' The back drawing's insert point is taken from the bounds of what is
                        ' already loaded. It is only recomputed when the window is not empty.
                        bReturnVal = gActiveCAD.SelectAll()
                        gActiveCAD.ZoomSelectedTool()
                        'Get the Bounding Rectangle of the Current View for the Drawing
                        GetCurrentZoomBP(MinZoom, MaxZoom)
                        ' This places the back drawing one unit right of the front and aligns it
                        ' to the front's bottom edge. For example, if the front spans X 0 to 10,
                        ' the back starts at X 11.
                        MaxZoom.X = MaxZoom.X + 1
                        'Building the Position Point for the Merge
                        dpP0.X = MaxZoom.X
                        dpP0.Y = MinZoom.Y
                    End If

                    ' The merge reads the same TDR file as a DXF merge at dpP0.
                    gActiveCAD.MergeDXFWithPoint(s2TempPath, dpP0.X, dpP0.Y)
                End If

            ElseIf udtGlobal.OpenFront = True Then
                'Load the Front Pattern from the File into the Window
                If System.IO.File.Exists(sTempPath) = True Then
                    ' OpenPDS is tested first, so front-only or back-only loading applies only
                    ' when no PDS is being opened.
                    bReturnVal = CAD1.LoadLAS(sTempPath)
                End If

            ElseIf udtGlobal.OpenBack = True Then
                'Load the Back Pattern from the File into the Window
                If System.IO.File.Exists(s2TempPath) = True Then
                    bReturnVal = CAD1.LoadLAS(s2TempPath)
                End If

            End If

            'Explode All the objects in the drawing so that everything is a line
            'This is being done because blocks cause lots of problems when they are edited within groups
            'that can be intersected or nested within.

            If gActiveCAD.IsDrawingEmpty() = False Then
                'Explode All the objects in the drawing so that everything is a line
                bReturnVal = gActiveCAD.SelectAll()
                ' Exploding turns blocks into plain lines before any editing begins. Deselecting,
                ' unloading symbols and purging then drop the now-unused block definitions and
                ' erased objects.
                gActiveCAD.ExplodeTool()
                bReturnVal = gActiveCAD.DeSelectAll()
                gActiveCAD.PurgeErased()
                gActiveCAD.UnloadUnusedSymbolDefinitions()
            End If

            'Intercept Save Undo Using a Permanent File Name so that it can be referenced by other routines
            bReturnVal = gActiveCAD.SaveLAS(sPath)

            'Reset the Last Open Path to the last Save Path
            udtGlobal.LastOpenPath = udtGlobal.LastSavePath
            udtGlobal.CurrPath = udtGlobal.LastSavePath

            'Now Update the Drawing Name for the Window
            gsDrawingName = udtGlobal.OpenFileName + ".tdr"
            sbDrawingName.Caption = "Drawing Name: " & gsDrawingName

            'Now Zoom All to make the Window Complete the Display
            CAD1.DelayZoomAllTool(100)

            'Reset Flags
            udtGlobal.OpenPDS = False
            udtGlobal.OpenFront = False
            udtGlobal.OpenBack = False

            gbDrawingHasChanged = False
            ' Reset after the undo file is saved, so later undo saves start again from level 0.
            giUndoLevel = 0
            glCurrUserTool = 0

            'Now Deselect All so that no objects are in the process of a move, stretch, etc.
            bReturnVal = gActiveCAD.DeSelectAll()

            'Zoom all to show the entire drawing in the editor window
            gActiveCAD.ZoomAllTool()

            'Cleanup all the temp files used for undo
            KillTempFiles()

            'Update the TDR settings for future Editor interactions
            UpdateTDRSettings()


        Catch excep As Exception
            Dim sFuncName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, excep)
        End Try
    End Sub
#End Region

End Class
