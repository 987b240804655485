' Builds parts of an HTML summary by appending table rows to the shared string sBodyText. Both
' routines extend that string in place and neither clears it, so whatever the caller has already
' written stays ahead of their output. PantsHemlineSettingsHTML adds the rows for the hemline
' style chosen in udtStyleText. PrintSummaryMeasurementsHTML adds a Body Measurements heading, one
' row per stored body measurement, and optionally a nested table of extra measurements. Each value
' except the bra cup size is multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
' decimal places, so both settings must be ready before either routine runs.
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports CalvaNia.modMeasuresOptionalDB
Imports CalvaNia.modDiagramsDB
Imports CalvaNia.modFlatsDB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Model

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends zero, one or two rows depending on the exact text of udtStyleText.PantsHemline; an
    ''' empty or unlisted style adds nothing and leaves sBodyText unchanged. The checks are separate
    ''' Ifs, not an ElseIf chain, but one string can equal only one literal, so at most one block
    ''' runs per call. Flounce, Ruffles, Scallops, Points, Pleats, Ribbing and Handkerchief all read
    ''' the RuffleWidth setting, so changing that field changes the rows of all of them.
    ''' </summary>
    Friend Sub PantsHemlineSettingsHTML()

        ' Cuffs is the only style that reads PantCuffWidth.
        If udtStyleText.PantsHemline = "Cuffs" Then

            ' Each row is a label cell with class textLabel followed by a value cell with class
            ' textData, written one tag per line, each ending in vbNewLine.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Cuff Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The stored value is multiplied by the unit factor and then rounded. For example, a
            ' factor of 2 with RoundUnits 1 turns a stored 3.125 into 6.25, which Math.Round
            ' reports as 6.2 because its default midpoint rule rounds to the even digit. The
            ' resulting Double is joined into the string using the current culture's number
            ' format.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Flounce shows RuffleWidth under the label HemlineWidth, the same label and field that
        ' Pleats, Ribbing and Handkerchief use.
        If udtStyleText.PantsHemline = "Flounce" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Ruffles is one of the two styles that write two rows: the width row first, then the
        ' gathers row.
        If udtStyleText.PantsHemline = "Ruffles" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The gathers row is appended straight after the width row, so the two appear as
            ' consecutive rows in the same table.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' RuffleGathers is multiplied by dUnits exactly like the lengths above, so changing
            ' the unit factor also changes the number shown here.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Godets writes height and then width, each from its own setting, and does not read
        ' RuffleWidth.
        If udtStyleText.PantsHemline = "Godets" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' GodetWidth is rounded independently of GodetHeight, so the two rows can show
            ' different rounding even when the stored values are close.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Scallops shows the same RuffleWidth field as the HemlineWidth styles but labels it
        ' Ruffle Width.
        If udtStyleText.PantsHemline = "Scallops" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Points produces a row identical to the Scallops row; only the style text that selects it
        ' differs.
        If udtStyleText.PantsHemline = "Points" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Pleats, Ribbing and Handkerchief produce identical rows; only the style text that
        ' selects them differs.
        If udtStyleText.PantsHemline = "Pleats" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        If udtStyleText.PantsHemline = "Ribbing" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        If udtStyleText.PantsHemline = "Handkerchief" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If



    End Sub

    ''' <summary>
    ''' Appends the body measurement section in three parts. First comes a two-column heading row
    ''' framed by border images, then one label and value row for each field of udtMeas, then the
    ''' optional measurement table when there is data for it. The rows are written in the order of
    ''' the blocks below, so reordering the blocks reorders the printed summary.
    ''' </summary>
    Friend Sub PrintSummaryMeasurementsHTML()

        ' Basic Measurements
        '************************************************************************************************************************************
        sBorderImage = "images/grdGreen.png"

        ' The heading row spans both columns so the border images and the title sit across the
        ' label and value cells.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' The image path comes from sBorderImage, set just above, and an empty alt attribute is
        ' written with it. The same image is written again below the title, so the heading is
        ' framed top and bottom.
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center""" & " alt=""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Body Measurements</div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center""" & " alt=""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Each measurement row follows the same scale-then-round pattern as the hemline rows,
        ' reading its field from udtMeas.
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.ChestCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Values are not checked for zero or for negative numbers; whatever the stored field holds
        ' is scaled, rounded and printed.
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Cb * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Slope:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BSlope * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.NeckCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Natural Waist:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The Natural Waist label reads udtMeas.WaistCir, so the label text and the field name
        ' differ here.
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.WaistCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.HipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.CrotchLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder to Wrist:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.ShWrist * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Bicep * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Height * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The cup size is written as stored, with no conversion or rounding.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.BraCupSize & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BraBustCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Point:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BraBustPt * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Depth:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Point:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustPoint * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Mound:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustMound * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Curve:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustCurve * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Radius:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Bust Radius is the last fixed row; everything after it depends on the optional data
        ' settings.
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustRadius * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************************************************************************************

        LoadOptionalMeasurementChart()

        ' LoadOptionalMeasurementChart has already run by this point whatever the flag holds. The
        ' two tests are joined with And, which in Visual Basic evaluates both sides, so
        ' CheckForOptionalData is called even when OptionalDataFlag is False. The extra rows are
        ' added only when both tests are True.
        If udtGlobal.OptionalDataFlag = True And CheckForOptionalData() Then
            ' Whatever PrintOptionalMeasurements appends to sBodyText lands between the opening
            ' and closing tags written here. If it appends nothing, an empty table element is
            ' still written.
            sBodyText = sBodyText & "<table>" & vbNewLine
            PrintOptionalMeasurements()
            sBodyText = sBodyText & "</table>" & vbNewLine
        End If

    End Sub

End Module
