' Builds the dress part of the design-settings pane as HTML table rows and appends each row, in
' display order, to the shared sBodyText string. Numeric style codes come from udtStyle and their
' display text from udtStyleText. Measurements come from udtSetting and udtMeas, are multiplied by
' udtGlobal.dUnits and are rounded to udtGlobal.RoundUnits places. The rows fall into a bodice
' part and a skirt part, each opened by a gold border image and a tab-style title, and many rows
' appear only when a code or a text value matches. Helper routines for yokes, darts, sleeves,
' collars, pockets and upper-bodice details are called at fixed points, so the order of the page
' depends on where each call sits. Only tr rows are written here, so the caller has to have a
' table open in sBodyText beforehand.
Partial Module modDesignSettingsHTML

#Region " Screen Design Variables "

#End Region
    ' Purpose   :   To Form the Design Settings pane.
    ' Inputs    :   
    ' Outputs   : a.)   Style Selection Data
    '           : b.)   Measurement Data                   
    '           : c.)   Style Setting Data                             
    ' Assumes   :    

    Friend Sub DressDesignSettingsHTML()

        'DRESS

#Region " Skirt Style Parameters "
        ' Set variables from setting text strings
        Select Case udtStyle.SkirtLenOption
            ' Maps the numeric skirt length code 1 to 5 onto the word shown later in the Skirt
            ' Length row. A code outside 1 to 5 matches no case, so udtStyleText.SkirtLenOption
            ' keeps whatever text it held before this routine ran, and that older text is what
            ' gets displayed.
            Case 1
                udtStyleText.SkirtLenOption = "Mini"
            Case 2
                udtStyleText.SkirtLenOption = "Knee"
            Case 3
                udtStyleText.SkirtLenOption = "Midi"
            Case 4
                udtStyleText.SkirtLenOption = "Maxi"
            Case 5
                udtStyleText.SkirtLenOption = "Floor"
        End Select
#End Region

        ' Opens the bodice part with a full-width row that holds the gold border image. The same
        ' path is assigned again before the skirt header, so changing the border image means
        ' editing both places.
        sBorderImage = "images/grdGold.png"
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" &
                " alt="""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Section title row spanning both columns; it uses the textTabs class instead of the
        ' textLabel and textData classes of the ordinary rows below.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' From here on, each ordinary row is a two-cell pair: a textLabel caption on the left and
        ' a textData value on the right. Garment Type is written as fixed text because this
        ' routine builds only the dress layout.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Dress</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Style shows the text in udtStyleText.UStyle. The same text is compared later against
        ' Kimono, Dolman and Yoked, so it has to be filled in before this routine runs for those
        ' rows and the yoke call to appear.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Bodice Length displays the text form, while the numeric udtStyle.ULength code drives the
        ' midriff, waist dart and pleat branches further down. If the text and the code disagree,
        ' the rows shown will follow the code.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bodice Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Front and back closure rows show only text. The skirt's own closure code,
        ' udtStyle.LClosure, is tested separately further down for the wrap shape row.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The midriff row is added only when the bodice length code is exactly 2. Codes 1, 3, 4
        ' and any other value skip it, and the front and back waist style rows follow either way.
        If udtStyle.ULength = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Midriff Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' Front and back waist style rows are written for every bodice length code, directly after
        ' the optional midriff row.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FWaistStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BWaistStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'end of dress

        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then

            ' Added only when the style text equals Kimono or Dolman. The test uses the text
            ' rather than a numeric code, so it depends on udtStyleText.UStyle holding one of
            ' those exact words.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        'load yoke and upper waist details
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then YokeStylesHTML()

        'load dart details
        DartStylesHTML()


        'load sleeve details if any
        If udtStyle.SleeveStyle > 0 Then SleeveDesignSettingsHTML()

        'load collar details if any
        If udtStyle.CollarStyle > 0 Then CollarDesignSettingsHTML()

        ' load pocket details if any 
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
        Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
        udtStyle.LPocket > 0 Then PocketDesignSettingsHTML()

        'skirt detail title header
        sBorderImage = "images/grdGold.png"
        ' The skirt part starts only after the yoke, dart, sleeve, collar and pocket helpers have
        ' been called, so anything they add to sBodyText sits between the bodice rows and this
        ' header. The dart helper is always called. The yoke helper runs for Yoked style text or a
        ' yoke code above zero. Sleeves and collars run only for codes above zero. Pockets run
        ' when any of the eight numbered pocket codes or LPocket is above zero.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" &
                " alt="""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Skirt section title, built the same way as the Style title at the top of the routine.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Skirt</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Shows the text picked by the Select Case at the start of the routine, so an unmapped
        ' length code shows the stale text described there.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtLenOption & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Bodice length codes 1 and 2 always list the stored front and back waist dart counts.
        ' Codes 3 and 4 go to the branch below, and any other code writes no waist dart rows at
        ' all.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        Else

            If udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
                'short dress
                Select Case udtStyleText.LStyle
                    ' With bodice code 3 or 4 and an A-Line skirt, both dart rows show a fixed 1
                    ' instead of the stored counts. The value div has no textData class, so these
                    ' two values are not styled like the other data cells.
                    Case "A-Line"
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div>" & 1 & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div>" & 1 & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' Every skirt text other than A-Line under codes 3 and 4 falls back to the
                    ' stored front and back dart counts, as the long-bodice branch does.
                    Case Else
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                End Select

            End If

        End If 'ulength

        ' Hemline Sweep is shown for every dress whatever the skirt style. The flare rows further
        ' down depend on the numeric sweep code.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hemline Sweep:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Inset panel skirts show their InsetPleats text here. For bodice codes 3 and 4 a pleat
        ' count and a pleat width are added again further down.
        If udtStyleText.LStyle = "Inset Panel" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Inset Panel Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.InsetPleats & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' Any of the three gored skirt styles shows the gore count, taken from the text form
        ' udtStyleText.NumGores rather than a number.
        If udtStyleText.LStyle = "Gored" Or udtStyleText.LStyle = "Straight Gored" Or udtStyleText.LStyle = "Flared Gored" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Number of Gores:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' A yoked skirt whose yoke text is Gored also gets a gore count row. It is placed before
        ' the Yoked Skirt Style row that follows.
        If udtStyleText.LStyle = "Yoked" Then
            If udtStyleText.LYoke = "Gored" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Number of Gores:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        ' Tiered, flounced and chevron skirts share one tier count row. Flounced skirts also get a
        ' flounce style row below.
        If udtStyleText.LStyle = "Tiered" Or udtStyleText.LStyle = "Flounced" Or udtStyleText.LStyle = "Chevron" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Number of Tiers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumTiers & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        'end tiered skirt styles
        If udtStyleText.LStyle = "Yoked" Then

            ' Yoked skirts show their yoke style text. The later rows for yoke gathers and yoke
            ' depth test the same LStyle text, and the gathers row tests the numeric yoke code.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Yoked Skirt Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LYoke & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'yoked

        ' Only the Flounced style adds this row, after the tier count row it already received
        ' above.
        If udtStyleText.LStyle = "Flounced" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtFlounce & "</div>" &
                    vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'flounced

        ' The wrap shape row depends on the numeric skirt closure code being 2, not on any text
        ' value.
        If udtStyle.LClosure = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Wrap Shape:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtWrapShape & "</div>" &
                    vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If 'Wrap

        'Cb Length
        'adjust for pointed ruffles
        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
            ' A hemline treatment code above zero adds the ruffle width to the finished length,
            ' unless its text is Godets. CInt turns the sum into a whole number, e.g. a finished
            ' length of 20 and a ruffle width of 3.4 give 23.
            iFinLength = CInt(udtSetting.FinLength + udtSetting.RuffleWidth)
        Else
            ' With no treatment code, or with Godets, the plain finished length is used and the
            ' ruffle width is ignored.
            iFinLength = udtSetting.FinLength
        End If

        ' The finished length adds the Cb measurement to the value chosen above, multiplies by
        ' dUnits and applies CInt, so it shows a whole number. The other measurement rows instead
        ' round to RoundUnits places. With length 23, Cb 16 and dUnits 1 the cell shows 39. CInt
        ' rounds a .5 result to the even neighbour, so 38.5 would show 38.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((iFinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Gathered skirts show the gather amount. Yoked skirts with yoke code 3 get the same row
        ' in the pleat block below, but only for bodice codes 1 and 2.
        If udtStyleText.LStyle = "Gathered" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Every scaled measurement row follows this pattern: the stored value times dUnits,
            ' converted to Double, then Math.Round to RoundUnits decimal places. Math.Round sends
            ' a midpoint to the even digit by default, so 8.25 with dUnits 1 and RoundUnits 1
            ' shows 8.2.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'gathered

        ' The two flare rows appear only for hemline sweep code 2. The sweep text row above is
        ' shown for every code.
        If udtStyle.HemlineSweep = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HemFlare * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'flared or ruffled hem

        'pleats
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then
            ' For bodice codes 1 and 2, pleat rows are chosen by skirt text: Pleated shows only a
            ' width, and Knife Pleats shows a count and a width.
            If udtStyleText.LStyle = "Pleated" Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If 'pleated

            ' Yoked skirt gathers depend on the numeric yoke code 3, while the gore row earlier
            ' tested the yoke text Gored. Both have to be kept in step if the codes or labels
            ' change.
            If udtStyleText.LStyle = "Yoked" Then
                If udtStyle.LYoke = 3 Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf


                End If 'yoked
            End If
            ' Knife pleats show the stored pleat count as a plain number and the width scaled and
            ' rounded like the other measurements.
            If udtStyleText.LStyle = "Knife Pleats" Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If

        Else

            ' For bodice codes 3 and 4 the pleat rows are chosen again. Any other code gets no
            ' pleat rows from this block.
            If udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
                'shortdress
                If udtStyle.LStyle = 2 Then

                    ' Here the pleat width row is triggered by the numeric skirt code 2, not by
                    ' the Pleated text used in the long-bodice branch above.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' Knife pleats produce the same count and width pair as in the long-bodice branch.
                If udtStyleText.LStyle = "Knife Pleats" Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

                ' Inset panel skirts on a short bodice add a pleat count and width after the inset
                ' style row written earlier. Bodice codes 1 and 2 do not get these two rows.
                If udtStyleText.LStyle = "Inset Panel" Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

            End If

        End If 'udrStyle

        ' Hip Depth is written for every dress, after all the conditional skirt rows.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HipDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' One kick pleat height row covers both the front and the back flag; it appears if either
        ' flag is True.
        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Kick Pleat Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.KickPleatHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' Yoke depth is shown for any yoked skirt, whatever the bodice length code or yoke code.
        If udtStyleText.LStyle = "Yoked" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Yoke Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.LYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) &
                    "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' The front and back extension rows are written for every dress.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Extension:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CfExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Center Back Extension is the last row built here. UpperStyleDetailsHTML and then
        ' UpperSettingsHTML are called after it, so anything they append follows the skirt part
        ' and not the bodice rows at the top.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Extension:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CbExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' load bodice detail section
        UpperStyleDetailsHTML()
        'load settings in the upper bodice
        UpperSettingsHTML()

    End Sub


End Module
