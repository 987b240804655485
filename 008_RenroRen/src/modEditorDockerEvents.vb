''' <summary>
''' Turns the values entered in the docker tool panel into edits on the active CAD drawing held in
''' gActiveCAD, one routine per docker action. Most routines first check that the needed text box is
''' not empty, showing a CustomBox message and leaving early if it is. They then read the box
''' through Visual Basic's implicit string-to-number conversion, dividing distances by
''' udtGlobal.dUnits, before they change the selected entities, start a CAD tool or call shared
''' helpers. Many finish by closing or hiding the docker, clearing frmEditor.lblCmd and resetting
''' glCurrUserTool or glToolID. The routines wrapped in Try send any exception to
''' GeneralErrorNoDialog with their own method name.
''' </summary>
Module modEditorDockerEvents
    'Docker tool dialog box events

    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the value CustomBox returns; it is shared module state, not a per-call result.
    ''' </summary>
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Applies width, style and color to the selection, one full pass of FirstSelected/NextSelected
    ''' per requested change, so requesting all three walks the selection three times. Entities of
    ''' kind 14 are skipped in these passes and only recorded in bHasSymbol. Afterwards the whole
    ''' selection is cleared and the view redrawn, so a later call must start from a fresh
    ''' selection.
    ''' </summary>
    Friend Sub ChangePropertiesEvent(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHLayer As Integer, ByVal iCHColor As System.Drawing.Color, ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean, ByVal bChangeStyle As Boolean, ByVal bChangeType As Boolean)
        Dim eHandle As Long = -1
        Dim bSuccess As Boolean = False
        Dim lKind As Long = -1
        Dim bInvalid As Boolean = False
        Dim iNumObjSelect As Integer = 0
        Dim bHasSymbol As Boolean = False

        ' With nothing selected the user is told to select objects and nothing else runs.
        If gActiveCAD.IsAnythingSelected = False Then
            sMsg = "Please select objects to change."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        'Change width
        If bChangeWidth = True Then
            If gActiveCAD.IsAnythingSelected = True Then
                bSuccess = gActiveCAD.FirstSelected(eHandle)
                Do While bSuccess = True
                    lKind = gActiveCAD.GetKind(eHandle)
                    If lKind = 14 Then
                        bHasSymbol = True
                    Else
                        ' A width of -1 means no width was chosen, so the entity keeps its width;
                        ' otherwise the value is passed one above the docker's value, as
                        ' PropertiesEvent also does.
                        If iCHWidth <> -1 Then
                            gActiveCAD.SetLineWidth(eHandle, iCHWidth + 1)
                        End If
                    End If
                    bSuccess = gActiveCAD.NextSelected(eHandle)
                Loop
            End If
        End If

        'Change Style
        If bChangeStyle = True Then
            If gActiveCAD.IsAnythingSelected = True Then
                bSuccess = gActiveCAD.FirstSelected(eHandle)
                Do While bSuccess = True
                    lKind = gActiveCAD.GetKind(eHandle)
                    If lKind = 14 Then
                        bHasSymbol = True
                    Else
                        ' A style of -1 likewise leaves the line type unchanged.
                        If iCHStyle <> -1 Then
                            gActiveCAD.SetLineType(eHandle, iCHStyle)
                        End If
                    End If
                    bSuccess = gActiveCAD.NextSelected(eHandle)
                Loop
            End If
        End If

        'change color
        If bChangeColor Then
            bSuccess = gActiveCAD.FirstSelected(eHandle)
            Do While bSuccess = True
                lKind = gActiveCAD.GetKind(eHandle)
                If lKind = 14 Then ' check for symbols
                    bHasSymbol = True
                Else
                    gActiveCAD.SetColor(eHandle, iCHColor)
                End If
                bSuccess = gActiveCAD.NextSelected(eHandle)
            Loop
        End If

        ' Width and style flags are combined with the -1 checks here, so symbol contents never
        ' receive -1; for example bChangeWidth True with iCHWidth -1 passes False for width.
        If bHasSymbol Then
            Call ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth AndAlso iCHWidth <> -1, bChangeStyle AndAlso iCHStyle <> -1)
        End If

        ' Deselect runs after the symbol pass because ChangeSymbolProperties walks the same
        ' selection.
        bSuccess = gActiveCAD.DeSelectAll
        gActiveCAD.RedrawTool()

        If bInvalid Then
            sMsg = "Some objects selected could not be changed.  These objects were deselected."
            iResponse = CustomBox(sMsg, 1)
        End If
        iCHLayer = -1
        iCHColor = System.Drawing.Color.Empty
        ' Clears the current user tool so the next editor command does not repeat this change.
        glCurrUserTool = 0
    End Sub

    ''' <summary>
    ''' For each selected entity it reads a symbol name, switches the CAD object to that symbol's
    ''' definition section, and walks every entity there with First/Next, applying only the flagged
    ''' changes. It walks all selected entities, not just those of kind 14, and relies on the caller
    ''' having already folded the -1 "unchanged" checks into bChangeWidth and bChangeStyle.
    ''' </summary>
    Friend Sub ChangeSymbolProperties(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHColor As System.Drawing.Color, ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean, ByVal bChangeStyle As Boolean)
        Dim eHandle As Long
        Dim bSuccess As Boolean
        Dim sSymbolName As String
        Dim bSymSuccess As Boolean
        Dim bESuccess As Boolean
        Dim eCHHandle As Long

        bSuccess = gActiveCAD.FirstSelected(eCHHandle)
        Do While bSuccess
            sSymbolName = gActiveCAD.GetSymbolName(eCHHandle)
            bSymSuccess = gActiveCAD.SetDefSection(sSymbolName)
            bESuccess = gActiveCAD.First(eHandle)
            ' Every entity inside the definition is changed, so the change shows wherever that
            ' symbol is used.
            Do While bESuccess = True
                If bChangeColor = True Then
                    gActiveCAD.SetColor(eHandle, iCHColor)
                End If
                If bChangeStyle = True Then
                    gActiveCAD.SetLineType(eHandle, iCHStyle)
                End If
                If bChangeWidth = True Then
                    gActiveCAD.SetLineWidth(eHandle, iCHWidth + 1)
                End If
                bESuccess = gActiveCAD.Next(eHandle)
            Loop
            ' The section is switched back to entities before NextSelected, so the selection walk
            ' continues in the drawing rather than inside the symbol definition.
            bSymSuccess = gActiveCAD.SetEntitySection()
            bSuccess = gActiveCAD.NextSelected(eCHHandle)
        Loop

    End Sub

    Friend Sub CopyObjectsEvent()
        Dim iNumCopies As Integer = 0

        If frmDocker.txtCO.Text = "" Then
            sMsg = My.Resources.str323
            iResponse = CustomBox(sMsg, 1)
        Else
            ' The copy count comes from the text box by implicit conversion to Integer.
            iNumCopies = frmDocker.txtCO.Text
            ' The copy tool is started first; dialogs and the copy count are then set on that
            ' now-current tool, and its ID is kept in glToolID for the editor's later tool
            ' handling.
            gActiveCAD.CopyTool()
            gActiveCAD.SetUseToolDialogs(False)
            gActiveCAD.SetToolNumCopies(iNumCopies)
            glToolID = gActiveCAD.GetCurrentToolId
            ' The docker is hidden, not closed, and lblCmd shows the prompt while the tool waits
            ' for user input.
            frmDocker.Hide()
            frmEditor.lblCmd.Text = My.Resources.str320
        End If
    End Sub

    ''' <summary>
    ''' Case 0 treats the box as a distance, converting display units to system units and
    ''' remembering the typed value in gdPrevLocateDist; case 1 passes the text value unconverted.
    ''' Any other type leaves the measurement at 0 before LocatePointTool is called.
    ''' </summary>
    Friend Sub LocatePointsEvent(iLocatePointType As Integer)
        Dim dMeasurement As Double = 0

        Try

            Select Case iLocatePointType
                Case 0 'Locate point at delta x and delta y of reference point
                    If frmDocker.txtLP0.Text = "" Then
                        sMsg = My.Resources.str713
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        ' Example: 2 typed with dUnits 2 gives 1 system unit, while
                        ' gdPrevLocateDist keeps the typed 2.
                        dMeasurement = frmDocker.txtLP0.Text / udtGlobal.dUnits
                        gdPrevLocateDist = frmDocker.txtLP0.Text
                    End If

                Case 1 'Locate point at specified location with respect to reference point
                    If frmDocker.txtLP1.Text = "" Then
                        sMsg = My.Resources.str713
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        dMeasurement = frmDocker.txtLP1.Text
                    End If

            End Select

            LocatePointTool(dMeasurement, iLocatePointType)

            Call CloseDocker()
            frmEditor.lblCmd.Text = ""
        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Width, style, layer and color pass straight to the CAD control's fixed-distance offset tool,
    ''' with the typed distance converted to system units.
    ''' </summary>
    Friend Sub OffsetEvent(ByVal iOFWidth As Integer, ByVal iOFStyle As Integer,
                           ByVal iOFLayer As Integer, ByVal iOFColor As System.Drawing.Color)

        Dim dMeasurement As Double = 0
        Dim iCurrToolState As Long = 0
        Dim iCurrToolID As Long = 0

        Try
            'Check for valid data
            If frmDocker.txtOF.Text = "" Then
                sMsg = My.Resources.str902
                iResponse = CustomBox(sMsg, 1)
                ' Focus returns to the empty box so the user can type the distance straight away.
                frmDocker.txtOF.Focus()
                Exit Sub
            End If

            ' Format for inches, feet or meters.
            gdPrevOffsetDist = frmDocker.txtOF.Text ' Save previous points offset by number. This is stored in display units (in, ft, cm, in)
            dMeasurement = frmDocker.txtOF.Text / udtGlobal.dUnits 'this is in system units
            frmEditor.lblCmd.Text = My.Resources.str901
            frmEditor.CAD1.FixedDistOffsetTool(dMeasurement, iOFColor, iOFLayer, iOFStyle, iOFWidth)
            iCurrToolID = gActiveCAD.GetCurrentToolId()
            iCurrToolState = gActiveCAD.GetCurrentToolState()
        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both span angle and copy count must be filled; as in CopyObjectsEvent, the radial copy tool
    ''' is started before its dialogs are disabled and its span and count are set.
    ''' </summary>
    Friend Sub RadialCopyEvent()
        Dim dSpanAngle As Double = 0
        Dim iNumCopies As Integer = 0

        'Check for valid data
        If frmDocker.txtRCDeg.Text = "" Then
            sMsg = My.Resources.str952
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If frmDocker.txtRCCopies.Text = "" Then
            sMsg = My.Resources.str953
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        ' The span angle is passed in the degrees typed; no radian conversion is done here.
        dSpanAngle = frmDocker.txtRCDeg.Text
        iNumCopies = frmDocker.txtRCCopies.Text
        gActiveCAD.RadialCopyTool()
        gActiveCAD.SetUseToolDialogs(False)
        gActiveCAD.SetRadCopySpanAngle(dSpanAngle)
        gActiveCAD.SetRadCopyNumCopies(iNumCopies)
        glToolID = gActiveCAD.GetCurrentToolId
        frmDocker.Hide()
        frmEditor.lblCmd.Text = My.Resources.str951
    End Sub

    ''' <summary>
    ''' A non-empty, non-zero typed angle takes priority; otherwise the direction index picks a
    ''' multiple of 45 degrees, where 0 gives 45 and 6 gives 315. Degrees are converted to radians
    ''' and the selection is rotated about gdpP0.
    ''' </summary>
    Friend Sub RotateByAngleEvent(ByVal iRotateDirection As Integer)
        Dim dRotationAngle As Double = 0
        Try
            'Check for entry into text box.  If none, assume user wants to use 45 degree combo box values.
            If frmDocker.txtRA.Text <> "" AndAlso frmDocker.txtRA.Text <> 0 Then
                dRotationAngle = frmDocker.txtRA.Text
            Else
                'Check for angle values from combo box  
                If iRotateDirection = -1 Then
                    sMsg = "Please enter rotate direction"
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                Select Case iRotateDirection
                    Case 0
                        dRotationAngle = 45
                    Case 1
                        dRotationAngle = 90
                    Case 2
                        dRotationAngle = 135
                    Case 3
                        dRotationAngle = 180
                    Case 4
                        dRotationAngle = 225
                    Case 5
                        dRotationAngle = 270
                    Case 6
                        dRotationAngle = 315
                End Select

            End If

            ' Example: direction 2 gives 135 degrees, about 2.356 radians after DEG2RAD.
            dRotationAngle = DEG2RAD(dRotationAngle)
            If gActiveCAD.IsAnythingSelected = True Then
                RotateSelectedBP(gdpP0, dRotationAngle)
            End If
            gActiveCAD.RedrawTool()

            Call CloseDocker()
            frmEditor.lblCmd.Text = ""
            glCurrUserTool = 0

        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Converts the typed distance to system units and lets CalcRotationAngle turn it into an
    ''' angle, then rotates the selection about gdpP0. A direction other than 0 or 1 leaves the
    ''' angle at 0.
    ''' </summary>
    Friend Sub RotateByUnitsEvent(ByVal iRotateDirection As Integer)
        Dim dRotationAngle As Double = 0
        Dim dMeasurement As Double = 0
        Try
            If frmDocker.txtRU.Text = "" Then
                sMsg = My.Resources.str1115
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            dMeasurement = frmDocker.txtRU.Text / udtGlobal.dUnits

            'Calculate the rotation angle between the base point and the current mouse coordinates, until the user selects a point
            If iRotateDirection = 1 Then
                dRotationAngle = CalcRotationAngle(dMeasurement)
                ' (x - x) - x evaluates to -x, so direction 1 rotates by the same amount in the
                ' opposite sense; for example 0.3 becomes -0.3.
                dRotationAngle = (dRotationAngle - dRotationAngle) - dRotationAngle
            ElseIf iRotateDirection = 0 Then
                dRotationAngle = CalcRotationAngle(dMeasurement)
            End If
            'Rotate selected objects by the calculated angle.
            RotateSelectedBP(gdpP0, dRotationAngle)
            gActiveCAD.RedrawTool()

            Call CloseDocker()
            frmEditor.lblCmd.Text = ""
            glCurrUserTool = 0

        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the selection and deselects each entity whose layer is not 14, the layer the message
    ''' below names as sew lines. The message is shown once, after the walk, if anything was
    ''' dropped.
    ''' </summary>
    Friend Sub DeselectInvalidObjects()
        Dim bSuccess As Boolean = False
        Dim eHandle As Long = -1
        Dim lLayer As Long = 0
        Dim bInvalid As Boolean = False

        'Make sure that the element is on the sew line layer.
        bSuccess = gActiveCAD.First(eHandle)
        bSuccess = gActiveCAD.FirstSelected(eHandle)
        Do While bSuccess = True
            lLayer = gActiveCAD.GetLayer(eHandle)
            If lLayer <> 14 Then
                bSuccess = gActiveCAD.SetSelected(eHandle, False)
                bInvalid = True
            End If
            bSuccess = gActiveCAD.NextSelected(eHandle)
        Loop
        If bInvalid = True Then
            sMsg = "Seam allowances can only be added to sew lines.  Some objects were deselected."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    ''' <summary>
    ''' The segment count is converted implicitly from the text box, and the docker closes only
    ''' after SegmentObjects has run.
    ''' </summary>
    Friend Sub SegmentEvent()
        Dim iSegments As Integer = 0

        If frmDocker.txtSG.Text = "" Then
            sMsg = "Please enter the number of segments."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        Else
            'Segment the selected object
            iSegments = frmDocker.txtSG.Text
            SegmentObjects(iSegments) 'this routine deselects all after processing.
            Call CloseDocker()
            frmEditor.lblCmd.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears the selection, selects only the last entity in the drawing's list and turns it 180
    ''' degrees about gdpP0, then clears the selection again. When that entity is the line
    ''' SquareLineEvent adds from gdpP0, the half turn puts it on the other side of the base point.
    ''' </summary>
    Friend Sub FlipSquareLine()
        Dim eHandle As Long = -1
        Dim bSuccess As Boolean = False
        Dim dFlipAngle As Double = DEG2RAD(180)

        bSuccess = gActiveCAD.DeSelectAll
        bSuccess = gActiveCAD.Last(eHandle)
        gActiveCAD.SetSelected(eHandle, True)

        If gActiveCAD.IsAnythingSelected = True Then
            RotateSelectedBP(gdpP0, dFlipAngle)
        End If
        bSuccess = gActiveCAD.DeSelectAll
        gActiveCAD.RedrawTool()
    End Sub

    ''' <summary>
    ''' Draws a line of the typed length from base point gdpP0 at 90 degrees to a direction taken
    ''' from entity glEHandle0. The incoming direction is overwritten with 0, so the argument has no
    ''' effect.
    ''' </summary>
    Friend Sub SquareLineEvent(ByVal iRotateDirection As Integer)
        Dim dMeasurement As Double = 0
        Dim dRotationAngle As Double = 0
        Dim bSuccess As Boolean = False

        Try
            iRotateDirection = 0 ' set rotate direction to left to draw square line.

            If frmDocker.txtSQ.Text = "" Then
                sMsg = My.Resources.str1302
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            dRotationAngle = DEG2RAD(90)
            dMeasurement = frmDocker.txtSQ.Text / udtGlobal.dUnits
            ' Point index 1 of the reference entity gives the direction point; if it coincides
            ' with gdpP0, index 0 is used so the direction is not zero length.
            Call GetPointBP(glEHandle0, 1, gdpP1)
            If gdpP1.X = gdpP0.X And gdpP1.Y = gdpP0.Y Then
                'The base point is on top of point 1 if the object is an arc, so get point 2 of the arc.
                Call GetPointBP(glEHandle0, 0, gdpP1)
            End If
            ' Locate and LinePt both write into gdpP2, LinePt using the 90-degree angle; the added
            ' line runs from gdpP0 to that final gdpP2.
            Locate(gdpP0, gdpP1, dMeasurement, gdpP2)
            LinePt(gdpP0, gdpP2, dMeasurement, dRotationAngle, gdpP2)
            Call AddLineBP(gdpP0, gdpP2)
            frmEditor.lblCmd.Text = ""

            'Deselect the selected line since it is no longer needed. 
            bSuccess = gActiveCAD.DeSelectAll

            'Rest the text field for future use based on unit size.
            Select Case udtGlobal.iUnits
                ' For units 0 the box is reset to .25; for units 1 it becomes 0.25 times dUnits,
                ' for example 0.635 if dUnits were 2.54. Other unit settings leave the typed text.
                Case 0 'inches
                    frmDocker.txtSQ.Text = ".25"
                Case 1 'convert twips per inch to cm
                    frmDocker.txtSQ.Text = (0.25 * udtGlobal.dUnits).ToString
            End Select

        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only when the defaults box is checked are the values stored in Obj, sent to the CAD control
    ''' with handle -1, mirrored on the ribbon and written by UpdateConfigSettings. The confirmation
    ''' message appears whether or not it is checked.
    ''' </summary>
    Friend Sub PropertiesEvent(ByVal TempType As Integer, ByVal TempColor As System.Drawing.Color, ByVal TempWidth As Integer, ByVal TempStyle As Integer)
        Dim sObjName As String = ""

        'Save defaults to config file
        If frmDocker.chkPRDefaults.Checked = True Then
            Obj.Type = TempType
            Obj.Color = TempColor
            Obj.Width = TempWidth
            Obj.Style = TempStyle
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            ' Width is again passed one above the stored value, matching ChangePropertiesEvent.
            gActiveCAD.SetLineWidth(-1, Obj.Width + 1)
            gActiveCAD.SetLineType(-1, Obj.Style)

            'Update ribbon:
            frmEditor.sbColorEdit.EditValue = Obj.Color
            frmEditor.sbcboWidth.EditValue = Obj.Width
            frmEditor.sbcboStyle.EditValue = frmEditor.ricboStyle.Items(GetLineStyle)
            UpdateConfigSettings()
        End If

        sMsg = "Settings have been saved for " & sObjName & "."
        iResponse = CustomBox(sMsg, 1)

        Exit Sub

    End Sub

    ''' <summary>
    ''' The two boxes are percentages turned into factors: 10 gives 0.9 for scale down (1) and 1.1
    ''' for scale up (2). The selection is scaled about the center of the first selected entity,
    ''' which ComputeCenter writes into gdpP0.
    ''' </summary>
    Friend Sub ScaleEvent(ByVal iScaleDirection As Integer)
        Dim dpScale As Point2d
        Dim eHandle As Long = 0
        Dim bSuccess As Boolean

        Try
            Select Case iScaleDirection
                Case 1 'Scale down
                    'convert the text value into a percentage
                    dpScale.X = (100 - frmDocker.txtSZ0.Text) / 100
                    dpScale.Y = (100 - frmDocker.txtSZ1.Text) / 100
                Case 2 'Scale up
                    'convert the text value into a percentage
                    dpScale.X = (100 + frmDocker.txtSZ0.Text) / 100
                    dpScale.Y = (100 + frmDocker.txtSZ1.Text) / 100
            End Select

            'Save the latest Scale values in case the user wants to repeat them.
            gdpScaleValues.X = frmDocker.txtSZ0.Text
            gdpScaleValues.Y = frmDocker.txtSZ1.Text

            If gActiveCAD.IsAnythingSelected = True Then
                Dim cadStatus As Boolean
                Dim iKind As Long    ' type of entity
                'get first selected 
                cadStatus = gActiveCAD.FirstSelected(eHandle)
                iKind = gActiveCAD.GetKind(eHandle)
                bSuccess = gActiveCAD.ComputeCenter(eHandle, gdpP0.X, gdpP0.Y)
                ScaleSelectedBP(gdpP0, dpScale)
                gActiveCAD.RedrawTool()
            End If

            Call CloseDocker()
            frmEditor.lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ends a selection made for the docker by restoring the previous tool. The three tools listed
    ''' in the Select prompt again and reopen the docker; every other tool goes on to
    ''' ProcessCommands.
    ''' </summary>
    Friend Sub SelectionEvent()

        gbDockerSelect = False
        frmDocker.Hide()
        glCurrUserTool = glPrevUserTool

        Select Case glCurrUserTool
            Case 2053 'radial copy
                frmEditor.lblCmd.Text = My.Resources.str405
                ShowDocker()
                Exit Sub
            Case 2223 'square line
                frmEditor.lblCmd.Text = My.Resources.str1252
                ShowDocker()
                Exit Sub
            Case 2226 'segment whole object
                frmEditor.lblCmd.Text = My.Resources.str1243
                ShowDocker()
                Exit Sub
        End Select
        ProcessCommands()

    End Sub

    Friend Sub TextChangeEvent()
        Dim bSuccess As Boolean = False
        Dim eHandle As Long = -1
        Dim lKind As Long = -1
        Dim bChangeColor As Boolean = False
        Dim bChangeHeight As Boolean = False
        Dim bChangeAngle As Boolean = False
        Dim bChangeFont As Boolean = False

        Try
            'load user options into structure
            If frmDocker.cboTEColorEdit.Color <> System.Drawing.Color.White Then
                udtText.TextColor = frmDocker.cboTEColorEdit.Color
                bChangeColor = True
            End If

            If frmDocker.cboTEChangeFont.Text <> "" Then
                udtText.FontName = Trim(frmDocker.cboTEChangeFont.Text)
                bChangeFont = True
            End If

            If frmDocker.cboTEChangeHeight.Text <> "" Then
                ' Height is converted to system units and the angle from degrees to radians; the
                ' values stay in the shared udtText for later use.
                udtText.TextHeight = frmDocker.cboTEChangeHeight.Text / udtGlobal.dUnits
                bChangeHeight = True
            End If

            If frmDocker.txtTEChangeRotation.Text <> "" Then
                udtText.TextAngle = frmDocker.txtTEChangeRotation.Text
                udtText.TextAngle = gActiveCAD.ToRadians(udtText.TextAngle)
                bChangeAngle = True
            End If

            'first element in the label list
            bSuccess = gActiveCAD.First(eHandle)
            bSuccess = gActiveCAD.FirstSelected(eHandle)
            Do While bSuccess = True

                lKind = gActiveCAD.GetKind(eHandle)

                ' Only selected entities of kind 7 receive the flagged text settings, and each of
                ' them is also moved to layer 15 whether or not any setting changed.
                If lKind = 7 Then
                    If bChangeFont = True Then
                        gActiveCAD.SetTextFont(eHandle, udtText.FontName)
                    End If

                    If bChangeHeight = True Then
                        gActiveCAD.SetTextHeight(eHandle, udtText.TextHeight)
                    End If

                    If bChangeAngle = True Then
                        gActiveCAD.SetTextAngle(eHandle, udtText.TextAngle)
                    End If

                    If bChangeColor = True Then
                        gActiveCAD.SetColor(eHandle, udtText.TextColor)
                    End If

                    gActiveCAD.SetLayer(eHandle, 15)
                End If

                bSuccess = gActiveCAD.NextSelected(eHandle)
            Loop

            'Clear tool and close docker
            glToolID = 0
            glCurrUserTool = 0
            Call CloseDocker()
            frmEditor.lblCmd.Text = ""


        Catch ex As Exception
            Dim sProcedureName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires both the measurement and the text height, returning focus to the first empty box.
    ''' The height is converted to system units and kept in udtText.DimTextHeight. Both values are
    ''' then sent to the CAD control with handle -1; the docker is left open.
    ''' </summary>
    Friend Sub SpecEvent()
        Dim sSpec As String = ""

        If frmDocker.txtSK.Text = "" Then
            sMsg = "Please enter measurement."
            iResponse = CustomBox(sMsg, 1)
            frmDocker.txtSK.Focus()
            Exit Sub
        End If

        If frmDocker.txtSKTextHeight.Text = "" Then
            sMsg = "Please enter text height."
            iResponse = CustomBox(sMsg, 1)
            frmDocker.txtSKTextHeight.Focus()
            Exit Sub
        End If

        sSpec = frmDocker.txtSK.Text
        udtText.DimTextHeight = frmDocker.txtSKTextHeight.Text / udtGlobal.dUnits
        gActiveCAD.SetDimTextHeight(-1, udtText.DimTextHeight)
        gActiveCAD.SetDimOverwriteString(-1, sSpec)

    End Sub

End Module
