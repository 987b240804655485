' Builds the dart, yoke, sketch and photo sections of the design-settings HTML report by appending
' table rows to the shared sBodyText string. Each routine reads the current style, setting and
' measurement records (udtStyle, udtStyleText, udtSetting, udtMeas) and writes two-column
' label/data rows. Style flags and enum values decide which rows apply. Numeric settings are
' multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals before output. The
' routines write only tr fragments, never a surrounding table, so the order of the sections comes
' from the order of the calls; the image routines check that files exist and pass exceptions to
' GeneralErrorNoDialog instead of rethrowing.
Imports System.IO

Partial Module modDesignSettingsHTML


    ''' <summary>
    ''' Appends the dart section: a gold divider, a "Darts" heading, the text choices and torso dart
    ''' counts that always show, then measurement rows whose presence depends on udtStyle.FDarts,
    ''' udtStyle.BDarts and the torso dart counts. It also sets sBorderImage, so later code that
    ''' reads that field gets the gold image until something reassigns it.
    ''' </summary>
    Friend Sub DartStylesHTML()

        ' Held in the module-level field rather than a local because the divider markup below
        ' reads sBorderImage; LoadMeasPics later overwrites it with the blue image.
        sBorderImage = "images/grdGold.png"

        ' Full-width divider row; colspan 2 spans both the label and data columns that every
        ' following row uses.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The next four data cells come straight from udtStyleText with no unit scaling, unlike
        ' the measurement rows further down.
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Darts</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDartShape & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDartShape & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The label switches between Pleats and Darts on FWaistPleats, but the value is
        ' NumFTorsoDarts either way, so one count field serves both pleats and darts.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        If udtStyle.FWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        If udtStyle.BWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Spacer row between the style choices and the measurement values; it has only one cell,
        ' so the second column stays empty.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Upper and lower front dart lengths appear only when the front dart kind is neither
        ' NoDarts nor DartExtension and at least one front torso dart exists; the empty Case
        ' branch suppresses the rows for those two kinds.
        Select Case udtStyle.FDarts
            Case eFrontDarts.NoDarts, eFrontDarts.DartExtension
                'Show or hide Length
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' Every measurement row follows this pattern: the stored value times
                    ' udtGlobal.dUnits, rounded to udtGlobal.RoundUnits decimals. For example, a
                    ' stored length of 1.25 with dUnits 2 and RoundUnits 1 shows as 2.5.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' The same rule applies to the back: lengths show only when BDarts is neither NoDarts nor
        ' DartExtension and NumBTorsoDarts is above zero.
        Select Case udtStyle.BDarts
            Case eBackDarts.NoDarts, eBackDarts.DartExtension
                'Show or hide Length
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' Tested against the raw value 0 rather than an enum member, so every BDarts kind whose
        ' underlying value is nonzero shows the back shoulder dart length.
        If udtStyle.BDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Dart Override shows for any nonzero FDarts, while the dart point rows below need FDarts
        ' above zero; the two tests give different results only for negative values.
        If udtStyle.FDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Bust cup adjustment is written unconditionally, whatever the dart settings are.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Cup Adjustment:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Dart point vertical and horizontal offsets, scaled and rounded like the other
        ' measurements.
        If udtStyle.FDarts > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Shoulder dart position applies only to the three front dart kinds listed; every other
        ' FDarts value, including NoDarts, writes nothing here.
        Select Case udtStyle.FDarts
            Case eFrontDarts.SingleDart, eFrontDarts.SingleDartDoubleKnife, eFrontDarts.ArmholeV
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' Keyed only on the back torso dart count and not on BDarts, so this row can appear even
        ' when the BDarts kind suppressed the back length rows above.
        If udtStyle.NumBTorsoDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">First Back Dart Position:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends the yoke style choices: "Yes" rows only for the yokes that are enabled, then the
    ''' seam and style text, which appear even when neither yoke is on. This routine writes no
    ''' divider or heading.
    ''' </summary>
    Friend Sub YokeStylesHTML()

        If udtStyle.FYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' The value cell is a fixed "Yes"; a disabled yoke produces no row rather than a "No"
            ' row.
            sBodyText = sBodyText & "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Seam:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Seam and style come from udtStyleText, unscaled and unconditional.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeSeam & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the yoke measurement rows. Front depth depends on the seam and the front dart kind,
    ''' back depth depends on the back yoke flag alone, and gathers always appear.
    ''' </summary>
    Friend Sub YokeSettingsHTML()

        If udtStyle.FYoke Then
            ' With a neckline seam, front depth shows only when the style has no front darts; with
            ' any other seam it shows whenever the front yoke is on. For example, FYoke true with
            ' YokeSeam Neckline and FDarts SingleDart gives no front depth row.
            If udtStyle.YokeSeam = eYokeSeam.Neckline Then
                If udtStyle.FDarts = eFrontDarts.NoDarts Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
            Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        ' Back depth has no seam or dart condition.
        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Yoke gathers are written even when neither yoke is enabled, and are scaled and rounded
        ' like the depths.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Gathers:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the "Style Sketches" block, with the front and back PNG sketches side by side in one
    ''' row, but only when gsFormFlag names the catalog, print or save form. The folder and file
    ''' names depend on gbOpenStyle.
    ''' </summary>
    Private Sub LoadTechDrawings()

        ' Divisor for the width and height written into the img tag; at 1 the tag carries the
        ' bitmap's own pixel size, so a 400x600 image is written as width 400 and height 600.
        Dim d As Double = 1
        Dim sReportImagesFolder As String = ""
        Dim sImageFilePath As String
        Dim sLocalRepPath As String = ""

        ' For an open style, the sketches are looked up under the Summary reports path, in a
        ' folder named by GetGarmentTypeForSave followed by Images; otherwise the temporary image
        ' folder is used. After the call, sLocalRepPath is the base the path is built from.
        If gbOpenStyle = True Then
            GetReportsFilePath("Summary", sLocalRepPath, sReportImagesFolder)
            sImageFilePath = sLocalRepPath & GetGarmentTypeForSave(giGarmentType) & "\Images\"
        Else
            sImageFilePath = udtImagePath.Temp
        End If

        Try
            ' Any other form flag writes nothing, so no sketch header or sketches appear for other
            ' forms.
            Select Case gsFormFlag
                Case "frmCatalog", "frmPrint", "frmSave"
                    ' Tracks whether a tr has been opened, so front and back share one row and the
                    ' row is closed exactly once, whichever of the two images exists.
                    Dim bRowOpen As Boolean = False
                    If gbOpenStyle Then
                        ' Saved styles use StyleName_Front.png; unsaved work uses the fixed name
                        ' Temp_Front.png.
                        sImageName = sImageFilePath & udtStyle.StyleName & "_Front.png"
                    Else
                        sImageName = sImageFilePath & "Temp_Front.png"
                    End If

                    ' The Style Sketches heading is written only when the front sketch exists, so
                    ' a back sketch on its own appears without the heading.
                    If File.Exists(sImageName) Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png"" class=""center"" alt="""" />" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textHeader"">Style Sketches</div>" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png"" class=""center"" alt="""" />" & "</div>" & vbCrLf

                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' The bitmap is opened only to read its pixel size for the img tag, and it
                        ' is disposed straight after use so the PNG file is not held open.
                        Dim k As New Bitmap(sImageName)
                        sImageTitle = "Front View"

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        bRowOpen = True
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        ' The src is the file system path built above, not a path relative to the
                        ' report like the divider images.
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """ alt="""" width=""" & k.Width / d & """ height=""" & k.Height / d & """ /></div>" & vbCrLf
                        k.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If

                    If gbOpenStyle Then
                        sImageName = sImageFilePath & udtStyle.StyleName & "_Back.png"
                    Else
                        sImageName = sImageFilePath & "Temp_Back.png"
                    End If

                    If File.Exists(sImageName) Then
                        Dim t As New Bitmap(sImageName)
                        sImageTitle = "Back View"
                        ' If the front sketch was missing, the back sketch opens the row itself.
                        If Not bRowOpen Then
                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            bRowOpen = True
                        End If
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """ alt="""" width=""" & t.Width / d & """ height=""" & t.Height / d & """ /></div>" & vbCrLf
                        t.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If
                    ' Closes the row only if one of the two sketches opened it; when neither file
                    ' exists, nothing is written at all.
                    If bRowOpen Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    End If

            End Select

        Catch ex As Exception
            ' Errors are logged through GeneralErrorNoDialog under this method's name and not
            ' rethrown, so report building continues with whatever HTML was already appended.
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the "Style Images" block for the photos attached to the style, looked up in the
    ''' garment type's Photos folder under the Summary reports path. Each photo that has a stored
    ''' name and an existing file is placed through PlaceImageBelow.
    ''' </summary>
    Private Sub LoadStylePics()
        Dim s As String = GetGarmentTypeForSave(giGarmentType)
        Dim sFileName As String = ""
        Dim sReportImagesFolder As String = ""

        ' This call also assigns the module-level sImagePath; the second argument supplies the
        ' base folder for the photos.
        Call GetReportsFilePath("Summary", sReportImagesFolder, sImagePath)
        sFileName = sReportImagesFolder & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try
            ' The heading is written when any of the three names is set, even if none of the files
            ' turns out to exist.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""images/grdGold.png"" class=""center"" alt="""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Style Images</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' sImageName and sImageTitle are module fields set just before each
                ' PlaceImageBelow call; a missing file is skipped silently.
                If udtStyle.FrontView <> "" Then
                    sImageName = sFileName & udtStyle.FrontView
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

                If udtStyle.BackView <> "" Then
                    sImageName = sFileName & udtStyle.BackView
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

                If udtStyle.SideView <> "" Then
                    sImageName = sFileName & udtStyle.SideView
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the "Body Photos" block from the three photo names in the measurement record, using
    ''' blue dividers instead of gold and reading from Charts\Photos under gsSystemPath.
    ''' </summary>
    Private Sub LoadMeasPics()
        Try
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                ' Overwrites the shared sBorderImage and sImagePath, so anything that reads them
                ' later without reassigning gets the blue divider and the body photo folder.
                sBorderImage = "images/grdBlue.png"
                sImagePath = gsSystemPath & "\Charts\Photos\"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Photo1 to Photo3 are titled front, side and back; each is written only if its
                ' name is set and its file exists.
                If udtMeas.Photo1 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo1
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)

                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

            End If
        Catch ex As Exception
            ' Same no-dialog logging as the other image loaders; any rows already appended stay in
            ' sBodyText.
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

End Module
