''' <summary>
''' Draws pattern-piece label text through the shared CAD object gActiveCAD, and each routine does
''' nothing unless udtText.PrintText is set. The block routines stack lines downward from a start
''' point, lowering y by one line step for each new line, and print the style line only when a style
''' name is set. The single-label routines set an angle and a 0.125 height, place one string with
''' AddTextBP, then set the angle back to zero. Text angle and height persist on the CAD object
''' between calls, so most routines reset them for whatever text is drawn next.
''' </summary>
Module modText

    ''' <summary>
    ''' Writes the piece name, chart, optional style, date and a fixed program line on the given
    ''' layer in the marking color. It applies the font and height from udtText before the first
    ''' line.
    ''' </summary>
    Friend Sub DrawStyleText(dpP0 As Point2d, lLayerNum As Integer)
        Dim sText As String
        Dim dRAngle As Double

        If udtText.PrintText = True Then
            gActiveCAD.SetLayer(KEEP_VALUE, lLayerNum)
            gActiveCAD.SetColor(KEEP_VALUE, colMarking)

            gActiveCAD.SetTextFont(KEEP_VALUE, udtText.FontName)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)

            sText = "Pattern: " & gsPieceName
            AddTextBP(dpP0, sText)

            sText = "Chart: " & udtMeas.ChartName
            ' Each new line sits one text height plus ONE_EIGTH_INCH lower. With height h, the
            ' date line sits 3(h + ONE_EIGTH_INCH) below the piece name when a style line is
            ' present, and 2(h + ONE_EIGTH_INCH) below it when there is none.
            dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
            AddTextBP(dpP0, sText)

            ' The test uses udtStyle.StyleName but the printed value is udtStyleText.UStyle. An
            ' empty style name skips the line even when UStyle has text.
            If udtStyle.StyleName <> "" Then
                dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
                sText = "Style: " & udtStyleText.UStyle
                AddTextBP(dpP0, sText)
            End If

            ' Concatenating Today converts the date with the thread culture, so the text follows
            ' whichever culture SetCurrentCulture last set.
            sText = "Date: " & Today
            dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
            AddTextBP(dpP0, sText)

            sText = "Program: Cameo"
            dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
            AddTextBP(dpP0, sText)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If
    End Sub
    ''' <summary>
    ''' Draws the same block as DrawStyleText minus the program line. It sets no font or height, so
    ''' the glyphs use whatever height the CAD object holds, while the spacing still uses
    ''' udtText.TextHeight.
    ''' </summary>
    Friend Sub DrawText(dpP0 As Point2d, lLayerNum As Integer)
        Dim sText As String
        Dim dRAngle As Double

        If udtText.PrintText = True Then
            gActiveCAD.SetLayer(KEEP_VALUE, lLayerNum)
            gActiveCAD.SetColor(KEEP_VALUE, colMarking)

            sText = "Pattern: " & gsPieceName
            AddTextBP(dpP0, sText)

            sText = "Chart: " & udtMeas.ChartName
            dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
            AddTextBP(dpP0, sText)

            If udtStyle.StyleName <> "" Then
                dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
                sText = "Style: " & udtStyleText.UStyle

                AddTextBP(dpP0, sText)
            End If
            sText = "Date: " & Today
            dpP0.y -= (udtText.TextHeight + ONE_EIGTH_INCH)
            AddTextBP(dpP0, sText)
        End If
    End Sub

    ''' <summary>
    ''' Rotates the label by gdRAngle and returns afterward to angle 0 and the udtText height.
    ''' </summary>
    Friend Sub DrawPlaceOnFoldText(dpP0 As Point2d)
        Dim sText As String

        If udtText.PrintText Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, gdRAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = "Place On Fold"
            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other labels, this one leaves the height at 0.125 after drawing, so later text
    ''' keeps that height until something sets it again.
    ''' </summary>
    Friend Sub DrawFoldlineText(dpP0 As Point2d)
        Dim sText As String

        If udtText.PrintText = True Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, gdRAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = "Foldline"
            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)
        End If
    End Sub
    ''' <summary>
    ''' dAngle goes to SetTextAngle unconverted, whereas AddText passes its angle through DEG2RAD
    ''' first.
    ''' </summary>
    Friend Sub DrawFoldlineTextWithNumbers(dpP0 As Point2d, PieceText As String, dAngle As Double)
        Dim sText As String

        sText = PieceText
        If udtText.PrintText = True Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, dAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)
        End If
    End Sub
    ''' <summary>
    ''' Writes gsPieceName at the caller's angle, then restores angle 0 and the udtText height.
    ''' </summary>
    Friend Sub DrawTextToAngle(dpP0 As Point2d, dAngle As Double)
        Dim sText As String
        If udtText.PrintText = True Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, dAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = gsPieceName
            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If

    End Sub
    Friend Sub DrawCFText(dpP0 As Point2d)
        Dim sText As String
        If udtText.PrintText = True Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, gdRAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = "Center Front"
            AddTextBP(dpP0, sText)
            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If
    End Sub

    ''' <summary>
    ''' Uses the negated gdRAngle, so this label turns the opposite way from the Center Front label.
    ''' </summary>
    Friend Sub DrawCBText(dpP0 As Point2d)
        Dim sText As String
        If udtText.PrintText Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, -gdRAngle)
            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = "Center Back"
            AddTextBP(dpP0, sText)
            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0)
            gActiveCAD.SetTextHeight(KEEP_VALUE, udtText.TextHeight)
        End If
    End Sub
    ''' <summary>
    ''' Stacks chart, piece name, optional style name and short date at a fixed 0.125 height and
    ''' 0.125 step. The first line already sits 0.125 below dpP0. The marking color is set on each
    ''' new entity afterward, found through Last, rather than set up front.
    ''' </summary>
    Friend Sub DrawBraStyleText(dpP0 As Point2d, lLayerNum As Long)
        Dim sText As String
        Dim lastID As Long

        If udtText.PrintText = True Then
            gActiveCAD.SetLayer(KEEP_VALUE, lLayerNum)

            gActiveCAD.SetTextHeight(KEEP_VALUE, 0.125)

            sText = udtMeas.ChartName
            dpP0.y -= 0.125
            AddTextBP(dpP0, sText)

            gActiveCAD.Last(lastID)
            gActiveCAD.SetCurrentEntity(lastID)
            gActiveCAD.SetColor(lastID, colMarking)

            dpP0.y -= 0.125
            ' Goes through AddText with angle 0, which resets only the angle, so the 0.125 height
            ' stays in force for the next lines.
            AddText(dpP0, gsPieceName, 0.0, 0.125)
            gActiveCAD.Last(lastID)
            gActiveCAD.SetCurrentEntity(lastID)
            gActiveCAD.SetColor(lastID, colMarking)

            If udtStyle.StyleName <> "" Then
                dpP0.y -= 0.125
                sText = "Style Name " & udtStyle.StyleName
                AddTextBP(dpP0, sText)

                gActiveCAD.Last(lastID)
                gActiveCAD.SetCurrentEntity(lastID)
                gActiveCAD.SetColor(lastID, colMarking)
            End If

            ' ToShortDateString formats with the thread's current culture.
            sText = Today.ToShortDateString()
            dpP0.y -= 0.125
            AddTextBP(dpP0, sText)

            gActiveCAD.Last(lastID)
            gActiveCAD.SetCurrentEntity(lastID)
            gActiveCAD.SetColor(lastID, colMarking)

        End If
    End Sub

    ''' <summary>
    ''' Takes the angle in degrees and converts it with DEG2RAD. It sets the height but does not
    ''' restore it; only the angle returns to zero.
    ''' </summary>
    Friend Sub AddText(dpP0 As Point2d, sText As String, dAngle As Double, dHeight As Double)

        If udtText.PrintText = True Then
            gActiveCAD.SetTextAngle(KEEP_VALUE, DEG2RAD(dAngle))
            gActiveCAD.SetTextHeight(KEEP_VALUE, dHeight)
            AddTextBP(dpP0, sText)

            gActiveCAD.SetTextAngle(KEEP_VALUE, 0.0#)
        End If
    End Sub
End Module
