' Builds the upper-body settings part of an HTML report by appending table rows to the shared
' string sBodyText, so rows appear on the page in the order they are appended. Each data row pairs
' a label cell with a value cell. Numeric settings from udtSetting are multiplied by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places before display. Codes in udtStyle
' and style names in udtStyleText decide which rows appear. SeamsAndEaseHTML, GetNeckShapeHTML and
' GetArmShapeHTML are called at fixed points and append into the same string, so sBodyText is
' expected to already be inside an open table, since only tr elements are written here.
Partial Module modDesignSettingsHTML


    ''' <summary>
    ''' Only appends and never clears sBodyText, so calling it twice writes the whole settings block
    ''' twice. It also sets iFinLength, which is declared outside this method, so that value
    ''' outlives the call.
    ''' </summary>
    Friend Sub UpperSettingsHTML()

        ' The path is stored in sBorderImage and the divider row below reads it from there. As a
        ' relative URL it resolves against the generated page's location.
        sBorderImage = "images/grdGold.png"

        ' Header divider row. colspan 2 stretches its single cell across both the label and value
        ' columns that every data row below uses.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Section title row, also spanning both columns.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Seam and ease rows for the current garment type go between the title and the neckline
        ' rows. Moving this call moves that block in the output.
        SeamsAndEaseHTML(giGarmentType)

        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Spacer rows hold one cell with a non-breaking space, so the row keeps its height in the
        ' browser and visually separates groups of settings.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Front neckline depth is shown only for the listed neckline codes. Any other code,
        ' including 0, adds no row and leaves no gap.
        Select Case udtStyle.FNeckline
            Case 1,
                 3,
                 4,
                 5,
                 7,
                 8,
                 9,
                 10,
                 11,
                 20, 25,
                 100

                ' Every data row follows this two-cell pattern: the label in a textLabel div, the
                ' value in a textData div.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Depth:" &
                            "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf

                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Displayed value is Math.Round(setting * dUnits, RoundUnits). For example,
                ' FNeckDepth 3 with dUnits 2.54 and RoundUnits 1 gives 7.62, shown as 7.6.
                ' Math.Round rounds an exact midpoint to the even digit by default.
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) &
                            "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' The back neckline uses its own code list, which only partly overlaps the front list: 2
        ' and 6 are back-only, while 4 and 7 are front-only. A style can therefore show one depth
        ' row without the other.
        Select Case udtStyle.BNeckline
            Case 1,
                 2,
                 3,
                 5,
                 6,
                 8,
                 10,
                 11, 19, 20,
            100

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Depth:" &
                            "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf

                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) &
                            "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' Neckline width and neckline point rows are written for every style, regardless of the
        ' neckline codes above.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Width:" & "</div>" &
                    vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Side/arm, side/waist and side/hip points always follow as one group of three rows.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side/Arm Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side/Waist Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side/Hip Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Only add Crotch Width if panties or step-in leotard
        If udtStyle.PantyStyle > 0 Or udtStyleText.UStyle = "Leotard" Then
            'Add blank Row in table
            sBodyText = sBodyText & "<tr>" & vbCrLf
            ' The spacer and crotch-width row appear when PantyStyle is any positive code or the
            ' style name is Leotard. VB's Or evaluates both sides, so both fields are read even
            ' when the first test already passes.
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Width:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        'Set fin length
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            ' A hemline treatment above 0 other than 6 adds the ruffle width to the fin length.
            ' CInt then rounds to a whole number, half to even: FinLength 20.4 plus RuffleWidth 3
            ' gives 23.4, stored as 23, while 22.5 would become 22.
            iFinLength = CInt(udtSetting.FinLength + udtSetting.RuffleWidth)
        Else
            ' For treatment 0, 6 or any negative code, the fin length is taken on its own with no
            ' ruffle added.
            iFinLength = udtSetting.FinLength
        End If

        'Exlude Cb/Hem Length for Legotards, Bodysuits
        If udtStyleText.UStyle <> "Leotard" And udtStyleText.UStyle <> "Bodysuit" Then
            'Add blank Row in table
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Cb/Hem Length:" & "</div>" &
                        vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Unlike the other rows, this value goes through CInt instead of Math.Round, so it is
            ' a whole number and RoundUnits has no effect. It adds udtSetting.FinLength to
            ' udtMeas.Cb directly, so the ruffle width folded into iFinLength is not part of it.
            ' For example, FinLength 20, Cb 40 and dUnits 1 show 60.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                        CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Both flare rows appear only when HemlineSweep is exactly 2. No spacer precedes them, so
        ' they join whichever group was written just before.
        If udtStyle.HemlineSweep = 2 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hemline Flare:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                        Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hemline Flare Depth:" &
                        "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                        Math.Round(udtSetting.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Armhole depth is read from ArmDropSetting and, together with hip depth, is written for
        ' every style.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                    Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Depth:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                    Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Shoulder height, length and point are unconditional and form one group after a spacer.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:" & "</div>" &
                    vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                    Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Length:" & "</div>" &
                    vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                    Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                    Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        ' Raise Waistline appears only for length codes 2, 3 and 4. The spacer after it is written
        ' either way, so when this row is skipped two blank rows follow each other.
        If udtStyle.ULength = 4 Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Raise Waistline:" & "</div>" &
                        vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                        Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Add button size
        Select Case udtStyle.UClosure
            ' Only closure code 1 adds a button size row; any other code adds nothing here.
            Case 1 'Weight distributing fastenings
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Button Size:" & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf

                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                            Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        Select Case udtStyleText.UStyle
            ' The five listed style names get a spacer plus front and back extension rows. Any
            ' other name, including a differently spelled one, skips all three rows.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Warm Up"
                'Add blank Row in table
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Cf/Extension:" & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf

                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                            Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Cb/Extension:" & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf

                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" &
                            Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" &
                            vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        'Add blank Row in table
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf

        sBodyText = sBodyText & "<td>" & vbCrLf
        ' StretchFactor comes from udtStyleText and is inserted as it stands, with no dUnits
        ' scaling or rounding, unlike the numeric rows.
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Neck shape output is appended only when at least one of the four front or back neck
        ' height and width settings is non-zero. When all four are 0, the section is skipped
        ' entirely.
        If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or
           udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
            GetNeckShapeHTML()
        End If

        ' Arm shape output follows the same rule using the chest level and width settings. It is
        ' appended after any neck shape output, so when both run they appear in this order, after
        ' the Stretch Type row.
        If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or
           udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
            GetArmShapeHTML()
        End If

    End Sub


End Module
