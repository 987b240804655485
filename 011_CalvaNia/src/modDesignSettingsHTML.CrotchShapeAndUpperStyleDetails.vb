' Builds pieces of an HTML design-settings table by appending table rows to the shared string
' sBodyText, reading only from the shared structures udtSetting, udtStyle, udtStyleText, udtGlobal
' and the shared garment code giGarmentType. GetCrotchShapeHTML reports the four crotch-shape
' adjustments as signed click counts framed by two spacer rows. UpperStyleDetailsHTML writes a
' divider image and a "Details" heading, then one row per style choice that is switched on, then
' measurement rows scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals.
' Neither procedure opens or closes a table or clears sBodyText, so the caller must fill the
' structures first and wrap the appended rows in its own table markup.
Partial Module modDesignSettingsHTML

#Region "String Bodies"
#End Region

    ''' <summary>
    ''' Appends a spacer row, then one row for each crotch adjustment that is not zero, then a
    ''' second spacer row. The sign of each value picks the direction word in the label, and the
    ''' value is printed unchanged with " clicks". For example, FCrotchHeight = 4 gives "Front
    ''' Crotch Shape Up:" with "4 clicks", while -3 gives "Front Crotch Shape Down:" with "-3
    ''' clicks". When all four values are zero, only the two spacer rows are written.
    ''' </summary>
    Friend Sub GetCrotchShapeHTML()

        ' The spacer is a single cell holding a non-breaking space, so the row keeps its height.
        ' Without that content, an empty cell could collapse.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"

        sBodyText &= "&nbsp;"

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' All four adjustments are read from udtSetting, and each is checked on its own, so zero
        ' to four data rows can appear in the fixed order front height, front width, back height,
        ' back width.
        With udtSetting
            ' The outer test drops the row entirely for zero, and the inner test only chooses
            ' between the two direction labels.
            If .FCrotchHeight <> 0 Then
                If .FCrotchHeight > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Up:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    ' A negative value keeps its minus sign in the data cell, so the label and the
                    ' number both show the direction.
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Down:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            ' For front width, a positive value is labelled Left and a negative one Right.
            If .FCrotchWidth <> 0 Then
                If .FCrotchWidth > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Left:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Right:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            If .BCrotchHeight <> 0 Then
                If .BCrotchHeight > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Up:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Down:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            ' For back width, a positive value is labelled Right and a negative one Left, the
            ' opposite of the front width mapping above.
            If .BCrotchWidth <> 0 Then
                If .BCrotchWidth > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Right:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Left:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If

        End With

        ' A closing spacer matches the opening one, so the crotch rows are set apart from whatever
        ' the caller appends next.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"

        sBodyText &= "&nbsp;"

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the "Details" section of the style summary. Text columns come from udtStyleText, the
    ''' on/off flags and numeric choice codes from udtStyle, and measurements from udtSetting.
    ''' Descriptive rows come first and measurement rows second, each guarded by its own condition.
    ''' A flag that is off produces no row rather than a "No" row.
    ''' </summary>
    Friend Sub UpperStyleDetailsHTML()

        ' sBorderImage is shared state, so this path stays assigned after the procedure returns
        ' and is what later readers of sBorderImage will see.
        sBorderImage = "images/grdGold.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' The doubled quotes build `<img src="images/grdGold.png" class="center" alt="" />`, with
        ' an empty alt text marking the image as decoration.
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' The outer cell spans both columns, so the heading sits across the label and data
        ' columns.
        sBodyText &= "<div class=""textTabs" & """ colspan=""2"">Details</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Hemline Shape:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The Hemline Shape row has no condition and is written on every call, even if the text is
        ' empty.
        sBodyText &= "<div class=""textData"">" & udtStyleText.HemShape & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        sBodyText &= "</tr>" & vbCrLf
        ' Only a treatment code above zero gets a row here. The specific codes 1 to 6 also trigger
        ' the measurement rows further down.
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

        ' Both conditions must hold: a yoke choice above zero, and an upper style text that is not
        ' exactly "Yoked". When the whole upper style is "Yoked", the separate yoke row is left
        ' out.
        If udtStyle.UYoke > 0 And udtStyleText.UStyle <> "Yoked" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Yoke:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.UYoke & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The three train description rows need garment type 7 or 3 and a train style above zero.
        ' The Train Length row at the end checks only the train style.
        If giGarmentType = 7 Or giGarmentType = 3 Then
            If udtStyle.TrainStyle > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Style:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainStyle & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Waist:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainWaist & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Hem:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainHemline & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The peplum and belt description rows depend on the upper style text matching "Peplum"
        ' exactly. A different spelling or case skips this whole block.
        If udtStyleText.UStyle = "Peplum" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Peplum Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.PeplumStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            ' Belted front and belted back each add their own "Yes" row when set.
            If udtStyle.BeltedFront Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belted Front:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            If udtStyle.BeltedBack Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belted Back:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            ' The Belt Style row appears once when either belt flag is set, including when both
            ' are set, and its text is taken from MidriffStyle.
            If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belt Style:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' Each pleat or placket flag below adds a single "Yes" row when true and nothing when
        ' false.
        If udtStyle.CFBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Front Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The same side flag is labelled Side Vent for garment type 4 and Side Box Pleat for every
        ' other type. Only the label changes; the value is always "Yes".
        If udtStyle.SsBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Side Vent:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Side Box Pleat:</div>" & vbCrLf
            End Select
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.CbBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Back Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The Shoulder Placket row depends only on its own flag, with no check of garment type or
        ' upper style.
        If udtStyle.ShoulderPlacket Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Shoulder Placket:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.FKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Front Kick Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' For garment type 4 the back kick pleat flag is shown as Back Vent; for every other type
        ' it is labelled Kick Pleat.
        If udtStyle.BKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Back Vent:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Kick Pleat:</div>" & vbCrLf
            End Select

            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Treatment code 6 adds the Godet Style text here, and its height and width rows come
        ' later with the other measurements.
        If udtStyle.HemlineTreatment = 6 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Each measurement below is multiplied by udtGlobal.dUnits, converted to Double and
        ' rounded to udtGlobal.RoundUnits decimal places. For example, with RuffleWidth 3, dUnits
        ' 2.54 and RoundUnits 1, the product 7.62 is displayed as 7.6. Code 1 is the only
        ' treatment that also shows Hemline Gathers.
        If udtStyle.HemlineTreatment = 1 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Gathers:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Codes 2 and 3 show only the Hemline Width. Because the treatment holds a single code, at
        ' most one of the treatment blocks for codes 1 to 5 matches on any call.
        If udtStyle.HemlineTreatment = 2 Or udtStyle.HemlineTreatment = 3 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Only hem shape codes 3, 4, 5 and 7 add a depth row, and its value comes from
        ' FrontHemDepth. All other codes, including 6, produce no depth row.
        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 4 Or udtStyle.HemShape = 5 Or udtStyle.HemShape = 7 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Shape Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.FrontHemDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Codes 4 and 5 each repeat the same Hemline Width row in their own block, and the output
        ' matches codes 2 and 3.
        If udtStyle.HemlineTreatment = 4 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.HemlineTreatment = 5 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Godet Height and Godet Width are written together, next to the Godet Style row that the
        ' same code 6 added earlier.
        If udtStyle.HemlineTreatment = 6 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Height:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.GodetHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.GodetWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Pleat Width appears once when any of the three box pleat flags is set, no matter how
        ' many are set. PleatWidth is the single value shared by all of them.
        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Or udtStyle.SsBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The height label depends only on the garment type, not on which kick pleat flag is set.
        ' The value always comes from KickPleatHeight.
        If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Back Vent Height:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Kick Pleat Height:</div>" & vbCrLf
            End Select

            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.KickPleatHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Unlike the Belt Style row, Belt Width is not nested inside the Peplum test, so a belt
        ' flag shows its width for any upper style.
        If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Belt Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.BeltWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

        ' Train Length is converted with CInt instead of Math.Round, so it is shown as a whole
        ' number. For example, TrainLength 10 with dUnits 2.54 gives 25.4, which is displayed as
        ' 25. Unlike the train description rows, this row does not check the garment type.
        If udtStyle.TrainStyle > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Train Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & CInt(udtSetting.TrainLength * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

    End Sub
End Module
