' Builds the HTML rows of a design-settings report by appending to the shared sBodyText string. It
' reads signed shaping counts and ease values from udtSetting, the style name from udtStyleText
' and unit scaling from udtGlobal. The three shape methods each wrap their output in one-cell
' spacer rows and add a label/value row only for each count that is not zero, choosing a direction
' word from its sign. SeamsAndEaseHTML adds a seam allowance row and then the ease rows that suit
' the style name. Every method appends only <tr> markup, so a table must already be open in
' sBodyText, and the order of calls sets the order of sections.
Partial Module modDesignSettingsHTML

#Region "NECKLINE"
    ''' <summary>
    ''' Appends the neckline section between two spacer rows: up to four rows, for front height,
    ''' front width, back height and back width, in that fixed order, each written only when its
    ''' value is non-zero. With all four at zero, only the two spacer rows are written, so the
    ''' section still adds vertical space to the table.
    ''' </summary>
    Friend Sub GetNeckShapeHTML()
        ' The spacer row has a single cell, so it sits in the first column of the two-column rows
        ' below; the &nbsp; gives the cell content so the row keeps its height.
        sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Zero means no adjustment and produces no row. Any other value takes exactly one of the
        ' two branches, so a setting never yields both an Up row and a Down row.
        If udtSetting.FNeckHeight <> 0 Then 'front neck height
            If udtSetting.FNeckHeight > 0 Then
                ' Each row is built from separate concatenations onto sBodyText, applied in order,
                ' so the tags must open and close in the sequence written here or the table markup
                ' is left unbalanced.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        ' The three &nbsp; entities indent the bold label within its column, and
                        ' the textLabel and textData classes on the cells let CSS style the label
                        ' and value columns separately.
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Neckline Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        ' The & operator turns the number into text using the current culture, so
                        ' a setting of 4 renders as "4 clicks".
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FNeckHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                ' Negative values land here and keep their sign: a setting of -3 shows "Front
                ' Neckline Shape Down:" followed by "-3 clicks", minus sign included.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Neckline Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FNeckHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' For front width the sign maps positive to Left and negative to Right; for example, 2
        ' gives "Front Neckline Shape Left:" and "2 clicks".
        If udtSetting.FNeckWidth <> 0 Then 'front neck width
            If udtSetting.FNeckWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Neckline Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FNeckWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                ' A negative front width is labelled Right and the number keeps its minus sign, so
                ' -2 prints as "-2 clicks".
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Neckline Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FNeckWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' Back height uses the same sign rule as front height: positive is Up, negative is Down,
        ' and zero is omitted.
        If udtSetting.BNeckHeight <> 0 Then 'back neck height
            If udtSetting.BNeckHeight > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Neckline Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BNeckHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Neckline Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BNeckHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' Back width reverses the front mapping: positive is labelled Right and negative Left, so
        ' equal values in FNeckWidth and BNeckWidth print opposite direction words. The armhole
        ' and crotch sections use the same front and back split, so a change to one mapping should
        ' be checked against the others.
        If udtSetting.BNeckWidth <> 0 Then 'back neck width
            If udtSetting.BNeckWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Neckline Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BNeckWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                ' A negative back width lands here and is labelled Left, again with its signed
                ' count.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Neckline Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BNeckWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' The closing spacer row separates this section from whatever the caller appends next.
        sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

    End Sub
#End Region

#Region "ARM SHAPE"
    ''' <summary>
    ''' Appends the armhole section from FChestLevel, FChestWidth, BChestLevel and BChestWidth. It
    ''' follows the neckline pattern: a spacer, one row for each non-zero value with its label
    ''' chosen by sign, then another spacer.
    ''' </summary>
    Friend Sub GetArmShapeHTML()
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Level values use the vertical words: positive is Up, negative is Down, and zero skips
        ' the row.
        If udtSetting.FChestLevel <> 0 Then 'front chest height
            If udtSetting.FChestLevel > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Armhole Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        ' The count is written as stored, without the udtGlobal.dUnits scaling or
                        ' rounding that SeamsAndEaseHTML applies to ease values.
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FChestLevel : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                ' A negative front level gives the Down label together with the signed count.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Armhole Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FChestLevel : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' For front width, positive prints Left and negative prints Right, the same as the
        ' neckline front width.
        If udtSetting.FChestWidth <> 0 Then 'front chest width
            If udtSetting.FChestWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Armhole Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FChestWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Armhole Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FChestWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' Back level follows the same vertical rule, and the signed number is printed as is: -1
        ' gives "Back Armhole Shape Down:" and "-1 clicks".
        If udtSetting.BChestLevel <> 0 Then 'back chest level
            If udtSetting.BChestLevel > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Armhole Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BChestLevel : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Armhole Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BChestLevel : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' Back width is mirrored from the front: positive is Right and negative is Left.
        If udtSetting.BChestWidth <> 0 Then 'back chest width
            If udtSetting.BChestWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Armhole Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BChestWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Armhole Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BChestWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
            ' The trailing spacer row is written even when all four values are zero, so the
            ' section always adds at least its two spacer rows.
            sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
    End Sub
#End Region

#Region "CROTCH SHAPE"
    ''' <summary>
    ''' Appends the crotch section from FCrotchHeight, FCrotchWidth, BCrotchHeight and BCrotchWidth,
    ''' using the same spacer, row and spacer layout and the same sign rules as the neck and armhole
    ''' sections.
    ''' </summary>
    Friend Sub GetCrotchShapeHTML()
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' For front height, positive is Up, negative is Down, and zero is omitted.
        If udtSetting.FCrotchHeight <> 0 Then 'front crotch height
            If udtSetting.FCrotchHeight > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Crotch Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                ' As in the other shape sections, the count is neither converted nor rounded
                ' before display.
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FCrotchHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Crotch Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FCrotchHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' For front width, positive is Left and negative is Right.
        If udtSetting.FCrotchWidth <> 0 Then 'front crotch width
            If udtSetting.FCrotchWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Crotch Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FCrotchWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Front Crotch Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.FCrotchWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' For back height, positive is Up and negative is Down.
        If udtSetting.BCrotchHeight <> 0 Then 'back crotch height
            If udtSetting.BCrotchHeight > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Crotch Shape Up:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BCrotchHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Crotch Shape Down:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BCrotchHeight : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' For back width, positive is Right and negative is Left, the same mirroring used by the
        ' neckline and armhole back width settings.
        If udtSetting.BCrotchWidth <> 0 Then 'back crotch width
            If udtSetting.BCrotchWidth > 0 Then
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Crotch Shape Right:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BCrotchWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & "<b>" : sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;Back Crotch Shape Left:" : sBodyText = sBodyText & "</b>" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" : sBodyText = sBodyText & udtSetting.BCrotchWidth : sBodyText = sBodyText & " clicks" : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If
        End If
        ' The closing spacer row for the crotch section.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
    End Sub
#End Region

#Region "SEAMS AND EASE"
    ''' <summary>
    ''' Appends the seam allowance row, then the ease rows that apply to the style name in
    ''' udtStyleText.UStyle; that string alone decides which ease rows appear. Ease values from
    ''' udtSetting are scaled by udtGlobal.dUnits and rounded before display, while the seam text
    ''' arrives already formatted from GetSeamsByUnits.
    ''' </summary>
    Friend Sub SeamsAndEaseHTML(iGarmentType As Integer)

        Dim sSeamAllowance As String
        sSeamAllowance = ""

        ' The empty initial value is replaced at once. Whatever string GetSeamsByUnits returns is
        ' inserted verbatim into the data cell without escaping, so any formatting it needs must
        ' already be part of that string.
        sSeamAllowance = GetSeamsByUnits()

        'seams
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Unlike the shape sections, these rows put the textLabel and textData classes on the
        ' inner div rather than on the td, and they have no &nbsp; indent.
        sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Seam Allowance:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
            ' sSeamAllowance goes between the div tags as is; no unit text is added here.
            sBodyText = sBodyText & "<div class=""textData"">" : sBodyText = sBodyText & sSeamAllowance : sBodyText = sBodyText & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'allows
        Select Case udtStyleText.UStyle
            ' Chest ease is shown only for these style names. Any style not in the list, including
            ' one spelled differently, gets no chest row, and with no Case Else an unmatched style
            ' adds nothing here.
            Case "Sheath", "Dress", "Princess Sheath", "Strapless Sheath", "Bodysuit", "Leotard", "Knit Sheath", "Jumpsuit", "Top", "Knit Shirt"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Chest Ease:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                        ' The stored ease is multiplied by udtGlobal.dUnits and rounded to
                        ' udtGlobal.RoundUnits decimals. For example, ease 2 with dUnits 2.54 and
                        ' RoundUnits 1 gives 5.08, which rounds to 5.1. Math.Round defaults to
                        ' banker's rounding, so a midpoint such as 0.25 at one decimal becomes
                        ' 0.2, not 0.3.
                        sBodyText = sBodyText & "<div class=""textData"">" : sBodyText = sBodyText & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) : sBodyText = sBodyText & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select

        ' Waist and hip ease appear for every style except Bra. This includes styles that also
        ' matched the chest list and any style name not listed anywhere in this method.
        If udtStyleText.UStyle <> "Bra" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Waist Ease:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    ' WaistEase goes through the same scaling and rounding as chest ease.
                    sBodyText = sBodyText & "<div class=""textData"">" : sBodyText = sBodyText & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hip Ease:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Hip ease uses the same conversion, and its row always appears together with
                    ' the waist row because both sit inside the same If.
                    sBodyText = sBodyText & "<div class=""textData"">" : sBodyText = sBodyText & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Crotch ease is added only for these two style names and comes after waist and hip ease,
        ' so for Slacks the section has seam, waist, hip and crotch rows.
        If udtStyleText.UStyle = "Slacks" Or udtStyleText.UStyle = "Knit Pants" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Crotch Ease:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                    ' CrotchEase is scaled and rounded exactly like the other ease values.
                    sBodyText = sBodyText & "<div class=""textData"">" : sBodyText = sBodyText & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) : sBodyText = sBodyText & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' The final spacer row closes the section. A Bra style therefore gets only the seam row
        ' followed by this spacer.
        sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" : sBodyText = sBodyText & "&nbsp;" : sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

    End Sub
#End Region

End Module
