' Builds the settings part of an HTML report by appending table rows to the shared string
' sBodyText. UpperSettingsHTML writes a divider image and a Settings heading. It then calls
' SeamsAndEaseHTML for the seam, hem and ease rows, adds the neckline, side, length, shoulder,
' extension, closure and waist rows, and finally calls GetNeckShapeHTML, GetArmShapeHTML and
' YokeSettingsHTML when their values are set. Which rows appear depends on the shared
' giGarmentType, the udtStyle and udtStyleText selections, and whether some udtSetting values are
' non-zero. Each measurement is scaled by udtGlobal.dUnits and usually rounded to
' udtGlobal.RoundUnits places, so those globals must be filled before either method runs. Rows are
' emitted without a table element, so they land inside a table opened elsewhere.
Imports CADEngineCameo.NET
Imports Microsoft.VisualBasic.ApplicationServices
Imports PLUSManaged

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the upper-garment settings rows to sBodyText in a fixed order. Each labelled row has
    ''' two cells, label then value. The spacer rows have a single non-breaking-space cell, and the
    ''' divider and heading rows span both columns. Nothing is returned and nothing already in
    ''' sBodyText is cleared, so calling it twice doubles the section.
    ''' </summary>
    Friend Sub UpperSettingsHTML()
        ' sBorderImage is a shared module field; it is overwritten here so the divider row below
        ' always uses this image, whatever an earlier section left in it.
        sBorderImage = "images/grdGold.png"

        ' The divider row spans both columns so the image is centred across the label and value
        ' columns.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Heading row for the section, again spanning both columns.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Passes a fixed 2 rather than giGarmentType, so the branches that test the parameter run
        ' as for type 2. Because 2 falls in the "2 To 5, 7" range, the Chest Ease row is written.
        ' The early exit inside SeamsAndEaseHTML still tests giGarmentType, so a global value
        ' equal to gSWIMMER_OR_SKIRT still cuts that method short.
        SeamsAndEaseHTML(2)

        ' Only the shaped necklines in the first list get a Front Neckline Depth row. The other
        ' Case groups match but write nothing, and any value in no list also writes nothing. After
        ' "Case Is =", the remaining items in the list are plain equality tests as well.
        Select Case udtStyle.FNeckline
            Case Is = uRowString.ROUND,
                      uRowString.JEWEL,
                      uRowString.ROUND_SHELF,
                      uRowString.BOAT,
                      uRowString.SCOOP,
                      uRowString.VEE,
                      uRowString.HALTER_STRAP,
                      uRowString.BRASSIERE,
                      uRowString.SWEETHEART,
                      uRowString.WEDGE,
                      uRowString.STRAIGHT_ACROSS,
                      uRowString.STRAIGHT_ACROSS_NARROW,
                      uRowString.SQUARE_NECKLINE,
                      uRowString.SQUARE_NECKLINE_NARROW
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Front Neckline Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The value is converted to display units and rounded. For example, FNeckDepth
                ' 0.625 with dUnits 1 and RoundUnits 2 gives 0.62, because Math.Round rounds a
                ' midpoint to the even digit. The number becomes text through implicit conversion,
                ' so the decimal separator follows the current culture.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case uRowString.SPECIAL_FRONT_NECKLINE 'dont do anything with this
            Case uRowString.JEWEL_2, uRowString.JEWEL_TILTED 'dont do anything with this
            Case uRowString.NONE, uRowString.CROSSOVER,
                      uRowString.NECK_FACING,
                      uRowString.RIBBON,
                      uRowString.NECK_TIE,
                      uRowString.DRAWSTRING,
                      uRowString.MOCK_TURTLE,
                      uRowString.MANDARIN,
                      uRowString.MINSK_COSSACK,
                      uRowString.CROSSOVER_DEEP,
                      uRowString.CROSSOVER_MOCK
                'no depth for front so don't do anything
        End Select
        ' The back neckline uses a shorter list than the front. For example, a VEE back neckline
        ' gets no Back Neckline Depth row even though a VEE front does.
        Select Case udtStyle.BNeckline
            Case Is = uRowString.ROUND, uRowString.JEWEL, uRowString.ROUND_SHELF,
                      uRowString.BOAT, uRowString.SCOOP
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Back Neckline Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
        ' Neckline Point, Split and Width are written for every style, with no condition on the
        ' neckline.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Split:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Width:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Spacer row separating the neckline group from the side points; it has one cell, not two.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The three side points are written unconditionally, using the same scale-and-round rule
        ' as the neckline rows.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Arm Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Waist Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Hip Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Garment type 5 jumps past only the Finished Cb/Hem Length row; every other value falls
        ' through and writes it.
        Select Case giGarmentType
            Case Is = 5
                GoTo IgnoreFinLength4

            Case Else
        End Select

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Finished Cb/Hem Length:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The length is FinLength plus the Cb measurement, scaled, then converted with CInt. That
        ' gives a whole number using banker's rounding and ignores RoundUnits. For example, 20.4 +
        ' 16.3 with dUnits 1 gives 36.7, shown as 37, while 36.5 would show as 36.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
' Jump target for type 5. Everything from here on runs for all garment types.
IgnoreFinLength4:
        ' This compares against RowString, not the uRowString used for the necklines. A FULL sweep
        ' adds both flare rows and a spacer; any other sweep adds none of the three.
        If udtStyle.HemlineSweep = RowString.FULL Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Hemline Flare:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Hemline Flare Depth:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            ' This spacer is written only inside the flare block, so without a full sweep the
            ' length row runs straight into Armhole Depth.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Armhole Depth is always written; it reads the ArmDropSetting field.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Armhole Depth:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'added for the peplum designer
        If udtStyleText.UStyle = "Peplum" Then
            If giGarmentType = 4 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Raise Waistline:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If
        ' Garment types 3 and 5 get exactly one of two rows. High, natural and elastic waist
        ' lengths show Raise Waistline; any other length shows Blousing.
        Select Case giGarmentType
            Case Is = 3, 5
                If udtStyle.ULength = uRowString.HIGH_WAIST Or
                        udtStyle.ULength = uRowString.NATURAL_WAIST Or
                        udtStyle.ULength = uRowString.ELASTIC_WAIST Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Raise Waistline:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Else
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Blousing:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' Blousing is shown with CInt, so it is a whole number with banker's rounding
                    ' rather than RoundUnits places. For example, 2.5 shows as 2.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.Blousing * udtGlobal.dUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
            Case Else
        End Select
        ' Hip Depth is shown for every type except 3 and 5. The empty Case for 3 and 5 is what
        ' excludes them.
        Select Case giGarmentType
            Case Is = 3, 5
            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Hip Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' For a numeric field, Nothing is zero, so this is a test for greater than zero. A zero or
        ' negative TummyAdj writes no row.
        If udtSetting.TummyAdj > Nothing Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Tummy Adjustment:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        ' Spacer row before the shoulder group; it is always written.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The three shoulder rows are always written, in height, length, point order.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Height:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Length:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Cf and Cb extensions are written as a pair for every type except 3 and 5.
        Select Case giGarmentType
            Case Is = 3, 5

            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cf/Extension:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cb/Extension" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
        ' Button Size comes from either of two routes. The first is an upper closure of loop,
        ' button or frog. The second, checked only when the upper closure is something else, is a
        ' BClosure of 3, which also adds a spacer row; the upper closure route adds no spacer. So
        ' the row is written at most once.
        Select Case udtStyle.UClosure
            Case Is = RowString.LOOP_CLOSURE,
                      RowString.BUTTON_CLOSURE,
                      RowString.FROG_CLOSURE

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Button Size:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
                Select Case udtStyle.BClosure
                    Case Is = 3
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Button Size:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    Case Else
                End Select
        End Select

        ' Waist depths apply only to garment type 3, and each side is shown only when its waist
        ' style value is above 1.
        If giGarmentType = 3 Then
            If udtStyle.FWaistStyle > 1 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cf/Waist Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
            ' The back depth is tested separately from the front, so either row, both or neither
            ' may appear.
            If udtStyle.BWaistStyle > 1 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cb/Waist Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If
        End If
        ' "<> Nothing" on numeric fields means non-zero, so the neck-shape section is added if any
        ' one of the four values is non-zero. VB's Or evaluates every operand. The neck-shape
        ' output is appended after all the rows above.
        If udtSetting.FNeckHeight <> Nothing Or udtSetting.FNeckWidth <> Nothing Or
            udtSetting.BNeckWidth <> Nothing Or udtSetting.BNeckHeight <> Nothing Then
            GetNeckShapeHTML()
        End If

        ' The same non-zero test over the four chest fields decides whether the arm-shape section
        ' is appended.
        If udtSetting.FChestLevel <> Nothing Or udtSetting.FChestWidth <> Nothing Or
           udtSetting.BChestLevel <> Nothing Or udtSetting.BChestWidth <> Nothing Then
            GetArmShapeHTML()
        End If
        ' The yoke section is added for the "Yoked" style name or for any UYoke value greater than
        ' zero; it comes last.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > Nothing Then
            YokeSettingsHTML()
        End If

    End Sub
    ''' <summary>
    ''' Appends the seam, hem, facing and ease rows for the given garment type, then a closing
    ''' spacer row. The parameter picks most branches, but the early exit tests the shared
    ''' giGarmentType instead.
    ''' </summary>
    Friend Sub SeamsAndEaseHTML(iGarmentType As Integer)
        Dim sUnit As String = ""
        ' GetSeamsByUnits returns text that is placed in the cell as is, unlike the other values
        ' here, which are scaled and rounded inline.
        sUnit = GetSeamsByUnits()
        Select Case iGarmentType
            ' Swimmer/skirt and dress each get only the Seam Allowance row from this Select; hem
            ' and facing rows come only from Case Else.
            Case Is = uGarmentType.gSWIMMER_OR_SKIRT
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                ' VB identifiers are case-insensitive, so Sbodytext is the same sBodyText and the
                ' cell is still appended.
                Sbodytext = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Is = uGarmentType.gDRESS
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                Sbodytext = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Every other type gets the Seam Allowance row, and then, unless the style is excluded
            ' below, the Hem Allowance and Facing Width rows.
            Case Else   'all garments but swimmer/skirt and dress
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                Select Case udtStyleText.UStyle
                    ' Corset and bustier styles skip the hem and facing rows; the empty Case is
                    ' what excludes them.
                    Case Is = "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier"
                    Case Else
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Hem Allowance:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' Hem and facing values are always rounded to 3 places, whatever
                        ' RoundUnits holds. For example, 0.6255 with dUnits 1 shows as 0.626.
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Facing Width:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select

        End Select
        '--------------------------------------------------------
        If giGarmentType = uGarmentType.gSWIMMER_OR_SKIRT Then
            ' When the shared giGarmentType is swimmer/skirt, this skips every ease row and the
            ' closing spacer, even if the parameter names another type.
            GoTo EndOfProc
        End If
        '--------------------------------------------------------
        Select Case iGarmentType
            ' Types 2 to 5 and 7 get Chest Ease from this range check; any other value writes
            ' nothing here.
            Case 2 To 5, 7
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Chest Ease:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
        End Select
        ' Dress types get Chest Ease only for the two fitting-dress styles. This is a separate
        ' check from the range above, so whether a dress also gets the earlier row depends on
        ' gDRESS's value.
        If iGarmentType = uGarmentType.gDRESS Then
            Select Case udtStyleText.UStyle
                Case Is = "Fitting Dress", "Strapless Fitting Dress"
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Chest Ease:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Case Else
            End Select

        End If
        'all garment except swimmer or skirt have waist ease
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Every call that passes the early exit writes Waist Ease, whatever the type or style.
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Waist Ease:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Only the six numbered corset styles drop Hip Ease. "Bustier" is not in this list, so a
        ' bustier still gets it even though it skipped the hem rows.
        Select Case udtStyleText.UStyle
            Case Is = "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"

            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Hip Ease:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select
        ' Pants and shorts get Crotch Ease. The only other route to that row is the dress check
        ' below.
        If iGarmentType = uGarmentType.gPANTS Or iGarmentType = uGarmentType.gSHORTS Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Crotch Ease:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        ' A dress type with the "Fitting Pants" style also gets Crotch Ease.
        If iGarmentType = uGarmentType.gDRESS Then
            Select Case udtStyleText.UStyle
                Case Is = "Fitting Pants"
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Crotch Ease:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Case Else
            End Select
        End If
        ' Closing spacer for this group; it is not written when the early exit is taken.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
' Target of the early exit; nothing is appended after it.
EndOfProc:
    End Sub
End Module
