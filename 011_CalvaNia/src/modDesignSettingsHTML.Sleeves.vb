' Builds the sleeve section of an HTML design-settings report by appending table rows to the
' shared string sBodyText. The routine reads three sources side by side. udtStyle holds the chosen
' enum values that decide which rows appear. udtStyleText supplies the display text for those
' choices. udtSetting holds the numeric measurements, which are scaled by udtGlobal.dUnits and
' rounded to udtGlobal.RoundUnits decimals before printing. Every row is a two-cell label/value
' pair, and rows come out in the fixed order the code lists them. The routine only appends, so
' sBodyText must already hold the report up to this point and be inside an open table.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Emits a divider image and a Sleeves heading, then rows that always appear (style, placket,
    ''' elbow depth and circumference, cap ease) mixed with rows gated by style, cuff, seam and hem
    ''' shape. Nothing is returned; the only effects are on sBodyText and sBorderImage.
    ''' </summary>
    Friend Sub SleeveDesignSettingsHTML()
        ' sBorderImage is shared state, so it is set here to make sure the divider below uses this
        ' image whatever a previous section left in it.
        sBorderImage = "images/grdGold.png"

        ' The divider and heading rows use colspan=2 so they stretch across both the label column
        ' and the value column.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Sleeves</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Sleeve Style prints for every style. udtStyleText carries the formatted text, while the
        ' enum udtStyle.SleeveStyle drives the decisions below.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.SleeveStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Underarm Seam shows only for these eight styles. The Hemline Shape list below is the
        ' same except that it drops Flutter, so Flutter gets the seam row but not the hem-shape
        ' row; keep the two lists in step when adding a style.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, _
                 Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.ShortBasicFlared, Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.Puff

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Seam:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveSeam & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        ' Same list as the seam block minus Flutter. For example, Puff prints both rows, Flutter
        ' prints only the seam row, and LongBasic prints neither.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, _
                 Enums.udtSleeveStyle.ShortBasicFlared, Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.Puff

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Hemline Shape:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveHemShape & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

        End Select

        ' Raglan Style is printed only for ThreeQtrRaglan; ShortRaglan does not get this row.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.ThreeQtrRaglan Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Raglan Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.RaglanStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The empty Case is an exclusion list. These six styles print no Sleeve Length row, and
        ' every other style value falls to Case Else and prints it.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.Extended, Enums.udtSleeveStyle.ElbowHighASeam, Enums.udtSleeveStyle.ElbowLowASeam, _
                 Enums.udtSleeveStyle.Corset, Enums.udtSleeveStyle.ExtensionPiece, _
                 Enums.udtSleeveStyle.Cap
            Case Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Length:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveLenOption & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

        End Select

        ' Placket is printed unconditionally, whatever the style or cuff choice.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Placket:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.SleevePlacket & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Any cuff value above zero adds three rows: the cuff text plus its width and length. The
        ' hem circumference and hem allowance rows further down compare SleeveCuff with None
        ' instead. When None is zero, a cuffed sleeve shows the cuff rows and an uncuffed one
        ' shows the hem rows.
        If udtStyle.SleeveCuff > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveCuff & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Stored measurements are multiplied by dUnits, then rounded to RoundUnits decimals.
            ' For example, with dUnits 2.54 and RoundUnits 1, a width of 2 gives 5.08, which
            ' prints as 5.1. RoundUnits must lie between 0 and 15 or Math.Round throws.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Underarm Length appears for this broader list of 22 styles. It adds many short and long
        ' variants but leaves out ThreeQtrFeathered, which both earlier lists include.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ShortBasicRounded, Enums.udtSleeveStyle.LongBasic, _
                 Enums.udtSleeveStyle.SideSeamPuff, Enums.udtSleeveStyle.ThreeQtrPinTuck, Enums.udtSleeveStyle.ShortFeathered, Enums.udtSleeveStyle.ShortPinTucked, _
                 Enums.udtSleeveStyle.LongRounded, Enums.udtSleeveStyle.LongBottomBell, Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.ShortBasicFlared, _
                 Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.LongTopBell, Enums.udtSleeveStyle.LongFLSeam, Enums.udtSleeveStyle.Puff, _
                 Enums.udtSleeveStyle.Bishop, Enums.udtSleeveStyle.ShortRaglan, Enums.udtSleeveStyle.ShortGathered, Enums.udtSleeveStyle.Juliet, _
                 Enums.udtSleeveStyle.LegOMutton, Enums.udtSleeveStyle.Lantern
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        ' Hem circumference needs both no cuff and one of these styles, so a cuffed sleeve skips
        ' it whatever its style. Tulip, Petal, Butterfly, CShapedPanel and GShapedPanel appear in
        ' this list and in no other style list in the routine.
        If udtStyle.SleeveCuff = Enums.udtSleeveCuff.None Then
            Select Case udtStyle.SleeveStyle
                Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.LongBasic, Enums.udtSleeveStyle.SideSeamPuff, _
                     Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, Enums.udtSleeveStyle.Tulip, Enums.udtSleeveStyle.LongRounded, _
                     Enums.udtSleeveStyle.LongBottomBell, Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.CShapedPanel, _
                     Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.LongTopBell, Enums.udtSleeveStyle.LongFLSeam, _
                     Enums.udtSleeveStyle.Puff, Enums.udtSleeveStyle.Bishop, Enums.udtSleeveStyle.GShapedPanel, Enums.udtSleeveStyle.Petal, _
                     Enums.udtSleeveStyle.Butterfly, Enums.udtSleeveStyle.Juliet, Enums.udtSleeveStyle.LegOMutton, Enums.udtSleeveStyle.Lantern

                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
            End Select
        End If

        ' Hem allowance depends only on the cuff choice, not on style, so an uncuffed style
        ' outside the circumference list still gets this row.
        If udtStyle.SleeveCuff = Enums.udtSleeveCuff.None Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Hem Allowance:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Elbow depth and circumference print for every style, including the six styles that skip
        ' Sleeve Length.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Depth:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Circum.:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Flare tests the stored seam choice directly, so it prints for a Bell seam even when the
        ' Underarm Seam row was hidden for this style.
        If udtStyle.SleeveSeam = Enums.udtSleeveSeam.Bell Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Flare:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Pleat width is shown only for ThreeQtrPinTuck; LongPinTucked and ShortPinTucked never
        ' get this row.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.ThreeQtrPinTuck Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Pleat Width:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Cap Ease:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Cap ease comes from the shared gdCapDiff rather than udtSetting. Unlike the other
        ' measurements, it is not multiplied by dUnits and is always rounded to 2 decimals.
        ' gdCapDiff must be computed before this runs, or whatever value it last held is printed.
        sBodyText += "<div class=""textData"">" & Math.Round(gdCapDiff, 2) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Cap height adjustment appears only when nonzero, so negative adjustments print too; only
        ' a stored value of exactly 0 hides the row.
        If Not udtSetting.SleeveCapHeight = 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cap Height Adj:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Gathers is shown only for SideSeamPuff; the Puff style does not get this row.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.SideSeamPuff Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Gathers:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Godet style follows the hem-shape enum alone, regardless of whether the Hemline Shape
        ' row was printed for this style.
        If udtStyle.SleeveHemShape = Enums.udtSleeveHemShape.AShapedGodet Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Godet Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveGodetStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Boolean options print a fixed "Yes" when set and no row at all when not, so the report
        ' never shows a "No" for them.
        If udtStyle.SleeveDetachable Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Convertible Sleeve:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">Yes</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Gusset follows the same Yes-or-absent pattern and is the last row this routine appends
        ' to the sleeve section.
        If udtStyle.SleeveGusset Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Gusset:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">Yes</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

    End Sub

End Module
