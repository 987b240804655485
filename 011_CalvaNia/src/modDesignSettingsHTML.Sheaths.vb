' Builds the sheath garment's section of an HTML design summary by appending table rows to the
' shared string sBodyText. It first turns the numeric length choice in udtStyle into a text label
' in udtStyleText. Every value row then reads its text from udtStyleText, so udtStyleText must
' already hold this style's text before the routine runs. After its own rows it calls the yoke,
' dart, sleeve, collar and pocket routines, all gated by udtStyle values except darts. It ends
' with the upper-body detail and settings routines, always in this fixed order.
Partial Module modDesignSettingsHTML
#Region "Object References"
#End Region
    ''' <summary>
    ''' Takes no arguments and returns nothing. All of its output goes into sBodyText and
    ''' sBorderImage, and it also overwrites udtStyleText.SheathLenOption, so calling it twice
    ''' appends the whole section twice.
    ''' </summary>
    Friend Sub SheathDesignSettingsHTML()
        ' Codes 1 through 6 map to labels from shortest to floor length; for example, 4 gives
        ' "Midi". There is no Case Else, so a code of 0 or above 6 leaves SheathLenOption holding
        ' whatever text it had before, and the Sheath Length row later prints that old text.
        Select Case modStructures.udtStyle.SheathLenOption
            Case 1 : modStructures.udtStyleText.SheathLenOption = "Short"
            Case 2 : modStructures.udtStyleText.SheathLenOption = "Mini"
            Case 3 : modStructures.udtStyleText.SheathLenOption = "Knee"
            Case 4 : modStructures.udtStyleText.SheathLenOption = "Midi"
            Case 5 : modStructures.udtStyleText.SheathLenOption = "Maxi"
            Case 6 : modStructures.udtStyleText.SheathLenOption = "Floor"
        End Select
        ' sBorderImage is set here rather than passed in, so the divider row that follows always
        ' uses the gold graphic whenever this section is written.
        sBorderImage = "images/grdGold.png"
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Chr(34) is the double-quote character, used to quote HTML attribute values without
        ' escaping quotes inside the VB string literal.
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) + Chr(34) + " /></div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" & vbCrLf
        ' The heading row spans both columns, so the label/value rows below line up under it as a
        ' two-column table.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textTabs" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Style</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        ' Garment type is written as fixed text rather than read from udtStyleText, because this
        ' routine only ever produces the sheath section.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Sheath</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Style:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.UStyle + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.FNeckline + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.BNeckline + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Closure:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.UClosure + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Closure:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.BClosure + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.WaistFit + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        ' This row appears only when the style text equals Kimono or Dolman, so KimonoStyle is not
        ' shown for any other style even if it holds a value.
        If modStructures.udtStyleText.UStyle = "Kimono" Or modStructures.udtStyleText.UStyle = "Dolman" Then
            sBodyText = sBodyText + "<tr>" & vbCrLf
            sBodyText = sBodyText + "<td>" & vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText = sBodyText + "</td>" & vbCrLf
            sBodyText = sBodyText + "<td>" & vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.KimonoStyle + "</div>" & vbCrLf
            sBodyText = sBodyText + "</td>" & vbCrLf
            sBodyText = sBodyText + "</tr>" & vbCrLf
        End If
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Sweep:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.HemlineSweep + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sheath Length:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        ' Prints the label chosen by the Select Case at the top, or the earlier text if the code
        ' was out of range.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.SheathLenOption + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        ' Yoke rows are added when the style text is "Yoked" or when the numeric yoke choice UYoke
        ' is above zero, so either source alone is enough; VB's Or evaluates both sides before
        ' testing.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then
            YokeStylesHTML()
        End If
        ' Darts are the only optional-looking sub-section that is called with no condition.
        DartStylesHTML()
        ' A SleeveStyle of zero or below skips the sleeve sub-section, and CollarStyle gates the
        ' collar call the same way.
        If modStructures.udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        If modStructures.udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If
        ' The pocket sub-section is written once if any of the eight numbered pockets or LPocket
        ' is above zero; for example, Pocket3 = 2 with all others 0 still triggers the call.
        If modStructures.udtStyle.Pocket1 > 0 Or
            modStructures.udtStyle.Pocket2 > 0 Or
            modStructures.udtStyle.Pocket3 > 0 Or
            modStructures.udtStyle.Pocket4 > 0 Or
            modStructures.udtStyle.Pocket5 > 0 Or
            modStructures.udtStyle.Pocket6 > 0 Or
            modStructures.udtStyle.Pocket7 > 0 Or
            modStructures.udtStyle.Pocket8 > 0 Or
            modStructures.udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If
        ' These two calls always run last, after every optional sub-section, whatever the style
        ' values are.
        UpperStyleDetailsHTML()
        UpperSettingsHTML()
    End Sub
End Module
