' Connects the editor form's toolbar buttons and the CAD1 control's events to shared global tool
' state. Most buttons store a numeric tool id in glCurrUserTool and call TrackUndo, while zoom
' buttons store glCurrZoomTool and call ProcessZoomCommands instead. The CAD1 event handlers read
' and change the same globals (glCurrUserTool, glPrevUserTool, gbDrawingHasChanged and the unit
' fields of udtGlobal), so selection, Escape, Space and tool completion decide whether a tool
' continues, repeats or resets. Coordinates and distances are converted between inches and
' centimeters using udtGlobal's unit fields. Side-bar editors push width, color and style to the
' control, and the Home and Exit buttons handle saving and leaving the form.
Imports DevExpress.XtraBars

Partial Friend Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    'Local variables

    Private Sub frmDrawing_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Skipped while bIsLoading is set, so resizes during form setup neither redraw nor dispose
        ' helper forms.
        If bIsLoading = False Then
            Select Case Me.WindowState
                Case FormWindowState.Normal
                    CAD1.RedrawTool()
                Case FormWindowState.Maximized
                    CAD1.RedrawTool()
                Case FormWindowState.Minimized
                    ' Minimizing disposes each helper form that has already been created, checking
                    ' Created first so forms never shown are left alone.
                    If frmDocker.Created Then frmDocker.Dispose()
                    If frmHelp.Created Then frmHelp.Dispose()
                    If frmTextEditor.Created Then frmTextEditor.Dispose()
                    If frmOpenCAD.Created Then frmOpenCAD.Dispose()
            End Select
        End If
    End Sub
    Private Sub Units_Click(sender As Object, e As EventArgs) Handles btnUnits.ItemClick
        'Toggles the units of measure on screen

        If udtGlobal.iUnits = 0 Then
            ' Switching to iUnits 1 sets the centimeter caption with factor 2.54 and 1 decimal
            ' place; other handlers multiply or divide by dUnits and round to RoundUnits, so the
            ' three fields must change together.
            udtGlobal.iUnits = 1
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1
            btnUnits.Caption = "Units: CM"
        Else
            ' Switching back to iUnits 0 sets the inch caption with factor 1 and 3 decimal places.
            udtGlobal.iUnits = 0
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3
            btnUnits.Caption = "Units: IN"
        End If

    End Sub
    Private Sub NewMenu_Click(sender As Object, e As EventArgs) Handles btnNew.ItemClick
        ' Like most buttons here, this stores a tool id in the shared glCurrUserTool before
        ' calling TrackUndo; TrackUndo takes no argument, so the id must be set first.
        glCurrUserTool = 2054
        TrackUndo()
    End Sub
    Private Sub OpenMenu_Click(sender As Object, e As EventArgs) Handles btnOpen.ItemClick
        ' When gbRetailMode is False, only a message box is shown and no tool id is set. Merge,
        ' Save and Save As use the same gate.
        Select Case gbRetailMode
            Case False 'evaluation mode only
                sMsg = "This program is running in evaluation mode.  A sample file has been provided."
                iResponse = CustomBox(sMsg, 1)
            Case True 'retail mode or deluxemode
                glCurrUserTool = 2086
                TrackUndo()
        End Select

    End Sub
    Private Sub MergeMenu_Click(sender As Object, e As EventArgs) Handles btnMerge.ItemClick
        Select Case gbRetailMode
            Case False 'evaluation mode only
                sMsg = "This program is running in evaluation mode.  A sample file has been provided."
                iResponse = CustomBox(sMsg, 1)
            Case True 'retail mode or deluxemode
                glCurrUserTool = 2084
                TrackUndo()
        End Select

    End Sub
    Private Sub SaveMenu_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        Select Case gbRetailMode
            Case False 'evaluation mode only
                ' Save and Save As show a different message from Open and Merge.
                sMsg = "This program is running in evaluation mode. Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True 'retail mode or deluxemode
                glCurrUserTool = 2088
                TrackUndo()
        End Select

    End Sub
    Private Sub SaveAsMenu_Click(sender As Object, e As EventArgs) Handles btnSaveAs.ItemClick
        Select Case gbRetailMode
            Case False 'evaluation mode only
                sMsg = "This program is running in evaluation mode. Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True 'retail mode or deluxemode
                glCurrUserTool = 2080
                TrackUndo()
        End Select

    End Sub
    Private Sub UndoMenu_Click(sender As Object, e As EventArgs) Handles btnUndo.ItemClick
        glCurrUserTool = 2163
        TrackUndo()
    End Sub
    Private Sub SelectAllMenu_Click(sender As Object, e As EventArgs) Handles btnSelectAll.ItemClick
        glCurrUserTool = 2210
        TrackUndo()
    End Sub
    Private Sub SelectCrossingMenu_Click(sender As Object, e As EventArgs) Handles btnSelectCrossing.ItemClick
        glCurrUserTool = 2212
        TrackUndo()
    End Sub
    Private Sub ColorSelectMenu_Click(sender As Object, e As EventArgs) Handles btnColorSelect.ItemClick
        glCurrUserTool = 1069
        TrackUndo()
    End Sub
    Private Sub ChangeColorMenu_Click(sender As Object, e As EventArgs) Handles btnChange.ItemClick
        glCurrUserTool = 2032
        TrackUndo()
    End Sub
    Private Sub LineMenu_Click(sender As Object, e As EventArgs) Handles btnLine.ItemClick
        glCurrUserTool = 2120
        TrackUndo()
    End Sub
    Private Sub ArcMenu_Click(sender As Object, e As EventArgs) Handles btnArc.ItemClick
        glCurrUserTool = 2004
        TrackUndo()
    End Sub
    Private Sub CircleMenu_Click(sender As Object, e As EventArgs) Handles btnCircle.ItemClick
        glCurrUserTool = 2033
        TrackUndo()
    End Sub
    Private Sub Curve_Click(sender As Object, e As EventArgs) Handles btnContinuousCurve.ItemClick
        glCurrUserTool = 2031
        TrackUndo()
    End Sub
    Private Sub Point_Click(sender As Object, e As ItemClickEventArgs) Handles btnPoint.ItemClick
        glCurrUserTool = 2181
        TrackUndo()
    End Sub
    Private Sub RectangleMenu_Click(sender As Object, e As EventArgs) Handles btnRectangle.ItemClick
        glCurrUserTool = 2192
        TrackUndo()
    End Sub
    Private Sub TextMenu_Click(sender As Object, e As EventArgs) Handles btnText.ItemClick
        glCurrUserTool = 2241
        TrackUndo()
    End Sub
    Private Sub ContinuousLineMenu_Click(sender As Object, e As EventArgs) Handles btnContLine.ItemClick
        glCurrUserTool = 2040
        TrackUndo()
    End Sub
    Private Sub ParabolaMenu_Click(sender As Object, e As EventArgs) Handles btnCurve.ItemClick
        glCurrUserTool = 2039
        TrackUndo()
    End Sub
    Private Sub SpecificationMenu_Click(sender As Object, e As EventArgs) Handles btnSpec.ItemClick
        glCurrUserTool = 2218
        TrackUndo()
    End Sub
    Private Sub AlignMenu_Click(sender As Object, e As EventArgs) Handles btnAlign.ItemClick
        glCurrUserTool = 2001
        TrackUndo()
    End Sub
    Private Sub CopyMenu_Click(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        glCurrUserTool = 2035
        TrackUndo()

    End Sub
    Private Sub FlipHMenu_Click(sender As Object, e As EventArgs) Handles btnFlipH.ItemClick
        glCurrUserTool = 2083
        TrackUndo()
    End Sub
    Private Sub FlipVMenu_Click(sender As Object, e As EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089
        TrackUndo()
    End Sub
    Private Sub IntersectMenu_Click(sender As Object, e As EventArgs) Handles btnIntersect.ItemClick
        glCurrUserTool = 2110
        TrackUndo()
    End Sub
    Private Sub LocateMidPointMenu_Click(sender As Object, e As EventArgs) Handles btnLocateMid.ItemClick
        glCurrUserTool = 2124
        TrackUndo()
    End Sub
    Private Sub LocatePointsMenu_Click(sender As Object, e As EventArgs) Handles btnLocatePt.ItemClick
        glCurrUserTool = 2121
        TrackUndo()
    End Sub
    Private Sub MirrorMenu_Click(sender As Object, e As EventArgs) Handles btnMirror.ItemClick
        glCurrUserTool = 2133
        TrackUndo()
    End Sub
    Private Sub MovePointMenu_Click(sender As Object, e As EventArgs) Handles btnMovePoint.ItemClick
        glCurrUserTool = 2135
        TrackUndo()
    End Sub
    Private Sub OffsetMenu_Click(sender As Object, e As EventArgs) Handles btnOffset.ItemClick
        glCurrUserTool = 2160
        TrackUndo()
    End Sub
    Private Sub RotateMenu_Click(sender As Object, e As EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2194
        TrackUndo()
    End Sub
    Private Sub RotateAngleMenu_Click(sender As Object, e As EventArgs) Handles btnRotateAngle.ItemClick
        glCurrUserTool = 2190
        TrackUndo()
    End Sub
    Private Sub RotateUnitsMenu_Click(sender As Object, e As EventArgs) Handles btnRotateUnits.ItemClick
        glCurrUserTool = 2198
        TrackUndo()
    End Sub
    Private Sub ScaleMenu_Click(sender As Object, e As EventArgs) Handles btnScale.ItemClick
        glCurrUserTool = 2229
        TrackUndo()
    End Sub
    Private Sub ScissorsMenu_Click(sender As Object, e As EventArgs) Handles btnBreak.ItemClick
        glCurrUserTool = 2020
        TrackUndo()
    End Sub
    Private Sub SegmentMenu_Click(sender As Object, e As EventArgs) Handles btnSegment.ItemClick
        glCurrUserTool = 2215
        TrackUndo()
    End Sub
    Private Sub SquareLineMenu_Click(sender As Object, e As EventArgs) Handles btnSquareLine.ItemClick
        glCurrUserTool = 2230

        TrackUndo()
    End Sub

    Private Sub ZoomAllMenu_Click(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick
        ' Zoom buttons set glCurrZoomTool instead of glCurrUserTool, so the current drawing tool
        ' is left in place. The ids 2270 to 2274 and 2277 are the same ones CAD1_NewCommand routes
        ' to ProcessZoomCommands.
        glCurrZoomTool = 2270
        ProcessZoomCommands()

    End Sub
    Private Sub ZoomWindowMenu_Click(sender As Object, e As EventArgs) Handles btnZoomWindow.ItemClick
        glCurrZoomTool = 2273
        ProcessZoomCommands()

    End Sub
    Private Sub ZoomInMenu_Click(sender As Object, e As EventArgs) Handles btnZoomIn.ItemClick
        glCurrZoomTool = 2271
        ProcessZoomCommands()

    End Sub
    Private Sub ZoomOutMenu_Click(sender As Object, e As EventArgs) Handles btnZoomOut.ItemClick
        glCurrZoomTool = 2272
        ProcessZoomCommands()

    End Sub
    Private Sub ZoomPreviousMenu_Click(sender As Object, e As EventArgs) Handles btnZoomPrevious.ItemClick
        glCurrZoomTool = 2274
        ProcessZoomCommands()

    End Sub
    Private Sub ZoomSelectedMenu_Click(sender As Object, e As EventArgs) Handles btnZoomSelected.ItemClick
        glCurrZoomTool = 2277
        ProcessZoomCommands()

    End Sub
    Private Sub ConstPointsMenu_Click(sender As Object, e As EventArgs) Handles btnConstPt.ItemClick
        glCurrUserTool = 2034
        TrackUndo()
    End Sub
    Private Sub GroupMenu_Click(sender As Object, e As EventArgs) Handles btnGroup.ItemClick
        glCurrUserTool = 2100
        TrackUndo()
    End Sub
    Private Sub UngroupMenu_Click(sender As Object, e As EventArgs) Handles btnUngroup.ItemClick
        glCurrUserTool = 2101
        TrackUndo()
    End Sub
    Private Sub ContentsMenu_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        ' Shows the default frmHelp instance. The Resize handler disposes it when the editor is
        ' minimized.
        frmHelp.Show()

    End Sub
    Private Sub ObjectInfoMenu(sender As Object, e As ItemClickEventArgs) Handles btnObjectInfo.ItemClick
        'get information about the currently selected object
        'this function will display any important attributes about the selected object in the docker

        glCurrUserTool = 2161
        ' Unlike most buttons, this one goes through ProcessCommands rather than TrackUndo.
        ProcessCommands()

    End Sub
    Private Sub btnResetObjects_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnResetObjects.ItemClick
        'reset the unerased objects
        glCurrUserTool = 1078
        TrackUndo()
    End Sub
    Private Sub CAD1_SelectObject() Handles CAD1.SelectObjectEvent
        'This event is fired when ever an object is selected

        Try

            ' Saving the current tool here lets CAD1_SpaceBar repeat it later.
            glPrevUserTool = glCurrUserTool
            gbSelectFlag = True

            Select Case glCurrUserTool

                ' For these ids, the tool is dispatched again through TrackUndo once the selection
                ' is made.
                Case 2032, 2035, 2121, 2124, 2215, 2230

                    TrackUndo()

                ' These ids take no action on selection: neither TrackUndo nor the property lookup
                ' runs.
                Case 2084, 2086, 2161

                Case Else
                    ' Any other tool, including 0 when no tool is active, loads the selected
                    ' object's properties.
                    GetSelectedObjectProperties()


            End Select


        Catch ex As Exception
            Dim sRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception goes to GeneralErrorNoDialog together with this method's name, instead
            ' of propagating back into the CAD control.
            GeneralErrorNoDialog(sRoutine, ex)
            Exit Sub
        End Try

    End Sub
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        'This event is fired when the delete key is fired

        If CAD1.IsAnythingSelected Then
            ' Delete uses the same tool id as btnErase, and only when CAD1 reports a selection;
            ' with nothing selected the key does nothing here.
            glCurrUserTool = 2070

            If glCurrUserTool > 0 Then
                TrackUndo()
            End If
        End If

    End Sub
    Private Sub CAD1_DimDistInput(d As Double) Handles CAD1.DimDistInput
        'The user has entered a distance in the dimension tool. This number is requested to the user. In cae of a cancel
        'The d parameter has a negative value. The d value is expressed in centimeters

        gdDimLength = Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits)

        ' The length is scaled by dUnits and rounded to RoundUnits places before ShowDocker is
        ' called. In centimeter mode d = 3.25 gives 3.25 × 2.54 = 8.255, rounded to 8.3; in inch
        ' mode it stays 3.25 with three decimals. A negative d keeps its sign after scaling.
        ShowDocker()

    End Sub
    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey
        'The user has pressed escape. Some tools need special attention to escape
        'If any tool is running, power reset it to the zero or safe state

        Try

            ' The shared command text and docker flag are cleared first, so nothing from the
            ' cancelled command remains.
            gbShowDocker = False
            gsCmdLine = ""
            lblCmd.Text = ""

            Select Case glCurrUserTool

                ' For these three ids, the active operation is aborted and the tool is kept in
                ' glPrevUserTool so the space bar can restart it. Other tools are only reset to 0,
                ' and glPrevUserTool stays as it was.
                Case 2121, 2131, 2241

                    gActiveCAD.AbortOperation()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0

                Case Else
                    glCurrUserTool = 0

            End Select

            ' The docker's location is copied into udtGlobal and saved by UpdateConfigSettings
            ' before Dispose, so the position outlives the form.
            If frmDocker.Visible = True Then
                udtGlobal.formDockerPt = frmDocker.Location
                UpdateConfigSettings()
                frmDocker.Dispose()
            End If

            ' Clears the command, aborts the tool and redraws, then deselects everything and
            ' redraws again so the cleared selection shows. The result of DeSelectAll is not used.
            CAD1.ClearCommand()
            CAD1.AbortTool()
            CAD1.RedrawTool()
            Dim f As Boolean = CAD1.DeSelectAll()
            CAD1.RedrawTool()


        Catch ex As Exception
            Dim sRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sRoutine, ex)
            Exit Sub
        End Try

    End Sub
    Private Sub CAD1_DirectDistance(d As Double) Handles CAD1.DirectDistance
        'The user has entered a direct distance

        'convert if units are in cm
        If udtGlobal.iUnits = 1 Then
            ' Centimeter input is converted back to inches with the fixed 2.54 factor, which
            ' equals dUnits in this mode; for example, 10 becomes about 3.937.
            d = d / 2.54
        End If

        CAD1.SetDirectDistancePoint(d)

    End Sub
    Private Sub CAD1_NewCommandLine() Handles CAD1.NewCommandLine
        'the command line has been modified ... GetCommandLine clears the command. 

        gsCmdLine = gActiveCAD.GetCommandLine
        ' When the new command text differs from the label, the control is told to ignore its next
        ' mouse message.
        If gsCmdLine <> lblCmd.Text Then
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If

        ' An empty command line leaves the label unchanged; non-empty text is shown in upper case.
        If (gsCmdLine <> "") Then lblCmd.Text = gsCmdLine.ToUpper

    End Sub
    Private Sub CAD1_SpaceBar() Handles CAD1.SpaceBar
        'the user wants to repeat the last command
        glCurrUserTool = glPrevUserTool

        ' glPrevUserTool is set in CAD1_SelectObject and CAD1_EscapeKey. If it is 0, there is no
        ' command to repeat and nothing is dispatched.
        If glCurrUserTool > 0 Then
            TrackUndo()
        End If

    End Sub
    Private Sub CAD1_ToolComplete(id As Integer) Handles CAD1.ToolComplete

        ' The two overrides run in order: a completion id of 2139 becomes the current tool, and an
        ' active tool of 2160 replaces the reported id. Trace: id 2139 arriving while 2160 is
        ' active sets the tool to 2139, so the next line no longer matches and the Case 2139
        ' branch calls TrackUndo.
        If id = 2139 Then glCurrUserTool = 2139
        If glCurrUserTool = 2160 Then id = 2160

        Select Case glCurrUserTool

            ' These tools end here without reaching CADToolComplete.
            Case 1056, 2121, 2182, 2190, 2198, 2229, 2230
                Return

            Case 2139
                TrackUndo()
                Return

        End Select

        ' Every other tool, including 0, passes the possibly replaced id to CADToolComplete.
        CADToolComplete(id)

    End Sub
    Private Sub CAD1_UserToolLButtonDown(x As Double, y As Double) Handles CAD1.UserToolLButtonDown

        ' Clicks reach CADMouseDown only while a user tool is active.
        If glCurrUserTool <> 0 Then
            CADMouseDown(x, y)
        End If

    End Sub
    Private Sub CAD1_XY(x As Double, y As Double) Handles CAD1.XY
        'mouse has move. Particularly usefull to implement tools based on these events
        'parameters x, y are set to the new coordinates

        Dim i As Integer = udtGlobal.iUnits

        Select Case i
            Case 1

                ' Only centimeter mode rescales: with dUnits of 2.54, a reading of 25.4 becomes 10
                ' before SetXYPoint; in inch mode the values pass unchanged.
                x = x / udtGlobal.dUnits
                y = y / udtGlobal.dUnits

        End Select

        CAD1.SetXYPoint(x, y)

    End Sub
    Private Sub CAD1_NewMessage() Handles CAD1.NewMessage
        'a message has been sent to the cadcontrol. Call GetNewMessage to obtain message

        CADNewMessage()

    End Sub
    Private Sub CAD1_NewCommand(id As Integer) Handles CAD1.NewCommand

        Select Case id
            ' Zoom ids are routed like the zoom buttons and leave glCurrUserTool alone. Ids 2275
            ' and 2276 fall to Case Else and go through TrackUndo.
            Case 2270 To 2274, 2277
                glCurrZoomTool = id
                ProcessZoomCommands()

            Case Else
                glCurrUserTool = id
                TrackUndo()

        End Select

    End Sub
    ''' <summary>
    ''' btnHome_ItemClick reads this flag to decide whether to offer a save.
    ''' </summary>
    Private Sub CAD1_DrawingModified() Handles CAD1.DrawingModified
        'the current drawing has been modified by the user
        gbDrawingHasChanged = True

    End Sub
    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey
        'The user has pressed the enter key. this call can replace frmMain_KeyDown call so as to let windows do the processing
        'the key is not handled by Windows ad we must call ProcessEnterKey to emulate the key pressing

        Try

            ' After the control processes Enter, the label is cleared and both flags are reset,
            ' marking the command line as cleared and ending direct-distance entry.
            CAD1.ProcessEnterKey()
            lblCmd.Text = ""
            bCmdLineCleared = True
            bDirectDistanceEntry = False

        Catch ex As Exception
            Dim sRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sRoutine, ex)
            Exit Sub
        End Try

    End Sub
    Private Sub CopyRadialMenu_Click(sender As Object, e As EventArgs) Handles btnCopyRadial.ItemClick
        glCurrUserTool = 2041
        TrackUndo()
    End Sub
    Private Sub ObjectPropertiesMenu_Click(sender As Object, e As EventArgs) Handles btnSettings.ItemClick
        ' Sets its tool id but opens the docker through ShowDocker instead of calling TrackUndo.
        glCurrUserTool = 2164
        ShowDocker()
    End Sub
    Private Sub sbcboWidth_EditValueChanged(sender As Object, e As EventArgs) Handles sbcboWidth.EditValueChanged
        'set the width of the items

        If bIsLoading Then Exit Sub

        ' Edits are ignored while bIsLoading is set. The control receives the stored width plus
        ' one, so a width of 2 is applied as 3. The color and style editors pass the same -1 first
        ' argument.
        Obj.Width = CInt(sbcboWidth.EditValue)
        CAD1.SetLineWidth(-1, Obj.Width + 1)

    End Sub
    Private Sub sbColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles sbColorEdit.EditValueChanged
        'change the color of the items

        If bIsLoading Then Exit Sub

        Obj.Color = CType(sbColorEdit.EditValue, Color)

        ' Equality with Color.White also compares the color's name, so a value built from RGB 255,
        ' 255, 255 does not match it; the R, G and B check catches that case. Any white, whatever
        ' its alpha, is replaced with black in both Obj and the editor.
        If Obj.Color = Color.White Or (Obj.Color.R = 255 And Obj.Color.G = 255 And Obj.Color.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            Obj.Color = Color.Black
            sbColorEdit.EditValue = Color.Black
        End If

        CAD1.SetColor(-1, Obj.Color)

    End Sub
    Private Sub sbcboStyle_EditValueChanged(sender As Object, e As EventArgs) Handles sbcboStyle.EditValueChanged
        'change the style of the items

        If bIsLoading Then Exit Sub

        ' The position in ricboStyle's item list indexes LineStyleArray, so both must list the
        ' styles in the same order.
        Dim index As Integer = ricboStyle.Items.IndexOf(sbcboStyle.EditValue)

        Obj.Style = LineStyleArray(index)

        CAD1.SetLineType(-1, Obj.Style)
    End Sub
    Private Sub btnOpenFolder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOpenFolder.ItemClick
        'Opens the L7Women project folder.

        Dim sPath As String = "C:\Cameo 7.0\TechDrawings\Women\"

        ' Opens Explorer on a fixed absolute path and does not use gsSystemPath or
        ' udtGlobal.CurrPath.
        Process.Start("explorer.exe", sPath)
    End Sub
    Private Sub btnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrint.ItemClick
        glCurrUserTool = 2087
        TrackUndo()
    End Sub
    Private Sub btnSelectAdjoining_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSelectAdjoining.ItemClick
        glCurrUserTool = 2217
        TrackUndo()
    End Sub
    Private Sub btnSelectionFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSelectionFilter.ItemClick
        glCurrUserTool = 2214
        TrackUndo()
    End Sub
    Private Sub btnObjectFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnObjectFilter.ItemClick
        glCurrUserTool = 4004
        TrackUndo()
    End Sub
    Private Sub btnStretch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStretch.ItemClick

        glCurrUserTool = 2224
        TrackUndo()

    End Sub
    Private Sub btnReverseSelect_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReverseSelect.ItemClick

        glCurrUserTool = 1066
        TrackUndo()
    End Sub
    Private Sub btnUngroupOverride_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUngroupOverride.ItemClick

        Dim sName As String = ""
        Dim lId As Long = -1
        Dim bReturnVal As Boolean = False

        sMsg = "This command will explode all selected objects and symbols placed on the pattern and cannot be undone.  Continue with Ungroup Override?"
        ' Any answer other than CB_YES skips straight to clearing the label.
        iResponse = CustomBox(sMsg, CB_YES_NO)

        If iResponse = CB_YES Then

            ' Only the first selected object's symbol definition has its do-not-explode flag
            ' cleared before ExplodeTool runs; the result of FirstSelected is not checked. Unused
            ' symbol definitions are unloaded afterwards.
            bReturnVal = gActiveCAD.FirstSelected(lId)
            sName = gActiveCAD.GetSymbolName(lId)
            gActiveCAD.SetDoNotExplodeDef(sName, False)

            gActiveCAD.ExplodeTool()
            gActiveCAD.UnloadUnusedSymbolDefinitions()

        End If

        ' The label is cleared whether or not the user confirmed.
        lblCmd.Text = ""

    End Sub
    Private Sub btnErase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnErase.ItemClick
        glCurrUserTool = 2070
        TrackUndo()
    End Sub
    Private Sub ExitMenu_Click(sender As Object, e As EventArgs) Handles btnExit.ItemClick
        'save toolbar layout
        Dim sCustomViews As String = gsSystemPath & "\Contents\Toolbars\TDRToolbarLayout.xml"
        ' The toolbar layout is written to an XML file under gsSystemPath before tool 2090 is
        ' dispatched.
        BarManager1.SaveLayoutToXml(sCustomViews)

        'close this form after saving any changes
        glCurrUserTool = 2090
        TrackUndo()

    End Sub
    Private Sub btnHome_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHome.ItemClick
        'Go back to the Home screen. You must check if the file must be saved

        If gbDrawingHasChanged And Not gActiveCAD.IsDrawingEmpty Then
            ' The prompt appears only when the drawing has changed and is not empty; otherwise the
            ' editor goes straight to the Home screen.
            sMsg = "Save drawing before returning to the Home screen?"
            iResponse = CustomBox(sMsg, 3)

            ' For CustomBox type 3, a response of 2 saves before leaving and 1 leaves without
            ' saving. Any other response, or a save that fails, keeps the editor open.
            Select Case iResponse

                Case 2
                    ' Erased objects and unused symbol definitions are purged before either save
                    ' path runs.
                    gActiveCAD.PurgeErased()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()

                    ' A default, Nothing or empty name goes through Save As. Otherwise the drawing
                    ' is saved to udtGlobal.CurrPath joined with gsDrawingName, and the changed
                    ' flag is cleared only when SaveLAS returns True.
                    If gsDrawingName = "Drawing 1" Or gsDrawingName = Nothing Or gsDrawingName = "" Then
                        glCurrUserTool = 2080
                        SaveEditorFileAs()
                    Else
                        bReturnVal = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
                        If bReturnVal Then gbDrawingHasChanged = False
                    End If
                    ' A drawing still marked as changed was not saved (the save failed or Save As
                    ' was cancelled), so the editor stays open.
                    If gbDrawingHasChanged Then
                        glCurrUserTool = 0
                        Exit Sub
                    End If

                    ' frmWelcome is shown maximized inside frmMain and then this editor is
                    ' disposed; the three exit paths repeat these same four steps.
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()
                    Me.Dispose()

                Case 1
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()
                    Me.Dispose()
            End Select

        Else 'drawing has not changed
            frmWelcome.MdiParent = frmMain
            frmWelcome.WindowState = FormWindowState.Maximized
            frmWelcome.Show()
            Me.Dispose()
        End If

    End Sub
    Private Sub btnPrintMarks_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrintMarks.ItemClick
        'Turn print marks on or off

        udtPrint.PrintMarks = Not udtPrint.PrintMarks

        ' Each press inverts udtPrint.PrintMarks, then the caption and message are set to match
        ' the new state.
        If udtPrint.PrintMarks = True Then
            btnPrintMarks.Caption = "Print Registration Marks - ON"
            sMsg = "Printing registration marks has been turned on"
            iResponse = CustomBox(sMsg, 1)
        Else
            btnPrintMarks.Caption = "Print Registration Marks - OFF"
            sMsg = "Printing registration marks has been turned off"
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub btnResetDocker_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnResetDocker.ItemClick

        'if the docker has moved off the screen, this resets the docker
        Dim loc As Point

        ' A fixed position of 400, 400 is written to both the saved setting and the live docker,
        ' then stored by UpdateConfigSettings.
        loc.X = 400
        loc.Y = 400

        udtGlobal.formDockerPt = loc
        frmDocker.Location = loc
        UpdateConfigSettings()

    End Sub
    Private Sub btnEraseInvalid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEraseInvalid.ItemClick
        'if objects become corrupt by not connecting or if objects overlaps them, this will erase the invalid lines
        glCurrUserTool = 1071
        TrackUndo()

    End Sub
    Private Sub sbSpacer1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles sbSpacer1.ItemClick

        '1961 is an administration access code
        Dim iAdminCode As Integer = 0

        ' The prompt appears only in release mode. TryParse leaves 0 for non-numeric input, which
        ' fails the check. On a match, or outside release mode, four global mode flags are set
        ' together.
        If gbReleaseMode = True Then
            Integer.TryParse(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle), iAdminCode)
            If iAdminCode <> 1961 Then Exit Sub
        End If

        gbShowAllFiles = True
        gbReleaseMode = False
        gbRetailMode = True
        udtModules.PDS = True

    End Sub
    Private Sub btnMatch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMatch.ItemClick

        glCurrUserTool = 2134
        TrackUndo()
    End Sub
    Private Sub btnPan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPan.ItemClick
        glCurrUserTool = 2005
        TrackUndo()
    End Sub
    Private Sub btnQuickChange_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnQuickChange.ItemClick
        ' Like the other tool buttons, this sets its id and then calls TrackUndo.
        glCurrUserTool = 1089
        TrackUndo()
    End Sub
End Class
