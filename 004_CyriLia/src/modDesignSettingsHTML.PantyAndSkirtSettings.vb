' Builds the panty and skirt "design settings" sections of the control measurement sheet as HTML
' table rows, appending them to the shared sBodyText string. Each method writes a gold divider
' row, a "Style" heading with label/value rows taken from udtStyleText, then a second divider and
' a "Settings" heading with measurements from udtSetting. Every measurement is multiplied by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimal places before it is written.
' sBodyText is only appended to, so the caller must already have opened the table and must close
' it afterwards. The skirt method also calls PocketDesignSettingsHTML, SeamsAndEaseHTML and
' HemlineTreatmentSettingsHTML between its own rows, so whatever those add to sBodyText appears at
' exactly those points in the table.
Imports System.Drawing.Imaging

Imports System.Net.Mail
Imports System.Data.SqlServerCe
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Writes the pants version of the sheet. It has fixed Style rows, an optional Crotch Panel
    ''' row, and Settings rows for seam allowance, crotch width, front drop, an optional waistline
    ''' width and stretch type.
    ''' </summary>
    Friend Sub PantyDesignSettingsHTML()

        ' The seam allowance text is fetched once, before any HTML is built, so the Settings part
        ' can drop it straight into its data cell.
        Dim sSeamAllowance As String = ""
        'This procedure sets the design settings information
        'used for the control measurement sheet

        sSeamAllowance = GetSeamsByUnits()

        ' sBorderImage is shared module state that the divider row reads, so it is set before each
        ' divider rather than relying on whatever value another method left in it.
        sBorderImage = "images/grdGold.png"

        ' Rows follow one layout: a "textLabel" cell, then a "textData" cell. Nothing here clears
        ' sBodyText, so each call adds to the text already there.
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' The doubled quotes expand to a full-width divider; with the path above the result is
        ' <div><img src="images/grdGold.png" class="center" alt="" /></div>, spanning both columns
        ' through colspan="2".
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /" & ">" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' Section heading for the Style block; it takes both columns, so the label/value rows
        ' below line up under it.
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style" & "" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The garment type is the literal text "Pants" and is not read from any style or setting
        ' field.
        sBodyText = sBodyText & "<div class=""textData"">Pants" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Style:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The style text is written as stored. The same LStyle value is compared with "Tap Pants"
        ' further down to decide whether the waistline width row appears.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'leg opening type

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Panty Leg Style:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The value under "Panty Leg Style" comes from udtStyleText.LeotardLegStyle. The extra
        ' vbLf after the cell only adds whitespace to the HTML source and does not change what is
        ' rendered.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LeotardLegStyle & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'has darts
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Panty Styleline:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The "Panty Styleline" value is taken from udtStyleText.LDarts.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LDarts & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'crotch panel
        If udtStyle.CrotchPanel = True Then
            ' The Crotch Panel row is written only when udtStyle.CrotchPanel is True. When it is
            ' False the row is left out entirely rather than shown as "No".
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Crotch Panel:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">Yes" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        '_____________________________________________________________________________
        'SETTINGS
        '______________________________________________________________________________

        sBorderImage = "images/grdGold.png"

        ' Second divider, using the same image, separates the Style block from the Settings block.
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /" & ">" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings" & "" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Seam Allowance:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Seam allowance is the preformatted text from GetSeamsByUnits. It is not converted or
        ' rounded here, unlike the numeric rows below.
        sBodyText = sBodyText & "<div class=""textData"">" & sSeamAllowance & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Width:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Stored measurements are scaled by dUnits and then rounded to RoundUnits places. For
        ' example, a CrotchWidth of 2.5 with dUnits 2.54 and RoundUnits 2 is written as 6.35.
        ' Math.Round by default sends exact midpoints to the even digit.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Cf/Waist Drop:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Front waist drop uses the same scale-then-round conversion as crotch width.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This row depends on an exact match of the style's display text, not on a numeric code,
        ' so changing that text elsewhere would quietly drop the row.
        If udtStyleText.LStyle = "Tap Pants" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Waistline Width:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Panty Stretch Type:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The stretch type is shown as text from udtStyleText.PantyStretch, with no unit
        ' conversion.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.PantyStretch & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf

        sBodyText = sBodyText & "</tr>" & vbNewLine

    End Sub

    ''' <summary>
    ''' Writes the skirt version of the sheet. It first fills in the skirt length text, then writes
    ''' the Style rows, optional godet and pocket rows, the Settings rows, several style-dependent
    ''' rows, the finished length and stretch type, and finally the optional hemline treatment
    ''' block.
    ''' </summary>
    Friend Sub SkirtDesignSettingsHTML()

        'This procedure sets the design settings information
        'used for the control measurement sheet

        Select Case udtStyle.SkirtLenOption
            ' Codes 1 to 5 are mapped to length names and stored in the shared udtStyleText. Any
            ' other code leaves udtStyleText.SkirtLenOption unchanged, so the Skirt Length row
            ' then shows whatever text was already there. This must run before that row is
            ' written.
            Case 1 : udtStyleText.SkirtLenOption = "Mini"
            Case 2 : udtStyleText.SkirtLenOption = "Knee"
            Case 3 : udtStyleText.SkirtLenOption = "Midi"
            Case 4 : udtStyleText.SkirtLenOption = "Maxi"
            Case 5 : udtStyleText.SkirtLenOption = "Floor"
        End Select

        'build the table row using the master template for the design settings portion
        'of the specification sheet.

        sBorderImage = "images/grdGold.png"

        ' Divider row, built the same way as in the pants method.
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /" & ">" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style" & "" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The garment type is the literal text "Skirt".
        sBodyText = sBodyText & "<div class=""textData"">Skirt" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        ' Spacer row: a single cell holding a non-breaking space, so the row keeps its height even
        ' though it has no label or value.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Style:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Waistband Wrap Min/single/double/

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Waist Fit:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Waist fit is written as text from udtStyleText.WaistFit.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'waistline
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Waistline:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LWaistline & "</div>" & vbNewLine

        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'skirt length

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Length:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This value comes from the Select Case mapping at the top of the method.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtLenOption & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Closure:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Closure text is written as stored in udtStyleText.LClosure.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LClosure & "</div>" & vbNewLine

        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        'hemline options
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Hemline:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The hemline treatment text is always shown. Its numeric counterpart,
        ' udtStyle.HemlineTreatment, later decides the finished length and whether the hemline
        ' block is written.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbNewLine

        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Godet Style is added only when the hemline text is exactly "Godets".
        If udtStyleText.HemlineTreatment = "Godets" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Style:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbNewLine

            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        'Pockets
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or _
                   udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
                   udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then

            ' The pocket rows are written only when at least one of the nine pocket codes is
            ' positive, and they appear inside the Style block before the Settings divider.
            PocketDesignSettingsHTML()
        End If

        '_____________________________________________________________________________
        'SETTINGS
        '______________________________________________________________________________

        sBorderImage = "images/grdGold.png"

        ' Divider and heading that open the skirt Settings block.
        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /" & ">" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings" & "" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' Seam and ease output comes from SeamsAndEaseHTML using the global garment type. The
        ' pants method writes its own seam allowance row instead.
        SeamsAndEaseHTML(giGarmentType)

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Movement:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Sideseam movement is converted by dUnits and rounded to RoundUnits places, like the
        ' other measurements.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Waist Drop:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The front, back and sideseam waist drops use the same scale-then-round conversion, one
        ' after another.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Waist Drop:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Waist Drop:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Waist Circumference:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The row labelled "Skirt Waist Circumference" shows udtSetting.LowWaist.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Hip depth is converted and rounded like the other measurements, followed by a spacer
        ' row.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The waistline width row appears only for waist codes 1 through 4 inclusive. For example,
        ' 3 shows it, while 0 or 5 shows nothing.
        Select Case udtStyle.LWaist
            Case 1 To 4
                sBodyText = sBodyText & "<tr>" & vbNewLine

                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Waistline Width:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine

                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine

                sBodyText = sBodyText & "</tr>" & vbNewLine

        End Select

        ' For the "Side Panel" style, three rows are added: panel width, and front and back gore
        ' positions taken from FDartPosition and BDartPosition. A spacer row follows them.
        If udtStyleText.LStyle = "Side Panel" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Panel Width:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Panel width is rounded to udtGlobal.RoundUnits places, like the other rows.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantPanelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Front Gore Position:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Both gore positions are scaled by dUnits and rounded to RoundUnits places, like the
            ' panel width.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Back Gore Position:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Yoke depth is shown only when the style text is exactly "Stretch Yoke".
        If udtStyleText.LStyle = "Stretch Yoke" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Yoke Depth:" & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' A local copy is used so that adding the ruffle width changes only the displayed length,
        ' never udtSetting.FinLength itself.
        Dim dFinLength As Double = udtSetting.FinLength
        ' Negative treatment codes also fail the greater-than-zero test, so they show the plain
        ' FinLength as well.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            ' Only treatments other than 0 and 6 add RuffleWidth to the length. For example,
            ' FinLength 24 and RuffleWidth 3 give 27 when HemlineTreatment is 2, but 24 when it is
            ' 0 or 6.
            dFinLength = udtSetting.FinLength + udtSetting.RuffleWidth
        End If

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Length:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The length is converted first, then rounded to udtGlobal.RoundUnits places like the
        ' rows above.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(dFinLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The value under "Stretch Type" comes from udtStyleText.StretchFactor.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Any positive treatment code, including 6, adds the hemline treatment block as the last
        ' output of the method, even though code 6 does not add ruffle width to the finished
        ' length.
        If udtStyle.HemlineTreatment > 0 Then

            HemlineTreatmentSettingsHTML()

        End If

    End Sub

End Module
