Imports DevExpress.XtraEditors
Imports CameoLYT7.modUtilities
Imports CameoLYT7.modGlobals
Imports CameoLYT7.modStructures
Imports CameoLYT7.modFunctionCalls
Imports CameoLYT7.modErrorCode
Imports System.IO
Module modYardage

    Private dpP0 As New Point2d
    Private dpP1 As New Point2d
    Private TempLength As Double = 0
    Private TempWidth As Double = 0
    Private TextString As String = ""
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Friend iResetFlag As Integer = 0

    ''' <summary>
    ''' Returns True at the first valid entity whose kind is not 14 and whose layer is not 41.
    ''' Returns False for an empty drawing or when only such entities exist. Leaves everything
    ''' deselected.
    ''' </summary>
    Friend Function CheckForAllBlocks() As Boolean

        Dim bResults As Boolean = False
        Dim bContinue As Boolean = False
        Dim lHandle As Long = -1
        Dim lKind As Long = -1
        Dim lLayer As Long = -1

        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()

        'Get the first entity handle
        bContinue = gActiveCAD.First(lHandle)

        Do While bContinue

            'Get the entity kind
            lKind = gActiveCAD.GetKind(lHandle)

            ' GetKind is read before the validity check, but the value is only used once IsValid
            ' passes.
            If gActiveCAD.IsValid(lHandle) Then
                'Make sure it's not a text entity
                If lKind <> 14 Then
                    'Make sure it's not on layer 41
                    lLayer = gActiveCAD.GetLayer(lHandle)
                    If lLayer <> 41 Then
                        bResults = True
                        Exit Do
                    End If
                End If


            End If
            'Continues looping till all entities are examined
            bContinue = gActiveCAD.Next(lHandle)

        Loop

        Return bResults

    End Function
    ''' <summary>
    ''' Acts only when the lower-left corner of the zoom-all extents is below zero on either axis.
    ''' Then every entity is moved from (0,-40) to (0,40), which changes Y only. Errors are passed
    ''' to GeneralError.
    ''' </summary>
    Friend Sub ArrangePatterns()

        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim dpStartPoint As New Point2d
        Dim dpEndPoint As New Point2d
        Dim bContinue As Boolean = False

        Try
            'Zoom All Objects
            gActiveCAD.ZoomAllTool()

            'Find out where the cut layouts are located
            GetCurrentZoomBP(P0, P1)
            'Check to see if any objects are located on the negative axis
            If P0.X < 0 Or P0.Y < 0 Then
                'They are so move them so they are no longer on the negative axis
                dpStartPoint.X = 0
                dpStartPoint.Y = -40
                dpEndPoint.X = 0
                dpEndPoint.Y = 40

                'Select all Entities
                bContinue = gActiveCAD.SelectAll
                If gActiveCAD.IsAnythingSelected Then MoveSelectedBP(dpStartPoint, dpEndPoint)
            End If


            'Zoom All Objects
            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the spread length: the largest right-hand X among valid kind 14 entities whose
    ''' extents reach below y = 0. It returns 72 when none of them reaches right of x = 0, and 0 if
    ''' an error is reported. The result is also stored in udtLayout.MaxX.
    ''' </summary>
    Friend Function CheckPieces() As Double

        Dim dResult As Double = 0
        Dim bContinue As Boolean = False
        Dim lKind As Long = -1
        Dim lHandle As Long = -1
        Dim dpPMin As New Point2d
        Dim dpPMax As New Point2d
        Dim lLayout As Long = -1
        Dim dCheck As Double = 0


        Try
            'DeSelect All
            bContinue = gActiveCAD.DeSelectAll()


            bContinue = gActiveCAD.First(lHandle)
            Do While bContinue
                lKind = gActiveCAD.GetKind(lHandle)
                If gActiveCAD.IsValid(lHandle) Then
                    If lKind = 14 Then
                        GetEntityExtentsBP(lHandle, dpPMin, dpPMax)
                        ' The spread lies below the X axis, from 0 down to -FWidth (see
                        ' DrawRectangle). An entity whose lowest point is at or above y = 0 never
                        ' lengthens the spread.
                        If dpPMin.Y < 0 Then


                            ' dCheck starts at 0, so an entity whose right edge is at or left of x
                            ' = 0 never raises it.
                            If dpPMax.X > dCheck Then dCheck = dpPMax.X


                        End If
                    End If
                End If
                bContinue = gActiveCAD.Next(lHandle)
            Loop
            'If nothing on the positive side of the axis then Spread Length = 72"
            If dCheck = 0 Then dCheck = 72

            udtLayout.MaxX = dCheck
            dResult = dCheck
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
            Exit Try
        End Try
        Return dResult
    End Function
    ''' <summary>
    ''' The spread is drawn with its top-left corner at the origin: X runs from 0 to FLength and Y
    ''' from 0 down to -FWidth. For example, 90 by 60 gives corners (0,0), (90,0), (90,-60) and
    ''' (0,-60). Spread types not named below, such as Tube, get only the outline.
    ''' </summary>
    Friend Sub DrawRectangle()
        'Purpose: This procedure will draw a rectangle to represent the material layout

        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim P2 As New Point2d
        Dim P3 As New Point2d

        Dim P4 As New Point2d
        Dim P5 As New Point2d
        Dim P6 As New Point2d
        Dim P7 As New Point2d

        Try
            'Set the initial point
            P0.X = 0
            P0.Y = 0

            'Set the next three points
            P1.X = udtLayout.FLength
            P1.Y = 0

            P2.X = udtLayout.FLength
            P2.Y = -udtLayout.FWidth

            P3.X = 0
            P3.Y = -udtLayout.FWidth

            gActiveCAD.SetLayer(-1, 46)
            gActiveCAD.SetColor(-1, Color.Blue)
            gActiveCAD.SetLineWidth(-1, 2)

            'Add the line and connect it to P3
            AddLineBP(P3, P0)
            'Add the next lines
            AddLineBP(P0, P1)
            AddLineBP(P2, P3)

            ' The right-hand edge, P1 to P2, is drawn wider and in red; it is the edge that moves
            ' when the length changes.
            gActiveCAD.SetLineWidth(-1, 3)
            gActiveCAD.SetColor(-1, Color.Red)
            AddLineBP(P1, P2)

            'Draw selvages if needed
            If udtLayout.SpreadType = "Flat" Or udtLayout.SpreadType = "Faced" Then
                If udtLayout.TopSelvage > 0 Then
                    P4.X = 0
                    P4.Y = -udtLayout.TopSelvage

                    P5.X = udtLayout.FLength
                    P5.Y = -udtLayout.TopSelvage

                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    AddLineBP(P4, P5)
                End If
                If udtLayout.BottomSelvage > 0 Then
                    P6.X = 0
                    ' The bottom selvage is measured up from the bottom edge: FWidth 60 and
                    ' BottomSelvage 1 give y = -59.
                    P6.Y = -(udtLayout.FWidth - udtLayout.BottomSelvage)

                    P7.X = udtLayout.FLength
                    P7.Y = -(udtLayout.FWidth - udtLayout.BottomSelvage)

                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    AddLineBP(P6, P7)
                End If

            ElseIf udtLayout.SpreadType = "Folded" Then
                ' A folded spread gets one selvage line, at whichever selvage is larger, measured
                ' down from the top edge. For example, Top 1 and Bottom 0.5 give y = -1. Equal
                ' non-zero values draw one line at that depth.
                If udtLayout.TopSelvage > 0 And udtLayout.TopSelvage > udtLayout.BottomSelvage Then
                    P4.X = 0
                    P4.Y = -udtLayout.TopSelvage

                    P5.X = udtLayout.FLength
                    P5.Y = -udtLayout.TopSelvage

                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    AddLineBP(P4, P5)
                End If
                If udtLayout.BottomSelvage > 0 And udtLayout.BottomSelvage > udtLayout.TopSelvage Then
                    P4.X = 0
                    P4.Y = -udtLayout.BottomSelvage

                    P5.X = udtLayout.FLength
                    P5.Y = -udtLayout.BottomSelvage

                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    AddLineBP(P4, P5)
                End If
                If udtLayout.TopSelvage > 0 And udtLayout.BottomSelvage > 0 And udtLayout.TopSelvage = udtLayout.BottomSelvage Then
                    P4.X = 0
                    P4.Y = -udtLayout.BottomSelvage

                    P5.X = udtLayout.FLength
                    P5.Y = -udtLayout.BottomSelvage

                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    AddLineBP(P4, P5)
                End If
            ElseIf udtLayout.SpreadType = "Center Selvage" Then
                ' The centre line is solid (line type 0) at half the width, and the selvages are
                ' offset from it. With FWidth 60, Top 1 gives y = -31 and Bottom 1 gives y = -29.
                P4.X = 0
                P4.Y = -(udtLayout.FWidth / 2)

                P5.X = udtLayout.FLength
                P5.Y = -(udtLayout.FWidth / 2)

                gActiveCAD.SetLineWidth(-1, 2)
                gActiveCAD.SetLineType(-1, 0)
                gActiveCAD.SetColor(-1, Color.Blue)

                AddLineBP(P4, P5)

                If udtLayout.TopSelvage > 0 Then
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    P4.X = 0
                    P4.Y = -(udtLayout.FWidth / 2 + udtLayout.TopSelvage)

                    P5.X = udtLayout.FLength
                    P5.Y = -(udtLayout.FWidth / 2 + udtLayout.TopSelvage)

                    AddLineBP(P4, P5)
                End If
                If udtLayout.BottomSelvage > 0 Then
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)

                    P4.X = 0
                    P4.Y = -(udtLayout.FWidth / 2 - udtLayout.BottomSelvage)

                    P5.X = udtLayout.FLength
                    P5.Y = -(udtLayout.FWidth / 2 - udtLayout.BottomSelvage)

                    AddLineBP(P4, P5)
                End If
            End If
            ' Colour, width and line type are reset here so entities added later do not keep the
            ' selvage or red edge style.
            gActiveCAD.SetColor(-1, Color.Blue)
            gActiveCAD.SetLineWidth(-1, 0)
            gActiveCAD.SetLineType(-1, 0)
            gActiveCAD.ZoomAllTool()

            'Lock layer 46 in case any text is added
            gActiveCAD.SetLayerLock(46, True)

            'Set the current layer to texture layer
            gActiveCAD.SetLayer(-1, 16)
            'Unlock the texture layer so textures can be used
            gActiveCAD.SetLayerLock(16, False)

            'Redraw any guidelines if there are any and they are displayed
            If gActiveCAD.GetLayerHasData(22) Then RedrawGuides()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Fits every guide on layer 22 to the current spread by erasing and redrawing it. Vertical
    ''' guides keep their X and span y 0 to -FWidth. Horizontal guides keep their Y and span x 0 to
    ''' DisplayLength. A guide that is neither vertical nor horizontal is erased and not redrawn.
    ''' </summary>
    Friend Sub RedrawGuides()
        'Purpose: This procedure will redraw the guidelines if they are currently displayed

        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim bContinue As Boolean = False
        Dim bSelected As Boolean = False
        Dim lHandle As Long = 0

        'Set the color and layer
        gActiveCAD.SetColor(-1, udtGlobal.GuideColor)
        ' Colour, layer and width are set before the loop so the guides added inside it are drawn
        ' with them.
        gActiveCAD.SetLayer(-1, 22)
        gActiveCAD.SetLineWidth(-1, udtGlobal.GuideWidth)
        'DeSelect All 
        bContinue = gActiveCAD.DeSelectAll()
        'Set the Guide Layer Filter
        bContinue = gActiveCAD.GetLayerHasData(22)
        If bContinue Then
            bContinue = gActiveCAD.SetSelectionFilter(-1, 22, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All Guide Lines
            bContinue = gActiveCAD.SelectAll()
            'Set the First Entity
            bSelected = gActiveCAD.FirstSelected(lHandle)
            Do While bSelected
                GetPointBP(lHandle, 0, dpP0)
                GetPointBP(lHandle, 1, dpP1)
                'Erase the Entity so it is not shown twice
                bContinue = gActiveCAD.SetErased(lHandle, True)
                If dpP0.X = dpP1.X Then

                    'Set Vertical Lines to Visible Height
                    dpP0.Y = 0
                    dpP1.Y = -udtLayout.FWidth

                    AddGuideLineBP(dpP0, dpP1)
                ElseIf dpP0.Y = dpP1.Y Then

                    'Set Horizontal Lines to Displayed Length
                    dpP0.X = 0

                    dpP1.X = udtLayout.DisplayLength

                    AddGuideLineBP(dpP0, dpP1)
                End If
                'Get the Next Selected Entity
                bSelected = gActiveCAD.NextSelected(lHandle)
            Loop

        End If
        gActiveCAD.PurgeErased()
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Guide Line Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        ' The filter is cleared even when layer 22 was empty, so later SelectAll calls are not
        ' limited to guides.
        gActiveCAD.SetSelectionFilterActive(False)

        'Set the current layer to layer 46
        gActiveCAD.SetLayer(-1, 46)
        gActiveCAD.SetColor(-1, Color.Black)
        gActiveCAD.SetLineWidth(-1, 0)

        'Zoom All Objects
        gActiveCAD.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' Removes everything on layer 46. The layer is unlocked first because DrawRectangle leaves it
    ''' locked.
    ''' </summary>
    Friend Sub EraseWalls()

        Dim bContinue As Boolean = False

        'Unlock the texture Layer so that it is enabled
        gActiveCAD.SetLayerLock(46, False)
        'Deselect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Check for Data on Layer 46
        bContinue = gActiveCAD.GetLayerHasData(46)
        If bContinue Then
            'Set the Filter to Layer 46
            bContinue = gActiveCAD.SetSelectionFilter(-1, 46, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All Entities
            bContinue = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                'Erase all the Selected Entities
                bContinue = gActiveCAD.EraseSelected
            End If
            'Permanently Erase all Marked for Erase Entities
            gActiveCAD.PurgeErased()
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Selection Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

    End Sub

    Friend Sub EraseGuides()
        'Erase All Guides
        Dim bContinue As Boolean = False
        'Deselect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Check for Data on Layer 22
        bContinue = gActiveCAD.GetLayerHasData(22)
        If bContinue Then
            'Set the Filter for Layer 22
            bContinue = gActiveCAD.SetSelectionFilter(-1, 22, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All the Entities on Layer 22
            bContinue = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                'Erase All the Selected Enitites
                bContinue = gActiveCAD.EraseSelected
            End If
            'Permanently Erase all Marked for Erase Entities
            gActiveCAD.PurgeErased()
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Guide Line Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

    End Sub


    ''' <summary>
    ''' Recomputes the spread length from the placed pieces and rebuilds everything drawn from it:
    ''' status text, outline, selvages, fold labels, guides, layout text and stripe or plaid
    ''' display. The steps below depend on running in this order.
    ''' </summary>
    Friend Sub CurrentLength()
        Dim sLengthYd As String = ""
        Dim sLengthIn As String = ""

        Try
            'Hide the CAD until it is done drawing the walls
            gActiveCAD.Visible = False
            'Reset the MaxX
            udtLayout.MaxX = 0
            ' CheckPieces also stores its result in MaxX. If it fails, it reports the error and
            ' returns 0, which gives a zero-length spread.
            udtLayout.MaxX = CheckPieces()

            ' FLength is in inches, since the yard case below divides by 36. It is rounded to two
            ' places, and every length shown below comes from this rounded value.
            udtLayout.FLength = Math.Round(udtLayout.MaxX, 2)

            'Set the Length in the specified units
            sLengthIn = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2) & " " & udtGlobal.sUnits
            'Set the Length in yards or meters (0 = inches, 1 = centimeters)
            Select Case udtGlobal.iUnits
                ' Any iUnits other than 0 or 1 leaves the yard or metre text empty.
                Case 0
                    ' Example: FLength 90 gives 90 / 36 = 2.5.
                    sLengthYd = Math.Round(udtLayout.FLength / 36, 2) & " " & udtGlobal.sYdUnits
                Case 1
                    ' FLength * dUnits gives centimetres and * 0.01 gives metres. For example,
                    ' with dUnits 2.54, 90 in becomes 228.6 cm, which gives 2.29.
                    sLengthYd = Math.Round(udtLayout.FLength * udtGlobal.dUnits * 0.01, 2) & " " & udtGlobal.sYdUnits
            End Select
            'Display the Length on the Status Bar
            frmYardage.lblCurrLengthIns.Caption = "Current Length: " & sLengthIn & " / " & sLengthYd
            'Set the Displayed Length
            udtLayout.DisplayLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2)

            'Erase Walls on Layer 46
            EraseWalls()

            'Erase Any Stripes and Plaids
            EraseStripePlaid()

            'Draw the Rectangle
            DrawRectangle()
            'Add the Spread Text
            AddSpreadText()
            'Search the Layout for Symbols and place them in an array
            GetSymbolCount()


            ' Layout text is only rebuilt when layer 19 already holds some, so this never adds
            ' layout text to a layout that has none.
            If gActiveCAD.GetLayerHasData(19) Then
                'Erase Any Layout Text
                EraseLayoutText()
                'Add the Layout Text 
                AddLayoutText()
            End If

            If gbShowStripePlaid Then
                If udtLayout.StripePlaid <> "" And udtLayout.StripePlaid <> Nothing Then
                    udtStripe.StripePlaidName = udtLayout.StripePlaid
                    ' Set before ShowStripePlaidOnLayout so the stripes are drawn to the new
                    ' length.
                    udtStripe.StripeFLength = udtLayout.FLength
                    ShowStripePlaidOnLayout()
                End If
            End If

            'Redraw the Entities in the layout
            gActiveCAD.Visible = True
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Any Foldline labels on layer 20 are erased first so repeated calls do not stack them. Folded
    ''' spreads get one label below the spread. Tube and Center Selvage get one above and one below.
    ''' Other spread types get none.
    ''' </summary>
    Friend Sub AddSpreadText()

        Dim P0 As New Point2d

        Try
            'Erase the Foldline if it is already there
            EraseFoldline()

            If udtLayout.SpreadType = "Folded" Then
                'Add the Foldline below the Spread Layout
                P0.X = 1
                ' Two units below the bottom edge: FWidth 60 gives y = -62.
                P0.Y = -(udtLayout.FWidth + 2)
                gActiveCAD.SetTextAngle(-1, 0)
                gActiveCAD.SetTextHeight(-1, 1)
                gActiveCAD.SetLayer(-1, 20)
                AddTextBP(P0, "Foldline")


            ElseIf udtLayout.SpreadType = "Tube" Or udtLayout.SpreadType = "Center Selvage" Then
                'Add Text Along Foldline Above the Spread Layout
                P0.X = 1
                ' Just above the top edge, which is at y = 0.
                P0.Y = 1
                gActiveCAD.SetTextAngle(-1, 0)
                gActiveCAD.SetTextHeight(-1, 1)
                gActiveCAD.SetLayer(-1, 20)
                AddTextBP(P0, "Foldline")

                'Add the Foldline below the Spread Layout
                P0.X = 1
                P0.Y = -(udtLayout.FWidth + 2)
                gActiveCAD.SetTextAngle(-1, 0)
                gActiveCAD.SetTextHeight(-1, 1)
                gActiveCAD.SetLayer(-1, 20)
                AddTextBP(P0, "Foldline")

            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Looks only at the symbol of the first selected entity and stops at the first match. The
    ''' section is switched back to entities after the loop, including after Exit Do. Any new return
    ''' path must still call SetEntitySection.
    ''' </summary>
    Friend Function CheckForMirrorLine() As Boolean
        'Purpose: This function will check the symbol to see if it has a Mirror Line.
        '         It will return true if the line has a Mirror line on it and it will
        '         return false if it does not.
        '         The Mirror Line is marked with an XDATA value of 202 or lies on layer 6.
        Dim bResults As Boolean = False
        Dim sSymName As String = ""
        Dim bContinue As Boolean = False
        Dim lHandle As Long = -1
        Dim lSelHandle As Long = -1
        Dim lMirrorLine As Long = 0
        Dim lLayer As Long = -1


        'Search to see if any entity in the selected symbol is marked for the mirror line.
        'To do this first find the selected blocksymbol and set it as the current symbol
        bContinue = gActiveCAD.FirstSelected(lSelHandle)
        sSymName = gActiveCAD.GetSymbolName(lSelHandle)
        bContinue = gActiveCAD.SetDefSection(sSymName)

        'Search through all the lines looking for the mirror line
        bContinue = gActiveCAD.First(lHandle)
        Do While bContinue
            'Read the layer
            lLayer = gActiveCAD.GetLayer(lHandle)
            'Check the entities XData for a value of 202
            lMirrorLine = gActiveCAD.GetXData(lHandle, 5)
            If lMirrorLine = 202 Or lLayer = 6 Then
                bResults = True
                Exit Do
            End If
            bContinue = gActiveCAD.Next(lHandle)
        Loop
        bContinue = gActiveCAD.SetEntitySection()

        Return bResults

    End Function

    Friend Function GetPatternSizeLayer(ByVal SymHandle As Long) As Long
        'Purpose: This function will check the symbol to see which size layer the symbol is on

        Dim sSymName As String = ""
        Dim bContinue As Boolean = False
        Dim lXData As Long = 0
        Dim lHandle As Long = -1
        Dim lMirrorLine As Long = 0

        'Enter the Symbol Section
        sSymName = gActiveCAD.GetSymbolName(SymHandle)
        bContinue = gActiveCAD.SetDefSection(sSymName)

        bContinue = gActiveCAD.SetEntitySection()


    End Function


    ''' <summary>
    ''' Only the first entity with XData 203 or on layer 7 is examined. The result is True only if
    ''' that line is vertical, with equal X at both ends. A horizontal or sloping grain line returns
    ''' False, the same as no grain line. The entity section is restored before returning.
    ''' </summary>
    Friend Function CheckForGrainLine(SymHandle As Integer) As Boolean
        'Purpose: This function will check the symbol to see if it has a Grain Line.
        '         It will return true if the line has a grain line on it and it will
        '         return false if it does not.
        Dim sSymName As String = ""
        Dim bContinue As Boolean = False
        Dim lHandle As Long = -1
        Dim lXData As Long = 0
        Dim lLayer As Long = -1
        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim bGrainLine As Boolean = False

        'find out what the symbol name is
        sSymName = gActiveCAD.GetSymbolName(SymHandle)
        'Enter Symbol Section
        bContinue = gActiveCAD.SetDefSection(sSymName)
        'Search For Grainline
        bContinue = gActiveCAD.First(lHandle)
        Do While bContinue
            lLayer = gActiveCAD.GetLayer(lHandle)
            lXData = gActiveCAD.GetXData(lHandle, 5)
            'Find the Grainline
            If lXData = 203 Or lLayer = 7 Then
                GetPointBP(lHandle, 0, P0)
                GetPointBP(lHandle, 1, P1)
                If P0.X = P1.X Then bGrainLine = True
                Exit Do
            End If
            bContinue = gActiveCAD.Next(lHandle)
        Loop

        'Enter Layout Section
        bContinue = gActiveCAD.SetEntitySection

        Return bGrainLine
    End Function

    ''' <summary>
    ''' Same rule as CheckForGrainLine, but matching XData 211 or layer 17. True only if the first
    ''' match is vertical.
    ''' </summary>
    Friend Function CheckForBiasGrainLine(SymHandle As Integer) As Boolean
        'Purpose: This function will check the symbol to see if it has a Bias Grain Line.
        '         It will return true if the line has a bias grain line on it and it will
        '         return false if it does not.
        Dim sSymName As String = ""
        Dim bContinue As Boolean = False
        Dim lHandle As Long = -1
        Dim lXData As Long = 0
        Dim lLayer As Long = -1
        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim bGrainLine As Boolean = False

        'find out what the symbol name is
        sSymName = gActiveCAD.GetSymbolName(SymHandle)
        'Enter Symbol Section
        bContinue = gActiveCAD.SetDefSection(sSymName)
        'Search For Grainline
        bContinue = gActiveCAD.First(lHandle)
        Do While bContinue
            lLayer = gActiveCAD.GetLayer(lHandle)
            lXData = gActiveCAD.GetXData(lHandle, 5)
            'Find the Grainline
            If lXData = 211 Or lLayer = 17 Then
                GetPointBP(lHandle, 0, P0)
                GetPointBP(lHandle, 1, P1)
                If P0.X = P1.X Then bGrainLine = True
                Exit Do
            End If
            bContinue = gActiveCAD.Next(lHandle)
        Loop

        'Enter Layout Section
        bContinue = gActiveCAD.SetEntitySection

        Return bGrainLine
    End Function


    ''' <summary>
    ''' Works on the first selected symbol and recreates it under the same name. After the explode,
    ''' pattern entities are recognised by a non-zero value in XData slot 0.
    ''' </summary>
    Friend Sub MirrorPatterns()
        'Purpose: This procedure will explode the symbol, mirror the Lines on the Foldline, and then
        '         reassemble the symbol.
        Dim bContinue As Boolean = False
        Dim lHandle As Long = -1
        Dim lKind As Long = -1
        Dim lMirror As Long = 0
        Dim iCount As Integer = 0
        Dim lXData As Long = 0
        Dim P0 As New Point2d
        Dim P1 As New Point2d
        Dim sSymName As String = ""
        Dim lSymHandle As Long = -1
        Dim lSymLayer As Long = -1

        ' Order matters here. Exploding must be allowed before ExplodeTool. Unused definitions are
        ' unloaded after the purge so the old definition under sSymName is no longer held when the
        ' symbol is recreated under that name below.
        Try
            'Get the Selected Symbol
            bContinue = gActiveCAD.FirstSelected(lSymHandle)
            'Get the Symbol Name
            sSymName = gActiveCAD.GetSymbolName(lSymHandle)
            'Allow the Symbol to be exploded
            gActiveCAD.SetDoNotExplodeDef(sSymName, False)
            'Explode the Symbol
            gActiveCAD.ExplodeTool()
            'Erase the Symbol
            gActiveCAD.PurgeErased()
            'Unload Symbol from memory
            gActiveCAD.UnloadUnusedSymbolDefinitions()

            'Find the Line that is to be Mirrored
            bContinue = gActiveCAD.First(lHandle)
            Do Until bContinue = False
                lKind = gActiveCAD.GetKind(lHandle)
                'Select the entities of the pattern
                lXData = gActiveCAD.GetXData(lHandle, 0)
                If lXData <> 0 Then
                    lSymLayer = gActiveCAD.GetLayerIndex(lHandle)
                    lMirror = gActiveCAD.GetXData(lHandle, 5)
                    ' The last matching entity found supplies the mirror line ends. Every pattern
                    ' entity is selected, whether or not it matches.
                    If lMirror = 202 Or lSymLayer = 6 Then
                        GetPointBP(lHandle, 0, P0)
                        GetPointBP(lHandle, 1, P1)
                    End If
                    gActiveCAD.SetSelected(lHandle, True)
                End If
                bContinue = gActiveCAD.Next(lHandle)
            Loop
            'Mirror the Selected Entities
            If gActiveCAD.IsAnythingSelected Then MirrorSelectedBP(P0, P1, True)
            'Group All the Selected Entities
            'first deselect all
            bContinue = gActiveCAD.DeSelectAll()
            'Set the first handle
            bContinue = gActiveCAD.First(lHandle)
            ' The selection is rebuilt from XData slot 0 after mirroring, not reused. The new
            ' symbol is therefore built from every entity marked as part of the pattern at that
            ' point.
            Do While bContinue = True
                'Read the XData and find out if the entity belongs to the pattern
                lXData = gActiveCAD.GetXData(lHandle, 0)
                If lXData > 0 Then
                    gActiveCAD.SetSelected(lHandle, True)
                End If
                bContinue = gActiveCAD.Next(lHandle)
            Loop

            'Set the layer so that the symbol is not spread
            'across the layout when it is created
            gActiveCAD.SetLayer(-1, 0)
            'Create the Symbol
            If gActiveCAD.IsAnythingSelected Then
                'Save the Symbol under its name
                bContinue = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
            End If
            'DeSelect All Entities
            bContinue = gActiveCAD.DeSelectAll()
            'Zoom all objects
            gActiveCAD.ZoomAllTool()
            'Set Layer back to layer 46
            gActiveCAD.SetLayer(-1, 46)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen layout fields on layer 19 as a column starting at x = -10, left of the
    ''' spread. Each line sits TextHeight + 0.15 below the previous one: with TextHeight 1, the
    ''' first line is at y = -1.15 and the second at -2.3. The company block starts after a 0.5 gap
    ''' instead and uses justification 67.
    ''' </summary>
    Friend Sub AddLayoutText()
        'Add Layout Data to the layout
        Dim P0 As New Point2d
        Dim sText As String = ""
        Dim sLength As String = ""
        Dim sYds As String = ""
        Dim bDataFound As Boolean = False
        Dim iJust As Short = 76


        Try

            'Set Text Options
            'Set the layer
            gActiveCAD.SetLayer(-1, 19)
            'Set the Text's Font
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            'Set the Color of the text
            gActiveCAD.SetColor(-1, udtText.TextColor)
            'Set the Text Height of the text
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            'Set the Text Angle 
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            'Set the Text Alignment
            Select Case udtText.Justify
                ' Justify values other than 0, 1 or 2 keep the default 76.
                Case 0
                    iJust = 76
                Case 1
                    iJust = 82
                Case 2
                    iJust = 67
            End Select
            gActiveCAD.SetTextJustification(-1, iJust)
            'Starting Location of Text
            P0.X = -10
            P0.Y = 0

            'Check for Text Selection

            If udtPrintInfo.LayoutName Then
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Layout Name: " & udtLayout.Name
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.LayoutDate Then
                ' An empty DateSaved is filled with today's date on udtLayout itself, so it stays
                ' set after this call. CDate below must be able to read it as a date.
                If udtLayout.DateSaved = "" Then
                    udtLayout.DateSaved = Today()
                End If
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Date Created: " & CDate(udtLayout.DateSaved)
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.SpreadType Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Spread Type: " & udtLayout.SpreadType
                AddTextBP(P0, sText)
            End If
            ' Material name and notes are left out when empty. The other selected fields are
            ' written even when blank.
            If udtPrintInfo.MaterialName And udtLayout.MaterialName <> "" Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Material Name: " & udtLayout.MaterialName
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.MaterialGroup Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Material Group: " & udtLayout.MaterialGroup
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.Width Then

                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Layout Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.Length Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                'Set the Length in the specified units
                sLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2) & " " & udtGlobal.sUnits
                'Set the Length in yards or meters (0 = inches, 1 = centimeters)
                Select Case udtGlobal.iUnits
                    Case 0
                        sYds = Math.Round(udtLayout.FLength / 36, 2) & " " & udtGlobal.sYdUnits
                    Case 1
                        sYds = Math.Round(udtLayout.FLength * udtGlobal.dUnits * 0.01, 2) & " " & udtGlobal.sYdUnits
                End Select
                'Add the Length
                sText = "Layout Length: " & sLength
                AddTextBP(P0, sText)
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                'Add the Length in Yards
                sText = "Layout Length: " & sYds
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.TopSelvage Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                ' Selvages use the same unit conversion as the length but are written without a
                ' unit label.
                sText = "Top Selvage: " & Math.Round(udtLayout.TopSelvage * udtGlobal.dUnits, 2)
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.BottomSelvage Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Bottom Selvage: " & Math.Round(udtLayout.BottomSelvage * udtGlobal.dUnits, 2)
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.TotalPlaced Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Total Pieces to Place: " & udtLayout.TotalPieceCount
                AddTextBP(P0, sText)


                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Total Pieces Placed: " & udtLayout.TotalPlaced
                AddTextBP(P0, sText)
            End If
            If udtPrintInfo.StyleNums Then
                For i As Integer = 0 To udtLayout.StyleCount - 1
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = "Style " & i + 1 & ": " & udtLayout.StylesList(i)
                    AddTextBP(P0, sText)
                Next i
            End If
            If udtPrintInfo.SizeRanges Then
                For i As Integer = 0 To udtLayout.StyleCount - 1
                    If udtLayout.ModuleList(i) = 4 Then
                        'Add a Blank Line Between Data
                        P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                        sText = "Size Ranges: " & udtLayout.SizesList(i)
                        AddTextBP(P0, sText)
                    End If
                Next
            End If
            If udtPrintInfo.Clients Then
                For i As Integer = 0 To udtLayout.StyleCount - 1
                    If udtLayout.ModuleList(i) = 5 Then
                        For iClient As Integer = 0 To giClientCount(i, i) - 1
                            'Add a Blank Line Between Data
                            P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                            sText = "Client: " & gsClientList(i, iClient)
                            AddTextBP(P0, sText)
                        Next
                    End If
                Next
            End If

            If udtPrintInfo.Notes And udtLayout.Notes <> "" Then
                'Add a Blank Line Between Data
                P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                sText = "Notes: " & udtLayout.Notes
                AddTextBP(P0, sText)
            End If

            If udtPrintInfo.CompanyInfo Then

                iJust = 67
                gActiveCAD.SetTextJustification(-1, iJust)

                LoadCompanyInfo()

                'Company Name 
                If udtCompany.Name <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.5)
                    sText = udtCompany.Name
                    AddTextBP(P0, sText)
                End If

                'Company Address
                If udtCompany.Address1 <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = udtCompany.Address1
                    AddTextBP(P0, sText)
                End If

                If udtCompany.Address2 <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = udtCompany.Address2
                    AddTextBP(P0, sText)
                End If

                If udtCompany.City <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode
                    AddTextBP(P0, sText)
                End If

                If udtCompany.Phone <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = udtCompany.Phone & " " & udtCompany.Fax
                    AddTextBP(P0, sText)
                End If

                If udtCompany.Email <> "" Then
                    'Add a Blank Line Between Data
                    P0.Y = P0.Y - (udtText.TextHeight + 0.15)
                    sText = udtCompany.Email & " " & udtCompany.Website
                    AddTextBP(P0, sText)
                End If

                'Add Company Logo
                If udtCompany.Logo <> "" Then
                    ' The logo is looked for under gsSystemPath\Styles\Reports. If the file is
                    ' missing, no bitmap is added.
                    Dim sLogoFilename As String = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo

                    gActiveCAD.SetBitmapPixelsPerInch(10)

                    Dim bExists As Boolean = File.Exists(sLogoFilename)
                    If bExists Then
                        Dim bAdded As Boolean = gActiveCAD.AddBitmapEntity(sLogoFilename)
                        frmYardage.btnScaleUp.Enabled = True
                    End If

                End If
            End If

            ' Angle, justification and layer go back to 0, 76 and 46 so later text and drawing do
            ' not pick up the layout text settings.
            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76)
            'Set the layer back to the texture layer
            gActiveCAD.SetLayer(-1, 46)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes a single Notes line at x = -10, y = dLocation, using the same text settings as
    ''' AddLayoutText. The line is written even when Notes is empty, and the settings are restored
    ''' afterwards.
    ''' </summary>
    Friend Sub PrintLayoutNotes(ByVal dLocation As Double)
        'Add Layout Data to the layout
        Dim P0 As New Point2d
        Dim sText As String = ""
        Dim sLength As String = ""
        Dim sYds As String = ""
        Dim bDataFound As Boolean = False
        Dim iJust As Short = 76

        Try
            'Set Text Options
            'Set the layer
            gActiveCAD.SetLayer(-1, 19)
            'Set the Text's Font
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            'Set the Color of the text
            gActiveCAD.SetColor(-1, udtText.TextColor)
            'Set the Text Height of the text
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            'Set the Text Angle 
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            'Set the Text Alignment
            Select Case udtText.Justify
                Case 0
                    iJust = 76
                Case 1
                    iJust = 82
                Case 2
                    iJust = 67
            End Select
            gActiveCAD.SetTextJustification(-1, iJust)
            'Starting Location of Text
            P0.X = -10
            P0.Y = dLocation

            'Add the notes
            sText = "Notes: " & udtLayout.Notes
            AddTextBP(P0, sText)

            'Set the layer back to the texture layer
            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76)

            gActiveCAD.SetLayer(-1, 46)

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

            Exit Sub
        End Try
    End Sub

    Friend Sub EraseLayoutText()
        Dim bContinue As Boolean = False
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Check For Data on Layer 19 - Text Layer
        bContinue = gActiveCAD.GetLayerHasData(19)
        If bContinue Then
            'Set the Filter to just select Text Entities
            bContinue = gActiveCAD.SetSelectionFilter(-1, 19, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All Entities
            bContinue = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                'Delete all entities
                bContinue = gActiveCAD.EraseSelected
            End If
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Selection Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()

    End Sub

    ''' <summary>
    ''' Combines everything on layer 19 into one symbol named StyleText, created on layer 19 itself.
    ''' Its definition is then marked explodable so UnGroupStyleText can break it up again.
    ''' </summary>
    Friend Sub GroupStyleText()
        'Group all the style text

        Dim bContinue As Boolean = False
        Dim sSymbolName As String = ""

        sSymbolName = "StyleText"
        'Deselect All
        bContinue = gActiveCAD.DeSelectAll()
        'Check for Data on layer 19 - text layer
        bContinue = gActiveCAD.GetLayerHasData(19)
        If bContinue Then
            'Set the selection filter
            bContinue = gActiveCAD.SetSelectionFilter(-1, 19, -1, -1, -1)
            'Make the selection filter Active
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All Entities on Layer 19
            bContinue = gActiveCAD.SelectAll()
            'Set the Correct layer so the symbol is not spread across the layout
            gActiveCAD.SetLayer(-1, 19)

            If gActiveCAD.IsAnythingSelected Then
                'Create a Symbol object
                bContinue = gActiveCAD.SymbolCreateAutoRefPoint(sSymbolName)
            End If
            'Allow the Symbol to be exploded
            gActiveCAD.SetDoNotExplodeDef(sSymbolName, False)
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Selection Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.RedrawTool()

    End Sub

    ''' <summary>
    ''' Explodes everything selected on layer 19, whatever symbol it belongs to. Definitions left
    ''' unused afterwards are unloaded.
    ''' </summary>
    Friend Sub UnGroupStyleText()
        'Ungroup All the style Text

        Dim bContinue As Boolean = False
        Dim sSymName As String = ""
        Dim iCount As Integer = 0

        'Set the Correct Symbol Name
        sSymName = "LayoutText"
        'Deselect All
        bContinue = gActiveCAD.DeSelectAll()
        'Check for Data on layer 19
        bContinue = gActiveCAD.GetLayerHasData(19)
        If bContinue Then
            'Set the selection filter for layer 19
            bContinue = gActiveCAD.SetSelectionFilter(-1, 19, -1, -1, -1)
            'Make the selection filter active
            gActiveCAD.SetSelectionFilterActive(True)
            'Select all entities on layer 19
            bContinue = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                'Explode the selected symbols
                gActiveCAD.ExplodeTool()
                'Permanently erase the exploded symbol 
                gActiveCAD.PurgeErased()
                'Unload all unused symbols from memory so they are not listed unused
                gActiveCAD.UnloadUnusedSymbolDefinitions()
            End If
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Selection Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.RedrawTool()

    End Sub
    Friend Sub EraseFoldline()

        Dim bContinue As Boolean = False
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Check For Data on Layer 20 - Foldline Layer
        bContinue = gActiveCAD.GetLayerHasData(20)
        If bContinue Then
            'Set the Filter to just select Foldline Entities
            bContinue = gActiveCAD.SetSelectionFilter(-1, 20, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            'Select All Entities
            bContinue = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                'Delete all entities
                bContinue = gActiveCAD.EraseSelected
            End If
        End If
        'DeSelect All Entities
        bContinue = gActiveCAD.DeSelectAll()
        'Turn off the Selection Filter
        bContinue = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.RedrawTool()
    End Sub
End Module
