' Appends HTML table rows to the shared sBodyText string to describe crotch shaping, seam and hem
' allowances, ease values and upper-garment details. It reads values from the udtSetting,
' udtGlobal, udtStyle and udtStyleText structures. Each routine writes only <tr> fragments, so its
' output belongs inside a table element, and rows appear in the order the routines are called.
' Measurements are multiplied by udtGlobal.dUnits and rounded before display. Which rows appear
' depends on giGarmentType, on the style name in udtStyleText.UStyle and on the sign or value of
' each setting.
Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.HtmlExport

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Writes one row for each non-zero crotch shaping value, with a blank spacer row before and
    ''' after the group. The direction word in the label comes from the sign, but the printed number
    ''' keeps its sign. If all four values are zero, the output is just the two spacer rows.
    ''' </summary>
    Friend Sub GetCrotchShapeHTML()

        ' The spacer is a single-cell row holding a non-breaking space, so it takes up a visible
        ' line even though the other rows have two cells.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' A zero value means no shaping, so no row is written; only non-zero values reach the sign
        ' test below.
        If udtSetting.FCrotchHeight <> 0 Then
            If udtSetting.FCrotchHeight > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Crotch Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The raw value is concatenated with no Math.Abs, so FCrotchHeight = 5 shows
                ' "Front Crotch Shape Up:" with "5 clicks". The Else branch gives -3 as "Front
                ' Crotch Shape Down:" with "-3 clicks". The values are click counts and are not
                ' multiplied by dUnits.
                sBodyText &= "<div>" & udtSetting.FCrotchHeight & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Crotch Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FCrotchHeight & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        If udtSetting.FCrotchWidth <> 0 Then
            ' For front width, a positive value is labelled Left and a negative value Right.
            If udtSetting.FCrotchWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Crotch Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FCrotchWidth & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Crotch Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FCrotchWidth & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' Back height follows the same sign rule as front height: a positive value is labelled Up
        ' and a negative value Down.
        If udtSetting.BCrotchHeight <> 0 Then
            If udtSetting.BCrotchHeight > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Crotch Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BCrotchHeight & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Crotch Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BCrotchHeight & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        If udtSetting.BCrotchWidth <> 0 Then
            ' For back width, the sign mapping is the reverse of front width: a positive value is
            ' labelled Right and a negative value Left. For example, BCrotchWidth = 2 gives "Back
            ' Crotch Shape Right:" with "2 clicks".
            If udtSetting.BCrotchWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Crotch Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BCrotchWidth & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Crotch Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BCrotchWidth & " clicks" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The closing spacer separates the crotch group from whatever rows are appended next.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Writes seam and hem allowance rows for every garment type, then a spacer and ease rows
    ''' chosen by the shared giGarmentType and the style name. Two Select Case blocks run one after
    ''' the other, so a type can collect rows from both. For example, type 11 gets Chest Ease from
    ''' the first block and Waist and Hip Ease from the second. Crotch Ease rows are always written
    ''' last.
    ''' </summary>
    Friend Sub SeamsAndEaseHTML(ByVal iGarmentType As Integer)
        Dim sSeamWidth As String = ""

        ' GetSeamsByUnits supplies the seam text, which is inserted exactly as returned, with no
        ' rounding or multiplication here.
        sSeamWidth = GetSeamsByUnits()

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & sSeamWidth & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Hem Allowance:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The hem value is rounded to a fixed 3 decimals, unlike the ease rows, which use
        ' udtGlobal.RoundUnits. For example, HemWidth 0.375 with dUnits 2 shows 0.75.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Garment type 9 stops after the two allowance rows, with no spacer and no ease rows.
        If giGarmentType <> 9 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            ' The first block handles only Chest Ease and the corset-style rows. Any type not
            ' listed here falls through with nothing added.
            Select Case giGarmentType
                Case 11
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Case 10
                    ' For type 10, the UStyle text must match a listed name exactly. Any other
                    ' type-10 style name gets no ease rows at all, because type 10 is absent from
                    ' the second block.
                    Select Case udtStyleText.UStyle
                        ' These two styles are the only type-10 styles that get all three ease
                        ' rows: chest, waist and hip.
                        Case "Paneled Corset", "Waist Cincher"
                            sBodyText &= "<tr>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "</tr>" & vbCrLf

                            sBodyText &= "<tr>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "</tr>" & vbCrLf

                            sBodyText &= "<tr>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "</tr>" & vbCrLf

                        ' These style names get Chest and Waist Ease but no Hip Ease row.
                        Case "Corset Stay 1", "16th Early Corset 1", "16th Late Corset", "17th Corset 1", "17th Corset 2", "18th Corset"
                            sBodyText &= "<tr>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "</tr>" & vbCrLf

                            sBodyText &= "<tr>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "<td>" & vbCrLf
                            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                            sBodyText &= "</td>" & vbCrLf
                            sBodyText &= "</tr>" & vbCrLf

                    End Select
            End Select

            ' The second block adds Waist and Hip Ease. Type 11 appears here as well as in the
            ' first block, so its rows come out as chest, waist and hip in that order.
            Select Case giGarmentType
                Case 1
                    ' Only these two type-1 styles get a Chest Ease row, and it is placed before
                    ' their waist and hip rows.
                    If udtStyleText.UStyle = "Fitting Top" Or udtStyleText.UStyle = "Fitting Leotard" Then
                        sBodyText &= "<tr>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "</tr>" & vbCrLf
                    End If

                    ' Every type-1 style except Fitting Bra gets Waist and Hip Ease, including
                    ' Fitting Top, Fitting Leotard and Fitting Pants. A Fitting Bra therefore
                    ' shows no ease rows from this block.
                    If udtStyleText.UStyle <> "Fitting Bra" Then
                        sBodyText &= "<tr>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "</tr>" & vbCrLf

                        sBodyText &= "<tr>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "<td>" & vbCrLf
                        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText &= "</td>" & vbCrLf
                        sBodyText &= "</tr>" & vbCrLf
                    End If

                ' Types 6, 8 and 11 each get Waist and Hip Ease regardless of style name.
                Case 6, 8, 11
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf

                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
            End Select

            ' VB And evaluates both sides, so UStyle is compared even when the type is not 11. The
            ' result is the same, because both conditions must hold.
            If giGarmentType = 11 And udtStyleText.UStyle = "Bodysuit" Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            ' Only type-6 styles whose LStyle number is below 13 get a Crotch Ease row. A value of
            ' 13 or higher skips it.
            If giGarmentType = 6 And udtStyle.LStyle < 13 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            ' Fitting Pants is the only type-1 style with a Crotch Ease row, which follows its
            ' waist and hip rows.
            If giGarmentType = 1 Then
                If udtStyleText.UStyle = "Fitting Pants" Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes a divider image row, a "Details" heading and rows for hemline shape, hemline
    ''' treatment, box pleats and the extra hemline measurements. Numeric codes in udtStyle decide
    ''' which rows appear, and the matching display text comes from udtStyleText.
    ''' </summary>
    Friend Sub UpperStyleDetailsHTML()

        ' This assigns the shared sBorderImage field, so any later reader of that field sees this
        ' path until it is assigned again.
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' The image spans both columns and uses an empty alt attribute, because the divider is
        ' only decorative.
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""" & "alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The heading row spans both columns, like the divider, so that it sits above the label
        ' and data columns.
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Details</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Hemline Shape:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The hemline shape row is always written, even when udtStyleText.HemShape is empty.
        sBodyText &= "<div class=""textData"">" & udtStyleText.HemShape & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' A treatment code of 0 or less writes no Hemline row. The Select Case below also matches
        ' none of those values, so such codes add nothing further.
        If udtStyle.HemlineTreatment > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The box pleat rows appear only when the flag is True and show a fixed "Yes". A False
        ' flag writes no row rather than "No".
        If udtStyle.CFBoxPleat = True Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Front Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div>Yes</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If


        ' The back pleat uses its own flag, CbBoxPleat, so the front and back rows are independent
        ' and both can appear.
        If udtStyle.CbBoxPleat = True Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Back Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div>Yes</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If


        ' The extra rows depend on the same HemlineTreatment code that gated the Hemline row.
        ' Codes 1, 5 and any value not listed get the Hemline row but no measurement rows.
        Select Case udtStyle.HemlineTreatment
            Case 2, 4, 7, 8
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' RuffleWidth is scaled by dUnits and rounded to udtGlobal.RoundUnits decimals,
                ' the same way as the ease values.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

            ' Code 3 repeats the Hemline Width row and adds Hemline Gathers. RuffleGathers is also
            ' multiplied by dUnits before rounding.
            Case 3
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Hemline Gathers:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

            ' Code 6 shows godet details instead of ruffle width: the style text as stored, then
            ' height and width scaled by dUnits and rounded.
            Case 6
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Godet Height:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Godet Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
        End Select
    End Sub

End Module
