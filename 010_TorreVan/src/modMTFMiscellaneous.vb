' Performs cleanup and layout work on the active CAD drawing: finalising the alter step, grouping
' tagged entities into one symbol per piece, measuring selections, and placing, grouping or
' removing layer-21 layout text. Most methods use the same selection cycle: deselect, filter to a
' layer, select all, act on the selection, then deselect and clear the filter so later commands
' see every layer again. Entity selection depends on the integer stored in extended data slot 0.
' EraseLayers reads its last two decimal digits and CreateBlocks reads its first two.
' AddLayoutText, PrintCompanyText and PrintLayoutNotes take fonts, spacing and content flags from
' the shared udtText, udtPrintInfo, udtCompany and udtStyle records.
Imports CADEngineCameo
Module modMTFMiscellaneous

    ''' <summary>
    ''' Order matters. EraseLayers removes every entity whose tag does not end in 43 before
    ''' CreateBlocks groups what remains by piece. SaveMTFDone runs only after the drawing and the
    ''' udtStyle.MTFDone flag are both in their final state. The current layer is left at 14.
    ''' </summary>
    Friend Sub AlterDone()
        gActiveCAD.SetLayerDisplay(47, True)
        udtStyle.MTFDone = True
        modAddTags.EraseCircle()
        EraseLayers()
        CreateBlocks()
        SaveMTFDone()
        gActiveCAD.SetLayer(-1, 14)


    End Sub

    ''' <summary>
    ''' Sets the height only on entities of kind 7 on layer 47; nothing happens when that layer is
    ''' empty. The current layer is left at 47 afterwards.
    ''' </summary>
    Friend Sub ChangeRuleTextHeight(dTextHeight As Double)
        Dim bRet As Boolean = False
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1

        If gActiveCAD.GetLayerHasData(47) Then
            gActiveCAD.SetLayer(-1, 47)
            ' A filter left over from an earlier command would otherwise narrow the selection
            ' below.
            gActiveCAD.ClearSelectionFilter()
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.SetSelectionFilter(-1, 47, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                bRet = gActiveCAD.FirstSelected(lEHandle)
                While bRet
                    lKind = gActiveCAD.GetKind(lEHandle)
                    If lKind = 7 Then gActiveCAD.SetTextHeight(lEHandle, dTextHeight)
                    bRet = gActiveCAD.NextSelected(lEHandle)
                End While
            End If
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.ClearSelectionFilter()
            ' Clears symbol definitions that nothing references any more after the edit.
            gActiveCAD.UnloadUnusedSymbolDefinitions()
        End If

    End Sub


    ''' <summary>
    ''' Works on frmAlter.CAD1 directly rather than gActiveCAD. Anything already selected when the
    ''' loop starts is also erased.
    ''' </summary>
    Friend Sub EraseLayers()
        Dim bRet As Boolean = False
        Dim lEHandle As Long = -1
        Dim lRet As Long = -1
        Dim sSearchWord As String = ""
        Dim bVal As Boolean = False

        Try
            bRet = frmAlter.CAD1.First(lEHandle) ' Loop thru the entities.
            While bRet
                lRet = frmAlter.CAD1.GetXData(lEHandle, 0)
                ' Keeps the last two decimal digits of the slot-0 value. For example, 1243 gives
                ' "43" and is kept with its line width set to 0. A value of 5 gives "5" and is
                ' erased, as is any entity without a tag.
                sSearchWord = Right(CStr(lRet), 2)
                If Not sSearchWord = CStr(43) Then
                    bVal = frmAlter.CAD1.SetSelected(lEHandle, True)
                Else
                    frmAlter.CAD1.SetLineWidth(lEHandle, 0)
                End If
                bRet = frmAlter.CAD1.Next(lEHandle)
            End While
            frmAlter.CAD1.RedrawTool()
            If frmAlter.CAD1.IsAnythingSelected Then
                ' Erased entities are purged straight away so the following CreateBlocks sees only
                ' the survivors.
                bRet = frmAlter.CAD1.EraseSelected
                frmAlter.CAD1.PurgeErased()
            End If
            frmAlter.CAD1.RedrawTool()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Makes one pass over every entity for each piece, so the cost grows with pieces times
    ''' entities. Uses the shared handle glEHandle as its cursor.
    ''' </summary>
    Friend Sub CreateBlocks()

        Dim bRet As Boolean = False
        Dim iPieceIndex As Integer = 0
        Dim sBlockName As String = ""
        Dim lEData As Long = -1
        Dim iPieceNumber As Integer = 0

        Try
            ' Hides the control during the passes. Visible is set back to True only on the normal
            ' path.
            gActiveCAD.Visible = False ' Don't update the screen while doing this.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            bRet = gActiveCAD.First(glEHandle)
            gActiveCAD.SetLayer(-1, 0)

            For iPieceIndex = 0 To udtPatterns.NumPieces - 1
                gActiveCAD.DeSelectAll()
                bRet = gActiveCAD.First(glEHandle)

                While bRet
                    lEData = gActiveCAD.GetXData(glEHandle, 0)
                    If lEData > 0 Then
                        ' Reads the first two decimal digits of the tag as the piece number. For
                        ' example, 1243 gives 12, which matches piece index 2 because numbering
                        ' starts at 10. Single-digit tags give a value below 10 and never match.
                        iPieceNumber = CInt(Mid(CStr(lEData), 1, 2))
                        If iPieceNumber = iPieceIndex + 10 Then
                            bRet = gActiveCAD.SetSelected(glEHandle, True)
                        End If
                    End If
                    bRet = gActiveCAD.Next(glEHandle)
                End While

                sBlockName = udtPatterns.PieceNames(iPieceIndex)
                ' A symbol is created only when at least one entity matched. The explode flag is
                ' still set on the name either way.
                If gActiveCAD.IsAnythingSelected Then bRet = gActiveCAD.SymbolCreateAutoRefPoint(sBlockName)
                gActiveCAD.SetDoNotExplodeDef(sBlockName, False)

            Next iPieceIndex
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.Visible = True
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Walks the selection as many times as GetSelectionCount reports and sums each entity's
    ''' length. With nothing selected the loop does not run and the label shows 0.
    ''' </summary>
    Friend Sub GetSelectedLengths()

        Dim bRet As Boolean = False
        Dim lEHandle As Long = -1
        Dim dLength As Double = 0
        Dim dTempLength As Double = 0
        Dim lRet As Long = -1
        Dim i As Integer = 0
        lRet = gActiveCAD.GetSelectionCount()

        bRet = gActiveCAD.FirstSelected(lEHandle)
        For i = 0 To CInt(lRet - 1)
            ' The success flag is not checked, so dLength keeps whatever value it last received
            ' when the call does not set it.
            bRet = gActiveCAD.EntityLength(lEHandle, dLength)
            dTempLength = dTempLength + dLength
            bRet = gActiveCAD.NextSelected(lEHandle)


        Next i
        ' Rounds to three places. For example, 1.23456 + 2.0 shows as 3.235.
        frmAlter.lblMeasure.Caption = Math.Round(dTempLength, 3).ToString

    End Sub

    ''' <summary>
    ''' Writes the layout text block on layer 21, starting at (-10, 0) and moving down line by line.
    ''' The optional company lines come first, then the style lines chosen by the udtPrintInfo
    ''' flags.
    ''' </summary>
    Friend Sub AddLayoutText()
        Dim pt2d As Point2d
        Dim sString As String = ""
        Dim sSubString As String = ""
        Dim sUnits As String = ""
        Dim bValue As Boolean = False
        Dim iJust As Short = 76S
        Try
            gActiveCAD.SetLayer(-1, 21)
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            pt2d.X = -10
            pt2d.Y = 0


            If udtPrintInfo.CompanyInfo Then
                ' The company lines use their own fixed justification. udtText.Justify is applied
                ' only to the style lines that follow.
                iJust = 67S
                gActiveCAD.SetTextJustification(-1, iJust)
                Call LoadCompanyInfo()
                ' The name sits at Y = 0. Each later non-empty field first steps down by
                ' TextHeight + 0.15, so empty fields leave no gap. With TextHeight 0.25, Address1
                ' lands at -0.4.
                If udtCompany.Name <> "" Then
                    sString = udtCompany.Name
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Address1 <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address1
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Address2 <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address2
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.City <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Phone <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Phone & " " & udtCompany.Fax
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Email <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Email & " " & udtCompany.Website
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Logo <> "" Then
                    ' Logo files are read from the Styles\Reports folder under gsSystemPath at 10
                    ' pixels per inch. The placement comes from AddBitmapEntity itself, not from
                    ' pt2d.
                    Dim sBitmap As String = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
                    gActiveCAD.SetBitmapPixelsPerInch(10)
                    bValue = gActiveCAD.AddBitmapEntity(sBitmap)

                End If

            End If


            ' Justify values 0, 1 and 2 map to the three engine codes. Any other value keeps
            ' whatever iJust already holds.
            Select Case udtText.Justify
                ' set text justificaton
                Case 0
                    iJust = 76S
                Case 1
                    iJust = 82S
                Case 2
                    iJust = 67S
            End Select
            gActiveCAD.SetTextJustification(-1, iJust)

            If udtPrintInfo.StyleNum Then
                ' The first style line drops by TextHeight + 1 to leave a wider gap below the
                ' company block. With no company info and TextHeight 0.25, it lands at -1.25 and
                ' the next line at -1.65.
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 1)
                sString = "Style Number: " & udtStyle.StyleNum
                Call AddTextBP(pt2d, sString)
            End If
            If udtPrintInfo.StyleName Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                sString = "Style Name: " & udtStyle.StyleName
                Call AddTextBP(pt2d, sString)

            End If
            If udtPrintInfo.StyleDate Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)

                ' CDate throws if DateCreated cannot be read as a date. The exception is then
                ' reported by GeneralError and the remaining lines and resets are skipped.
                sString = "Date Created: " & CStr(CDate(udtStyle.DateCreated))
                Call AddTextBP(pt2d, sString)
            End If
            If udtPrintInfo.Season Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                sString = "Season: " & udtStyle.Season
                Call AddTextBP(pt2d, sString)
            End If

            If udtPrintInfo.BaseSize Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                sString = "Base Size: " & gsBaseSizeName
                Call AddTextBP(pt2d, sString)
            End If
            If udtPrintInfo.ClientName Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                sString = "Client Name: " & gsClientNames(0)
                Call AddTextBP(pt2d, sString)
            End If
            ' And evaluates both sides. A notes line is written only when the flag is set and the
            ' notes are non-empty.
            If udtPrintInfo.Notes And udtStyle.Notes <> "" Then
                pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                sString = "Notes: " & udtStyle.Notes
                Call AddTextBP(pt2d, sString)
            End If


            ' Restores angle 0, code-76 justification and layer 46 so later drawing does not
            ' inherit the layout text settings.
            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76S)
            gActiveCAD.SetLayer(-1, 46)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Writes only the company part of the layout text, with the same spacing and logo handling as
    ''' AddLayoutText. No redraw is done here.
    ''' </summary>
    Friend Sub PrintCompanyText()
        Dim pt2d As Point2d
        Dim sString As String = ""
        Dim sSubString As String = ""
        Dim sUnits As String = ""
        Dim bValue As Boolean = False
        Dim iJust As Short = 76S
        Try
            gActiveCAD.SetLayer(-1, 21)
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            pt2d.X = -10
            pt2d.Y = 0


            If udtPrintInfo.CompanyInfo Then
                iJust = 67S
                gActiveCAD.SetTextJustification(-1, iJust)
                Call LoadCompanyInfo()
                If udtCompany.Name <> "" Then
                    sString = udtCompany.Name
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Address1 <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address1
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Address2 <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address2
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.City <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Phone <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Phone & " " & udtCompany.Fax
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Email <> "" Then
                    pt2d.Y = pt2d.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Email & " " & udtCompany.Website
                    Call AddTextBP(pt2d, sString)
                End If
                If udtCompany.Logo <> "" Then
                    Dim sBitmap As String = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
                    gActiveCAD.SetBitmapPixelsPerInch(10)
                    bValue = gActiveCAD.AddBitmapEntity(sBitmap)

                End If

            End If


            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76S)
            gActiveCAD.SetLayer(-1, 46)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Writes a single notes line at (-10, dLocation) with the user's justification. Unlike
    ''' AddLayoutText, it writes "Notes: " even when the notes are empty.
    ''' </summary>
    Friend Sub PrintLayoutNotes(dLocation As Double)

        Dim pt2d As Point2d
        Dim sString As String = ""
        Dim sSubString As String = ""
        Dim sUnits As String = ""
        Dim bValue As Boolean = False
        Dim iJust As Short = 76S
        Try
            gActiveCAD.SetLayer(-1, 21)
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)

            Select Case udtText.Justify
                ' set text justificaton
                Case 0
                    iJust = 76S
                Case 1
                    iJust = 82S
                Case 2
                    iJust = 67S
            End Select
            gActiveCAD.SetTextJustification(-1, iJust)
            pt2d.X = -10
            pt2d.Y = dLocation

            sString = "Notes: " & udtStyle.Notes
            Call AddTextBP(pt2d, sString)


            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76S)
            gActiveCAD.SetLayer(-1, 46)
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Erases everything on layer 21 by filtering to that layer. The filter is reset to all -1 and
    ''' turned off whether or not anything was erased. No purge is done here.
    ''' </summary>
    Friend Sub EraseLayoutText()

        Dim bRet As Boolean = False

        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.GetLayerHasData(21)
        If bRet Then
            bRet = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected() Then bRet = gActiveCAD.EraseSelected()
        End If
        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()

    End Sub

    ''' <summary>
    ''' Collects all of layer 21 into one symbol named StyleText so the layout text can be handled
    ''' as a single entity. UnGroupStyleText reverses this.
    ''' </summary>
    Friend Sub GroupStyleText()
        Dim bRet As Boolean = False
        Dim sBlockName As String = ""

        sBlockName = "StyleText"


        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.GetLayerHasData(21)
        If bRet Then
            bRet = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            ' Makes 21 the current layer before the symbol is created from the selection.
            gActiveCAD.SetLayer(-1, 21)
            If gActiveCAD.IsAnythingSelected Then bRet = gActiveCAD.SymbolCreateAutoRefPoint(sBlockName)
            gActiveCAD.SetDoNotExplodeDef(sBlockName, False)
        End If
        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        ' Clears the command-line prompt once the grouping is finished.
        lblCmdLine.Text = ""

    End Sub
    ''' <summary>
    ''' Explodes whatever is selected on layer 21 and then purges. The purge plus the unload lets
    ''' the StyleText definition be dropped once no instance refers to it.
    ''' </summary>
    Friend Sub UnGroupStyleText()
        Dim bRet As Boolean = False
        Dim sBlockName As String = ""
        Dim sRefPointName As String = ""
        Dim i As Integer = 0

        sBlockName = "StyleText"


        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.GetLayerHasData(21)
        If bRet Then
            bRet = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            If gActiveCAD.IsAnythingSelected Then
                gActiveCAD.ExplodeTool()
                gActiveCAD.PurgeErased()
                gActiveCAD.UnloadUnusedSymbolDefinitions()


            End If
        End If
        bRet = gActiveCAD.DeSelectAll()
        bRet = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        ' Clears the command-line prompt once the ungrouping is finished.
        lblCmdLine.Text = ""

    End Sub
End Module
