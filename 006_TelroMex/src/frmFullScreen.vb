''' <summary>
''' Hosts a full-screen drawing workspace around the CADAll control. Loading sets text heights,
''' clears the per-component file flags, builds the working pattern files, opens the base styles and
''' explodes everything it selects. Buttons and control events mostly store a tool ID in
''' glCurrUserTool and hand off to the shared ProcessCommands routine. lblCmd acts as a command line
''' that prompts, measurements and results overwrite. glCurrUserTool is the state that ties events
''' together: mouse-downs are forwarded only while it is nonzero, and it is zeroed when the matching
''' tool completes. Done restores the component flag saved at load, deletes temp files and returns
''' to the previously loaded form.
''' </summary>
Public Class frmFullScreen

    'Variables for purposes of inputting information that needs to be carried through all routines
    Dim gsCmdLine As String
    ''' <summary>
    ''' Drawing, align, intersect, flip, move-point and angle buttons set this False; ToolComplete
    ''' sets it back to True.
    ''' </summary>
    Dim bMeasureFlag As Boolean = True
    Dim ReturnVal As Boolean
    Dim sMsg As String
    Dim iResponse As Integer = 0
    Dim bConstPt As Boolean
    Dim bIsLoading As Boolean = False
    ''' <summary>
    ''' Running sum shown by the distance measure. btnMS_Click resets it to zero before each new
    ''' measurement.
    ''' </summary>
    Dim TotalDist As Double
    ''' <summary>
    ''' When True, the Enter handler reads lblCmd as a typed distance before passing Enter on to the
    ''' control.
    ''' </summary>
    Dim bDirectDistanceEntry As Boolean = False
    Dim bCmdLineCleared As Boolean = True

    Private Sub frmFullScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Raised for the duration of loading and lowered only on the success path, so it stays
            ' True if loading throws.
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name

            'Set the text size
            CADTorso.SetTextHeight(-1, udtText.TextHeight)
            CADCollar.SetTextHeight(-1, udtText.TextHeight)
            CADSleeve.SetTextHeight(-1, udtText.TextHeight)
            CADLower.SetTextHeight(-1, udtText.TextHeight)
            CADPocket.SetTextHeight(-1, udtText.TextHeight)
            CADFacing.SetTextHeight(-1, udtText.TextHeight)
            CADAll.SetTextHeight(-1, udtText.TextHeight)

            gbTorsoFile = False
            gbCollarFile = False
            gbSleeveFile = False
            gbPocketFile = False
            gbLowerFile = False
            gbFullScreenFlag = True
            ' Keeps the caller's component flag so btnDone_Click can restore it on exit.
            giTempComponentFlag = giComponentFlag

            LoadFullScreenArrays()

            ' Pattern files are created and styles opened before anything is selected, so
            ' SelectAll and ExplodeTool act on the freshly opened content.
            CreatePatternFiles()

            'Open the existing base block styles
            OpenStyle()
            CADAll.InterceptCommand(True)
            CADAll.SetPreviewMode(False)
            ReturnVal = CADAll.SelectAll

            ' Explode runs only when SelectAll reports success.
            If ReturnVal Then
                CADAll.ExplodeTool()
            End If

            ' Unused symbol definitions and erased entities are removed after exploding, which
            ' leaves only the plain entities.
            CADAll.UnloadUnusedSymbolDefinitions()
            CADAll.PurgeErased()

            ' The zoom is delayed so it can take effect after the form has been laid out; Resize
            ' does the same with a shorter delay.
            CADAll.DelayZoomAllTool(100)

            ' The on-screen Enter button is shown only in touch mode, where there may be no
            ' keyboard Enter.
            btnEnter.Visible = udtGlobal.TouchMode

            bIsLoading = False

        Catch ex As Exception
            Cursor = System.Windows.Forms.Cursors.Default
            frmMain.Cursor = System.Windows.Forms.Cursors.Default
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    Private Sub frmFullScreen_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        CADAll.DelayZoomAllTool(10)
    End Sub

    ''' <summary>
    ''' Sums line and arc lengths across the current selection and shows the total, plus the last
    ''' entity's layer index outside release mode. The local sMsg hides the form-level field of the
    ''' same name.
    ''' </summary>
    Private Sub GetSelectedLengths()

        'Routine to obtain the total length of the selected objects

        Dim iCount, lEntity, iSelectionCount, ilayer As Long, Length1, Length2, TotalLength As Double, bExists As Boolean, EntType As Long, IA As Boolean, sMsg As String
        ilayer = -1
        iSelectionCount = CADAll.GetSelectionCount

        'Will need this count to tell how many objects are selected and cycle thru them all
        bExists = CADAll.FirstSelected(lEntity) 'get the first selected object

        'Take all selected objects
        For iCount = 0 To iSelectionCount - 1
            ' Kinds other than 1 and 8 add nothing. For each counted kind, the other length
            ' variable is zeroed, so a value left over from an earlier entity is never added
            ' twice.
            EntType = CADAll.GetKind(lEntity) 'Get the kind of object

            If EntType = 1 Then 'it's a line
                IA = CADAll.EntityLength(lEntity, Length1) 'get the length of the line
                Length2 = 0
                'Get just the length of the line
            ElseIf EntType = 8 Then 'it's an arc
                IA = CADAll.EntityLength(lEntity, Length2) 'get the arc segment length
                Length1 = 0
            End If

            If EntType <> 1 And EntType <> 8 Then
            Else
                TotalLength = TotalLength + Length1 + Length2 'add this line/arc

            End If

            ilayer = CADAll.GetLayerIndex(lEntity)

            bExists = CADAll.NextSelected(lEntity)
        Next
        ' The total is scaled by dUnits and rounded to 3 places. For example, 4 with dUnits 2.54
        ' prints 10.16.
        sMsg = "Length of selected objects: " & (Math.Round(TotalLength * udtGlobal.dUnits, 3))

        If gbReleaseMode = False Then
            sMsg = sMsg & "    Layer: " & ilayer
        End If
        lblCmd.Text = sMsg
    End Sub

    Friend Sub CADAll_DirectDistance(ByVal d As Double) Handles CADAll.DirectDistance
        ' When iUnits is 1 (the centimetre setting in the measure label), the typed value is
        ' divided by 2.54 before the point is placed. For example, 25.4 becomes 10.
        If udtGlobal.iUnits = 1 Then
            d = d / 2.54
        End If
        CADAll.SetDirectDistancePoint(d)
    End Sub

    Private Sub CADAll_MeasureDistanceSegmentLength(ByVal dist As Double) Handles CADAll.MeasureDistanceSegmentLength

        ' Each segment is scaled and rounded before it is added, and the total is rounded again.
        ' With dUnits 2.54 and two decimals, segments of 1 and 0.5 show 2.54 and 1.27, with a
        ' total of 3.81. An iUnits value other than 0 or 1 leaves the label unchanged.
        dist = dist * udtGlobal.dUnits
        dist = Math.Round(dist, udtGlobal.RoundUnits)

        TotalDist = TotalDist + dist
        TotalDist = Math.Round(TotalDist, udtGlobal.RoundUnits)

        Select Case udtGlobal.iUnits
            Case 0
                lblCmd.Text = "Segment: " & dist & " in / Total Distance: " & TotalDist & " in"
            Case 1
                lblCmd.Text = "Segment: " & dist & " cm / Total Distance: " & TotalDist & " cm"
        End Select

    End Sub

    Private Sub CADAll_NewCommandLine() Handles CADAll.NewCommandLine
        gsCmdLine = gActiveCAD.GetCommandLine()
        ' A mismatch between the control's command line and the label tells the control to skip
        ' the next mouse message. An empty command line leaves the label as it was.
        If gsCmdLine <> lblCmd.Text Then
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If
        If gsCmdLine <> "" Then
            lblCmd.Text = gsCmdLine.ToUpper
        End If
    End Sub

    Private Sub CADAll_OnDeleteKey() Handles CADAll.DeleteKey, btnErase.Click
        ' Erase runs only when something is selected, so a Delete key press with no selection does
        ' nothing.
        If CADAll.IsAnythingSelected Then
            glCurrUserTool = 2070
            Call ProcessCommands()
        End If
    End Sub

    Private Sub CADAll_OnEscapeKey() Handles CADAll.EscapeKey, btnEscape.Click
        ' Clears any pending command, aborts the active tool, redraws and empties the command
        ' line; unchecking Pan repeats this same sequence.
        CADAll.ClearCommand()
        CADAll.AbortTool()
        CADAll.RedrawTool()
        lblCmd.Text = ""
    End Sub

    Private Sub CADAll_OnMeasureAngleToolComplete(ByVal dAngleValue As Double) Handles CADAll.MeasureAngleToolComplete
        With CADAll
            dAngleValue = CADAll.ToDegrees(dAngleValue)
            lblCmd.Text = "Angle: " & Math.Round(dAngleValue, 2) & " deg."
        End With
    End Sub

    Private Sub CADAll_NewCommand(ByVal CommandID As Integer) Handles CADAll.NewCommand
        glCurrUserTool = CommandID
        Call ProcessCommands()
    End Sub

    Private Sub CADAll_OnSelectObject() Handles CADAll.SelectObjectEvent
        Call GetSelectedLengths()
    End Sub

    Private Sub CADAll_OnSpaceBar() Handles CADAll.SpaceBar, btnSpace.Click
        'Use the user's space bar to go to the previous command
        glCurrUserTool = glPrevUserTool
        ' Repeats the previous tool only when it is a positive ID; zero means there is nothing to
        ' repeat.
        If glCurrUserTool > 0 Then
            Call ProcessCommands()
        End If

    End Sub

    'Just need to check which tool completed and remove the command line
    Private Sub CADAll_OnToolComplete(ByVal cmdID As Integer) Handles CADAll.ToolComplete
        If bMeasureFlag = False Then
            bMeasureFlag = True
        End If
        ' The label and the current tool are cleared only when the completed tool is the one this
        ' form started. Afterwards mouse-downs stop being forwarded until a new tool is chosen.
        If cmdID = glCurrUserTool Then
            lblCmd.Text = ""
            gActiveCAD.RedrawTool()
            glCurrUserTool = 0
        End If
    End Sub

    Private Sub CADAll_EnterKey() Handles CADAll.EnterKey, btnEnter.Click

        If bDirectDistanceEntry Then
            ' The label text is converted with CDbl, so it must be numeric. Afterwards Enter
            ' always goes to the control and the entry flags are reset.
            If lblCmd.Text <> "" Then

                CADAll_DirectDistance(CDbl(lblCmd.Text))

            End If
        End If
        CADAll.ProcessEnterKey()
        lblCmd.Text = ""
        bCmdLineCleared = True
        bDirectDistanceEntry = False
    End Sub

    Private Sub CADAll_UserToolLButtonDown(ByVal x As Double, ByVal y As Double) Handles CADAll.UserToolLButtonDown
        ' Clicks reach CADMouseDown only while a tool started from this form is active.
        If glCurrUserTool <> 0 Then
            CADMouseDown(x, y)
        End If
    End Sub

    Private Sub btnLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLine.Click
        glCurrUserTool = 2120
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnArc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArc.Click
        glCurrUserTool = 2004
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlign.Click
        glCurrUserTool = 2001
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnIntersect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntersect.Click
        glCurrUserTool = 2110
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnFlipH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipH.Click
        lblCmd.Text = ""
        bMeasureFlag = False
        ' Flipping needs a selection. The command line is cleared even when nothing is selected.
        If CADAll.IsAnythingSelected() Then
            FlipHorizontal()
        End If
    End Sub

    Private Sub btnFlipV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipV.Click
        lblCmd.Text = ""
        bMeasureFlag = False
        If CADAll.IsAnythingSelected() Then
            FlipVertical()
        End If
    End Sub

    Private Sub btnMovePt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovePt.Click
        glCurrUserTool = 2135
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        ' Resets the running total so each measurement starts again from zero.
        TotalDist = 0
        sMsg = "Measure Distance (MS): SNAP to a point to measure from and then SNAP to a point to measure to."
        lblCmd.Text = sMsg
        glCurrUserTool = 2136
        Call ProcessCommands()
    End Sub

    Private Sub btnMeasureAngle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasAngle.Click
        glCurrUserTool = 2130
        bMeasureFlag = False
        Call ProcessCommands()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        frmOpen.ShowDialog()
    End Sub

    Private Sub btnGroup_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroup.Click
        glCurrUserTool = 2100
        Call ProcessCommands()
    End Sub

    Private Sub btnUngroup_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUngroup.Click
        glCurrUserTool = 2101
        Call ProcessCommands()
    End Sub

    Private Sub btnZoomAll_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.Click
        CADAll.ZoomAllTool()
    End Sub

    Private Sub btnZoomWin_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWin.Click
        CADAll.ZoomWindowTool()
    End Sub

    Private Sub btnConstPt_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConstPt.Click
        glCurrUserTool = 2034
        Call ProcessCommands()
    End Sub


    Private Sub picIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIcon.Click
        glCurrUserTool = 2241
        Call ProcessCommands()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Restores the state saved at load. The text height is set to 0.15 rather than to the
        ' value it had before loading.
        giComponentFlag = giTempComponentFlag
        gbFullScreenFlag = False
        udtText.TextHeight = 0.15

        KillTempFiles()
        Me.Dispose()

        ' The previous form flag is restored after this form is disposed, and ShowForm then brings
        ' that form back.
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm()
    End Sub

    Private Sub lblSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSave.Click
        ' Always saves to a fixed file under the system path's Contents folder. The success result
        ' is stored but not checked here.
        Dim pszPathName As String = gsSystemPath & "\Contents\patterns.pat"
        ReturnVal = CADAll.SaveLAS(pszPathName)
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ' Uses gActiveCAD rather than CADAll to test for a selection, and prompts the user when
        ' there is none.
        If gActiveCAD.IsAnythingSelected Then
            frmChange.Visible = True
        Else
            sMsg = "Please select objects to change."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnSelect_CheckedChanged(sender As Object, e As EventArgs) Handles btnSelect.CheckedChanged
        Dim bCheck As Boolean = btnSelect.Checked
        ' While checked, new picks add to the current selection instead of replacing it.
        CADAll.SetAddToSelection(bCheck)

    End Sub

    Private Sub btnPan_CheckedChanged(sender As Object, e As EventArgs) Handles btnPan.CheckedChanged
        Dim bCheck As Boolean = btnPan.Checked
        ' Checking starts auto-pan; unchecking aborts the tool the same way Escape does.
        If bCheck Then
            CADAll.AutoPanTool()
        End If
        If bCheck = False Then
            CADAll.ClearCommand()
            CADAll.AbortTool()
            CADAll.RedrawTool()
            lblCmd.Text = ""
        End If
    End Sub

    Private Sub btnNumbers_Click(sender As Object, e As EventArgs) Handles btnNumbers.Click

        frmTouchMode.Show()

    End Sub
End Class
