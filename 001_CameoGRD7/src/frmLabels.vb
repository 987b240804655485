Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Public Class frmLabels

    ''' <summary>
    ''' 76 matches optJustify0, which the designer checks at startup; JustifyButtons_CheckedChanged
    ''' sets 76, 82 or 67 from the button's Tag.
    ''' </summary>
    Dim iJustify As Integer = 76
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bPatternSelectedFlag As Boolean = False
    Dim iSizeLabelsFlag As Integer = 0
    Dim dTextHeight As Double = 0

    Dim iPatternList() As Integer

    Private srcChkEdit As DevExpress.XtraEditors.CheckEdit

    Private Sub frmLabels_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' While this is True, the change handlers do not write into udtText, so filling the
            ' combos and boxes below cannot overwrite the stored settings. Finally clears it even
            ' if loading fails.
            bIsLoading = True
            Me.TopMost = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadLabelControlArrays()
            FillFontCombo()
            FillHeightCombo()

            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Arial"
                cboFont.Text = "Arial"
            End If

            If udtText.TextHeight <> 0 Then
                ' The stored height is multiplied by dUnits for display. NewTextProperties divides
                ' by dUnits when the value is read back, so the two must stay inverse.
                cboHeight.Text = (udtText.TextHeight * udtGlobal.dUnits).ToString
            Else
                Select Case udtGlobal.iUnits
                    Case 0 : cboHeight.Text = ".5"
                    Case 1 : cboHeight.Text = "1"
                End Select
                ' The stored default is 0.5 whichever unit text is shown.
                udtText.TextHeight = 0.5
            End If

            txtRotation.Text = udtText.TextAngle.ToString

            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboColorEdit.Color = Color.Black
            Else
                cboColorEdit.Color = udtText.TextColor
            End If

            For i = 0 To 9
                ' gsPatternLabels keeps the text from the last Apply, so reopening the dialog
                ' shows it again.
                If gsPatternLabels(i) <> "" Then
                    txtLabel(i).Text = gsPatternLabels(i)
                ElseIf i = 0 Then
                    txtLabel(0).Text = udtStyle.StyleNum
                End If
            Next

            lstPatterns.Items.Clear()

            For i = 0 To (udtPatterns.NumPieces - 1)
                ' List index i must equal piece index i. cmdApply_Click uses the same i for
                ' GetSelected, PieceNames and the xdata pattern number.
                lstPatterns.Items.Add(udtPatterns.PieceNames(i))
            Next
            ' Nothing is preselected. Because bIsLoading is still True, this does not set
            ' bPatternSelectedFlag.
            lstPatterns.SelectedIndex = -1

            Me.WindowState = FormWindowState.Normal

        Catch eX As Exception
            Dim strProcName As String

            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, eX)

        Finally
            bIsLoading = False

        End Try
    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so setting Checked in code does not re-enter this
    ''' handler.
    ''' </summary>
    Private Sub JustifyButtons_CheckedChanged(sender As Object, e As EventArgs) Handles optJustify2.Click, optJustify1.Click, optJustify0.Click
        Try
            srcChkEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)

            If srcChkEdit IsNot Nothing Then
                Select Case CInt(srcChkEdit.Tag)
                    Case 0
                        iJustify = 76
                        optJustify0.Checked = True
                    Case 1
                        iJustify = 82
                        optJustify1.Checked = True
                    Case 2
                        iJustify = 67
                        optJustify2.Checked = True
                End Select
            End If
        Catch eX As Exception
            Dim strProcName As String

            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, eX)

        End Try
    End Sub

    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        If bIsLoading = False Then
            udtText.TextColor = cboColorEdit.Color
        End If
    End Sub

    ''' <summary>
    ''' Writes the label text for every size of every selected piece, then regenerates the graded
    ''' blocks. The form is disposed only when the whole run succeeds.
    ''' </summary>
    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles btnApply.ItemClick
        'THIS IS THE CORE GRADING ROUTINE

        Dim i As Integer = 0, j As Integer = 0, k As Integer = 0  'Counters for looping
        Dim bErrorFlag As Boolean = False

        Dim lResponse As Long = -1
        Dim lXdata As Long = -1

        Dim sAvar As String

        Dim dpTBP As Point2d, dpTEP As Point2d
        Dim sSymbolName As String = ""  'Symbol name to insert BP and Textdot blocks
        Dim dpNext As Point2d, dpStart As Point2d
        Dim lValue As Long = -1

        Try
            gdpP0.X = 0#
            gdpP0.Y = 0#
            giLabelCount = 0
            ' The form is hidden during the run and shown again only on the no-selection exit.
            Me.Hide()

            ' Any selection change after load sets this flag.
            If bPatternSelectedFlag = False Then
                sMsg = "Please select at least one pattern piece"
                iResponse = CustomBox(sMsg, 1)
                Me.Show()
                Exit Sub
            End If

            ' Must run before any AddTextBP call so the font, height, angle, colour and
            ' justification it sets are in place for the new text.
            Call NewTextProperties()    'SETS CONTEXTUAL DEFAULTS FROM MTFsettings()

            'CREATE ARRAY OF GRADING ATTRIBUTE
            For i = 0 To 9
                ' giLabelCount counts the non-empty boxes. The write loops read all ten entries
                ' of gsPatternLabels and skip the empty ones.
                gsPatternLabels(i) = ""
                If txtLabel(i).Text <> "" Then
                    giLabelCount = giLabelCount + 1
                    gsPatternLabels(i) = Trim(txtLabel(i).Text)    'THIS ARRAY IS USED WHEN SAVING MRI FILE TO SAVE label0 - label9.
                End If
            Next i

            'Select all
            bErrorFlag = gActiveCAD.SelectAll     'SELECT ALL
            ' ExplodeTool, the unload and the purge run on the selection made just above.
            gActiveCAD.ExplodeTool()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.PurgeErased()
            bErrorFlag = gActiveCAD.DeSelectAll     'DESELECT ALL

            'FIRST WRITE OUT PATTERN LABELS
            For i = 0 To (udtPatterns.NumPieces - 1)
                If lstPatterns.GetSelected(i) Then
                    'Select this pattern
                    bErrorFlag = gActiveCAD.First(lResponse)        'Go to lastobject in the db
                    Do Until Not bErrorFlag
                        lXdata = gActiveCAD.GetXData(lResponse, 0)  'Get the xdata assoicated with this object
                        ' The xdata is read as decimal text, and its first two digits are the
                        ' pattern number (piece index + 10). An object whose xdata is 0 or -1
                        ' yields a value below 10, so it never matches a piece.
                        sAvar = Mid(lXdata, 1, 2)  'Note - if you could be using letters, then base 36  would be evenb better for higher patterncounts.  Zero = 0,   z = 35.
                        If CInt(sAvar) = (i + 10) Then gActiveCAD.SetSelected(lResponse, True)
                        bErrorFlag = gActiveCAD.Next(lResponse)
                    Loop

                    ' If no object carries this piece's number, the piece gets no labels.
                    If gActiveCAD.IsAnythingSelected Then
                        gActiveCAD.ZoomSelectedTool()       'GET SELECTION EXTENTS (05/27/2019)
                        Call GetCurrentZoomBP(dpTEP, dpTBP)   'GET CURRENT AREA
                        ' The text start is the centre of the zoomed extents. For example, TEP
                        ' (0,0) and TBP (10,20) give (5,10).
                        dpNext.X = dpTEP.X + ((dpTBP.X - dpTEP.X) / 2)
                        dpNext.Y = dpTEP.Y + ((dpTBP.Y - dpTEP.Y) / 2)
                        ' Clearing the selection here is required: the next piece's
                        ' IsAnythingSelected test would otherwise see this piece's objects.
                        bErrorFlag = gActiveCAD.DeSelectAll     'DESELECT ALL

                        ' Tag values of optSize0-3. 0 writes the labels only, 1 writes the labels
                        ' then "Size " plus the size name, 2 writes the size name only, 3 writes
                        ' "Size " plus the size name only. Each mode then adds the piece name when
                        ' gbIncludePieceNames is set.
                        Select Case iSizeLabelsFlag
                            Case 0
                                'ADD WITHOUT SIZELABEL - I.E. 10, 32, 44  SEE BELOW
                                For j = 0 To (udtRuleTable.SizeCount - 1)
                                    'WRITE OUT ALL LABELS STARTING FROM LABEL 10 
                                    dpStart.X = dpNext.X  'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    dpStart.Y = dpNext.Y
                                    For k = 0 To 9
                                        If gsPatternLabels(k) = "" Then Continue For
                                        Call AddTextBP(dpStart, gsPatternLabels(k))
                                        bErrorFlag = gActiveCAD.Last(lResponse)
                                        ' This is string concatenation, not addition. i=2 and j=3
                                        ' give "12" & "53" = 1253. The first two digits are what
                                        ' the scan above reads back. This holds only while i+10
                                        ' and 50+j both stay two digits (i up to 89, j up to 49).
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue)  'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        ' Slot 4 and the layer both carry 50+j, the same value as
                                        ' the last two digits of slot 0.
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        ' Each line steps down by the text height plus 0.2. With a
                                        ' height of 0.5, lines are 0.7 apart.
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    Next
                                    'ADD PIECE LABEL..
                                    If gbIncludePieceNames = True Then
                                        Call AddTextBP(dpStart, udtPatterns.PieceNames(i))
                                        bErrorFlag = gActiveCAD.Last(lResponse)
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)
                                    End If
                                Next j

                            Case 1
                                'ADD WITH SIZELABEL - 10, SIZE, 32 ETC..= vcadtext$ = "SIZE " & udtRuleTable(giCurrBox).Sizes(j)
                                For j = 0 To (udtRuleTable.SizeCount - 1)
                                    'WRITE OUT ALL LABELS STARTING FROM LABEL 10 
                                    dpStart.X = dpNext.X  'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    dpStart.Y = dpNext.Y
                                    'ADD PATTERN LABELS
                                    For k = 0 To 9
                                        If gsPatternLabels(k) = "" Then Continue For
                                        Call AddTextBP(dpStart, gsPatternLabels(k))
                                        bErrorFlag = gActiveCAD.Last(lResponse)           'GET HANDLE
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT

                                    Next
                                    'ADD SIZE LABEL
                                    sSymbolName = "Size " & udtRuleTable.Sizes(j)
                                    Call AddTextBP(dpStart, sSymbolName)
                                    bErrorFlag = gActiveCAD.Last(lResponse)           'GET HANDLE
                                    lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                    gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                    dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT

                                    'ADD PIECE LABEL..
                                    If gbIncludePieceNames = True Then
                                        Call AddTextBP(dpStart, udtPatterns.PieceNames(i))
                                        bErrorFlag = gActiveCAD.Last(lResponse)
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue)  'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j))  'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    End If


                                Next j

                            Case 2
                                'ADD WITHOUT SIZELABEL - I.E. 10, 32, 44  SEE BELOW
                                For j = 0 To (udtRuleTable.SizeCount - 1)
                                    'WRITE OUT ALL LABELS STARTING FROM LABEL 10 
                                    dpStart.X = dpNext.X  'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    dpStart.Y = dpNext.Y
                                    sSymbolName = udtRuleTable.Sizes(j).ToString
                                    Call AddTextBP(dpStart, sSymbolName)
                                    bErrorFlag = gActiveCAD.Last(lResponse)           'GET HANDLE
                                    lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                    gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE IN

                                    dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT

                                    If gbIncludePieceNames = True Then
                                        Call AddTextBP(dpStart, udtPatterns.PieceNames(i))
                                        bErrorFlag = gActiveCAD.Last(lResponse)
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    End If
                                Next j

                            Case 3
                                'ADD WITH SIZELABEL - 10, SIZE, 32 ETC..= vcadtext$ = "SIZE " & udtRuleTable(giCurrBox).Sizes(j)
                                For j = 0 To (udtRuleTable.SizeCount - 1)
                                    'WRITE OUT ALL LABELS STARTING FROM LABEL 10 
                                    dpStart.X = dpNext.X  'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    dpStart.Y = dpNext.Y
                                    'ADD SIZE LABEL
                                    sSymbolName = "Size " & udtRuleTable.Sizes(j)

                                    Call AddTextBP(dpStart, sSymbolName)
                                    bErrorFlag = gActiveCAD.Last(lResponse)           'GET HANDLE
                                    lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                    bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                    gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                    dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT

                                    If gbIncludePieceNames = True Then
                                        Call AddTextBP(dpStart, udtPatterns.PieceNames(i))
                                        bErrorFlag = gActiveCAD.Last(lResponse)
                                        lValue = CLng(i + 10 & (50 + j))        'PATTERNNUMBER PLUS SIZE INDEX
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 0, lValue) 'ASSIGN VALUE TO XDATATYPE TEXTATTRIBUTES (SEE LISTING ABOVE)
                                        bErrorFlag = gActiveCAD.SetXData(lResponse, 4, (50 + j)) 'SET TEXTSTYLE = CURRENT SIZE
                                        gActiveCAD.SetLayer(lResponse, 50 + j)   'LAYER IS SIZE INDEX
                                        dpStart.Y = dpStart.Y - (udtText.TextHeight + 0.2)   'PLACE NEXT TEXT BP JUST BELOW PREVIOUS TEXT
                                    End If
                                Next j

                        End Select
                    End If
                End If
            Next

            gActiveCAD.ZoomAllTool()       'ZOOM ALL

            Call CreateGradedBlocks()      'GRADE ALL PATTERNS

            ' Reached only if CreateGradedBlocks returns without an exception.
            Me.Dispose()

        Catch eX As Exception
            Dim strProcName As String

            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, eX)

        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.ItemClick
        Dim i As Integer = 0

        sMsg = "Clear all pattern labels?"
        iResponse = CustomBox(sMsg, 2)

        ' 2 is the CustomBox answer that confirms; any other answer leaves the boxes unchanged.
        If iResponse = 2 Then
            For i = 0 To 9
                txtLabel(i).Text = ""
            Next
        End If
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        Call frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Fills the height choices for the current units and sets the default text. frmLabels_Load
    ''' overwrites that text when a height is already stored.
    ''' </summary>
    Private Sub FillHeightCombo()
        cboHeight.Properties.Items.Clear()
        Dim dTextHeight As Double
        Select Case udtGlobal.iUnits
            Case 0
                dTextHeight = 0.1
                Do While dTextHeight <= 3
                    cboHeight.Properties.Items.Add(dTextHeight)
                    dTextHeight = Math.Round(dTextHeight + 0.1, 1)
                Loop
                cboHeight.Text = "0.5"

            Case 1
                ' Steps of 0.5 are exact in binary, so this gives exactly 15 items, 0.5 to 7.5.
                dTextHeight = 0.5
                Do While dTextHeight <= 7.5
                    cboHeight.Properties.Items.Add(dTextHeight)
                    dTextHeight = dTextHeight + 0.5
                Loop
                cboHeight.Text = "1"

        End Select
    End Sub

    Private Sub FillFontCombo()
        cboFont.Properties.Items.Clear()
        For Each ff As FontFamily In FontFamily.Families
            Me.cboFont.Properties.Items.Add(ff.Name)
        Next
    End Sub

    Private Sub cboHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHeight.SelectedIndexChanged  '<- This event getting called too often..
        If bIsLoading = False Then
            udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
        End If
    End Sub

    Private Sub cboFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFont.SelectedIndexChanged
        If bIsLoading = False Then
            udtText.FontName = Trim(cboFont.Text)
        End If
    End Sub

    ''' <summary>
    ''' Copies the dialog choices into udtText and applies them to the CAD text settings.
    ''' </summary>
    Private Sub NewTextProperties()
        udtText.TextColor = cboColorEdit.Color

        If cboHeight.Text <> "" Then
            udtText.TextHeight = (CDbl(cboHeight.Text) / udtGlobal.dUnits)
        End If

        ' udtText.TextAngle holds degrees; it is converted to radians only when passed to the CAD.
        If txtRotation.Text <> "" Then udtText.TextAngle = CDbl(txtRotation.Text)

        gActiveCAD.SetTextFont(-1&, udtText.FontName)
        gActiveCAD.SetTextHeight(-1&, udtText.TextHeight)
        gActiveCAD.SetTextAngle(-1&, gActiveCAD.ToRadians(udtText.TextAngle))    'CONVERT TO RADIANS
        gActiveCAD.SetColor(-1&, udtText.TextColor)
        ' New text starts on layer 15; cmdApply_Click then moves each label to layer 50 + size
        ' index.
        gActiveCAD.SetLayer(-1&, 15&)
        ' iJustify is 76, 82 or 67, so the CShort conversion cannot overflow.
        gActiveCAD.SetTextJustification(-1&, CShort(iJustify))
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        If bIsLoading = False Then
            For i = 0 To lstPatterns.Items.Count - 1
                lstPatterns.SetSelected(i, chkSelectAll.Checked)
            Next
        End If
    End Sub

    Private Sub chkPatternName_CheckedChanged(sender As Object, e As EventArgs) Handles chkPatternName.CheckedChanged
        If bIsLoading = False Then
            gbIncludePieceNames = chkPatternName.Checked
        End If
    End Sub

    ''' <summary>
    ''' The Tag (0-3) becomes the mode cmdApply_Click switches on. iSizeLabelsFlag stays 0 until one
    ''' of these is clicked.
    ''' </summary>
    Private Sub optSize(sender As Object, e As EventArgs) Handles optSize0.Click, optSize1.Click, optSize2.Click, optSize3.Click
        srcChkEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)

        If srcChkEdit IsNot Nothing Then
            iSizeLabelsFlag = CInt(srcChkEdit.Tag)
        End If

    End Sub

    Private Sub lstPatterns_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPatterns.SelectedIndexChanged
        If bIsLoading = False Then
            bPatternSelectedFlag = True
        End If
    End Sub

    Private Sub chkDefault_CheckedChanged(sender As Object, e As EventArgs) Handles chkDefault.CheckedChanged
        Const bCheckedFlag As Boolean = True

        If bIsLoading = True Then Exit Sub

        ' Only checking the box saves defaults; unchecking does nothing.
        If chkDefault.Checked <> bCheckedFlag Then
            Exit Sub
        Else    'Add to default text settings
            'New fix 2.0.45
            If cboHeight.Text = "" Then cboHeight.Text = "0.5"
            If txtRotation.Text = "" Then txtRotation.Text = "0"
            If cboFont.Text = "" Then cboFont.Text = "Arial"

            udtText.TextColor = cboColorEdit.Color
            udtText.FontName = cboFont.Text
            udtText.TextHeight = CSng(cboHeight.Text) / udtGlobal.dUnits
            udtText.TextAngle = CDbl(txtRotation.Text)

            ' Persists the values just copied into udtText as the default text settings.
            Call UpdateMTFSettings()    'This updates MTFsettings.dat

        End If
    End Sub
End Class
