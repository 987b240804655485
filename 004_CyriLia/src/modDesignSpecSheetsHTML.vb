''' <summary>
''' Builds the rows of an HTML specification table for the current garment by appending markup to a
''' string the caller passes ByRef. Measurements come from global Double fields, and style choices
''' come from udtStyle, udtStyleText and udtGlobal. Each builder sets the shared border image,
''' writes a two-column header row with a title, and then writes label and value rows, most sections
''' closing with a one-cell spacer row. Foundation lengths are multiplied by udtGlobal.dUnits and
''' rounded to udtGlobal.RoundUnits places, while the sloper builder uses its own rounding and
''' leaves its band sums unconverted. Several bra branches also store their band totals in
''' gdTopElastic and gdBottomElastic, so the builder and branch that ran last decide what those
''' globals hold afterwards.
''' </summary>
Module modDesignSpecSheetsHTML
    ''' <summary>
    ''' Module-level state shared by every builder here. Each public routine assigns it before
    ''' emitting any row, so the border image does not depend on which routine ran earlier.
    ''' </summary>
    Dim sBorderImage As String = ""

#Region "HTML Spec Sheet Generation"
    ''' <summary>
    ''' Emits the spec header for any style. Measurement rows are added only for a Fitting Bra; any
    ''' other style gets the header alone. Like the other builders, it appends to the caller's
    ''' string through ByRef.
    ''' </summary>
    Friend Sub SloperSpecSheetHTML(ByRef sBodyText As String)
        ' Set here because the module field may hold whatever an earlier builder left in it.
        sBorderImage = "images/grdBlue.png"
        ' Header row spanning both columns, followed by the border image under the title.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The colspan of 2 lets the title cell stretch across both the label column and the value
        ' column used by the measurement rows below.
        sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
        ' StyleName is concatenated without HTML encoding, so its text is placed in the page
        ' exactly as stored, and " Specifications" is appended after it.
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
        ' The same header and image markup is written out in full in every section header in this
        ' module, so a change to the header's look has to be made in each copy.
        sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        '...brief spec
        Select Case udtStyleText.UStyle
            ' Matching is on the exact style text. A style spelled differently falls through with
            ' no rows.
            Case "Fitting Bra"
                ' This first row has a single &nbsp; cell that does not span both columns. It puts
                ' a blank line between the header and the first measurement.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' Each measurement row is two cells: a textLabel div holding the caption, then a
                ' textData div holding the figure. These are the same class names the other
                ' builders use.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Neckline Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The neckline is multiplied by dUnits but rounded to a fixed three decimal
                ' places, whatever RoundUnits holds. For example, a product of 14.56789 is shown
                ' as 14.568. The figure is built inline and is not stored in any global.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdNecklineElastic * udtGlobal.dUnits, 3))
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdTopElastic = Math.Round(gdFLTopBand + gdBRTopBand, udtGlobal.RoundUnits)
                ' gdTopElastic, assigned just above, adds the two top band pieces as stored,
                ' without the dUnits multiplier, and rounds the sum to RoundUnits places. For
                ' example, 6.25 + 4.5 = 10.75 becomes 10.8 when RoundUnits is 1. The rounded sum
                ' stays in the global after this method returns.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Top Band Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdTopElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdBottomElastic = Math.Round(gdFRBottomBand + gdFLBottomBand + gdBRBottomBand + gdBMidBottomBand + gdBLBottomBand, udtGlobal.RoundUnits)
                ' gdBottomElastic, assigned just above, adds five bottom band pieces, also without
                ' dUnits, and stores the total rounded to RoundUnits places.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The figure written here is twice the stored total. A rounded sum of 12.5 is
                ' shown as 25, while gdBottomElastic itself keeps 12.5 for any code that reads it
                ' later.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic * 2) & "</div>" & vbCrLf & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' A closing one-cell spacer row separates these measurements from whatever the
                ' caller appends next.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
    End Sub

    ''' <summary>
    ''' Appends the bra section for the current style, then a panty section when one is chosen. Rows
    ''' are appended to the caller's string; nothing is cleared or wrapped in a table, so the caller
    ''' owns the enclosing table tags. Each data row is a label cell and a value cell; headers span
    ''' both columns.
    ''' </summary>
    Friend Sub FoundationSpecSheetHTML(ByRef sBodyText As String)
        ' Assigned before the Select, so every bra branch and the panty block after it use this
        ' image. This holds even when the style matches no case and only the panty block is
        ' written.
        sBorderImage = "images/grdBlue.png"
        ' Every branch repeats the header, then its own rows, then a blank spacer row. Adding a
        ' style means adding all three, or the sections run together.
        Select Case udtStyleText.UStyle
            ' "Fitting Bra" shares the underwire rows here, while SloperSpecSheetHTML handles it
            ' separately.
            Case "Underwire Bra", "Fitting Bra"
                ' Unlike SloperSpecSheetHTML, no spacer row is placed between this header and the
                ' first measurement row.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '...brief spec
                sBodyText = sBodyText & "<tr>" & vbCrLf
                ' The label div is followed by two line breaks in the source text. These only
                ' affect the layout of the generated markup, not what the browser shows.
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Neckline Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Math.Round on a Double rounds midpoints to even by default. With RoundUnits 0, a
                ' converted length of 2.5 shows as 2 and 3.5 shows as 4. RoundUnits must lie
                ' between 0 and 15, or Math.Round throws ArgumentOutOfRangeException.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdNecklineElastic * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdTopElastic = Math.Round(gdFLTopBand * udtGlobal.dUnits + (gdBRTopBand * udtGlobal.dUnits), udtGlobal.RoundUnits)
                ' gdTopElastic, computed just above, converts each piece before adding and then
                ' rounds the total once. With pieces 6.25 and 4.5, dUnits 2 and RoundUnits 0, that
                ' gives 12.5 + 9 = 21.5, which rounds to 22. Rounding each piece first would give
                ' 12 + 9 = 21.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Top Band Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' CStr formats with the current culture, so the decimal separator in the sheet
                ' follows the user's regional settings.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdTopElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdBottomElastic = Math.Round(gdFRBottomBand * udtGlobal.dUnits + gdFLBottomBand * udtGlobal.dUnits + gdBRBottomBand * udtGlobal.dUnits _
                                    + gdBMidBottomBand * udtGlobal.dUnits + gdBLBottomBand * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' The bottom band total was computed from all five pieces before this test, so
                ' BraLowerBand never changes the figure. Both branches append the same label and
                ' value, so the output is the same for every BraLowerBand value.
                If udtStyle.BraLowerBand = 1 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                Else
                    ' This row matches the one in the branch above character for character, so a
                    ' change to the bottom band row has to be made in both places to keep them
                    ' alike.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
                ' A single &nbsp; cell gives a blank line between this section and whatever
                ' follows.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Uses the same three formulas as the underwire case: the neckline, a two-piece top
            ' band and a five-piece bottom band, each converted and then rounded once. There is no
            ' BraLowerBand test here.
            Case "Unwired Bra"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '...brief spec
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Neckline Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The neckline is recomputed inline in every branch that shows it. Its rounding
                ' rule follows RoundUnits here, not the fixed three places used by
                ' SloperSpecSheetHTML.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdNecklineElastic * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdTopElastic = Math.Round(gdFLTopBand * udtGlobal.dUnits + gdBRTopBand * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' gdTopElastic is overwritten here by the same formula as in the underwire branch.
                ' After the call, its value comes from whichever branch ran.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Top Band Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdTopElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdBottomElastic = Math.Round(gdFRBottomBand * udtGlobal.dUnits + gdFLBottomBand * udtGlobal.dUnits + gdBRBottomBand * udtGlobal.dUnits _
                                    + gdBMidBottomBand * udtGlobal.dUnits + gdBLBottomBand * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' The bottom band sums the same five converted pieces as the underwire branch, so
                ' for equal inputs both styles show the same bottom figure.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Full coverage adds the back left piece to the top band. The bottom band leaves out
            ' the back middle piece, unlike the underwire and unwired cases.
            Case "Full Coverage Bra"
                ' The header and neckline rows match the other bra branches. Only the band
                ' formulas further down differ for this style.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '...brief spec
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Neckline Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdNecklineElastic * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdTopElastic = Math.Round(gdFLTopBand * udtGlobal.dUnits + gdBRTopBand * udtGlobal.dUnits _
                               + gdBLTopBand * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' gdTopElastic, assigned above, adds a third converted piece, gdBLTopBand, which
                ' the underwire and unwired branches leave out. For example, with pieces 6, 4.5
                ' and 4.5 and a dUnits of 1, the row shows 15.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Top Band Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdTopElastic)
                sBodyText = sBodyText & "</td>" & vbCrLf
                '-----------
                gdBottomElastic = Math.Round(gdFRBottomBand * udtGlobal.dUnits + gdFLBottomBand * udtGlobal.dUnits + gdBRBottomBand * udtGlobal.dUnits _
                                    + gdBLBottomBand * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' gdBottomElastic here has four terms. With pieces 3, 3, 4 and 4 and a dUnits of
                ' 1, the row shows 14, whatever gdBMidBottomBand holds.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' A seamless bra has no separate neckline row. Its top band is taken from the neck
            ' lengths and its bottom band from the waist lengths.
            Case "Seamless Bra"
                ' This branch writes no neckline row, so the header is followed directly by the
                ' top band.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '...brief spec
                gdTopElastic = Math.Round(gdFNeckLength * udtGlobal.dUnits + gdBNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' gdTopElastic, assigned above, is the front plus the back neck length after
                ' conversion. When the rounded result is a whole number, CStr writes it without a
                ' decimal part, for example 14 rather than 14.0.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Top Band Length:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdTopElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '-----------
                gdBottomElastic = Math.Round(gdFWaistLength * udtGlobal.dUnits + gdBWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' gdBottomElastic is the converted front plus back waist length, rounded once. The
                ' panty rows round each waist length separately, so the two can disagree. For
                ' example, 10.25 and 10.25 with RoundUnits 1 give a band of 20.5, but panty
                ' figures of 10.2 each.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Bottom Band Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(gdBottomElastic) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' No measured lengths for this style; the sheet only names the finishing material.
            Case "Decollete"
                ' The header is the same as in the measured styles, so the sheet still carries the
                ' style name and border image even though it lists no lengths.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                '...brief spec
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Purchased String or Bias Binding"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Only one figure is shown, and it comes from the front neck length alone.
            Case "Pasties"
                ' The front neck length is shown under a circumference label. Changing how
                ' gdFNeckLength is computed also changes the Body Shaper's front neckline row and
                ' the seamless top band.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Circumference:</div>" & vbCrLf & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Converted and rounded like the other lengths, but it is not stored in a global.
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Rows depend on the neckline shape. A Styleline other than the two listed emits only
            ' the header and the spacer.
            Case "Body Shaper"
                ' Unlike the bra branches, this one stores nothing in gdTopElastic or
                ' gdBottomElastic. Every figure is converted and rounded inline.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
                sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Specifications</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' The two shapes currently emit the same five rows. The values differ only through
                ' the lengths computed elsewhere for each shape.
                Select Case udtStyleText.Styleline
                    ' The rows are written in a fixed order: front neckline, back neckline, shelf
                    ' lower band, front leg, then back leg. Each value is multiplied by dUnits and
                    ' rounded to RoundUnits places on its own.
                    Case "Straight"
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Shelf Lower Band:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' The shelf lower band is the front waist length alone, with no back piece
                        ' added.
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        ' The same gdFLegLength and gdBLegLength appear again in the panty block.
                        ' For a Body Shaper with a panty style chosen, both leg figures are
                        ' printed twice with identical values.
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Front Leg Opening:</div>" & vbCrLf & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Back Leg Opening:</div>" & vbCrLf & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    ' Same labels and sources as "Straight"; change both together to keep the two
                    ' sheets consistent.
                    Case "Vee Front"
                        ' The Styleline match is on exact text, like the outer Select. A value
                        ' that differs only in spacing or case reaches neither branch.
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBNeckLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Shelf Lower Band:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Front Leg Opening:</div>" & vbCrLf & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Back Leg Opening:</div>" & vbCrLf & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select
                ' The spacer sits outside the inner Select, so it is written for every Styleline,
                ' including one that matched neither shape.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
        ' This block is not tied to the bra Select above. It is appended for any style, including
        ' one that matched no case, whenever a panty style is chosen. On an unmatched style it is
        ' the only output.
        If udtStyle.PantyStyle > 0 Then
            ' Only PantyStyle greater than zero is tested. Zero or a negative value skips the
            ' whole panty section, and nothing else about the panty choice is checked here.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
            ' The header uses the leg style text, not StyleName, so the two sections carry
            ' different titles.
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyleText.LStyle & " Specifications</div>" & vbCrLf
            ' The image comes from the module field set at the start of this method, so the panty
            ' header matches the bra header above it.
            sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' Like the sloper sheet, this section puts a spacer directly under its header before
            ' the first measurement.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' The section writes four rows: front and back waistline, then front and back leg
            ' opening. Each is converted and rounded separately, and none is stored in a global.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Panties Front Waistline:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' The same gdFWaistLength also feeds the Body Shaper's shelf lower band and the
            ' Seamless Bra bottom band. A change to how it is computed shows up in all three rows.
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Panties Back Waistline:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' gdBWaistLength also feeds the seamless bottom band. As with the front waist, each
            ' panty figure is rounded alone, not as part of a sum.
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' These leg openings use the same sources and rounding as the Body Shaper leg rows, so
            ' for equal inputs the two sections show the same numbers.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Front Leg Opening:</div>" & vbCrLf & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdFLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Back Leg Opening:</div>" & vbCrLf & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & CStr(Math.Round(gdBLegLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' The closing spacer is written only inside the PantyStyle test. When no panty is
            ' chosen, the sheet ends with the bra section's own spacer.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Lists the four stretch settings under their own header. The values are text already held in
    ''' udtStyleText and are written verbatim, with no rounding or unit conversion.
    ''' </summary>
    Friend Sub FoundationStretchSpecsHTML(ByRef sBodyText As String)
        ' Set again here, so this section does not rely on FoundationSpecSheetHTML having run
        ' first.
        sBorderImage = "images/grdBlue.png"
        ' The title uses " Stretch" where the other headers use " Specifications", so the two
        ' sections can be told apart when both follow the same style name.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=" & gsQUOTE & "2" & gsQUOTE & ">" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textHeader" & gsQUOTE & ">" & udtStyle.StyleName & " Stretch</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" & gsQUOTE & sBorderImage & gsQUOTE & "class=" & gsQUOTE & "center" & gsQUOTE & "alt=" & gsQUOTE & gsQUOTE & gsQUOTE & " /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' Rows map BraStretch0 to BraStretch3 in order onto upper cup, lower cup, back and band.
        ' Reordering the labels without the fields would pair captions with the wrong values.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Upper Cup Stretch:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Inserted as-is into the HTML, so any markup characters in the stored text reach the page
        ' unchanged.
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & udtStyleText.BraStretch0 & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' Each stretch value is written as a String, with no CStr or Math.Round. Whatever format
        ' was stored, including an empty value, appears unchanged in the cell.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Lower Cup Stretch:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & udtStyleText.BraStretch1 & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' The back stretch row follows the same two-cell pattern as the rest of the section.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Back Stretch:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & udtStyleText.BraStretch2 & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' The band stretch is the last row written. No spacer row follows it, unlike the other
        ' sections.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textLabel" & gsQUOTE & ">Bra Band Stretch:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & gsQUOTE & "textData" & gsQUOTE & ">" & udtStyleText.BraStretch3 & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        ' After this row the section ends with no blank separator, so anything the caller appends
        ' next starts directly below the band stretch row.
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub
#End Region

End Module
