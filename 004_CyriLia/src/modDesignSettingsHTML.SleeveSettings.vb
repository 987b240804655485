' Builds the sleeve section of an HTML settings table by appending bare table rows to the shared
' string sBodyText. The rows have no table wrapper, so they belong inside a table that is already
' open when SleeveDesignSettingsHTML runs. Which rows appear depends on numeric codes in udtStyle
' (sleeve style, cuff, seam and hem shape) and on flags such as the detachable and gusset
' settings. Display text comes from udtStyleText, and measurements come from udtSetting after
' scaling by udtGlobal.dUnits and rounding to udtGlobal.RoundUnits decimals. As a side effect the
' sub rewrites udtStyleText.SleeveLenOption before using it.
Partial Module modDesignSettingsHTML

    Friend Sub SleeveDesignSettingsHTML()

        ' Turns the length code into the text shown in the Sleeve Length row further down. Any
        ' code outside 1 to 4 leaves udtStyleText.SleeveLenOption holding whatever it already had,
        ' so a stale or empty label can appear.
        Select Case udtStyle.SleeveLenOption
            Case 1 : udtStyleText.SleeveLenOption = "Short"
            Case 2 : udtStyleText.SleeveLenOption = "Elbow"
            Case 3 : udtStyleText.SleeveLenOption = "Three Qtr"
            Case 4 : udtStyleText.SleeveLenOption = "Wrist"
        End Select

        ' Divider row spanning both columns, so it comes before the heading. sBorderImage is a
        ' shared variable and is overwritten here on every call.
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbNewLine
        ' Chr(34) supplies the double quotes around attribute values, and the integer 2 is
        ' converted to the text "2" by the & operator.
        sBodyText &= "<td colspan=" & Chr(34) & 2 & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Heading row spanning both columns, followed by label/value rows of two cells each.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & 2 & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Sleeves</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' This row is added for every style code, and its text comes straight from
        ' udtStyleText.SleeveStyle.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The underarm seam row appears only for the style codes listed here; every other code
        ' adds nothing.
        Select Case udtStyle.SleeveStyle
            Case 2, 3, 10, 11, 29, 32, 39
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Underarm Seam:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveSeam & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' Same list as the seam row but without 39. For example, style 39 shows a seam row but no
        ' hemline shape row, while style 10 shows both.
        Select Case udtStyle.SleeveStyle
            Case 2, 3, 10, 11, 29, 32
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hemline Shape:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveHemShape & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' The length row is skipped only for the six codes in the first case; every other code,
        ' including unlisted ones, gets a row using the text set at the top of the sub.
        Select Case udtStyle.SleeveStyle
            Case 4, 7, 16, 21, 25, 27
            '   nop
            Case Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveLenOption & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' The placket row is added unconditionally.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Placket:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleevePlacket & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The cuff, cuff width and cuff length rows appear together only when SleeveCuff is
        ' positive. The hem rows below need it to be exactly 0, so a negative value produces
        ' neither group.
        If udtStyle.SleeveCuff > 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cuff:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveCuff & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cuff Width:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            ' Converts the stored value with the shared unit factor and then rounds it. For
            ' example, a width of 1.26 with dUnits 2 and RoundUnits 1 gives 2.52, shown as 2.5.
            ' Math.Round rounds midpoints to even and throws if RoundUnits is outside 0 to 15. The
            ' & operator formats the Double using the current culture.
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cuff Length:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The underarm length row is added only for the codes in the first case.
        Select Case udtStyle.SleeveStyle
            Case 2, 3, 5, 6, 8, 11, 13, 15, 17, 22, 24, 26, 29, 32, 33, 34, 35, 37, 39
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Underarm Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            ' The codes from here to the end of the Select add no row, which is the same result as
            ' a code named in neither branch.
            Case 4
                '   nop
            Case 7
                '   nop
            Case 9
                '   nop
            Case 10
                '   nop
            Case 12
                '   nop
            Case 14
                '   nop
            Case 16
                '   nop
            Case 23
                '   nop
            Case 25
                '   nop
            Case 27
                '   nop
            Case 28
                '   nop
            Case 30
                '   nop
            Case 31
                '   nop
            Case 36
                '   nop
            Case 38
                '   nop
        End Select

        ' The hem circumference row needs both no cuff (SleeveCuff = 0) and a style code from this
        ' list. For example, style 18 with no cuff shows it, but style 18 with a cuff does not.
        If udtStyle.SleeveCuff = 0 Then
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 6, 8, 10, 11, 14, 15, 17, 18, 22, 30, 31, 32, 33, 34, 35, 37, 38, 39
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hem Circumference:</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
            End Select
        End If

        ' The hem allowance row depends only on there being no cuff, so with SleeveCuff = 0 it
        ' appears for every style code.
        If udtStyle.SleeveCuff = 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Hem Allowance:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The elbow depth and elbow circumference rows are added for every style and go through
        ' the same unit scaling and rounding.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Elbow Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Elbow Circum.:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The flare row is keyed on the seam code alone. It can therefore appear even when the
        ' style hides the underarm seam row.
        If udtStyle.SleeveSeam = 6 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Flare:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The pleat width row is added only for style code 11.
        If udtStyle.SleeveStyle = 11 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Pleat Width:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The cap ease row is always present.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cap Ease:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' gdCapDiff is shown as stored, rounded to 2 decimals. Unlike the other measurements, it
        ' is not multiplied by dUnits and ignores RoundUnits.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(gdCapDiff, 2) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Any nonzero cap height adjustment is shown, including negative ones, and a zero
        ' adjustment hides the row.
        If udtSetting.SleeveCapHeight <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Cap Height Adj:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The gathers row is added only for style code 8.
        If udtStyle.SleeveStyle = 8 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Gathers:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The godet style row is keyed on the hem shape code alone, whether or not the hemline
        ' shape row was shown for this style.
        If udtStyle.SleeveHemShape = 7 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Godet Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.SleeveGodetStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' This flag only adds a fixed "Yes" row; nothing is added when it is False.
        If udtStyle.SleeveDetachable = True Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Convertible Sleeve:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & "Yes" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' Like the convertible row, the gusset row shows a fixed "Yes" and is left out entirely
        ' when the flag is False.
        If udtStyle.SleeveGusset = True Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sleeve Gusset:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & "Yes" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

    End Sub
End Module
